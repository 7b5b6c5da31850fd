<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FOption
    Inherits MelroNex.FWizardBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tsPrintOption = New System.Windows.Forms.TabControl
        Me.tpPrintOption = New System.Windows.Forms.TabPage
        Me.chkNumPagine = New System.Windows.Forms.CheckBox
        Me.frmNote = New System.Windows.Forms.GroupBox
        Me.chkNote = New System.Windows.Forms.CheckBox
        Me.pnlNote = New System.Windows.Forms.Panel
        Me.txtNota2 = New System.Windows.Forms.TextBox
        Me.txtNota1 = New System.Windows.Forms.TextBox
        Me.frmPercorsoIntestazione = New System.Windows.Forms.GroupBox
        Me.chkIntestazione = New System.Windows.Forms.CheckBox
        Me.pnlPercorsoIntestazione = New System.Windows.Forms.Panel
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtHeaderPagePath = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.tsPrintOption.SuspendLayout()
        Me.tpPrintOption.SuspendLayout()
        Me.frmNote.SuspendLayout()
        Me.pnlNote.SuspendLayout()
        Me.frmPercorsoIntestazione.SuspendLayout()
        Me.pnlPercorsoIntestazione.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdEnd
        '
        Me.cmdEnd.Text = ""
        '
        'cmdNext
        '
        Me.cmdNext.Text = ""
        '
        'cmdBack
        '
        Me.cmdBack.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'cmdDialogOK
        '
        Me.cmdDialogOK.Location = New System.Drawing.Point(197, 361)
        Me.cmdDialogOK.Text = ""
        '
        'cmdDialogCancel
        '
        Me.cmdDialogCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDialogCancel.Location = New System.Drawing.Point(317, 361)
        Me.cmdDialogCancel.Text = ""
        '
        'tsPrintOption
        '
        Me.tsPrintOption.Controls.Add(Me.tpPrintOption)
        Me.tsPrintOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPrintOption.Location = New System.Drawing.Point(16, 66)
        Me.tsPrintOption.Name = "tsPrintOption"
        Me.tsPrintOption.SelectedIndex = 0
        Me.tsPrintOption.Size = New System.Drawing.Size(580, 289)
        Me.tsPrintOption.TabIndex = 1
        '
        'tpPrintOption
        '
        Me.tpPrintOption.BackColor = System.Drawing.SystemColors.Window
        Me.tpPrintOption.Controls.Add(Me.chkNumPagine)
        Me.tpPrintOption.Controls.Add(Me.frmNote)
        Me.tpPrintOption.Controls.Add(Me.frmPercorsoIntestazione)
        Me.tpPrintOption.Location = New System.Drawing.Point(4, 22)
        Me.tpPrintOption.Name = "tpPrintOption"
        Me.tpPrintOption.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPrintOption.Size = New System.Drawing.Size(572, 263)
        Me.tpPrintOption.TabIndex = 0
        Me.tpPrintOption.Text = "TabPage1"
        '
        'chkNumPagine
        '
        Me.chkNumPagine.AutoSize = True
        Me.chkNumPagine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNumPagine.Location = New System.Drawing.Point(32, 223)
        Me.chkNumPagine.Name = "chkNumPagine"
        Me.chkNumPagine.Size = New System.Drawing.Size(141, 17)
        Me.chkNumPagine.TabIndex = 2
        Me.chkNumPagine.Text = "Numerazione pagine"
        Me.chkNumPagine.UseVisualStyleBackColor = True
        '
        'frmNote
        '
        Me.frmNote.BackColor = System.Drawing.Color.Transparent
        Me.frmNote.Controls.Add(Me.chkNote)
        Me.frmNote.Controls.Add(Me.pnlNote)
        Me.frmNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmNote.Location = New System.Drawing.Point(26, 104)
        Me.frmNote.Name = "frmNote"
        Me.frmNote.Size = New System.Drawing.Size(512, 113)
        Me.frmNote.TabIndex = 1
        Me.frmNote.TabStop = False
        '
        'chkNote
        '
        Me.chkNote.AutoSize = True
        Me.chkNote.BackColor = System.Drawing.SystemColors.Window
        Me.chkNote.Location = New System.Drawing.Point(6, 0)
        Me.chkNote.Name = "chkNote"
        Me.chkNote.Size = New System.Drawing.Size(127, 17)
        Me.chkNote.TabIndex = 8
        Me.chkNote.Text = "Note a piè pagina"
        Me.chkNote.UseVisualStyleBackColor = False
        '
        'pnlNote
        '
        Me.pnlNote.Controls.Add(Me.txtNota2)
        Me.pnlNote.Controls.Add(Me.txtNota1)
        Me.pnlNote.Location = New System.Drawing.Point(6, 19)
        Me.pnlNote.Name = "pnlNote"
        Me.pnlNote.Size = New System.Drawing.Size(500, 85)
        Me.pnlNote.TabIndex = 7
        '
        'txtNota2
        '
        Me.txtNota2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNota2.Location = New System.Drawing.Point(3, 44)
        Me.txtNota2.Multiline = True
        Me.txtNota2.Name = "txtNota2"
        Me.txtNota2.Size = New System.Drawing.Size(489, 35)
        Me.txtNota2.TabIndex = 9
        '
        'txtNota1
        '
        Me.txtNota1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNota1.Location = New System.Drawing.Point(3, 3)
        Me.txtNota1.Multiline = True
        Me.txtNota1.Name = "txtNota1"
        Me.txtNota1.Size = New System.Drawing.Size(489, 35)
        Me.txtNota1.TabIndex = 8
        Me.txtNota1.Text = "Riga 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Riga 2"
        '
        'frmPercorsoIntestazione
        '
        Me.frmPercorsoIntestazione.BackColor = System.Drawing.Color.Transparent
        Me.frmPercorsoIntestazione.Controls.Add(Me.chkIntestazione)
        Me.frmPercorsoIntestazione.Controls.Add(Me.pnlPercorsoIntestazione)
        Me.frmPercorsoIntestazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPercorsoIntestazione.Location = New System.Drawing.Point(26, 15)
        Me.frmPercorsoIntestazione.Name = "frmPercorsoIntestazione"
        Me.frmPercorsoIntestazione.Size = New System.Drawing.Size(512, 83)
        Me.frmPercorsoIntestazione.TabIndex = 0
        Me.frmPercorsoIntestazione.TabStop = False
        '
        'chkIntestazione
        '
        Me.chkIntestazione.AutoSize = True
        Me.chkIntestazione.BackColor = System.Drawing.SystemColors.Window
        Me.chkIntestazione.Location = New System.Drawing.Point(6, 0)
        Me.chkIntestazione.Name = "chkIntestazione"
        Me.chkIntestazione.Size = New System.Drawing.Size(95, 17)
        Me.chkIntestazione.TabIndex = 8
        Me.chkIntestazione.Text = "Intestazione"
        Me.chkIntestazione.UseVisualStyleBackColor = False
        '
        'pnlPercorsoIntestazione
        '
        Me.pnlPercorsoIntestazione.Controls.Add(Me.cmdBrowse)
        Me.pnlPercorsoIntestazione.Controls.Add(Me.txtHeaderPagePath)
        Me.pnlPercorsoIntestazione.Controls.Add(Me.Label21)
        Me.pnlPercorsoIntestazione.Location = New System.Drawing.Point(6, 19)
        Me.pnlPercorsoIntestazione.Name = "pnlPercorsoIntestazione"
        Me.pnlPercorsoIntestazione.Size = New System.Drawing.Size(500, 58)
        Me.pnlPercorsoIntestazione.TabIndex = 7
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(443, 26)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(49, 20)
        Me.cmdBrowse.TabIndex = 11
        Me.cmdBrowse.Text = "....."
        Me.cmdBrowse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'txtHeaderPagePath
        '
        Me.txtHeaderPagePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderPagePath.Location = New System.Drawing.Point(8, 27)
        Me.txtHeaderPagePath.Name = "txtHeaderPagePath"
        Me.txtHeaderPagePath.Size = New System.Drawing.Size(429, 20)
        Me.txtHeaderPagePath.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(5, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Percorso:"
        '
        'FOption
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(608, 399)
        Me.Controls.Add(Me.tsPrintOption)
        Me.FormType = MelroNex.EFormType.ftWizard
        Me.Name = "FOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.SetChildIndex(Me.tsPrintOption, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.tsPrintOption.ResumeLayout(False)
        Me.tpPrintOption.ResumeLayout(False)
        Me.tpPrintOption.PerformLayout()
        Me.frmNote.ResumeLayout(False)
        Me.frmNote.PerformLayout()
        Me.pnlNote.ResumeLayout(False)
        Me.pnlNote.PerformLayout()
        Me.frmPercorsoIntestazione.ResumeLayout(False)
        Me.frmPercorsoIntestazione.PerformLayout()
        Me.pnlPercorsoIntestazione.ResumeLayout(False)
        Me.pnlPercorsoIntestazione.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsPrintOption As System.Windows.Forms.TabControl
    Friend WithEvents tpPrintOption As System.Windows.Forms.TabPage
    Friend WithEvents chkNumPagine As System.Windows.Forms.CheckBox
    Friend WithEvents frmNote As System.Windows.Forms.GroupBox
    Friend WithEvents chkNote As System.Windows.Forms.CheckBox
    Friend WithEvents pnlNote As System.Windows.Forms.Panel
    Friend WithEvents txtNota2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNota1 As System.Windows.Forms.TextBox
    Friend WithEvents frmPercorsoIntestazione As System.Windows.Forms.GroupBox
    Friend WithEvents chkIntestazione As System.Windows.Forms.CheckBox
    Friend WithEvents pnlPercorsoIntestazione As System.Windows.Forms.Panel
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents txtHeaderPagePath As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
