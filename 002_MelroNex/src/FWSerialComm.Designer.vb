<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWSerialComm
    Inherits MelroNex.FWizardBase

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.frmRS485BaudRate = New System.Windows.Forms.GroupBox()
        Me.optRS485BaudRate000 = New System.Windows.Forms.RadioButton()
        Me.optRS485BaudRate001 = New System.Windows.Forms.RadioButton()
        Me.optRS485BaudRate002 = New System.Windows.Forms.RadioButton()
        Me.optRS485BaudRate003 = New System.Windows.Forms.RadioButton()
        Me.frmRS485NetwokAdd = New System.Windows.Forms.GroupBox()
        Me.m_NetworkAdd = New FensaVik4or6DigitBox()
        Me.frmRS485BaudRate.SuspendLayout()
        Me.frmRS485NetwokAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        '
        'frmRS485BaudRate
        '
        Me.frmRS485BaudRate.Controls.Add(Me.optRS485BaudRate000)
        Me.frmRS485BaudRate.Controls.Add(Me.optRS485BaudRate001)
        Me.frmRS485BaudRate.Controls.Add(Me.optRS485BaudRate002)
        Me.frmRS485BaudRate.Controls.Add(Me.optRS485BaudRate003)
        Me.frmRS485BaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRS485BaudRate.Location = New System.Drawing.Point(460, 130)
        Me.frmRS485BaudRate.Margin = New System.Windows.Forms.Padding(4)
        Me.frmRS485BaudRate.Name = "frmRS485BaudRate"
        Me.frmRS485BaudRate.Padding = New System.Windows.Forms.Padding(4)
        Me.frmRS485BaudRate.Size = New System.Drawing.Size(212, 143)
        Me.frmRS485BaudRate.TabIndex = 2
        Me.frmRS485BaudRate.TabStop = False
        Me.frmRS485BaudRate.Text = "???BaudRate"
        '
        'optRS485BaudRate000
        '
        Me.optRS485BaudRate000.AutoSize = True
        Me.optRS485BaudRate000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRS485BaudRate000.Location = New System.Drawing.Point(13, 22)
        Me.optRS485BaudRate000.Margin = New System.Windows.Forms.Padding(4)
        Me.optRS485BaudRate000.Name = "optRS485BaudRate000"
        Me.optRS485BaudRate000.Size = New System.Drawing.Size(79, 21)
        Me.optRS485BaudRate000.TabIndex = 0
        Me.optRS485BaudRate000.TabStop = True
        Me.optRS485BaudRate000.Text = "???Red"
        Me.optRS485BaudRate000.UseVisualStyleBackColor = True
        '
        'optRS485BaudRate001
        '
        Me.optRS485BaudRate001.AutoSize = True
        Me.optRS485BaudRate001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRS485BaudRate001.Location = New System.Drawing.Point(13, 52)
        Me.optRS485BaudRate001.Margin = New System.Windows.Forms.Padding(4)
        Me.optRS485BaudRate001.Name = "optRS485BaudRate001"
        Me.optRS485BaudRate001.Size = New System.Drawing.Size(101, 21)
        Me.optRS485BaudRate001.TabIndex = 1
        Me.optRS485BaudRate001.TabStop = True
        Me.optRS485BaudRate001.Text = "???Orange"
        Me.optRS485BaudRate001.UseVisualStyleBackColor = True
        '
        'optRS485BaudRate002
        '
        Me.optRS485BaudRate002.AutoSize = True
        Me.optRS485BaudRate002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRS485BaudRate002.Location = New System.Drawing.Point(13, 81)
        Me.optRS485BaudRate002.Margin = New System.Windows.Forms.Padding(4)
        Me.optRS485BaudRate002.Name = "optRS485BaudRate002"
        Me.optRS485BaudRate002.Size = New System.Drawing.Size(93, 21)
        Me.optRS485BaudRate002.TabIndex = 2
        Me.optRS485BaudRate002.TabStop = True
        Me.optRS485BaudRate002.Text = "???Green"
        Me.optRS485BaudRate002.UseVisualStyleBackColor = True
        '
        'optRS485BaudRate003
        '
        Me.optRS485BaudRate003.AutoSize = True
        Me.optRS485BaudRate003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRS485BaudRate003.Location = New System.Drawing.Point(13, 110)
        Me.optRS485BaudRate003.Margin = New System.Windows.Forms.Padding(4)
        Me.optRS485BaudRate003.Name = "optRS485BaudRate003"
        Me.optRS485BaudRate003.Size = New System.Drawing.Size(93, 21)
        Me.optRS485BaudRate003.TabIndex = 3
        Me.optRS485BaudRate003.TabStop = True
        Me.optRS485BaudRate003.Text = "???Green"
        Me.optRS485BaudRate003.UseVisualStyleBackColor = True
        '
        'frmRS485NetwokAdd
        '
        Me.frmRS485NetwokAdd.Controls.Add(Me.m_NetworkAdd)
        Me.frmRS485NetwokAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRS485NetwokAdd.Location = New System.Drawing.Point(139, 153)
        Me.frmRS485NetwokAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.frmRS485NetwokAdd.Name = "frmRS485NetwokAdd"
        Me.frmRS485NetwokAdd.Padding = New System.Windows.Forms.Padding(4)
        Me.frmRS485NetwokAdd.Size = New System.Drawing.Size(212, 79)
        Me.frmRS485NetwokAdd.TabIndex = 1
        Me.frmRS485NetwokAdd.TabStop = False
        Me.frmRS485NetwokAdd.Text = "???NetwokAdd"
        '
        'm_NetworkAdd
        '
        Me.m_NetworkAdd.Digit4or6 = 4
        Me.m_NetworkAdd.DPScale = 5
        Me.m_NetworkAdd.DPScaleMax = 5
        Me.m_NetworkAdd.DPScaleMin = 5
        Me.m_NetworkAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_NetworkAdd.Location = New System.Drawing.Point(57, 27)
        Me.m_NetworkAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.m_NetworkAdd.Max = 247
        Me.m_NetworkAdd.Min = 1
        Me.m_NetworkAdd.Name = "m_NetworkAdd"
        Me.m_NetworkAdd.Size = New System.Drawing.Size(96, 23)
        Me.m_NetworkAdd.StopRaiseEvent = False
        Me.m_NetworkAdd.TabIndex = 0
        Me.m_NetworkAdd.Text = "1 "
        Me.m_NetworkAdd.UnitaIngegneristica = ""
        Me.m_NetworkAdd.Value = 1
        Me.m_NetworkAdd.ValueSingle = 1!
        '
        'FWSerialComm
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmRS485NetwokAdd)
        Me.Controls.Add(Me.frmRS485BaudRate)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "FWSerialComm"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmRS485BaudRate, 0)
        Me.Controls.SetChildIndex(Me.frmRS485NetwokAdd, 0)
        Me.frmRS485BaudRate.ResumeLayout(False)
        Me.frmRS485BaudRate.PerformLayout()
        Me.frmRS485NetwokAdd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmRS485BaudRate As System.Windows.Forms.GroupBox
    Friend WithEvents optRS485BaudRate000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRS485BaudRate001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRS485BaudRate002 As System.Windows.Forms.RadioButton
    Friend WithEvents frmRS485NetwokAdd As System.Windows.Forms.GroupBox
    Friend WithEvents m_NetworkAdd As FensaVik4or6DigitBox
    Friend WithEvents optRS485BaudRate003 As System.Windows.Forms.RadioButton
End Class
