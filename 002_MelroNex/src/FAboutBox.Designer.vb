<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAboutBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbLogoApplication = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbLogoCalmeto = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.pbLogoApplication, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbLogoCalmeto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(244, 298)
        Me.cmdOK.Name = "cmdOK"
        ' Mono: the form's scaling makes the button too low for Mono to draw its text (25 drew none).
        Me.cmdOK.Size = New System.Drawing.Size(84, 27)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Button1"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbLogoApplication)
        Me.Panel1.Location = New System.Drawing.Point(4, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(139, 102)
        Me.Panel1.TabIndex = 2
        '
        'pbLogoApplication
        '
        Me.pbLogoApplication.Image = My.Resources.Resources.LogoApp
        Me.pbLogoApplication.Location = New System.Drawing.Point(32, 11)
        Me.pbLogoApplication.Name = "pbLogoApplication"
        Me.pbLogoApplication.Size = New System.Drawing.Size(93, 59)
        Me.pbLogoApplication.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogoApplication.TabIndex = 1
        Me.pbLogoApplication.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbLogoCalmeto)
        Me.Panel2.Location = New System.Drawing.Point(4, 123)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(139, 108)
        Me.Panel2.TabIndex = 3
        '
        'pbLogoCalmeto
        '
        Me.pbLogoCalmeto.Image = My.Resources.Resources.ElleDor
        Me.pbLogoCalmeto.Location = New System.Drawing.Point(27, 13)
        Me.pbLogoCalmeto.Name = "pbLogoCalmeto"
        Me.pbLogoCalmeto.Size = New System.Drawing.Size(84, 82)
        Me.pbLogoCalmeto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbLogoCalmeto.TabIndex = 1
        Me.pbLogoCalmeto.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(159, 11)
        Me.Label1.Name = "Label1"
        ' Mono: the form's scaling makes the label too low for Mono to draw its text (27 drew none).
        Me.Label1.Size = New System.Drawing.Size(383, 33)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "WM3040Soft"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(159, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(383, 39)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Software for reading the istantaneous variables, Max/Min values, Energy counters " & _
            "of WM5." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(159, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(383, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "BETA Version 1.100.0 (only internal use)"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(159, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(383, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Copyright (c) 2002 IXRITOR S.p.A."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(159, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(383, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Written by IXRITOR S.p.A."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(159, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(383, 78)
        Me.Label6.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(547, 54)
        Me.Label7.TabIndex = 10
        '
        'FAboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 334)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FAboutBox"
        Me.Padding = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FAboutBox"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbLogoApplication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbLogoCalmeto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbLogoApplication As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pbLogoCalmeto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
