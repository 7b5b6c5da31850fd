<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWizardBase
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
        Me.pbCommand = New System.Windows.Forms.Panel
        Me.LayoutCommandButton = New System.Windows.Forms.TableLayoutPanel
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.cmdDialogOK = New System.Windows.Forms.Button
        Me.cmdDialogCancel = New System.Windows.Forms.Button
        Me.pbCommand.SuspendLayout()
        Me.LayoutCommandButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbCommand
        '
        Me.pbCommand.BackColor = System.Drawing.SystemColors.Control
        Me.pbCommand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCommand.Controls.Add(Me.LayoutCommandButton)
        Me.pbCommand.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbCommand.Location = New System.Drawing.Point(0, 400)
        Me.pbCommand.Margin = New System.Windows.Forms.Padding(4)
        Me.pbCommand.Name = "pbCommand"
        Me.pbCommand.Size = New System.Drawing.Size(811, 41)
        Me.pbCommand.TabIndex = 0
        '
        'LayoutCommandButton
        '
        Me.LayoutCommandButton.ColumnCount = 5
        Me.LayoutCommandButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.LayoutCommandButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.LayoutCommandButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.LayoutCommandButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.LayoutCommandButton.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.LayoutCommandButton.Controls.Add(Me.cmdBack, 2, 0)
        Me.LayoutCommandButton.Controls.Add(Me.cmdEnd, 4, 0)
        Me.LayoutCommandButton.Controls.Add(Me.cmdNext, 3, 0)
        Me.LayoutCommandButton.Controls.Add(Me.cmdCancel, 0, 0)
        Me.LayoutCommandButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LayoutCommandButton.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCommandButton.Name = "LayoutCommandButton"
        Me.LayoutCommandButton.RowCount = 1
        Me.LayoutCommandButton.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutCommandButton.Size = New System.Drawing.Size(809, 39)
        Me.LayoutCommandButton.TabIndex = 0
        '
        'cmdBack
        '
        Me.cmdBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdBack.Location = New System.Drawing.Point(294, 3)
        Me.cmdBack.Margin = New System.Windows.Forms.Padding(20, 3, 10, 3)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(147, 33)
        Me.cmdBack.TabIndex = 1
        Me.cmdBack.Text = "Precedente"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'cmdEnd
        '
        Me.cmdEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdEnd.Location = New System.Drawing.Point(658, 3)
        Me.cmdEnd.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(148, 33)
        Me.cmdEnd.TabIndex = 3
        Me.cmdEnd.Text = "Fine"
        Me.cmdEnd.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdNext.Location = New System.Drawing.Point(461, 3)
        Me.cmdNext.Margin = New System.Windows.Forms.Padding(10, 3, 20, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(147, 33)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = "Successivo"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdCancel.Location = New System.Drawing.Point(3, 3)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 3, 30, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(144, 33)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Annulla"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(16, 11)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(779, 55)
        Me.lblTitle.TabIndex = 3
        '
        'cmdDialogOK
        '
        Me.cmdDialogOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDialogOK.Location = New System.Drawing.Point(263, 400)
        Me.cmdDialogOK.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDialogOK.Name = "cmdDialogOK"
        Me.cmdDialogOK.Size = New System.Drawing.Size(125, 33)
        Me.cmdDialogOK.TabIndex = 1
        Me.cmdDialogOK.Text = "Ok"
        Me.cmdDialogOK.UseVisualStyleBackColor = True
        '
        'cmdDialogCancel
        '
        Me.cmdDialogCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDialogCancel.Location = New System.Drawing.Point(423, 400)
        Me.cmdDialogCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDialogCancel.Name = "cmdDialogCancel"
        Me.cmdDialogCancel.Size = New System.Drawing.Size(125, 33)
        Me.cmdDialogCancel.TabIndex = 2
        Me.cmdDialogCancel.Text = "Annulla"
        Me.cmdDialogCancel.UseVisualStyleBackColor = True
        '
        'FWizardBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pbCommand)
        Me.Controls.Add(Me.cmdDialogCancel)
        Me.Controls.Add(Me.cmdDialogOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FWizardBase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FWizardBase"
        Me.pbCommand.ResumeLayout(False)
        Me.LayoutCommandButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbCommand As System.Windows.Forms.Panel
    Protected WithEvents lblTitle As System.Windows.Forms.Label
    Protected WithEvents cmdDialogOK As System.Windows.Forms.Button
    Protected WithEvents cmdDialogCancel As System.Windows.Forms.Button
    Friend WithEvents LayoutCommandButton As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents cmdBack As System.Windows.Forms.Button
    Protected WithEvents cmdEnd As System.Windows.Forms.Button
    Protected WithEvents cmdNext As System.Windows.Forms.Button
    Protected WithEvents cmdCancel As System.Windows.Forms.Button
End Class
