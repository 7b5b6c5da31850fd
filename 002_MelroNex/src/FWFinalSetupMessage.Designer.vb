<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWFinalSetupMessage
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbInstr = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.pbInstr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbInstr)
        Me.Panel1.Location = New System.Drawing.Point(76, 73)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(659, 361)
        Me.Panel1.TabIndex = 4
        '
        'pbInstr
        '
        Me.pbInstr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbInstr.Image = My.Resources.Resources.InstrImage
        Me.pbInstr.Location = New System.Drawing.Point(107, 44)
        Me.pbInstr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pbInstr.Name = "pbInstr"
        Me.pbInstr.Size = New System.Drawing.Size(444, 273)
        Me.pbInstr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbInstr.TabIndex = 0
        Me.pbInstr.TabStop = False
        '
        'FWFinalSetupMessage
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 491)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWFinalSetupMessage"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbInstr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbInstr As System.Windows.Forms.PictureBox
End Class
