<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWAlarm
    Inherits MelroNex.FWizardBase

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
    'Può essere modificata  in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.frmAlarmScale = New System.Windows.Forms.GroupBox()
Me.m_MaxAlarmScale = New MelroNex.FensaVik4or6DigitBox()
Me.m_MinAlarmScale = New MelroNex.FensaVik4or6DigitBox()
Me.Label2 = New System.Windows.Forms.Label()
Me.Label1 = New System.Windows.Forms.Label()
Me.frmChannel = New System.Windows.Forms.GroupBox()
Me.cmbChannel = New System.Windows.Forms.ComboBox()
Me.frmAlarmDisplayColor = New System.Windows.Forms.GroupBox()
Me.optAlarmDisplayColor000 = New System.Windows.Forms.RadioButton()
Me.optAlarmDisplayColor001 = New System.Windows.Forms.RadioButton()
Me.optAlarmDisplayColor002 = New System.Windows.Forms.RadioButton()
Me.optAlarmDisplayColor003 = New System.Windows.Forms.RadioButton()
Me.frmAlarmSetup = New System.Windows.Forms.GroupBox()
Me.m_RitDisattivazione = New MelroNex.FensaVik4or6DigitBox()
Me.m_RitAttivazione = New MelroNex.FensaVik4or6DigitBox()
Me.m_Isteresi = New MelroNex.FensaVik4or6DigitBox()
Me.m_AlarmSetPoint = New MelroNex.FensaVik4or6DigitBox()
Me.cmbAlarmType = New System.Windows.Forms.ComboBox()
Me.Label7 = New System.Windows.Forms.Label()
Me.Label6 = New System.Windows.Forms.Label()
Me.Label5 = New System.Windows.Forms.Label()
Me.Label4 = New System.Windows.Forms.Label()
Me.Label3 = New System.Windows.Forms.Label()
Me.frmRelayStatus = New System.Windows.Forms.GroupBox()
Me.optRelayStatus000 = New System.Windows.Forms.RadioButton()
Me.optRelayStatus001 = New System.Windows.Forms.RadioButton()
Me.frmAlarmScale.SuspendLayout
Me.frmChannel.SuspendLayout
Me.frmAlarmDisplayColor.SuspendLayout
Me.frmAlarmSetup.SuspendLayout
Me.frmRelayStatus.SuspendLayout
Me.SuspendLayout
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
'frmAlarmScale
'
Me.frmAlarmScale.Controls.Add(Me.m_MaxAlarmScale)
Me.frmAlarmScale.Controls.Add(Me.m_MinAlarmScale)
Me.frmAlarmScale.Controls.Add(Me.Label2)
Me.frmAlarmScale.Controls.Add(Me.Label1)
Me.frmAlarmScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.frmAlarmScale.Location = New System.Drawing.Point(263, 73)
Me.frmAlarmScale.Margin = New System.Windows.Forms.Padding(4)
Me.frmAlarmScale.Name = "frmAlarmScale"
Me.frmAlarmScale.Padding = New System.Windows.Forms.Padding(4)
Me.frmAlarmScale.Size = New System.Drawing.Size(532, 90)
Me.frmAlarmScale.TabIndex = 2
Me.frmAlarmScale.TabStop = false
Me.frmAlarmScale.Text = "???Limiti regolazione soglia di allarme"
'
'm_MaxAlarmScale
'
Me.m_MaxAlarmScale.Digit4or6 = 4
Me.m_MaxAlarmScale.DPScale = CType(5,Short)
Me.m_MaxAlarmScale.DPScaleMax = CType(5,Short)
Me.m_MaxAlarmScale.DPScaleMin = CType(5,Short)
Me.m_MaxAlarmScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_MaxAlarmScale.Location = New System.Drawing.Point(408, 53)
Me.m_MaxAlarmScale.Margin = New System.Windows.Forms.Padding(4)
Me.m_MaxAlarmScale.Max = CType(1500,Short)
Me.m_MaxAlarmScale.Min = CType(-1000,Short)
Me.m_MaxAlarmScale.Name = "m_MaxAlarmScale"
Me.m_MaxAlarmScale.Size = New System.Drawing.Size(100, 23)
Me.m_MaxAlarmScale.StopRaiseEvent = false
Me.m_MaxAlarmScale.TabIndex = 3
Me.m_MaxAlarmScale.Text = "0 "
Me.m_MaxAlarmScale.UnitaIngegneristica = ""
Me.m_MaxAlarmScale.Value = 0
Me.m_MaxAlarmScale.ValueSingle = 0!
'
'm_MinAlarmScale
'
Me.m_MinAlarmScale.Digit4or6 = 4
Me.m_MinAlarmScale.DPScale = CType(5,Short)
Me.m_MinAlarmScale.DPScaleMax = CType(5,Short)
Me.m_MinAlarmScale.DPScaleMin = CType(5,Short)
Me.m_MinAlarmScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_MinAlarmScale.Location = New System.Drawing.Point(408, 22)
Me.m_MinAlarmScale.Margin = New System.Windows.Forms.Padding(4)
Me.m_MinAlarmScale.Max = CType(1500,Short)
Me.m_MinAlarmScale.Min = CType(-1000,Short)
Me.m_MinAlarmScale.Name = "m_MinAlarmScale"
Me.m_MinAlarmScale.Size = New System.Drawing.Size(100, 23)
Me.m_MinAlarmScale.StopRaiseEvent = false
Me.m_MinAlarmScale.TabIndex = 1
Me.m_MinAlarmScale.Text = "0 "
Me.m_MinAlarmScale.UnitaIngegneristica = ""
Me.m_MinAlarmScale.Value = 0
Me.m_MinAlarmScale.ValueSingle = 0!
'
'Label2
'
Me.Label2.AutoSize = true
Me.Label2.Location = New System.Drawing.Point(13, 62)
Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(278, 17)
Me.Label2.TabIndex = 2
Me.Label2.Text = "???Valore massimo soglia di allarme:"
'
'Label1
'
Me.Label1.AutoSize = true
Me.Label1.Location = New System.Drawing.Point(13, 31)
Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(266, 17)
Me.Label1.TabIndex = 0
Me.Label1.Text = "???Valore minimo soglia di allarme:"
'
'frmChannel
'
Me.frmChannel.Controls.Add(Me.cmbChannel)
Me.frmChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.frmChannel.Location = New System.Drawing.Point(16, 73)
Me.frmChannel.Margin = New System.Windows.Forms.Padding(4)
Me.frmChannel.Name = "frmChannel"
Me.frmChannel.Padding = New System.Windows.Forms.Padding(4)
Me.frmChannel.Size = New System.Drawing.Size(217, 90)
Me.frmChannel.TabIndex = 1
Me.frmChannel.TabStop = false
Me.frmChannel.Text = "???Canale"
'
'cmbChannel
'
Me.cmbChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbChannel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.cmbChannel.FormattingEnabled = true
Me.cmbChannel.Location = New System.Drawing.Point(20, 32)
Me.cmbChannel.Margin = New System.Windows.Forms.Padding(4)
Me.cmbChannel.Name = "cmbChannel"
Me.cmbChannel.Size = New System.Drawing.Size(176, 25)
Me.cmbChannel.TabIndex = 0
'
'frmAlarmDisplayColor
'
Me.frmAlarmDisplayColor.Controls.Add(Me.optAlarmDisplayColor000)
Me.frmAlarmDisplayColor.Controls.Add(Me.optAlarmDisplayColor001)
Me.frmAlarmDisplayColor.Controls.Add(Me.optAlarmDisplayColor002)
Me.frmAlarmDisplayColor.Controls.Add(Me.optAlarmDisplayColor003)
Me.frmAlarmDisplayColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.frmAlarmDisplayColor.Location = New System.Drawing.Point(559, 260)
Me.frmAlarmDisplayColor.Margin = New System.Windows.Forms.Padding(4)
Me.frmAlarmDisplayColor.Name = "frmAlarmDisplayColor"
Me.frmAlarmDisplayColor.Padding = New System.Windows.Forms.Padding(4)
Me.frmAlarmDisplayColor.Size = New System.Drawing.Size(236, 133)
Me.frmAlarmDisplayColor.TabIndex = 5
Me.frmAlarmDisplayColor.TabStop = false
Me.frmAlarmDisplayColor.Text = "???DisplayColor"
'
'optAlarmDisplayColor000
'
Me.optAlarmDisplayColor000.AutoSize = true
Me.optAlarmDisplayColor000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optAlarmDisplayColor000.Location = New System.Drawing.Point(13, 22)
Me.optAlarmDisplayColor000.Margin = New System.Windows.Forms.Padding(4)
Me.optAlarmDisplayColor000.Name = "optAlarmDisplayColor000"
Me.optAlarmDisplayColor000.Size = New System.Drawing.Size(79, 21)
Me.optAlarmDisplayColor000.TabIndex = 0
Me.optAlarmDisplayColor000.TabStop = true
Me.optAlarmDisplayColor000.Text = "???Red"
Me.optAlarmDisplayColor000.UseVisualStyleBackColor = true
'
'optAlarmDisplayColor001
'
Me.optAlarmDisplayColor001.AutoSize = true
Me.optAlarmDisplayColor001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optAlarmDisplayColor001.Location = New System.Drawing.Point(13, 50)
Me.optAlarmDisplayColor001.Margin = New System.Windows.Forms.Padding(4)
Me.optAlarmDisplayColor001.Name = "optAlarmDisplayColor001"
Me.optAlarmDisplayColor001.Size = New System.Drawing.Size(101, 21)
Me.optAlarmDisplayColor001.TabIndex = 1
Me.optAlarmDisplayColor001.TabStop = true
Me.optAlarmDisplayColor001.Text = "???Orange"
Me.optAlarmDisplayColor001.UseVisualStyleBackColor = true
'
'optAlarmDisplayColor002
'
Me.optAlarmDisplayColor002.AutoSize = true
Me.optAlarmDisplayColor002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optAlarmDisplayColor002.Location = New System.Drawing.Point(13, 79)
Me.optAlarmDisplayColor002.Margin = New System.Windows.Forms.Padding(4)
Me.optAlarmDisplayColor002.Name = "optAlarmDisplayColor002"
Me.optAlarmDisplayColor002.Size = New System.Drawing.Size(93, 21)
Me.optAlarmDisplayColor002.TabIndex = 2
Me.optAlarmDisplayColor002.TabStop = true
Me.optAlarmDisplayColor002.Text = "???Green"
Me.optAlarmDisplayColor002.UseVisualStyleBackColor = true
'
'optAlarmDisplayColor003
'
Me.optAlarmDisplayColor003.AutoSize = true
Me.optAlarmDisplayColor003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optAlarmDisplayColor003.Location = New System.Drawing.Point(13, 107)
Me.optAlarmDisplayColor003.Margin = New System.Windows.Forms.Padding(4)
Me.optAlarmDisplayColor003.Name = "optAlarmDisplayColor003"
Me.optAlarmDisplayColor003.Size = New System.Drawing.Size(87, 21)
Me.optAlarmDisplayColor003.TabIndex = 3
Me.optAlarmDisplayColor003.TabStop = true
Me.optAlarmDisplayColor003.Text = "???None"
Me.optAlarmDisplayColor003.UseVisualStyleBackColor = true
'
'frmAlarmSetup
'
Me.frmAlarmSetup.Controls.Add(Me.m_RitDisattivazione)
Me.frmAlarmSetup.Controls.Add(Me.m_RitAttivazione)
Me.frmAlarmSetup.Controls.Add(Me.m_Isteresi)
Me.frmAlarmSetup.Controls.Add(Me.m_AlarmSetPoint)
Me.frmAlarmSetup.Controls.Add(Me.cmbAlarmType)
Me.frmAlarmSetup.Controls.Add(Me.Label7)
Me.frmAlarmSetup.Controls.Add(Me.Label6)
Me.frmAlarmSetup.Controls.Add(Me.Label5)
Me.frmAlarmSetup.Controls.Add(Me.Label4)
Me.frmAlarmSetup.Controls.Add(Me.Label3)
Me.frmAlarmSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.frmAlarmSetup.Location = New System.Drawing.Point(16, 170)
Me.frmAlarmSetup.Margin = New System.Windows.Forms.Padding(4)
Me.frmAlarmSetup.Name = "frmAlarmSetup"
Me.frmAlarmSetup.Padding = New System.Windows.Forms.Padding(4)
Me.frmAlarmSetup.Size = New System.Drawing.Size(532, 223)
Me.frmAlarmSetup.TabIndex = 3
Me.frmAlarmSetup.TabStop = false
Me.frmAlarmSetup.Text = "???Impostazione allarme"
'
'm_RitDisattivazione
'
Me.m_RitDisattivazione.Digit4or6 = 4
Me.m_RitDisattivazione.DPScale = CType(5,Short)
Me.m_RitDisattivazione.DPScaleMax = CType(5,Short)
Me.m_RitDisattivazione.DPScaleMin = CType(5,Short)
Me.m_RitDisattivazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_RitDisattivazione.Location = New System.Drawing.Point(408, 133)
Me.m_RitDisattivazione.Margin = New System.Windows.Forms.Padding(4)
Me.m_RitDisattivazione.Max = CType(1500,Short)
Me.m_RitDisattivazione.Min = CType(-1000,Short)
Me.m_RitDisattivazione.Name = "m_RitDisattivazione"
Me.m_RitDisattivazione.Size = New System.Drawing.Size(100, 23)
Me.m_RitDisattivazione.StopRaiseEvent = false
Me.m_RitDisattivazione.TabIndex = 7
Me.m_RitDisattivazione.Text = "0 "
Me.m_RitDisattivazione.UnitaIngegneristica = ""
Me.m_RitDisattivazione.Value = 0
Me.m_RitDisattivazione.ValueSingle = 0!
'
'm_RitAttivazione
'
Me.m_RitAttivazione.Digit4or6 = 4
Me.m_RitAttivazione.DPScale = CType(5,Short)
Me.m_RitAttivazione.DPScaleMax = CType(5,Short)
Me.m_RitAttivazione.DPScaleMin = CType(5,Short)
Me.m_RitAttivazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_RitAttivazione.Location = New System.Drawing.Point(408, 101)
Me.m_RitAttivazione.Margin = New System.Windows.Forms.Padding(4)
Me.m_RitAttivazione.Max = CType(1500,Short)
Me.m_RitAttivazione.Min = CType(-1000,Short)
Me.m_RitAttivazione.Name = "m_RitAttivazione"
Me.m_RitAttivazione.Size = New System.Drawing.Size(100, 23)
Me.m_RitAttivazione.StopRaiseEvent = false
Me.m_RitAttivazione.TabIndex = 5
Me.m_RitAttivazione.Text = "0 "
Me.m_RitAttivazione.UnitaIngegneristica = ""
Me.m_RitAttivazione.Value = 0
Me.m_RitAttivazione.ValueSingle = 0!
'
'm_Isteresi
'
Me.m_Isteresi.Digit4or6 = 4
Me.m_Isteresi.DPScale = CType(5,Short)
Me.m_Isteresi.DPScaleMax = CType(5,Short)
Me.m_Isteresi.DPScaleMin = CType(5,Short)
Me.m_Isteresi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_Isteresi.Location = New System.Drawing.Point(408, 69)
Me.m_Isteresi.Margin = New System.Windows.Forms.Padding(4)
Me.m_Isteresi.Max = CType(1500,Short)
Me.m_Isteresi.Min = CType(0,Short)
Me.m_Isteresi.Name = "m_Isteresi"
Me.m_Isteresi.Size = New System.Drawing.Size(100, 23)
Me.m_Isteresi.StopRaiseEvent = false
Me.m_Isteresi.TabIndex = 3
Me.m_Isteresi.Text = "0 "
Me.m_Isteresi.UnitaIngegneristica = ""
Me.m_Isteresi.Value = 0
Me.m_Isteresi.ValueSingle = 0!
'
'm_AlarmSetPoint
'
Me.m_AlarmSetPoint.Digit4or6 = 4
Me.m_AlarmSetPoint.DPScale = CType(5,Short)
Me.m_AlarmSetPoint.DPScaleMax = CType(5,Short)
Me.m_AlarmSetPoint.DPScaleMin = CType(5,Short)
Me.m_AlarmSetPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.m_AlarmSetPoint.Location = New System.Drawing.Point(408, 37)
Me.m_AlarmSetPoint.Margin = New System.Windows.Forms.Padding(4)
Me.m_AlarmSetPoint.Max = CType(1500,Short)
Me.m_AlarmSetPoint.Min = CType(-1000,Short)
Me.m_AlarmSetPoint.Name = "m_AlarmSetPoint"
Me.m_AlarmSetPoint.Size = New System.Drawing.Size(100, 23)
Me.m_AlarmSetPoint.StopRaiseEvent = false
Me.m_AlarmSetPoint.TabIndex = 1
Me.m_AlarmSetPoint.Text = "0 "
Me.m_AlarmSetPoint.UnitaIngegneristica = ""
Me.m_AlarmSetPoint.Value = 0
Me.m_AlarmSetPoint.ValueSingle = 0!
'
'cmbAlarmType
'
Me.cmbAlarmType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cmbAlarmType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.cmbAlarmType.FormattingEnabled = true
Me.cmbAlarmType.Location = New System.Drawing.Point(176, 165)
Me.cmbAlarmType.Margin = New System.Windows.Forms.Padding(4)
Me.cmbAlarmType.Name = "cmbAlarmType"
Me.cmbAlarmType.Size = New System.Drawing.Size(332, 25)
Me.cmbAlarmType.TabIndex = 9
'
'Label7
'
Me.Label7.AutoSize = true
Me.Label7.Location = New System.Drawing.Point(13, 175)
Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(149, 17)
Me.Label7.TabIndex = 8
Me.Label7.Text = "???Tipo de alarma:"
'
'Label6
'
Me.Label6.AutoSize = true
Me.Label6.Location = New System.Drawing.Point(13, 142)
Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(57, 17)
Me.Label6.TabIndex = 6
Me.Label6.Text = "Label6"
'
'Label5
'
Me.Label5.AutoSize = true
Me.Label5.Location = New System.Drawing.Point(13, 110)
Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(57, 17)
Me.Label5.TabIndex = 4
Me.Label5.Text = "Label3"
'
'Label4
'
Me.Label4.AutoSize = true
Me.Label4.Location = New System.Drawing.Point(13, 78)
Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(57, 17)
Me.Label4.TabIndex = 2
Me.Label4.Text = "Label8"
'
'Label3
'
Me.Label3.AutoSize = true
Me.Label3.Location = New System.Drawing.Point(13, 46)
Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(57, 17)
Me.Label3.TabIndex = 0
Me.Label3.Text = "Label9"
'
'frmRelayStatus
'
Me.frmRelayStatus.Controls.Add(Me.optRelayStatus000)
Me.frmRelayStatus.Controls.Add(Me.optRelayStatus001)
Me.frmRelayStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.frmRelayStatus.Location = New System.Drawing.Point(559, 170)
Me.frmRelayStatus.Margin = New System.Windows.Forms.Padding(4)
Me.frmRelayStatus.Name = "frmRelayStatus"
Me.frmRelayStatus.Padding = New System.Windows.Forms.Padding(4)
Me.frmRelayStatus.Size = New System.Drawing.Size(236, 86)
Me.frmRelayStatus.TabIndex = 4
Me.frmRelayStatus.TabStop = false
Me.frmRelayStatus.Text = "???RelayStatus"
'
'optRelayStatus000
'
Me.optRelayStatus000.AutoSize = true
Me.optRelayStatus000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optRelayStatus000.Location = New System.Drawing.Point(13, 22)
Me.optRelayStatus000.Margin = New System.Windows.Forms.Padding(4)
Me.optRelayStatus000.Name = "optRelayStatus000"
Me.optRelayStatus000.Size = New System.Drawing.Size(190, 21)
Me.optRelayStatus000.TabIndex = 0
Me.optRelayStatus000.TabStop = true
Me.optRelayStatus000.Text = "???Normalmente eccitato"
Me.optRelayStatus000.UseVisualStyleBackColor = true
'
'optRelayStatus001
'
Me.optRelayStatus001.AutoSize = true
Me.optRelayStatus001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
Me.optRelayStatus001.Location = New System.Drawing.Point(13, 50)
Me.optRelayStatus001.Margin = New System.Windows.Forms.Padding(4)
Me.optRelayStatus001.Name = "optRelayStatus001"
Me.optRelayStatus001.Size = New System.Drawing.Size(208, 21)
Me.optRelayStatus001.TabIndex = 1
Me.optRelayStatus001.TabStop = true
Me.optRelayStatus001.Text = "???Normalmente diseccitato"
Me.optRelayStatus001.UseVisualStyleBackColor = true
'
'FWAlarm
'
Me.AcceptButton = Me.cmdNext
Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 16!)
Me.CancelButton = Me.cmdCancel
Me.ClientSize = New System.Drawing.Size(811, 441)
Me.Controls.Add(Me.frmChannel)
Me.Controls.Add(Me.frmRelayStatus)
Me.Controls.Add(Me.frmAlarmScale)
Me.Controls.Add(Me.frmAlarmDisplayColor)
Me.Controls.Add(Me.frmAlarmSetup)
Me.Margin = New System.Windows.Forms.Padding(5)
Me.Name = "FWAlarm"
Me.Controls.SetChildIndex(Me.frmAlarmSetup, 0)
Me.Controls.SetChildIndex(Me.frmAlarmDisplayColor, 0)
Me.Controls.SetChildIndex(Me.frmAlarmScale, 0)
Me.Controls.SetChildIndex(Me.frmRelayStatus, 0)
Me.Controls.SetChildIndex(Me.frmChannel, 0)
Me.Controls.SetChildIndex(Me.cmdDialogOK, 0)
Me.Controls.SetChildIndex(Me.cmdDialogCancel, 0)
Me.Controls.SetChildIndex(Me.lblTitle, 0)
Me.frmAlarmScale.ResumeLayout(false)
Me.frmAlarmScale.PerformLayout
Me.frmChannel.ResumeLayout(false)
Me.frmAlarmDisplayColor.ResumeLayout(false)
Me.frmAlarmDisplayColor.PerformLayout
Me.frmAlarmSetup.ResumeLayout(false)
Me.frmAlarmSetup.PerformLayout
Me.frmRelayStatus.ResumeLayout(false)
Me.frmRelayStatus.PerformLayout
Me.ResumeLayout(false)

