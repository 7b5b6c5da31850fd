<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWModInstr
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
        Me.txtProgramName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmModInstr = New System.Windows.Forms.GroupBox
        Me.optModInstr000 = New System.Windows.Forms.RadioButton
        Me.optModInstr001 = New System.Windows.Forms.RadioButton
        Me.optModInstr002 = New System.Windows.Forms.RadioButton
        Me.frmSlotA = New System.Windows.Forms.GroupBox
        Me.optSlotA000 = New System.Windows.Forms.RadioButton
        Me.optSlotA001 = New System.Windows.Forms.RadioButton
        Me.optSlotA002 = New System.Windows.Forms.RadioButton
        Me.optSlotA003 = New System.Windows.Forms.RadioButton
        Me.optSlotA004 = New System.Windows.Forms.RadioButton
        Me.optSlotA005 = New System.Windows.Forms.RadioButton
        Me.frmSlotB = New System.Windows.Forms.GroupBox
        Me.optSlotB000 = New System.Windows.Forms.RadioButton
        Me.optSlotB001 = New System.Windows.Forms.RadioButton
        Me.optSlotB002 = New System.Windows.Forms.RadioButton
        Me.optSlotB003 = New System.Windows.Forms.RadioButton
        Me.frmSlotC = New System.Windows.Forms.GroupBox
        Me.optSlotC000 = New System.Windows.Forms.RadioButton
        Me.optSlotC001 = New System.Windows.Forms.RadioButton
        Me.optSlotC002 = New System.Windows.Forms.RadioButton
        Me.optSlotC003 = New System.Windows.Forms.RadioButton
        Me.optSlotC004 = New System.Windows.Forms.RadioButton
        Me.frmModInstr.SuspendLayout()
        Me.frmSlotA.SuspendLayout()
        Me.frmSlotB.SuspendLayout()
        Me.frmSlotC.SuspendLayout()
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
        'txtProgramName
        '
        Me.txtProgramName.Location = New System.Drawing.Point(279, 75)
        Me.txtProgramName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtProgramName.Name = "txtProgramName"
        Me.txtProgramName.Size = New System.Drawing.Size(477, 22)
        Me.txtProgramName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 75)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmModInstr
        '
        Me.frmModInstr.Controls.Add(Me.optModInstr000)
        Me.frmModInstr.Controls.Add(Me.optModInstr001)
        Me.frmModInstr.Controls.Add(Me.optModInstr002)
        Me.frmModInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmModInstr.Location = New System.Drawing.Point(133, 111)
        Me.frmModInstr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmModInstr.Name = "frmModInstr"
        Me.frmModInstr.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmModInstr.Size = New System.Drawing.Size(255, 132)
        Me.frmModInstr.TabIndex = 3
        Me.frmModInstr.TabStop = False
        Me.frmModInstr.Text = "???Modello strumento"
        '
        'optModInstr000
        '
        Me.optModInstr000.AutoSize = True
        Me.optModInstr000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModInstr000.Location = New System.Drawing.Point(13, 31)
        Me.optModInstr000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optModInstr000.Name = "optModInstr000"
        Me.optModInstr000.Size = New System.Drawing.Size(100, 21)
        Me.optModInstr000.TabIndex = 0
        Me.optModInstr000.TabStop = True
        Me.optModInstr000.Text = "???UDM35"
        Me.optModInstr000.UseVisualStyleBackColor = True
        '
        'optModInstr001
        '
        Me.optModInstr001.AutoSize = True
        Me.optModInstr001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModInstr001.Location = New System.Drawing.Point(13, 64)
        Me.optModInstr001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optModInstr001.Name = "optModInstr001"
        Me.optModInstr001.Size = New System.Drawing.Size(100, 21)
        Me.optModInstr001.TabIndex = 1
        Me.optModInstr001.TabStop = True
        Me.optModInstr001.Text = "???UDM40"
        Me.optModInstr001.UseVisualStyleBackColor = True
        '
        'optModInstr002
        '
        Me.optModInstr002.AutoSize = True
        Me.optModInstr002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModInstr002.Location = New System.Drawing.Point(13, 97)
        Me.optModInstr002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optModInstr002.Name = "optModInstr002"
        Me.optModInstr002.Size = New System.Drawing.Size(100, 21)
        Me.optModInstr002.TabIndex = 2
        Me.optModInstr002.TabStop = True
        Me.optModInstr002.Text = "???UDM60"
        Me.optModInstr002.UseVisualStyleBackColor = True
        '
        'frmSlotA
        '
        Me.frmSlotA.Controls.Add(Me.optSlotA000)
        Me.frmSlotA.Controls.Add(Me.optSlotA001)
        Me.frmSlotA.Controls.Add(Me.optSlotA002)
        Me.frmSlotA.Controls.Add(Me.optSlotA003)
        Me.frmSlotA.Controls.Add(Me.optSlotA004)
        Me.frmSlotA.Controls.Add(Me.optSlotA005)
        Me.frmSlotA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSlotA.Location = New System.Drawing.Point(424, 111)
        Me.frmSlotA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotA.Name = "frmSlotA"
        Me.frmSlotA.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotA.Size = New System.Drawing.Size(255, 132)
        Me.frmSlotA.TabIndex = 4
        Me.frmSlotA.TabStop = False
        Me.frmSlotA.Text = "???SlotA"
        '
        'optSlotA000
        '
        Me.optSlotA000.AutoSize = True
        Me.optSlotA000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA000.Location = New System.Drawing.Point(13, 31)
        Me.optSlotA000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA000.Name = "optSlotA000"
        Me.optSlotA000.Size = New System.Drawing.Size(79, 21)
        Me.optSlotA000.TabIndex = 0
        Me.optSlotA000.TabStop = True
        Me.optSlotA000.Text = "???LSX"
        Me.optSlotA000.UseVisualStyleBackColor = True
        '
        'optSlotA001
        '
        Me.optSlotA001.AutoSize = True
        Me.optSlotA001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA001.Location = New System.Drawing.Point(13, 64)
        Me.optSlotA001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA001.Name = "optSlotA001"
        Me.optSlotA001.Size = New System.Drawing.Size(79, 21)
        Me.optSlotA001.TabIndex = 1
        Me.optSlotA001.TabStop = True
        Me.optSlotA001.Text = "???LSE"
        Me.optSlotA001.UseVisualStyleBackColor = True
        '
        'optSlotA002
        '
        Me.optSlotA002.AutoSize = True
        Me.optSlotA002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA002.Location = New System.Drawing.Point(13, 97)
        Me.optSlotA002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA002.Name = "optSlotA002"
        Me.optSlotA002.Size = New System.Drawing.Size(81, 21)
        Me.optSlotA002.TabIndex = 2
        Me.optSlotA002.TabStop = True
        Me.optSlotA002.Text = "???HSX"
        Me.optSlotA002.UseVisualStyleBackColor = True
        '
        'optSlotA003
        '
        Me.optSlotA003.AutoSize = True
        Me.optSlotA003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA003.Location = New System.Drawing.Point(128, 31)
        Me.optSlotA003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA003.Name = "optSlotA003"
        Me.optSlotA003.Size = New System.Drawing.Size(81, 21)
        Me.optSlotA003.TabIndex = 3
        Me.optSlotA003.TabStop = True
        Me.optSlotA003.Text = "???TRX"
        Me.optSlotA003.UseVisualStyleBackColor = True
        '
        'optSlotA004
        '
        Me.optSlotA004.AutoSize = True
        Me.optSlotA004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA004.Location = New System.Drawing.Point(128, 64)
        Me.optSlotA004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA004.Name = "optSlotA004"
        Me.optSlotA004.Size = New System.Drawing.Size(78, 21)
        Me.optSlotA004.TabIndex = 4
        Me.optSlotA004.TabStop = True
        Me.optSlotA004.Text = "???TF1"
        Me.optSlotA004.UseVisualStyleBackColor = True
        '
        'optSlotA005
        '
        Me.optSlotA005.AutoSize = True
        Me.optSlotA005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotA005.Location = New System.Drawing.Point(128, 97)
        Me.optSlotA005.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotA005.Name = "optSlotA005"
        Me.optSlotA005.Size = New System.Drawing.Size(78, 21)
        Me.optSlotA005.TabIndex = 5
        Me.optSlotA005.TabStop = True
        Me.optSlotA005.Text = "???TF2"
        Me.optSlotA005.UseVisualStyleBackColor = True
        '
        'frmSlotB
        '
        Me.frmSlotB.Controls.Add(Me.optSlotB000)
        Me.frmSlotB.Controls.Add(Me.optSlotB001)
        Me.frmSlotB.Controls.Add(Me.optSlotB002)
        Me.frmSlotB.Controls.Add(Me.optSlotB003)
        Me.frmSlotB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSlotB.Location = New System.Drawing.Point(133, 251)
        Me.frmSlotB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotB.Name = "frmSlotB"
        Me.frmSlotB.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotB.Size = New System.Drawing.Size(255, 132)
        Me.frmSlotB.TabIndex = 5
        Me.frmSlotB.TabStop = False
        Me.frmSlotB.Text = "???SlotB"
        '
        'optSlotB000
        '
        Me.optSlotB000.AutoSize = True
        Me.optSlotB000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotB000.Location = New System.Drawing.Point(13, 31)
        Me.optSlotB000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotB000.Name = "optSlotB000"
        Me.optSlotB000.Size = New System.Drawing.Size(109, 21)
        Me.optSlotB000.TabIndex = 0
        Me.optSlotB000.TabStop = True
        Me.optSlotB000.Text = "???Nessuno"
        Me.optSlotB000.UseVisualStyleBackColor = True
        '
        'optSlotB001
        '
        Me.optSlotB001.AutoSize = True
        Me.optSlotB001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotB001.Location = New System.Drawing.Point(13, 64)
        Me.optSlotB001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotB001.Name = "optSlotB001"
        Me.optSlotB001.Size = New System.Drawing.Size(71, 21)
        Me.optSlotB001.TabIndex = 1
        Me.optSlotB001.TabStop = True
        Me.optSlotB001.Text = "???SX"
        Me.optSlotB001.UseVisualStyleBackColor = True
        '
        'optSlotB002
        '
        Me.optSlotB002.AutoSize = True
        Me.optSlotB002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotB002.Location = New System.Drawing.Point(13, 97)
        Me.optSlotB002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotB002.Name = "optSlotB002"
        Me.optSlotB002.Size = New System.Drawing.Size(71, 21)
        Me.optSlotB002.TabIndex = 2
        Me.optSlotB002.TabStop = True
        Me.optSlotB002.Text = "???SY"
        Me.optSlotB002.UseVisualStyleBackColor = True
        '
        'optSlotB003
        '
        Me.optSlotB003.AutoSize = True
        Me.optSlotB003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotB003.Location = New System.Drawing.Point(128, 31)
        Me.optSlotB003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotB003.Name = "optSlotB003"
        Me.optSlotB003.Size = New System.Drawing.Size(71, 21)
        Me.optSlotB003.TabIndex = 3
        Me.optSlotB003.TabStop = True
        Me.optSlotB003.Text = "???AV"
        Me.optSlotB003.UseVisualStyleBackColor = True
        '
        'frmSlotC
        '
        Me.frmSlotC.Controls.Add(Me.optSlotC000)
        Me.frmSlotC.Controls.Add(Me.optSlotC001)
        Me.frmSlotC.Controls.Add(Me.optSlotC002)
        Me.frmSlotC.Controls.Add(Me.optSlotC003)
        Me.frmSlotC.Controls.Add(Me.optSlotC004)
        Me.frmSlotC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSlotC.Location = New System.Drawing.Point(424, 251)
        Me.frmSlotC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotC.Name = "frmSlotC"
        Me.frmSlotC.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmSlotC.Size = New System.Drawing.Size(255, 132)
        Me.frmSlotC.TabIndex = 6
        Me.frmSlotC.TabStop = False
        Me.frmSlotC.Text = "???SlotC"
        '
        'optSlotC000
        '
        Me.optSlotC000.AutoSize = True
        Me.optSlotC000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotC000.Location = New System.Drawing.Point(13, 31)
        Me.optSlotC000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotC000.Name = "optSlotC000"
        Me.optSlotC000.Size = New System.Drawing.Size(109, 21)
        Me.optSlotC000.TabIndex = 0
        Me.optSlotC000.TabStop = True
        Me.optSlotC000.Text = "???Nessuno"
        Me.optSlotC000.UseVisualStyleBackColor = True
        '
        'optSlotC001
        '
        Me.optSlotC001.AutoSize = True
        Me.optSlotC001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotC001.Location = New System.Drawing.Point(13, 64)
        Me.optSlotC001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotC001.Name = "optSlotC001"
        Me.optSlotC001.Size = New System.Drawing.Size(71, 21)
        Me.optSlotC001.TabIndex = 1
        Me.optSlotC001.TabStop = True
        Me.optSlotC001.Text = "???R1"
        Me.optSlotC001.UseVisualStyleBackColor = True
        '
        'optSlotC002
        '
        Me.optSlotC002.AutoSize = True
        Me.optSlotC002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotC002.Location = New System.Drawing.Point(13, 97)
        Me.optSlotC002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotC002.Name = "optSlotC002"
        Me.optSlotC002.Size = New System.Drawing.Size(71, 21)
        Me.optSlotC002.TabIndex = 2
        Me.optSlotC002.TabStop = True
        Me.optSlotC002.Text = "???R2"
        Me.optSlotC002.UseVisualStyleBackColor = True
        '
        'optSlotC003
        '
        Me.optSlotC003.AutoSize = True
        Me.optSlotC003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotC003.Location = New System.Drawing.Point(128, 31)
        Me.optSlotC003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotC003.Name = "optSlotC003"
        Me.optSlotC003.Size = New System.Drawing.Size(71, 21)
        Me.optSlotC003.TabIndex = 3
        Me.optSlotC003.TabStop = True
        Me.optSlotC003.Text = "???R4"
        Me.optSlotC003.UseVisualStyleBackColor = True
        '
        'optSlotC004
        '
        Me.optSlotC004.AutoSize = True
        Me.optSlotC004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSlotC004.Location = New System.Drawing.Point(128, 64)
        Me.optSlotC004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optSlotC004.Name = "optSlotC004"
        Me.optSlotC004.Size = New System.Drawing.Size(71, 21)
        Me.optSlotC004.TabIndex = 4
        Me.optSlotC004.TabStop = True
        Me.optSlotC004.Text = "???AV"
        Me.optSlotC004.UseVisualStyleBackColor = True
        '
        'FWModInstr
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmSlotC)
        Me.Controls.Add(Me.frmSlotB)
        Me.Controls.Add(Me.frmSlotA)
        Me.Controls.Add(Me.frmModInstr)
        Me.Controls.Add(Me.txtProgramName)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWModInstr"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtProgramName, 0)
        Me.Controls.SetChildIndex(Me.frmModInstr, 0)
        Me.Controls.SetChildIndex(Me.frmSlotA, 0)
        Me.Controls.SetChildIndex(Me.frmSlotB, 0)
        Me.Controls.SetChildIndex(Me.frmSlotC, 0)
        Me.frmModInstr.ResumeLayout(False)
        Me.frmModInstr.PerformLayout()
        Me.frmSlotA.ResumeLayout(False)
        Me.frmSlotA.PerformLayout()
        Me.frmSlotB.ResumeLayout(False)
        Me.frmSlotB.PerformLayout()
        Me.frmSlotC.ResumeLayout(False)
        Me.frmSlotC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtProgramName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents frmModInstr As System.Windows.Forms.GroupBox
    Friend WithEvents optModInstr002 As System.Windows.Forms.RadioButton
    Friend WithEvents optModInstr000 As System.Windows.Forms.RadioButton
    Friend WithEvents optModInstr001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmSlotA As System.Windows.Forms.GroupBox
    Friend WithEvents optSlotA002 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotA000 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotA001 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotA005 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotA003 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotA004 As System.Windows.Forms.RadioButton
    Friend WithEvents frmSlotB As System.Windows.Forms.GroupBox
    Friend WithEvents optSlotB003 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotB002 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotB000 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotB001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmSlotC As System.Windows.Forms.GroupBox
    Friend WithEvents optSlotC003 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotC004 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotC002 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotC000 As System.Windows.Forms.RadioButton
    Friend WithEvents optSlotC001 As System.Windows.Forms.RadioButton
End Class
