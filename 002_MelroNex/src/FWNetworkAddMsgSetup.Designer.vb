<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWNetworkAddMsgSetup
    Inherits FWizardBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmSelNetworkAdd = New System.Windows.Forms.GroupBox
        Me.m_NetworkAdd = New MelroNex.FensaVik4or6DigitBox
        Me.optSelNetworkAdd000 = New System.Windows.Forms.RadioButton
        Me.optSelNetworkAdd001 = New System.Windows.Forms.RadioButton
        Me.frmTotalInstrGroupNetwork = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.m_StartNetworkAddGroup = New MelroNex.FensaVik4or6DigitBox
        Me.m_TotalInstrGroupNetwork = New MelroNex.FensaVik4or6DigitBox
        Me.frmOperationMode = New System.Windows.Forms.GroupBox
        Me.optOperationMode000 = New System.Windows.Forms.RadioButton
        Me.optOperationMode001 = New System.Windows.Forms.RadioButton
        Me.frmSelNetworkAdd.SuspendLayout()
        Me.frmTotalInstrGroupNetwork.SuspendLayout()
        Me.frmOperationMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmSelNetworkAdd
        '
        Me.frmSelNetworkAdd.Controls.Add(Me.m_NetworkAdd)
        Me.frmSelNetworkAdd.Controls.Add(Me.optSelNetworkAdd000)
        Me.frmSelNetworkAdd.Controls.Add(Me.optSelNetworkAdd001)
        Me.frmSelNetworkAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSelNetworkAdd.Location = New System.Drawing.Point(41, 195)
        Me.frmSelNetworkAdd.Name = "frmSelNetworkAdd"
        Me.frmSelNetworkAdd.Size = New System.Drawing.Size(221, 70)
        Me.frmSelNetworkAdd.TabIndex = 9
        Me.frmSelNetworkAdd.TabStop = False
        Me.frmSelNetworkAdd.Text = "GroupBox3"
        '
        'm_NetworkAdd
        '
        Me.m_NetworkAdd.Digit4or6 = 4
        Me.m_NetworkAdd.DPScale = 5
        Me.m_NetworkAdd.DPScaleMax = 5
        Me.m_NetworkAdd.DPScaleMin = 5
        Me.m_NetworkAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_NetworkAdd.Location = New System.Drawing.Point(167, 40)
        Me.m_NetworkAdd.Max = 247
        Me.m_NetworkAdd.Min = 1
        Me.m_NetworkAdd.Name = "m_NetworkAdd"
        Me.m_NetworkAdd.Size = New System.Drawing.Size(39, 20)
        Me.m_NetworkAdd.StopRaiseEvent = False
        Me.m_NetworkAdd.TabIndex = 4
        Me.m_NetworkAdd.Text = "1 "
        Me.m_NetworkAdd.UnitaIngegneristica = ""
        Me.m_NetworkAdd.Value = 1
        Me.m_NetworkAdd.ValueSingle = 1.0!
        '
        'optSelNetworkAdd000
        '
        Me.optSelNetworkAdd000.AutoSize = True
        Me.optSelNetworkAdd000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSelNetworkAdd000.Location = New System.Drawing.Point(10, 20)
        Me.optSelNetworkAdd000.Name = "optSelNetworkAdd000"
        Me.optSelNetworkAdd000.Size = New System.Drawing.Size(90, 17)
        Me.optSelNetworkAdd000.TabIndex = 3
        Me.optSelNetworkAdd000.TabStop = True
        Me.optSelNetworkAdd000.Text = "RadioButton5"
        Me.optSelNetworkAdd000.UseVisualStyleBackColor = True
        '
        'optSelNetworkAdd001
        '
        Me.optSelNetworkAdd001.AutoSize = True
        Me.optSelNetworkAdd001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSelNetworkAdd001.Location = New System.Drawing.Point(10, 43)
        Me.optSelNetworkAdd001.Name = "optSelNetworkAdd001"
        Me.optSelNetworkAdd001.Size = New System.Drawing.Size(90, 17)
        Me.optSelNetworkAdd001.TabIndex = 2
        Me.optSelNetworkAdd001.TabStop = True
        Me.optSelNetworkAdd001.Text = "RadioButton6"
        Me.optSelNetworkAdd001.UseVisualStyleBackColor = True
        '
        'frmTotalInstrGroupNetwork
        '
        Me.frmTotalInstrGroupNetwork.Controls.Add(Me.Label2)
        Me.frmTotalInstrGroupNetwork.Controls.Add(Me.Label1)
        Me.frmTotalInstrGroupNetwork.Controls.Add(Me.m_StartNetworkAddGroup)
        Me.frmTotalInstrGroupNetwork.Controls.Add(Me.m_TotalInstrGroupNetwork)
        Me.frmTotalInstrGroupNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTotalInstrGroupNetwork.Location = New System.Drawing.Point(268, 195)
        Me.frmTotalInstrGroupNetwork.Name = "frmTotalInstrGroupNetwork"
        Me.frmTotalInstrGroupNetwork.Size = New System.Drawing.Size(300, 70)
        Me.frmTotalInstrGroupNetwork.TabIndex = 10
        Me.frmTotalInstrGroupNetwork.TabStop = False
        Me.frmTotalInstrGroupNetwork.Text = "???Gruppo di strumenti"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(241, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Adresse de réseau du premier instrument:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "???Nr. strumenti nel gruppo:"
        '
        'm_StartNetworkAddGroup
        '
        Me.m_StartNetworkAddGroup.Digit4or6 = 4
        Me.m_StartNetworkAddGroup.DPScale = 5
        Me.m_StartNetworkAddGroup.DPScaleMax = 5
        Me.m_StartNetworkAddGroup.DPScaleMin = 5
        Me.m_StartNetworkAddGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_StartNetworkAddGroup.Location = New System.Drawing.Point(258, 17)
        Me.m_StartNetworkAddGroup.Max = 247
        Me.m_StartNetworkAddGroup.Min = 1
        Me.m_StartNetworkAddGroup.Name = "m_StartNetworkAddGroup"
        Me.m_StartNetworkAddGroup.Size = New System.Drawing.Size(32, 20)
        Me.m_StartNetworkAddGroup.StopRaiseEvent = False
        Me.m_StartNetworkAddGroup.TabIndex = 1
        Me.m_StartNetworkAddGroup.Text = "1 "
        Me.m_StartNetworkAddGroup.UnitaIngegneristica = ""
        Me.m_StartNetworkAddGroup.Value = 1
        Me.m_StartNetworkAddGroup.ValueSingle = 1.0!
        '
        'm_TotalInstrGroupNetwork
        '
        Me.m_TotalInstrGroupNetwork.Digit4or6 = 4
        Me.m_TotalInstrGroupNetwork.DPScale = 5
        Me.m_TotalInstrGroupNetwork.DPScaleMax = 5
        Me.m_TotalInstrGroupNetwork.DPScaleMin = 5
        Me.m_TotalInstrGroupNetwork.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_TotalInstrGroupNetwork.Location = New System.Drawing.Point(258, 40)
        Me.m_TotalInstrGroupNetwork.Max = 247
        Me.m_TotalInstrGroupNetwork.Min = 1
        Me.m_TotalInstrGroupNetwork.Name = "m_TotalInstrGroupNetwork"
        Me.m_TotalInstrGroupNetwork.Size = New System.Drawing.Size(32, 20)
        Me.m_TotalInstrGroupNetwork.StopRaiseEvent = False
        Me.m_TotalInstrGroupNetwork.TabIndex = 1
        Me.m_TotalInstrGroupNetwork.Text = "1 "
        Me.m_TotalInstrGroupNetwork.UnitaIngegneristica = ""
        Me.m_TotalInstrGroupNetwork.Value = 1
        Me.m_TotalInstrGroupNetwork.ValueSingle = 1.0!
        '
        'frmOperationMode
        '
        Me.frmOperationMode.Controls.Add(Me.optOperationMode000)
        Me.frmOperationMode.Controls.Add(Me.optOperationMode001)
        Me.frmOperationMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmOperationMode.Location = New System.Drawing.Point(41, 119)
        Me.frmOperationMode.Name = "frmOperationMode"
        Me.frmOperationMode.Size = New System.Drawing.Size(527, 70)
        Me.frmOperationMode.TabIndex = 8
        Me.frmOperationMode.TabStop = False
        Me.frmOperationMode.Text = "GroupBox2"
        '
        'optOperationMode000
        '
        Me.optOperationMode000.AutoSize = True
        Me.optOperationMode000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOperationMode000.Location = New System.Drawing.Point(10, 20)
        Me.optOperationMode000.Name = "optOperationMode000"
        Me.optOperationMode000.Size = New System.Drawing.Size(90, 17)
        Me.optOperationMode000.TabIndex = 3
        Me.optOperationMode000.TabStop = True
        Me.optOperationMode000.Text = "RadioButton3"
        Me.optOperationMode000.UseVisualStyleBackColor = True
        '
        'optOperationMode001
        '
        Me.optOperationMode001.AutoSize = True
        Me.optOperationMode001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOperationMode001.Location = New System.Drawing.Point(10, 43)
        Me.optOperationMode001.Name = "optOperationMode001"
        Me.optOperationMode001.Size = New System.Drawing.Size(374, 17)
        Me.optOperationMode001.TabIndex = 2
        Me.optOperationMode001.TabStop = True
        Me.optOperationMode001.Text = "Den gleichen Vorgang an einer Gruppe Geräten des Netzwerks ausführen"
        Me.optOperationMode001.UseVisualStyleBackColor = True
        '
        'FWNetworkAddMsgSetup
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(608, 358)
        Me.Controls.Add(Me.frmSelNetworkAdd)
        Me.Controls.Add(Me.frmTotalInstrGroupNetwork)
        Me.Controls.Add(Me.frmOperationMode)
        Me.Name = "FWNetworkAddMsgSetup"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmOperationMode, 0)
        Me.Controls.SetChildIndex(Me.frmTotalInstrGroupNetwork, 0)
        Me.Controls.SetChildIndex(Me.frmSelNetworkAdd, 0)
        Me.frmSelNetworkAdd.ResumeLayout(False)
        Me.frmSelNetworkAdd.PerformLayout()
        Me.frmTotalInstrGroupNetwork.ResumeLayout(False)
        Me.frmTotalInstrGroupNetwork.PerformLayout()
        Me.frmOperationMode.ResumeLayout(False)
        Me.frmOperationMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmSelNetworkAdd As System.Windows.Forms.GroupBox
    Friend WithEvents m_NetworkAdd As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents optSelNetworkAdd000 As System.Windows.Forms.RadioButton
    Friend WithEvents optSelNetworkAdd001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmTotalInstrGroupNetwork As System.Windows.Forms.GroupBox
    Friend WithEvents m_TotalInstrGroupNetwork As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents frmOperationMode As System.Windows.Forms.GroupBox
    Friend WithEvents optOperationMode000 As System.Windows.Forms.RadioButton
    Friend WithEvents optOperationMode001 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents m_StartNetworkAddGroup As MelroNex.FensaVik4or6DigitBox
End Class