End Sub
    Friend WithEvents frmAlarmScale As System.Windows.Forms.GroupBox
    Friend WithEvents m_MaxAlarmScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_MinAlarmScale As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents frmChannel As System.Windows.Forms.GroupBox
    Friend WithEvents cmbChannel As System.Windows.Forms.ComboBox
    Friend WithEvents frmAlarmDisplayColor As System.Windows.Forms.GroupBox
    Friend WithEvents optAlarmDisplayColor000 As System.Windows.Forms.RadioButton
    Friend WithEvents optAlarmDisplayColor001 As System.Windows.Forms.RadioButton
    Friend WithEvents optAlarmDisplayColor002 As System.Windows.Forms.RadioButton
    Friend WithEvents frmAlarmSetup As System.Windows.Forms.GroupBox
    Friend WithEvents m_RitDisattivazione As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_RitAttivazione As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_Isteresi As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents m_AlarmSetPoint As MelroNex.FensaVik4or6DigitBox
    Friend WithEvents cmbAlarmType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents frmRelayStatus As System.Windows.Forms.GroupBox
    Friend WithEvents optRelayStatus000 As System.Windows.Forms.RadioButton
    Friend WithEvents optRelayStatus001 As System.Windows.Forms.RadioButton
    Friend WithEvents optAlarmDisplayColor003 As System.Windows.Forms.RadioButton
End Class
