<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPassword
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.frmPassword = New System.Windows.Forms.GroupBox
        Me.m_Password = New MelroNex.FensaVik4or6DigitBox
        Me.frmPassword.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(213, 99)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(82, 27)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Button2"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOk.Location = New System.Drawing.Point(81, 99)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(82, 27)
        Me.cmdOk.TabIndex = 1
        Me.cmdOk.Text = "Button1"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'frmPassword
        '
        Me.frmPassword.Controls.Add(Me.m_Password)
        Me.frmPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPassword.Location = New System.Drawing.Point(27, 30)
        Me.frmPassword.Name = "frmPassword"
        Me.frmPassword.Size = New System.Drawing.Size(302, 50)
        Me.frmPassword.TabIndex = 0
        Me.frmPassword.TabStop = False
        Me.frmPassword.Text = "GroupBox2"
        '
        'm_Password
        '
        Me.m_Password.Digit4or6 = 4
        Me.m_Password.DPScale = CType(5, Short)
        Me.m_Password.DPScaleMax = CType(5, Short)
        Me.m_Password.DPScaleMin = CType(5, Short)
        Me.m_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_Password.Location = New System.Drawing.Point(113, 19)
        Me.m_Password.Max = 9999
        Me.m_Password.Min = 0
        Me.m_Password.Name = "m_Password"
        Me.m_Password.Size = New System.Drawing.Size(76, 20)
        Me.m_Password.StopRaiseEvent = False
        Me.m_Password.TabIndex = 0
        Me.m_Password.Text = "0 "
        Me.m_Password.UnitaIngegneristica = ""
        Me.m_Password.Value = 0
        Me.m_Password.ValueSingle = 0.0!
        '
        'FPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 143)
        Me.Controls.Add(Me.frmPassword)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FPassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FPassword"
        Me.frmPassword.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents frmPassword As System.Windows.Forms.GroupBox
    Friend WithEvents m_Password As MelroNex.FensaVik4or6DigitBox
End Class
