<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWAnalogOut
    Inherits MelroNex.FWizardBase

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
        Me.frmTypeSignalOut = New System.Windows.Forms.GroupBox
        Me.optTypeSignalOut000 = New System.Windows.Forms.RadioButton
        Me.optTypeSignalOut001 = New System.Windows.Forms.RadioButton
        Me.frmChannel = New System.Windows.Forms.GroupBox
        Me.cmbChannel = New System.Windows.Forms.ComboBox
        Me.frmOutputRange = New System.Windows.Forms.GroupBox
        Me.m_MaxOut = New MelroNex.FensaVik4or6DigitBox
        Me.m_MinOut = New MelroNex.FensaVik4or6DigitBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmTypeSignalOut.SuspendLayout()
        Me.frmChannel.SuspendLayout()
        Me.frmOutputRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'cmdDialogOK
        '
        Me.cmdDialogOK.Text = ""
        '
        'cmdDialogCancel
        '
        Me.cmdDialogCancel.Text = ""
        '
        'frmTypeSignalOut
        '
        Me.frmTypeSignalOut.Controls.Add(Me.optTypeSignalOut000)
        Me.frmTypeSignalOut.Controls.Add(Me.optTypeSignalOut001)
        Me.frmTypeSignalOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTypeSignalOut.Location = New System.Drawing.Point(140, 278)
        Me.frmTypeSignalOut.Margin = New System.Windows.Forms.Padding(4)
        Me.frmTypeSignalOut.Name = "frmTypeSignalOut"
        Me.frmTypeSignalOut.Padding = New System.Windows.Forms.Padding(4)
        Me.frmTypeSignalOut.Size = New System.Drawing.Size(280, 79)
        Me.frmTypeSignalOut.TabIndex = 4
        Me.frmTypeSignalOut.TabStop = False
        Me.frmTypeSignalOut.Text = "???Tipo di uscita"
        '
        'optTypeSignalOut000
        '
        Me.optTypeSignalOut000.AutoSize = True
        Me.optTypeSignalOut000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTypeSignalOut000.Location = New System.Drawing.Point(13, 22)
        Me.optTypeSignalOut000.Margin = New System.Windows.Forms.Padding(4)
        Me.optTypeSignalOut000.Name = "optTypeSignalOut000"
        Me.optTypeSignalOut000.Size = New System.Drawing.Size(158, 21)
        Me.optTypeSignalOut000.TabIndex = 0
        Me.optTypeSignalOut000.TabStop = True
        Me.optTypeSignalOut000.Text = "???Tensione 0-10 V"
        Me.optTypeSignalOut000.UseVisualStyleBackColor = True
        '
        'optTypeSignalOut001
        '
        Me.optTypeSignalOut001.AutoSize = True
        Me.optTypeSignalOut001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTypeSignalOut001.Location = New System.Drawing.Point(13, 47)
        Me.optTypeSignalOut001.Margin = New System.Windows.Forms.Padding(4)
        Me.optTypeSignalOut001.Name = "optTypeSignalOut001"
        Me.optTypeSignalOut001.Size = New System.Drawing.Size(165, 21)
        Me.optTypeSignalOut001.TabIndex = 1
        Me.optTypeSignalOut001.TabStop = True
        Me.optTypeSignalOut001.Text = "???Corrente 0-20 mA"
        Me.optTypeSignalOut001.UseVisualStyleBackColor = True
        '
        'frmChannel
        '
        Me.frmChannel.Controls.Add(Me.cmbChannel)
        Me.frmChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmChannel.Location = New System.Drawing.Point(140, 80)
        Me.frmChannel.Margin = New System.Windows.Forms.Padding(4)
        Me.frmChannel.Name = "frmChannel"
        Me.frmChannel.Padding = New System.Windows.Forms.Padding(4)
        Me.frmChannel.Size = New System.Drawing.Size(532, 73)
        Me.frmChannel.TabIndex = 1
        Me.frmChannel.TabStop = False
        Me.frmChannel.Text = "???Canale"
        '
        'cmbChannel
        '
        Me.cmbChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChannel.FormattingEnabled = True
        Me.cmbChannel.Location = New System.Drawing.Point(184, 28)
        Me.cmbChannel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChannel.Name = "cmbChannel"
        Me.cmbChannel.Size = New System.Drawing.Size(181, 25)
        Me.cmbChannel.TabIndex = 0
        '
        'frmOutputRange
        '
        Me.frmOutputRange.Controls.Add(Me.m_MaxOut)
        Me.frmOutputRange.Controls.Add(Me.m_MinOut)
        Me.frmOutputRange.Controls.Add(Me.Label2)
        Me.frmOutputRange.Controls.Add(Me.Label1)
        Me.frmOutputRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmOutputRange.Location = New System.Drawing.Point(140, 169)
        Me.frmOutputRange.Margin = New System.Windows.Forms.Padding(4)
        Me.frmOutputRange.Name = "frmOutputRange"
        Me.frmOutputRange.Padding = New System.Windows.Forms.Padding(4)
        Me.frmOutputRange.Size = New System.Drawing.Size(532, 95)
        Me.frmOutputRange.TabIndex = 3
        Me.frmOutputRange.TabStop = False
        Me.frmOutputRange.Text = "???Impostazione % intervallo segnale di uscita"
        '
        'm_MaxOut
        '
        Me.m_MaxOut.Digit4or6 = 4
        Me.m_MaxOut.DPScale = 5
        Me.m_MaxOut.DPScaleMax = 5
        Me.m_MaxOut.DPScaleMin = 5
        Me.m_MaxOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MaxOut.Location = New System.Drawing.Point(417, 53)
        Me.m_MaxOut.Margin = New System.Windows.Forms.Padding(4)
        Me.m_MaxOut.Max = 1500
        Me.m_MaxOut.Min = -1000
        Me.m_MaxOut.Name = "m_MaxOut"
        Me.m_MaxOut.Size = New System.Drawing.Size(100, 23)
        Me.m_MaxOut.StopRaiseEvent = False
        Me.m_MaxOut.TabIndex = 3
        Me.m_MaxOut.Text = "0 "
        Me.m_MaxOut.UnitaIngegneristica = ""
        Me.m_MaxOut.Value = 0
        Me.m_MaxOut.ValueSingle = 0
        '
        'm_MinOut
        '
        Me.m_MinOut.Digit4or6 = 4
        Me.m_MinOut.DPScale = 5
        Me.m_MinOut.DPScaleMax = 5
        Me.m_MinOut.DPScaleMin = 5
        Me.m_MinOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_MinOut.Location = New System.Drawing.Point(417, 25)
        Me.m_MinOut.Margin = New System.Windows.Forms.Padding(4)
        Me.m_MinOut.Max = 1500
        Me.m_MinOut.Min = -1000
        Me.m_MinOut.Name = "m_MinOut"
        Me.m_MinOut.Size = New System.Drawing.Size(100, 23)
        Me.m_MinOut.StopRaiseEvent = False
        Me.m_MinOut.TabIndex = 1
        Me.m_MinOut.Text = "0 "
        Me.m_MinOut.UnitaIngegneristica = ""
        Me.m_MinOut.Value = 0
        Me.m_MinOut.ValueSingle = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(387, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Configuration de la valeur minimum de sortie (Lo.A):"
        '
        'FWAnalogOut
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmOutputRange)
        Me.Controls.Add(Me.frmChannel)
        Me.Controls.Add(Me.frmTypeSignalOut)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FWAnalogOut"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmTypeSignalOut, 0)
        Me.Controls.SetChildIndex(Me.frmChannel, 0)
        Me.Controls.SetChildIndex(Me.frmOutputRange, 0)
        Me.frmTypeSignalOut.ResumeLayout(False)
        Me.frmTypeSignalOut.PerformLayout()
        Me.frmChannel.ResumeLayout(False)
        Me.frmOutputRange.ResumeLayout(False)
        Me.frmOutputRange.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmTypeSignalOut As System.Windows.Forms.GroupBox
    Friend WithEvents optTypeSignalOut000 As System.Windows.Forms.RadioButton
    Friend WithEvents optTypeSignalOut001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmChannel As System.Windows.Forms.GroupBox
    Friend WithEvents frmOutputRange As System.Windows.Forms.GroupBox
    Friend WithEvents m_MaxOut As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_MinOut As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbChannel As System.Windows.Forms.ComboBox
End Class
