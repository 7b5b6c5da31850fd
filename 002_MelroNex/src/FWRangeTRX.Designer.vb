<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWRangeTRX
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
        Me.frmRangeTC = New System.Windows.Forms.GroupBox
        Me.optRangeTC000 = New System.Windows.Forms.RadioButton
        Me.optRangeTC001 = New System.Windows.Forms.RadioButton
        Me.optRangeTC002 = New System.Windows.Forms.RadioButton
        Me.optRangeTC003 = New System.Windows.Forms.RadioButton
        Me.optRangeTC004 = New System.Windows.Forms.RadioButton
        Me.optRangeTC005 = New System.Windows.Forms.RadioButton
        Me.frmCJC = New System.Windows.Forms.GroupBox
        Me.m_TempCJC = New MelroNex.FensaVik4or6DigitBox
        Me.optCJC000 = New System.Windows.Forms.RadioButton
        Me.optCJC001 = New System.Windows.Forms.RadioButton
        Me.frmProbeSelect = New System.Windows.Forms.GroupBox
        Me.optProbeSelect000 = New System.Windows.Forms.RadioButton
        Me.optProbeSelect001 = New System.Windows.Forms.RadioButton
        Me.optProbeSelect002 = New System.Windows.Forms.RadioButton
        Me.frmRangeRTD = New System.Windows.Forms.GroupBox
        Me.optRangeRTD000 = New System.Windows.Forms.RadioButton
        Me.optRangeRTD001 = New System.Windows.Forms.RadioButton
        Me.optRangeRTD002 = New System.Windows.Forms.RadioButton
        Me.optRangeRTD003 = New System.Windows.Forms.RadioButton
        Me.optRangeRTD004 = New System.Windows.Forms.RadioButton
        Me.optRangeRTD005 = New System.Windows.Forms.RadioButton
        Me.frmRangeRES = New System.Windows.Forms.GroupBox
        Me.optRangeRES000 = New System.Windows.Forms.RadioButton
        Me.optRangeRES001 = New System.Windows.Forms.RadioButton
        Me.optRangeRES002 = New System.Windows.Forms.RadioButton
        Me.optRangeRES003 = New System.Windows.Forms.RadioButton
        Me.optRangeRES004 = New System.Windows.Forms.RadioButton
        Me.optRangeRES005 = New System.Windows.Forms.RadioButton
        Me.frmDigitalInFunction = New System.Windows.Forms.GroupBox
        Me.cmbDigitalInFunction = New System.Windows.Forms.ComboBox
        Me.frmRangeTC.SuspendLayout()
        Me.frmCJC.SuspendLayout()
        Me.frmProbeSelect.SuspendLayout()
        Me.frmRangeRTD.SuspendLayout()
        Me.frmRangeRES.SuspendLayout()
        Me.frmDigitalInFunction.SuspendLayout()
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
        'frmRangeTC
        '
        Me.frmRangeTC.Controls.Add(Me.optRangeTC000)
        Me.frmRangeTC.Controls.Add(Me.optRangeTC001)
        Me.frmRangeTC.Controls.Add(Me.optRangeTC002)
        Me.frmRangeTC.Controls.Add(Me.optRangeTC003)
        Me.frmRangeTC.Controls.Add(Me.optRangeTC004)
        Me.frmRangeTC.Controls.Add(Me.optRangeTC005)
        Me.frmRangeTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRangeTC.Location = New System.Drawing.Point(21, 212)
        Me.frmRangeTC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeTC.Name = "frmRangeTC"
        Me.frmRangeTC.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeTC.Size = New System.Drawing.Size(248, 181)
        Me.frmRangeTC.TabIndex = 4
        Me.frmRangeTC.TabStop = False
        Me.frmRangeTC.Text = "???RangeTC"
        '
        'optRangeTC000
        '
        Me.optRangeTC000.AutoSize = True
        Me.optRangeTC000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC000.Location = New System.Drawing.Point(13, 22)
        Me.optRangeTC000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC000.Name = "optRangeTC000"
        Me.optRangeTC000.Size = New System.Drawing.Size(109, 21)
        Me.optRangeTC000.TabIndex = 0
        Me.optRangeTC000.TabStop = True
        Me.optRangeTC000.Text = "???Nessuno"
        Me.optRangeTC000.UseVisualStyleBackColor = True
        '
        'optRangeTC001
        '
        Me.optRangeTC001.AutoSize = True
        Me.optRangeTC001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC001.Location = New System.Drawing.Point(13, 47)
        Me.optRangeTC001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC001.Name = "optRangeTC001"
        Me.optRangeTC001.Size = New System.Drawing.Size(71, 21)
        Me.optRangeTC001.TabIndex = 1
        Me.optRangeTC001.TabStop = True
        Me.optRangeTC001.Text = "???SX"
        Me.optRangeTC001.UseVisualStyleBackColor = True
        '
        'optRangeTC002
        '
        Me.optRangeTC002.AutoSize = True
        Me.optRangeTC002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC002.Location = New System.Drawing.Point(13, 71)
        Me.optRangeTC002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC002.Name = "optRangeTC002"
        Me.optRangeTC002.Size = New System.Drawing.Size(71, 21)
        Me.optRangeTC002.TabIndex = 2
        Me.optRangeTC002.TabStop = True
        Me.optRangeTC002.Text = "???SY"
        Me.optRangeTC002.UseVisualStyleBackColor = True
        '
        'optRangeTC003
        '
        Me.optRangeTC003.AutoSize = True
        Me.optRangeTC003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC003.Location = New System.Drawing.Point(13, 96)
        Me.optRangeTC003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC003.Name = "optRangeTC003"
        Me.optRangeTC003.Size = New System.Drawing.Size(71, 21)
        Me.optRangeTC003.TabIndex = 3
        Me.optRangeTC003.TabStop = True
        Me.optRangeTC003.Text = "???AV"
        Me.optRangeTC003.UseVisualStyleBackColor = True
        '
        'optRangeTC004
        '
        Me.optRangeTC004.AutoSize = True
        Me.optRangeTC004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC004.Location = New System.Drawing.Point(13, 121)
        Me.optRangeTC004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC004.Name = "optRangeTC004"
        Me.optRangeTC004.Size = New System.Drawing.Size(71, 21)
        Me.optRangeTC004.TabIndex = 4
        Me.optRangeTC004.TabStop = True
        Me.optRangeTC004.Text = "???SY"
        Me.optRangeTC004.UseVisualStyleBackColor = True
        '
        'optRangeTC005
        '
        Me.optRangeTC005.AutoSize = True
        Me.optRangeTC005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeTC005.Location = New System.Drawing.Point(13, 145)
        Me.optRangeTC005.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeTC005.Name = "optRangeTC005"
        Me.optRangeTC005.Size = New System.Drawing.Size(71, 21)
        Me.optRangeTC005.TabIndex = 5
        Me.optRangeTC005.TabStop = True
        Me.optRangeTC005.Text = "???AV"
        Me.optRangeTC005.UseVisualStyleBackColor = True
        '
        'frmCJC
        '
        Me.frmCJC.Controls.Add(Me.m_TempCJC)
        Me.frmCJC.Controls.Add(Me.optCJC000)
        Me.frmCJC.Controls.Add(Me.optCJC001)
        Me.frmCJC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCJC.Location = New System.Drawing.Point(443, 70)
        Me.frmCJC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCJC.Name = "frmCJC"
        Me.frmCJC.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmCJC.Size = New System.Drawing.Size(352, 78)
        Me.frmCJC.TabIndex = 2
        Me.frmCJC.TabStop = False
        Me.frmCJC.Text = "???Compensazione giunto freddo"
        '
        'm_TempCJC
        '
        Me.m_TempCJC.Digit4or6 = 4
        Me.m_TempCJC.DPScale = 5
        Me.m_TempCJC.DPScaleMax = 5
        Me.m_TempCJC.DPScaleMin = 5
        Me.m_TempCJC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_TempCJC.Location = New System.Drawing.Point(259, 43)
        Me.m_TempCJC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.m_TempCJC.Max = 50
        Me.m_TempCJC.Min = 0
        Me.m_TempCJC.Name = "m_TempCJC"
        Me.m_TempCJC.Size = New System.Drawing.Size(80, 23)
        Me.m_TempCJC.StopRaiseEvent = False
        Me.m_TempCJC.TabIndex = 2
        Me.m_TempCJC.Text = "50 °C"
        Me.m_TempCJC.UnitaIngegneristica = "°C"
        Me.m_TempCJC.Value = 50
        Me.m_TempCJC.ValueSingle = 50.0!
        '
        'optCJC000
        '
        Me.optCJC000.AutoSize = True
        Me.optCJC000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCJC000.Location = New System.Drawing.Point(13, 22)
        Me.optCJC000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optCJC000.Name = "optCJC000"
        Me.optCJC000.Size = New System.Drawing.Size(123, 21)
        Me.optCJC000.TabIndex = 0
        Me.optCJC000.TabStop = True
        Me.optCJC000.Text = "???Automatico"
        Me.optCJC000.UseVisualStyleBackColor = True
        '
        'optCJC001
        '
        Me.optCJC001.AutoSize = True
        Me.optCJC001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCJC001.Location = New System.Drawing.Point(13, 47)
        Me.optCJC001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optCJC001.Name = "optCJC001"
        Me.optCJC001.Size = New System.Drawing.Size(107, 21)
        Me.optCJC001.TabIndex = 1
        Me.optCJC001.TabStop = True
        Me.optCJC001.Text = "???Manuale"
        Me.optCJC001.UseVisualStyleBackColor = True
        '
        'frmProbeSelect
        '
        Me.frmProbeSelect.Controls.Add(Me.optProbeSelect000)
        Me.frmProbeSelect.Controls.Add(Me.optProbeSelect001)
        Me.frmProbeSelect.Controls.Add(Me.optProbeSelect002)
        Me.frmProbeSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmProbeSelect.Location = New System.Drawing.Point(21, 70)
        Me.frmProbeSelect.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmProbeSelect.Name = "frmProbeSelect"
        Me.frmProbeSelect.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmProbeSelect.Size = New System.Drawing.Size(307, 139)
        Me.frmProbeSelect.TabIndex = 1
        Me.frmProbeSelect.TabStop = False
        Me.frmProbeSelect.Text = "???ProbeSelect"
        '
        'optProbeSelect000
        '
        Me.optProbeSelect000.AutoSize = True
        Me.optProbeSelect000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProbeSelect000.Location = New System.Drawing.Point(13, 30)
        Me.optProbeSelect000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optProbeSelect000.Name = "optProbeSelect000"
        Me.optProbeSelect000.Size = New System.Drawing.Size(100, 21)
        Me.optProbeSelect000.TabIndex = 0
        Me.optProbeSelect000.TabStop = True
        Me.optProbeSelect000.Text = "???UDM35"
        Me.optProbeSelect000.UseVisualStyleBackColor = True
        '
        'optProbeSelect001
        '
        Me.optProbeSelect001.AutoSize = True
        Me.optProbeSelect001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProbeSelect001.Location = New System.Drawing.Point(13, 63)
        Me.optProbeSelect001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optProbeSelect001.Name = "optProbeSelect001"
        Me.optProbeSelect001.Size = New System.Drawing.Size(100, 21)
        Me.optProbeSelect001.TabIndex = 1
        Me.optProbeSelect001.TabStop = True
        Me.optProbeSelect001.Text = "???UDM40"
        Me.optProbeSelect001.UseVisualStyleBackColor = True
        '
        'optProbeSelect002
        '
        Me.optProbeSelect002.AutoSize = True
        Me.optProbeSelect002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProbeSelect002.Location = New System.Drawing.Point(13, 96)
        Me.optProbeSelect002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optProbeSelect002.Name = "optProbeSelect002"
        Me.optProbeSelect002.Size = New System.Drawing.Size(100, 21)
        Me.optProbeSelect002.TabIndex = 2
        Me.optProbeSelect002.TabStop = True
        Me.optProbeSelect002.Text = "???UDM60"
        Me.optProbeSelect002.UseVisualStyleBackColor = True
        '
        'frmRangeRTD
        '
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD000)
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD001)
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD002)
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD003)
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD004)
        Me.frmRangeRTD.Controls.Add(Me.optRangeRTD005)
        Me.frmRangeRTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRangeRTD.Location = New System.Drawing.Point(284, 214)
        Me.frmRangeRTD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeRTD.Name = "frmRangeRTD"
        Me.frmRangeRTD.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeRTD.Size = New System.Drawing.Size(248, 181)
        Me.frmRangeRTD.TabIndex = 5
        Me.frmRangeRTD.TabStop = False
        Me.frmRangeRTD.Text = "???RangeRTD"
        '
        'optRangeRTD000
        '
        Me.optRangeRTD000.AutoSize = True
        Me.optRangeRTD000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD000.Location = New System.Drawing.Point(13, 22)
        Me.optRangeRTD000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD000.Name = "optRangeRTD000"
        Me.optRangeRTD000.Size = New System.Drawing.Size(109, 21)
        Me.optRangeRTD000.TabIndex = 0
        Me.optRangeRTD000.TabStop = True
        Me.optRangeRTD000.Text = "???Nessuno"
        Me.optRangeRTD000.UseVisualStyleBackColor = True
        '
        'optRangeRTD001
        '
        Me.optRangeRTD001.AutoSize = True
        Me.optRangeRTD001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD001.Location = New System.Drawing.Point(13, 47)
        Me.optRangeRTD001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD001.Name = "optRangeRTD001"
        Me.optRangeRTD001.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRTD001.TabIndex = 1
        Me.optRangeRTD001.TabStop = True
        Me.optRangeRTD001.Text = "???SX"
        Me.optRangeRTD001.UseVisualStyleBackColor = True
        '
        'optRangeRTD002
        '
        Me.optRangeRTD002.AutoSize = True
        Me.optRangeRTD002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD002.Location = New System.Drawing.Point(13, 71)
        Me.optRangeRTD002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD002.Name = "optRangeRTD002"
        Me.optRangeRTD002.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRTD002.TabIndex = 2
        Me.optRangeRTD002.TabStop = True
        Me.optRangeRTD002.Text = "???SY"
        Me.optRangeRTD002.UseVisualStyleBackColor = True
        '
        'optRangeRTD003
        '
        Me.optRangeRTD003.AutoSize = True
        Me.optRangeRTD003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD003.Location = New System.Drawing.Point(13, 96)
        Me.optRangeRTD003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD003.Name = "optRangeRTD003"
        Me.optRangeRTD003.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRTD003.TabIndex = 3
        Me.optRangeRTD003.TabStop = True
        Me.optRangeRTD003.Text = "???AV"
        Me.optRangeRTD003.UseVisualStyleBackColor = True
        '
        'optRangeRTD004
        '
        Me.optRangeRTD004.AutoSize = True
        Me.optRangeRTD004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD004.Location = New System.Drawing.Point(13, 121)
        Me.optRangeRTD004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD004.Name = "optRangeRTD004"
        Me.optRangeRTD004.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRTD004.TabIndex = 4
        Me.optRangeRTD004.TabStop = True
        Me.optRangeRTD004.Text = "???SY"
        Me.optRangeRTD004.UseVisualStyleBackColor = True
        '
        'optRangeRTD005
        '
        Me.optRangeRTD005.AutoSize = True
        Me.optRangeRTD005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRTD005.Location = New System.Drawing.Point(13, 145)
        Me.optRangeRTD005.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRTD005.Name = "optRangeRTD005"
        Me.optRangeRTD005.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRTD005.TabIndex = 5
        Me.optRangeRTD005.TabStop = True
        Me.optRangeRTD005.Text = "???AV"
        Me.optRangeRTD005.UseVisualStyleBackColor = True
        '
        'frmRangeRES
        '
        Me.frmRangeRES.Controls.Add(Me.optRangeRES000)
        Me.frmRangeRES.Controls.Add(Me.optRangeRES001)
        Me.frmRangeRES.Controls.Add(Me.optRangeRES002)
        Me.frmRangeRES.Controls.Add(Me.optRangeRES003)
        Me.frmRangeRES.Controls.Add(Me.optRangeRES004)
        Me.frmRangeRES.Controls.Add(Me.optRangeRES005)
        Me.frmRangeRES.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRangeRES.Location = New System.Drawing.Point(547, 214)
        Me.frmRangeRES.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeRES.Name = "frmRangeRES"
        Me.frmRangeRES.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmRangeRES.Size = New System.Drawing.Size(248, 181)
        Me.frmRangeRES.TabIndex = 6
        Me.frmRangeRES.TabStop = False
        Me.frmRangeRES.Text = "???RangeRES"
        '
        'optRangeRES000
        '
        Me.optRangeRES000.AutoSize = True
        Me.optRangeRES000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES000.Location = New System.Drawing.Point(13, 22)
        Me.optRangeRES000.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES000.Name = "optRangeRES000"
        Me.optRangeRES000.Size = New System.Drawing.Size(109, 21)
        Me.optRangeRES000.TabIndex = 0
        Me.optRangeRES000.TabStop = True
        Me.optRangeRES000.Text = "???Nessuno"
        Me.optRangeRES000.UseVisualStyleBackColor = True
        '
        'optRangeRES001
        '
        Me.optRangeRES001.AutoSize = True
        Me.optRangeRES001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES001.Location = New System.Drawing.Point(13, 47)
        Me.optRangeRES001.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES001.Name = "optRangeRES001"
        Me.optRangeRES001.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRES001.TabIndex = 1
        Me.optRangeRES001.TabStop = True
        Me.optRangeRES001.Text = "???SX"
        Me.optRangeRES001.UseVisualStyleBackColor = True
        '
        'optRangeRES002
        '
        Me.optRangeRES002.AutoSize = True
        Me.optRangeRES002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES002.Location = New System.Drawing.Point(13, 71)
        Me.optRangeRES002.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES002.Name = "optRangeRES002"
        Me.optRangeRES002.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRES002.TabIndex = 2
        Me.optRangeRES002.TabStop = True
        Me.optRangeRES002.Text = "???SY"
        Me.optRangeRES002.UseVisualStyleBackColor = True
        '
        'optRangeRES003
        '
        Me.optRangeRES003.AutoSize = True
        Me.optRangeRES003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES003.Location = New System.Drawing.Point(13, 96)
        Me.optRangeRES003.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES003.Name = "optRangeRES003"
        Me.optRangeRES003.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRES003.TabIndex = 3
        Me.optRangeRES003.TabStop = True
        Me.optRangeRES003.Text = "???AV"
        Me.optRangeRES003.UseVisualStyleBackColor = True
        '
        'optRangeRES004
        '
        Me.optRangeRES004.AutoSize = True
        Me.optRangeRES004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES004.Location = New System.Drawing.Point(13, 121)
        Me.optRangeRES004.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES004.Name = "optRangeRES004"
        Me.optRangeRES004.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRES004.TabIndex = 4
        Me.optRangeRES004.TabStop = True
        Me.optRangeRES004.Text = "???SY"
        Me.optRangeRES004.UseVisualStyleBackColor = True
        '
        'optRangeRES005
        '
        Me.optRangeRES005.AutoSize = True
        Me.optRangeRES005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRangeRES005.Location = New System.Drawing.Point(13, 145)
        Me.optRangeRES005.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.optRangeRES005.Name = "optRangeRES005"
        Me.optRangeRES005.Size = New System.Drawing.Size(71, 21)
        Me.optRangeRES005.TabIndex = 5
        Me.optRangeRES005.TabStop = True
        Me.optRangeRES005.Text = "???AV"
        Me.optRangeRES005.UseVisualStyleBackColor = True
        '
        'frmDigitalInFunction
        '
        Me.frmDigitalInFunction.Controls.Add(Me.cmbDigitalInFunction)
        Me.frmDigitalInFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDigitalInFunction.Location = New System.Drawing.Point(443, 150)
        Me.frmDigitalInFunction.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalInFunction.Name = "frmDigitalInFunction"
        Me.frmDigitalInFunction.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.frmDigitalInFunction.Size = New System.Drawing.Size(352, 59)
        Me.frmDigitalInFunction.TabIndex = 3
        Me.frmDigitalInFunction.TabStop = False
        Me.frmDigitalInFunction.Text = "???FunzioneDigitale"
        '
        'cmbDigitalInFunction
        '
        Me.cmbDigitalInFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDigitalInFunction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDigitalInFunction.FormattingEnabled = True
        Me.cmbDigitalInFunction.Location = New System.Drawing.Point(13, 22)
        Me.cmbDigitalInFunction.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbDigitalInFunction.Name = "cmbDigitalInFunction"
        Me.cmbDigitalInFunction.Size = New System.Drawing.Size(324, 25)
        Me.cmbDigitalInFunction.TabIndex = 0
        '
        'FWRangeTRX
        '
        Me.AcceptButton = Me.cmdNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(811, 441)
        Me.Controls.Add(Me.frmDigitalInFunction)
        Me.Controls.Add(Me.frmRangeRES)
        Me.Controls.Add(Me.frmRangeRTD)
        Me.Controls.Add(Me.frmRangeTC)
        Me.Controls.Add(Me.frmCJC)
        Me.Controls.Add(Me.frmProbeSelect)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "FWRangeTRX"
        Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
        Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.frmProbeSelect, 0)
        Me.Controls.SetChildIndex(Me.frmCJC, 0)
        Me.Controls.SetChildIndex(Me.frmRangeTC, 0)
        Me.Controls.SetChildIndex(Me.frmRangeRTD, 0)
        Me.Controls.SetChildIndex(Me.frmRangeRES, 0)
        Me.Controls.SetChildIndex(Me.frmDigitalInFunction, 0)
        Me.frmRangeTC.ResumeLayout(False)
        Me.frmRangeTC.PerformLayout()
        Me.frmCJC.ResumeLayout(False)
        Me.frmCJC.PerformLayout()
        Me.frmProbeSelect.ResumeLayout(False)
        Me.frmProbeSelect.PerformLayout()
        Me.frmRangeRTD.ResumeLayout(False)
        Me.frmRangeRTD.PerformLayout()
        Me.frmRangeRES.ResumeLayout(False)
        Me.frmRangeRES.PerformLayout()
        Me.frmDigitalInFunction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmRangeTC As System.Windows.Forms.GroupBox
    Friend WithEvents optRangeTC000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeTC001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeTC002 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeTC003 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeTC004 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeTC005 As System.Windows.Forms.RadioButton
    Friend WithEvents frmCJC As System.Windows.Forms.GroupBox
    Friend WithEvents optCJC000 As System.Windows.Forms.RadioButton
    Friend WithEvents optCJC001 As System.Windows.Forms.RadioButton
    Friend WithEvents frmProbeSelect As System.Windows.Forms.GroupBox
    Friend WithEvents optProbeSelect000 As System.Windows.Forms.RadioButton
    Friend WithEvents optProbeSelect001 As System.Windows.Forms.RadioButton
    Friend WithEvents optProbeSelect002 As System.Windows.Forms.RadioButton
    Friend WithEvents frmRangeRTD As System.Windows.Forms.GroupBox
    Friend WithEvents optRangeRTD000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRTD001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRTD002 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRTD003 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRTD004 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRTD005 As System.Windows.Forms.RadioButton
    Friend WithEvents frmRangeRES As System.Windows.Forms.GroupBox
    Friend WithEvents optRangeRES000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRES001 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRES002 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRES003 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRES004 As System.Windows.Forms.RadioButton
    Friend WithEvents optRangeRES005 As System.Windows.Forms.RadioButton
    Friend WithEvents frmDigitalInFunction As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDigitalInFunction As System.Windows.Forms.ComboBox
    Friend WithEvents m_TempCJC As MelroNex.FensaVik4or6DigitBox
End Class
