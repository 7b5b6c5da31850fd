<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWCommConfig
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmInterfaceType = New System.Windows.Forms.GroupBox()
        Me.optInterfaceType000 = New System.Windows.Forms.RadioButton()
        Me.optInterfaceType001 = New System.Windows.Forms.RadioButton()
        Me.optInterfaceType002 = New System.Windows.Forms.RadioButton()
        Me.frmPassword = New System.Windows.Forms.GroupBox()
        Me.m_Password = New MelroNex.FensaVik4or6DigitBox()
        Me.frmComPort = New System.Windows.Forms.GroupBox()
        Me.cmbComPort = New System.Windows.Forms.ComboBox()
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
        Me.frmBaudRate = New System.Windows.Forms.GroupBox()
        Me.frmInterfaceType.SuspendLayout()
        Me.frmPassword.SuspendLayout()
        Me.frmComPort.SuspendLayout()
        Me.frmBaudRate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmInterfaceType
        '
        Me.frmInterfaceType.Controls.Add(Me.optInterfaceType000)
        Me.frmInterfaceType.Controls.Add(Me.optInterfaceType001)
        Me.frmInterfaceType.Controls.Add(Me.optInterfaceType002)
        Me.frmInterfaceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmInterfaceType.Location = New System.Drawing.Point(24, 93)
        Me.frmInterfaceType.Name = "frmInterfaceType"
        Me.frmInterfaceType.Size = New System.Drawing.Size(270, 116)
        Me.frmInterfaceType.TabIndex = 1
        Me.frmInterfaceType.TabStop = False
        Me.frmInterfaceType.Text = "GroupBox1"
        '
        'optInterfaceType000
        '
        Me.optInterfaceType000.AutoSize = True
        Me.optInterfaceType000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterfaceType000.Location = New System.Drawing.Point(10, 25)
        Me.optInterfaceType000.Name = "optInterfaceType000"
        Me.optInterfaceType000.Size = New System.Drawing.Size(90, 17)
        Me.optInterfaceType000.TabIndex = 0
        Me.optInterfaceType000.TabStop = True
        Me.optInterfaceType000.Text = "RadioButton4"
        Me.optInterfaceType000.UseVisualStyleBackColor = True
        '
        'optInterfaceType001
        '
        Me.optInterfaceType001.AutoSize = True
        Me.optInterfaceType001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterfaceType001.Location = New System.Drawing.Point(10, 52)
        Me.optInterfaceType001.Name = "optInterfaceType001"
        Me.optInterfaceType001.Size = New System.Drawing.Size(90, 17)
        Me.optInterfaceType001.TabIndex = 1
        Me.optInterfaceType001.TabStop = True
        Me.optInterfaceType001.Text = "RadioButton3"
        Me.optInterfaceType001.UseVisualStyleBackColor = True
        '
        'optInterfaceType002
        '
        Me.optInterfaceType002.AutoSize = True
        Me.optInterfaceType002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optInterfaceType002.Location = New System.Drawing.Point(10, 79)
        Me.optInterfaceType002.Name = "optInterfaceType002"
        Me.optInterfaceType002.Size = New System.Drawing.Size(90, 17)
        Me.optInterfaceType002.TabIndex = 2
        Me.optInterfaceType002.TabStop = True
        Me.optInterfaceType002.Text = "RadioButton3"
        Me.optInterfaceType002.UseVisualStyleBackColor = True
        '
        'frmPassword
        '
        Me.frmPassword.Controls.Add(Me.m_Password)
        Me.frmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPassword.Location = New System.Drawing.Point(24, 225)
        Me.frmPassword.Name = "frmPassword"
        Me.frmPassword.Size = New System.Drawing.Size(270, 50)
        Me.frmPassword.TabIndex = 2
        Me.frmPassword.TabStop = False
        Me.frmPassword.Text = "GroupBox2"
        '
        'm_Password
        '
        Me.m_Password.Digit4or6 = 4
        Me.m_Password.DPScale = 5
        Me.m_Password.DPScaleMax = 5
        Me.m_Password.DPScaleMin = 5
        Me.m_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_Password.Location = New System.Drawing.Point(97, 19)
        Me.m_Password.Max = 9999
        Me.m_Password.Min = 0
        Me.m_Password.Name = "m_Password"
        Me.m_Password.Size = New System.Drawing.Size(76, 20)
        Me.m_Password.StopRaiseEvent = False
        Me.m_Password.TabIndex = 0
        Me.m_Password.Text = "0 "
        Me.m_Password.UnitaIngegneristica = ""
        Me.m_Password.Value = 0
        Me.m_Password.ValueSingle = 0
        '
        'frmComPort
        '
        Me.frmComPort.Controls.Add(Me.cmbComPort)
        Me.frmComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmComPort.Location = New System.Drawing.Point(315, 93)
        Me.frmComPort.Name = "frmComPort"
        Me.frmComPort.Size = New System.Drawing.Size(270, 50)
        Me.frmComPort.TabIndex = 3
        Me.frmComPort.TabStop = False
        Me.frmComPort.Text = "GroupBox3"
        '
        'cmbComPort
        '
        Me.cmbComPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPort.FormattingEnabled = True
        Me.cmbComPort.Location = New System.Drawing.Point(67, 20)
        Me.cmbComPort.Name = "cmbComPort"
        Me.cmbComPort.Size = New System.Drawing.Size(137, 21)
        Me.cmbComPort.TabIndex = 0
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Location = New System.Drawing.Point(67, 20)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(137, 21)
        Me.cmbBaudRate.TabIndex = 0
        '
        'frmBaudRate
        '
        Me.frmBaudRate.Controls.Add(Me.cmbBaudRate)
        Me.frmBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmBaudRate.Location = New System.Drawing.Point(315, 159)
        Me.frmBaudRate.Name = "frmBaudRate"
        Me.frmBaudRate.Size = New System.Drawing.Size(270, 50)
        Me.frmBaudRate.TabIndex = 4
        Me.frmBaudRate.TabStop = False
        Me.frmBaudRate.Text = "GroupBox4"
        '
        'FWCommConfig
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(608, 358)
        Me.Controls.Add(Me.frmBaudRate)
        Me.Controls.Add(Me.frmInterfaceType)
        Me.Controls.Add(Me.frmPassword)
        Me.Controls.Add(Me.frmComPort)
        Me.Name = "FWCommConfig"
        Me.Controls.SetChildIndex(Me.frmComPort, 0)
        Me.Controls.SetChildIndex(Me.frmPassword, 0)
        Me.Controls.SetChildIndex(Me.frmInterfaceType, 0)
        Me.Controls.SetChildIndex(Me.frmBaudRate, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.frmInterfaceType.ResumeLayout(False)
        Me.frmInterfaceType.PerformLayout()
        Me.frmPassword.ResumeLayout(False)
        Me.frmComPort.ResumeLayout(False)
        Me.frmBaudRate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmInterfaceType As System.Windows.Forms.GroupBox
    Friend WithEvents optInterfaceType000 As System.Windows.Forms.RadioButton
    Friend WithEvents optInterfaceType001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmPassword As System.Windows.Forms.GroupBox
    Friend WithEvents frmComPort As System.Windows.Forms.GroupBox
    Friend WithEvents m_Password As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents cmbComPort As System.Windows.Forms.ComboBox
    Friend WithEvents optInterfaceType002 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents frmBaudRate As System.Windows.Forms.GroupBox

End Class
