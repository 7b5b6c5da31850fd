<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FViewInstrData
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsVariable = New System.Windows.Forms.TabControl()
        Me.tpNetwork = New System.Windows.Forms.TabPage()
        Me.pnlNetworkVariable = New System.Windows.Forms.Panel()
        Me.dgElettricData = New System.Windows.Forms.DataGridView()
        Me.ValueA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValueB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alarm1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alarm2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alarm3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alarm4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpSingle = New System.Windows.Forms.TabPage()
        Me.pnlVariable = New System.Windows.Forms.Panel()
        Me.pnlZoom = New System.Windows.Forms.Panel()
        Me.lblMeasureValueUDM60_2 = New System.Windows.Forms.Label()
        Me.lblMeasureValueUDM60_1 = New System.Windows.Forms.Label()
        Me.Led4 = New System.Windows.Forms.Panel()
        Me.Led3 = New System.Windows.Forms.Panel()
        Me.Led2 = New System.Windows.Forms.Panel()
        Me.Led1 = New System.Windows.Forms.Panel()
        Me.txtNetworkAdd = New System.Windows.Forms.TextBox()
        Me.lblMeasureValue = New System.Windows.Forms.Label()
        Me.udNetworkAdd = New System.Windows.Forms.NumericUpDown()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblCurrentInstr = New System.Windows.Forms.Label()
        Me.pbTransfer = New System.Windows.Forms.ProgressBar()
        Me.lblMain = New System.Windows.Forms.Label()
        Me.pnlStatusBar = New System.Windows.Forms.TableLayoutPanel()
        Me.tsVariable.SuspendLayout()
        Me.tpNetwork.SuspendLayout()
        Me.pnlNetworkVariable.SuspendLayout()
        CType(Me.dgElettricData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSingle.SuspendLayout()
        Me.pnlVariable.SuspendLayout()
        Me.pnlZoom.SuspendLayout()
        CType(Me.udNetworkAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsVariable
        '
        Me.tsVariable.Controls.Add(Me.tpNetwork)
        Me.tsVariable.Controls.Add(Me.tpSingle)
        Me.tsVariable.Location = New System.Drawing.Point(16, 8)
        Me.tsVariable.Margin = New System.Windows.Forms.Padding(4)
        Me.tsVariable.Name = "tsVariable"
        Me.tsVariable.SelectedIndex = 0
        Me.tsVariable.Size = New System.Drawing.Size(577, 359)
        Me.tsVariable.TabIndex = 1
        '
        'tpNetwork
        '
        Me.tpNetwork.Controls.Add(Me.pnlNetworkVariable)
        Me.tpNetwork.Location = New System.Drawing.Point(4, 25)
        Me.tpNetwork.Margin = New System.Windows.Forms.Padding(4)
        Me.tpNetwork.Name = "tpNetwork"
        Me.tpNetwork.Padding = New System.Windows.Forms.Padding(4)
        Me.tpNetwork.Size = New System.Drawing.Size(569, 330)
        Me.tpNetwork.TabIndex = 0
        Me.tpNetwork.Text = "RETE"
        Me.tpNetwork.UseVisualStyleBackColor = True
        '
        'pnlNetworkVariable
        '
        Me.pnlNetworkVariable.Controls.Add(Me.dgElettricData)
        Me.pnlNetworkVariable.Location = New System.Drawing.Point(7, 4)
        Me.pnlNetworkVariable.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlNetworkVariable.Name = "pnlNetworkVariable"
        Me.pnlNetworkVariable.Size = New System.Drawing.Size(559, 319)
        Me.pnlNetworkVariable.TabIndex = 0
        '
        'dgElettricData
        '
        Me.dgElettricData.AllowUserToAddRows = False
        Me.dgElettricData.AllowUserToDeleteRows = False
        Me.dgElettricData.AllowUserToResizeColumns = False
        Me.dgElettricData.AllowUserToResizeRows = False
        Me.dgElettricData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgElettricData.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElettricData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgElettricData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgElettricData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ValueA, Me.ValueB, Me.Alarm1, Me.Alarm2, Me.Alarm3, Me.Alarm4})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgElettricData.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgElettricData.GridColor = System.Drawing.Color.Black
        Me.dgElettricData.Location = New System.Drawing.Point(4, 4)
        Me.dgElettricData.Margin = New System.Windows.Forms.Padding(4)
        Me.dgElettricData.MultiSelect = False
        Me.dgElettricData.Name = "dgElettricData"
        Me.dgElettricData.ReadOnly = True
        Me.dgElettricData.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgElettricData.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgElettricData.RowHeadersWidth = 70
        Me.dgElettricData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgElettricData.RowTemplate.Height = 24
        Me.dgElettricData.Size = New System.Drawing.Size(551, 311)
        Me.dgElettricData.TabIndex = 0
        '
        'ValueA
        '
        Me.ValueA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ValueA.DefaultCellStyle = DataGridViewCellStyle2
        Me.ValueA.FillWeight = 248.7309!
        Me.ValueA.HeaderText = "Valore A"
        Me.ValueA.Name = "ValueA"
        Me.ValueA.ReadOnly = True
        '
        'ValueB
        '
        Me.ValueB.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ValueB.DefaultCellStyle = DataGridViewCellStyle8
        Me.ValueB.FillWeight = 170.2607!
        Me.ValueB.HeaderText = "???Valore B"
        Me.ValueB.Name = "ValueB"
        Me.ValueB.ReadOnly = True
        '
        'Alarm1
        '
        Me.Alarm1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Alarm1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Alarm1.FillWeight = 59.83662!
        Me.Alarm1.HeaderText = "Al. 1"
        Me.Alarm1.Name = "Alarm1"
        Me.Alarm1.ReadOnly = True
        Me.Alarm1.Width = 70
        '
        'Alarm2
        '
        Me.Alarm2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Alarm2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Alarm2.FillWeight = 61.52895!
        Me.Alarm2.HeaderText = "???Al. 2"
        Me.Alarm2.Name = "Alarm2"
        Me.Alarm2.ReadOnly = True
        Me.Alarm2.Width = 70
        '
        'Alarm3
        '
        Me.Alarm3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Alarm3.DefaultCellStyle = DataGridViewCellStyle6
        Me.Alarm3.FillWeight = 66.14728!
        Me.Alarm3.HeaderText = "???Al. 3"
        Me.Alarm3.Name = "Alarm3"
        Me.Alarm3.ReadOnly = True
        Me.Alarm3.Width = 70
        '
        'Alarm4
        '
        Me.Alarm4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Alarm4.DefaultCellStyle = DataGridViewCellStyle7
        Me.Alarm4.FillWeight = 74.58488!
        Me.Alarm4.HeaderText = "???Al. 4"
        Me.Alarm4.Name = "Alarm4"
        Me.Alarm4.ReadOnly = True
        Me.Alarm4.Width = 70
        '
        'tpSingle
        '
        Me.tpSingle.Controls.Add(Me.pnlVariable)
        Me.tpSingle.Location = New System.Drawing.Point(4, 25)
        Me.tpSingle.Margin = New System.Windows.Forms.Padding(4)
        Me.tpSingle.Name = "tpSingle"
        Me.tpSingle.Padding = New System.Windows.Forms.Padding(4)
        Me.tpSingle.Size = New System.Drawing.Size(569, 330)
        Me.tpSingle.TabIndex = 1
        Me.tpSingle.Text = "SINGOLO"
        Me.tpSingle.UseVisualStyleBackColor = True
        '
        'pnlVariable
        '
        Me.pnlVariable.Controls.Add(Me.pnlZoom)
        Me.pnlVariable.Location = New System.Drawing.Point(0, 0)
        Me.pnlVariable.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlVariable.Name = "pnlVariable"
        Me.pnlVariable.Size = New System.Drawing.Size(565, 326)
        Me.pnlVariable.TabIndex = 0
        '
        'pnlZoom
        '
        Me.pnlZoom.BackColor = System.Drawing.Color.Blue
        Me.pnlZoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlZoom.Controls.Add(Me.lblMeasureValueUDM60_2)
        Me.pnlZoom.Controls.Add(Me.lblMeasureValueUDM60_1)
        Me.pnlZoom.Controls.Add(Me.Led4)
        Me.pnlZoom.Controls.Add(Me.Led3)
        Me.pnlZoom.Controls.Add(Me.Led2)
        Me.pnlZoom.Controls.Add(Me.Led1)
        Me.pnlZoom.Controls.Add(Me.txtNetworkAdd)
        Me.pnlZoom.Controls.Add(Me.lblMeasureValue)
        Me.pnlZoom.Controls.Add(Me.udNetworkAdd)
        Me.pnlZoom.Location = New System.Drawing.Point(124, 59)
        Me.pnlZoom.Name = "pnlZoom"
        Me.pnlZoom.Size = New System.Drawing.Size(316, 195)
        Me.pnlZoom.TabIndex = 4
        '
        'lblMeasureValueUDM60_2
        '
        Me.lblMeasureValueUDM60_2.BackColor = System.Drawing.Color.White
        Me.lblMeasureValueUDM60_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMeasureValueUDM60_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasureValueUDM60_2.Location = New System.Drawing.Point(21, 99)
        Me.lblMeasureValueUDM60_2.Name = "lblMeasureValueUDM60_2"
        Me.lblMeasureValueUDM60_2.Size = New System.Drawing.Size(273, 44)
        Me.lblMeasureValueUDM60_2.TabIndex = 9
        Me.lblMeasureValueUDM60_2.Text = "-888.888"
        Me.lblMeasureValueUDM60_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeasureValueUDM60_1
        '
        Me.lblMeasureValueUDM60_1.BackColor = System.Drawing.Color.White
        Me.lblMeasureValueUDM60_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMeasureValueUDM60_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasureValueUDM60_1.Location = New System.Drawing.Point(21, 55)
        Me.lblMeasureValueUDM60_1.Name = "lblMeasureValueUDM60_1"
        Me.lblMeasureValueUDM60_1.Size = New System.Drawing.Size(273, 44)
        Me.lblMeasureValueUDM60_1.TabIndex = 8
        Me.lblMeasureValueUDM60_1.Text = "-888.888"
        Me.lblMeasureValueUDM60_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Led4
        '
        Me.Led4.BackColor = System.Drawing.Color.DarkGray
        Me.Led4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Led4.Location = New System.Drawing.Point(270, 156)
        Me.Led4.Name = "Led4"
        Me.Led4.Size = New System.Drawing.Size(24, 24)
        Me.Led4.TabIndex = 7
        '
        'Led3
        '
        Me.Led3.BackColor = System.Drawing.Color.Lime
        Me.Led3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Led3.Location = New System.Drawing.Point(187, 156)
        Me.Led3.Name = "Led3"
        Me.Led3.Size = New System.Drawing.Size(24, 24)
        Me.Led3.TabIndex = 6
        '
        'Led2
        '
        Me.Led2.BackColor = System.Drawing.Color.Lime
        Me.Led2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Led2.Location = New System.Drawing.Point(104, 156)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(24, 24)
        Me.Led2.TabIndex = 5
        '
        'Led1
        '
        Me.Led1.BackColor = System.Drawing.Color.Lime
        Me.Led1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Led1.Location = New System.Drawing.Point(21, 156)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(24, 24)
        Me.Led1.TabIndex = 4
        '
        'txtNetworkAdd
        '
        Me.txtNetworkAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetworkAdd.Location = New System.Drawing.Point(21, 15)
        Me.txtNetworkAdd.Name = "txtNetworkAdd"
        Me.txtNetworkAdd.ReadOnly = True
        Me.txtNetworkAdd.Size = New System.Drawing.Size(214, 27)
        Me.txtNetworkAdd.TabIndex = 1
        Me.txtNetworkAdd.Text = "???Indirizzo di rete:"
        '
        'lblMeasureValue
        '
        Me.lblMeasureValue.BackColor = System.Drawing.Color.White
        Me.lblMeasureValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMeasureValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasureValue.Location = New System.Drawing.Point(21, 55)
        Me.lblMeasureValue.Name = "lblMeasureValue"
        Me.lblMeasureValue.Size = New System.Drawing.Size(273, 88)
        Me.lblMeasureValue.TabIndex = 3
        Me.lblMeasureValue.Text = "-888.888"
        Me.lblMeasureValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'udNetworkAdd
        '
        Me.udNetworkAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udNetworkAdd.Location = New System.Drawing.Point(235, 15)
        Me.udNetworkAdd.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.udNetworkAdd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.udNetworkAdd.Name = "udNetworkAdd"
        Me.udNetworkAdd.Size = New System.Drawing.Size(59, 27)
        Me.udNetworkAdd.TabIndex = 2
        Me.udNetworkAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.udNetworkAdd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(440, 375)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(153, 34)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Button1"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblCurrentInstr
        '
        Me.lblCurrentInstr.AutoSize = True
        Me.lblCurrentInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentInstr.Location = New System.Drawing.Point(12, 380)
        Me.lblCurrentInstr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrentInstr.Name = "lblCurrentInstr"
        Me.lblCurrentInstr.Size = New System.Drawing.Size(153, 17)
        Me.lblCurrentInstr.TabIndex = 2
        Me.lblCurrentInstr.Text = "Strumento corrente:"
        '
        'pbTransfer
        '
        Me.pbTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbTransfer.Location = New System.Drawing.Point(417, 5)
        Me.pbTransfer.Margin = New System.Windows.Forms.Padding(4)
        Me.pbTransfer.Name = "pbTransfer"
        Me.pbTransfer.Size = New System.Drawing.Size(183, 20)
        Me.pbTransfer.TabIndex = 1
        '
        'lblMain
        '
        Me.lblMain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMain.AutoSize = True
        Me.lblMain.Location = New System.Drawing.Point(5, 6)
        Me.lblMain.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(52, 17)
        Me.lblMain.TabIndex = 0
        Me.lblMain.Text = "lblMain"
        '
        'pnlStatusBar
        '
        Me.pnlStatusBar.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.pnlStatusBar.ColumnCount = 2
        Me.pnlStatusBar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.43718!))
        Me.pnlStatusBar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.56282!))
        Me.pnlStatusBar.Controls.Add(Me.lblMain, 0, 0)
        Me.pnlStatusBar.Controls.Add(Me.pbTransfer, 1, 0)
        Me.pnlStatusBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlStatusBar.Location = New System.Drawing.Point(0, 416)
        Me.pnlStatusBar.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlStatusBar.Name = "pnlStatusBar"
        Me.pnlStatusBar.RowCount = 1
        Me.pnlStatusBar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlStatusBar.Size = New System.Drawing.Size(605, 30)
        Me.pnlStatusBar.TabIndex = 4
        '
        'FViewInstrData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 446)
        Me.Controls.Add(Me.pnlStatusBar)
        Me.Controls.Add(Me.lblCurrentInstr)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tsVariable)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FViewInstrData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FViewInstrData"
        Me.tsVariable.ResumeLayout(False)
        Me.tpNetwork.ResumeLayout(False)
        Me.pnlNetworkVariable.ResumeLayout(False)
        CType(Me.dgElettricData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSingle.ResumeLayout(False)
        Me.pnlVariable.ResumeLayout(False)
        Me.pnlZoom.ResumeLayout(False)
        Me.pnlZoom.PerformLayout()
        CType(Me.udNetworkAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStatusBar.ResumeLayout(False)
        Me.pnlStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsVariable As System.Windows.Forms.TabControl
    Friend WithEvents tpNetwork As System.Windows.Forms.TabPage
    Friend WithEvents pnlNetworkVariable As System.Windows.Forms.Panel
    Friend WithEvents dgElettricData As System.Windows.Forms.DataGridView
    Friend WithEvents tpSingle As System.Windows.Forms.TabPage
    Friend WithEvents pnlVariable As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblCurrentInstr As System.Windows.Forms.Label
    Friend WithEvents pbTransfer As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMain As System.Windows.Forms.Label
    Friend WithEvents pnlStatusBar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents udNetworkAdd As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtNetworkAdd As System.Windows.Forms.TextBox
    Friend WithEvents pnlZoom As System.Windows.Forms.Panel
    Friend WithEvents lblMeasureValue As System.Windows.Forms.Label
    Friend WithEvents Led4 As System.Windows.Forms.Panel
    Friend WithEvents Led3 As System.Windows.Forms.Panel
    Friend WithEvents Led2 As System.Windows.Forms.Panel
    Friend WithEvents Led1 As System.Windows.Forms.Panel
    Friend WithEvents lblMeasureValueUDM60_1 As System.Windows.Forms.Label
    Friend WithEvents lblMeasureValueUDM60_2 As System.Windows.Forms.Label
    Friend WithEvents ValueA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValueB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alarm1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alarm2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alarm3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Alarm4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
