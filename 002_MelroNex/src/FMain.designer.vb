<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMain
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbMain = New System.Windows.Forms.ToolStrip()
        Me.tsReadVar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsImport = New System.Windows.Forms.ToolStripButton()
        Me.tsExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsNewProg = New System.Windows.Forms.ToolStripButton()
        Me.tsEditProg = New System.Windows.Forms.ToolStripButton()
        Me.tsDelProg = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsSendProg = New System.Windows.Forms.ToolStripButton()
        Me.tsRxTxProg = New System.Windows.Forms.ToolStripButton()
        Me.tsReset = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsPrintProg = New System.Windows.Forms.ToolStripButton()
        Me.tsPrintOption = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAbout = New System.Windows.Forms.ToolStripButton()
        Me.tsHelp = New System.Windows.Forms.ToolStripButton()
        Me.lvProgram = New System.Windows.Forms.ListView()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsReadVar, Me.ToolStripSeparator5, Me.tsImport, Me.tsExport, Me.ToolStripSeparator1, Me.tsNewProg, Me.tsEditProg, Me.tsDelProg, Me.ToolStripSeparator2, Me.tsSendProg, Me.tsRxTxProg, Me.tsReset, Me.ToolStripSeparator4, Me.tsPrintProg, Me.tsPrintOption, Me.ToolStripSeparator3, Me.tsbAbout, Me.tsHelp})
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tbMain.Size = New System.Drawing.Size(680, 39)
        Me.tbMain.TabIndex = 1
        Me.tbMain.Text = "ToolStrip1"
        '
        'tsReadVar
        '
        Me.tsReadVar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsReadVar.Image = My.Resources.Resources.ReadVar
        Me.tsReadVar.ImageTransparentColor = System.Drawing.Color.White
        Me.tsReadVar.Name = "tsReadVar"
        Me.tsReadVar.Size = New System.Drawing.Size(36, 36)
        Me.tsReadVar.Text = "ToolStripButton1"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        '
        'tsImport
        '
        Me.tsImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsImport.Image = My.Resources.Resources.Import
        Me.tsImport.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsImport.Name = "tsImport"
        Me.tsImport.Size = New System.Drawing.Size(36, 36)
        Me.tsImport.Text = "ToolStripButton2"
        '
        'tsExport
        '
        Me.tsExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExport.Image = My.Resources.Resources.Export
        Me.tsExport.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsExport.Name = "tsExport"
        Me.tsExport.Size = New System.Drawing.Size(36, 36)
        Me.tsExport.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'tsNewProg
        '
        Me.tsNewProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsNewProg.Image = My.Resources.Resources.NewProg
        Me.tsNewProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsNewProg.Name = "tsNewProg"
        Me.tsNewProg.Size = New System.Drawing.Size(36, 36)
        Me.tsNewProg.Text = "ToolStripButton3"
        '
        'tsEditProg
        '
        Me.tsEditProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsEditProg.Image = My.Resources.Resources.EditProg
        Me.tsEditProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsEditProg.Name = "tsEditProg"
        Me.tsEditProg.Size = New System.Drawing.Size(36, 36)
        Me.tsEditProg.Text = "ToolStripButton2"
        '
        'tsDelProg
        '
        Me.tsDelProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsDelProg.Image = My.Resources.Resources.DelProg
        Me.tsDelProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsDelProg.Name = "tsDelProg"
        Me.tsDelProg.Size = New System.Drawing.Size(36, 36)
        Me.tsDelProg.Text = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'tsSendProg
        '
        Me.tsSendProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSendProg.Image = My.Resources.Resources.InstrRs232
        Me.tsSendProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsSendProg.Name = "tsSendProg"
        Me.tsSendProg.Size = New System.Drawing.Size(36, 36)
        Me.tsSendProg.Text = "ToolStripButton2"
        '
        'tsRxTxProg
        '
        Me.tsRxTxProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsRxTxProg.Image = My.Resources.Resources.InstrProg
        Me.tsRxTxProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsRxTxProg.Name = "tsRxTxProg"
        Me.tsRxTxProg.Size = New System.Drawing.Size(36, 36)
        Me.tsRxTxProg.Text = "ToolStripButton2"
        '
        'tsReset
        '
        Me.tsReset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsReset.Image = My.Resources.Resources.TotalReset
        Me.tsReset.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsReset.Name = "tsReset"
        Me.tsReset.Size = New System.Drawing.Size(36, 36)
        Me.tsReset.Text = "ToolStripButton2"
        Me.tsReset.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 39)
        '
        'tsPrintProg
        '
        Me.tsPrintProg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsPrintProg.Image = My.Resources.Resources.Print
        Me.tsPrintProg.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsPrintProg.Name = "tsPrintProg"
        Me.tsPrintProg.Size = New System.Drawing.Size(36, 36)
        Me.tsPrintProg.Text = "ToolStripButton2"
        '
        'tsPrintOption
        '
        Me.tsPrintOption.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsPrintOption.Image = My.Resources.Resources.PrintOption
        Me.tsPrintOption.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsPrintOption.Name = "tsPrintOption"
        Me.tsPrintOption.Size = New System.Drawing.Size(36, 36)
        Me.tsPrintOption.Text = "ToolStripButton2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator3.Visible = False
        '
        'tsbAbout
        '
        Me.tsbAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAbout.Image = My.Resources.Resources.About
        Me.tsbAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbAbout.Name = "tsbAbout"
        Me.tsbAbout.Size = New System.Drawing.Size(36, 36)
        Me.tsbAbout.Text = "ToolStripButton1"
        '
        'tsHelp
        '
        Me.tsHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsHelp.Image = My.Resources.Resources.Help
        Me.tsHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.tsHelp.Name = "tsHelp"
        Me.tsHelp.Size = New System.Drawing.Size(36, 36)
        Me.tsHelp.Text = "ToolStripButton1"
        '
        'lvProgram
        '
        Me.lvProgram.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvProgram.Location = New System.Drawing.Point(0, 67)
        Me.lvProgram.Margin = New System.Windows.Forms.Padding(4)
        Me.lvProgram.Name = "lvProgram"
        Me.lvProgram.Size = New System.Drawing.Size(680, 242)
        Me.lvProgram.TabIndex = 8
        Me.lvProgram.UseCompatibleStateImageBehavior = False
        Me.lvProgram.View = System.Windows.Forms.View.Details
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(265, 324)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(149, 31)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Button1"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 39)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(680, 28)
        Me.lblTitle.TabIndex = 6
        Me.lblTitle.Text = "Label1"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 359)
        Me.Controls.Add(Me.lvProgram)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FMain"
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsNewProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsEditProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsDelProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsSendProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsRxTxProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsReset As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsPrintProg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsPrintOption As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAbout As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents lvProgram As System.Windows.Forms.ListView
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tsReadVar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
End Class
