<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWDisplay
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
        Me.frmDisplayColor = New System.Windows.Forms.GroupBox
        Me.optDisplayColor000 = New System.Windows.Forms.RadioButton
        Me.optDisplayColor001 = New System.Windows.Forms.RadioButton
        Me.optDisplayColor002 = New System.Windows.Forms.RadioButton
        Me.frmPassword = New System.Windows.Forms.GroupBox
        Me.m_Password = New MelroNex.FensaVik4or6DigitBox
        Me.frmDisplayDigit = New System.Windows.Forms.GroupBox
        Me.optDisplayDigit000 = New System.Windows.Forms.RadioButton
        Me.optDisplayDigit001 = New System.Windows.Forms.RadioButton
        Me.frmDisplayColor.SuspendLayout()
        Me.frmPassword.SuspendLayout()
        Me.frmDisplayDigit.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmDisplayColor
        '
        Me.frmDisplayColor.Controls.Add(Me.optDisplayColor000)
        Me.frmDisplayColor.Controls.Add(Me.optDisplayColor001)
        Me.frmDisplayColor.Controls.Add(Me.optDisplayColor002)
        Me.frmDisplayColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDisplayColor.Location = New System.Drawing.Point(301, 124)
        Me.frmDisplayColor.Margin = New System.Windows.Forms.Padding(4)
        Me.frmDisplayColor.Name = "frmDisplayColor"
        Me.frmDisplayColor.Padding = New System.Windows.Forms.Padding(4)
        Me.frmDisplayColor.Size = New System.Drawing.Size(212, 117)
        Me.frmDisplayColor.TabIndex = 2
        Me.frmDisplayColor.TabStop = False
        Me.frmDisplayColor.Text = "???DisplayColor"
        '
        'optDisplayColor000
        '
        Me.optDisplayColor000.AutoSize = True
        Me.optDisplayColor000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDisplayColor000.Location = New System.Drawing.Point(13, 22)
        Me.optDisplayColor000.Margin = New System.Windows.Forms.Padding(4)
        Me.optDisplayColor000.Name = "optDisplayColor000"
        Me.optDisplayColor000.Size = New System.Drawing.Size(79, 21)
        Me.optDisplayColor000.TabIndex = 0
        Me.optDisplayColor000.TabStop = True
        Me.optDisplayColor000.Text = "???Red"
        Me.optDisplayColor000.UseVisualStyleBackColor = True
        '
        'optDisplayColor001
        '
        Me.optDisplayColor001.AutoSize = True
        Me.optDisplayColor001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDisplayColor001.Location = New System.Drawing.Point(13, 52)
        Me.optDisplayColor001.Margin = New System.Windows.Forms.Padding(4)
        Me.optDisplayColor001.Name = "optDisplayColor001"
        Me.optDisplayColor001.Size = New System.Drawing.Size(101, 21)
        Me.optDisplayColor001.TabIndex = 1
        Me.optDisplayColor001.TabStop = True
        Me.optDisplayColor001.Text = "???Orange"
        Me.optDisplayColor001.UseVisualStyleBackColor = True
        '
        'optDisplayColor002
        '
        Me.optDisplayColor002.AutoSize = True
        Me.optDisplayColor002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDisplayColor002.Location = New System.Drawing.Point(13, 81)
        Me.optDisplayColor002.Margin = New System.Windows.Forms.Padding(4)
        Me.optDisplayColor002.Name = "optDisplayColor002"
        Me.optDisplayColor002.Size = New System.Drawing.Size(93, 21)
        Me.optDisplayColor002.TabIndex = 2
        Me.optDisplayColor002.TabStop = True
        Me.optDisplayColor002.Text = "???Green"
        Me.optDisplayColor002.UseVisualStyleBackColor = True
        '
        'frmPassword
        '
        Me.frmPassword.Controls.Add(Me.m_Password)
        Me.frmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPassword.Location = New System.Drawing.Point(539, 124)
        Me.frmPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.frmPassword.Name = "frmPassword"
        Me.frmPassword.Padding = New System.Windows.Forms.Padding(4)
        Me.frmPassword.Size = New System.Drawing.Size(212, 79)
        Me.frmPassword.TabIndex = 3
        Me.frmPassword.TabStop = False
        Me.frmPassword.Text = "???Password"
        '
        'm_Password
        '
        Me.m_Password.Digit4or6 = 4
        Me.m_Password.DPScale = CType(5, Short)
        Me.m_Password.DPScaleMax = CType(5, Short)
        Me.m_Password.DPScaleMin = CType(5, Short)
        Me.m_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_Password.Location = New System.Drawing.Point(57, 27)
        Me.m_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.m_Password.Max = 9000
        Me.m_Password.Min = 0
        Me.m_Password.Name = "m_Password"
        Me.m_Password.Size = New System.Drawing.Size(96, 23)
        Me.m_Password.StopRaiseEvent = False
        Me.m_Password.TabIndex = 0
        Me.m_Password.Text = "0 "
        Me.m_Password.UnitaIngegneristica = ""
        Me.m_Password.Value = CType(0, Short)
        Me.m_Password.ValueSingle = 0
        '
        'frmDisplayDigit
        '
        Me.frmDisplayDigit.Controls.Add(Me.optDisplayDigit000)
        Me.frmDisplayDigit.Controls.Add(Me.optDisplayDigit001)
        Me.frmDisplayDigit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDisplayDigit.Location = New System.Drawing.Point(61, 124)
        Me.frmDisplayDigit.Margin = New System.Windows.Forms.Padding(4)
        Me.frmDisplayDigit.Name = "frmDisplayDigit"
        Me.frmDisplayDigit.Padding = New System.Windows.Forms.Padding(4)
        Me.frmDisplayDigit.Size = New System.Drawing.Size(212, 86)
        Me.frmDisplayDigit.TabIndex = 1
        Me.frmDisplayDigit.TabStop = False
        Me.frmDisplayDigit.Text = "???DisplayDigit"
        '
        'optDisplayDigit000
        '
        Me.optDisplayDigit000.AutoSize = True
        Me.optDisplayDigit000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDisplayDigit000.Location = New System.Drawing.Point(13, 22)
        Me.optDisplayDigit000.Margin = New System.Windows.Forms.Padding(4)
        Me.optDisplayDigit000.Name = "optDisplayDigit000"
        Me.optDisplayDigit000.Size = New System.Drawing.Size(91, 21)
        Me.optDisplayDigit000.TabIndex = 0
        Me.optDisplayDigit000.TabStop = True
        Me.optDisplayDigit000.Text = "???3 digit"
        Me.optDisplayDigit000.UseVisualStyleBackColor = True
        '
        'optDisplayDigit001
        '
        Me.optDisplayDigit001.AutoSize = True
        Me.optDisplayDigit001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDisplayDigit001.Location = New System.Drawing.Point(13, 52)
        Me.optDisplayDigit001.Margin = New System.Windows.Forms.Padding(4)
        Me.optDisplayDigit001.Name = "optDisplayDigit001"
        Me.optDisplayDigit001.Size = New System.Drawing.Size(91, 21)
        Me.optDisplayDigit001.TabIndex = 1
        Me.optDisplayDigit001.TabStop = True
        Me.optDisplayDigit001.Text = "???4 digit"
        Me.optDisplayDigit001.UseVisualStyleBackColor = True
        '
        'FWDisplay
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmDisplayDigit)
        Me.Controls.Add(Me.frmPassword)
        Me.Controls.Add(Me.frmDisplayColor)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FWDisplay"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmDisplayColor, 0)
        Me.Controls.SetChildIndex(Me.frmPassword, 0)
        Me.Controls.SetChildIndex(Me.frmDisplayDigit, 0)
        Me.frmDisplayColor.ResumeLayout(False)
        Me.frmDisplayColor.PerformLayout()
        Me.frmPassword.ResumeLayout(False)
        Me.frmDisplayDigit.ResumeLayout(False)
        Me.frmDisplayDigit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents frmDisplayColor As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayColor000 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayColor001 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayColor002 As System.Windows.Forms.RadioButton
    Friend WithEvents frmPassword As System.Windows.Forms.GroupBox
    Friend WithEvents m_Password As FensaVik4or6DigitBox
    Friend WithEvents frmDisplayDigit As System.Windows.Forms.GroupBox
    Friend WithEvents optDisplayDigit000 As System.Windows.Forms.RadioButton
    Friend WithEvents optDisplayDigit001 As System.Windows.Forms.RadioButton
End Class
