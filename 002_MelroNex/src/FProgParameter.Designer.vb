<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FProgParameter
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbTransfer = New System.Windows.Forms.ProgressBar
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblInstrInfo = New System.Windows.Forms.Label
        Me.lblDetail = New System.Windows.Forms.Label
        Me.lblMain = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pbTransfer
        '
        Me.pbTransfer.Location = New System.Drawing.Point(57, 121)
        Me.pbTransfer.Name = "pbTransfer"
        Me.pbTransfer.Size = New System.Drawing.Size(367, 20)
        Me.pbTransfer.TabIndex = 8
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(159, 147)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(164, 28)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Button1"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblInstrInfo
        '
        Me.lblInstrInfo.Location = New System.Drawing.Point(57, 10)
        Me.lblInstrInfo.Name = "lblInstrInfo"
        Me.lblInstrInfo.Size = New System.Drawing.Size(367, 22)
        Me.lblInstrInfo.TabIndex = 12
        Me.lblInstrInfo.Text = "Testo di prova"
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(57, 76)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(367, 35)
        Me.lblDetail.TabIndex = 11
        '
        'lblMain
        '
        Me.lblMain.Location = New System.Drawing.Point(57, 36)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(367, 35)
        Me.lblMain.TabIndex = 10
        Me.lblMain.Text = "Testo di prova Testo di prova Testo di prova Testo di prova Testo di prova Testo " & _
            "di prova "
        '
        'FProgParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 189)
        Me.Controls.Add(Me.lblInstrInfo)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.lblMain)
        Me.Controls.Add(Me.pbTransfer)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FProgParameter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FProgParameter"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbTransfer As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblInstrInfo As System.Windows.Forms.Label
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents lblMain As System.Windows.Forms.Label
End Class
