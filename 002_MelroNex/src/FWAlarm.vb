''' <summary>
''' Edits one alarm's settings in a wizard page. SetLocalData stores the alarm, and every later step
''' reads it. OnLoad adapts the layout and the alarm type list to the instrument model.
''' SetControlData copies the alarm into the controls, GetControlData copies them back, and
''' ImpostaScalaMisura sets the digits and limits of the scale, set point and hysteresis fields. The
''' channel handler and the min/max handlers keep those limits consistent with each other as the
''' user edits.
''' </summary>
Public Class FWAlarm

    Private m_Alarm As CAlarm = Nothing

    ''' <summary>
    ''' WithEvents lets m_Channel_ChangedItem react to the channel selection.
    ''' </summary>
    Dim WithEvents m_Channel As CTortalorComboBox
    Dim m_AlarmType As CTortalorComboBox
    Dim m_RelayStatus As CTortalorRadioButtonsGroup
    Dim m_AlarmColor As CTortalorRadioButtonsGroup

    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        InitializeComponent()

        m_Channel = New CTortalorComboBox(cmbChannel)
        m_Channel.AddRange("optChannel", 0, 1)


        m_AlarmType = New CTortalorComboBox(cmbAlarmType)

        m_RelayStatus = New CTortalorRadioButtonsGroup(frmRelayStatus, "optRelayStatus")

        m_AlarmColor = New CTortalorRadioButtonsGroup(frmAlarmDisplayColor, "optAlarmDisplayColor")

        ' Both delays are limited to 0..255 and always shown in seconds, whatever the scale.
        m_RitAttivazione.Min = 0
        m_RitAttivazione.Max = 255
        m_RitAttivazione.DPScaleFixed = EnumVarie.eDigitalPoint.secondi
        m_RitAttivazione.UnitaIngegneristica = "s."
        m_RitDisattivazione.Min = 0
        m_RitDisattivazione.Max = 255
        m_RitDisattivazione.DPScaleFixed = EnumVarie.eDigitalPoint.secondi
        m_RitDisattivazione.UnitaIngegneristica = "s."

    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)

        ' OnLoad, SetControlData, GetControlData and ImpostaScalaMisura all dereference m_Alarm,
        ' so it must be set before any of them runs.
        m_Alarm = value

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        Dim ModelloMemo As CInstrBaseInfo = m_Alarm.ModInstr.InstrBaseInfo

        ' The alarm number in the title is the last character of ClassName; for example "Alarm2"
        ' gives "2", so ClassName must not be empty.
        Me.lblTitle.Text = String.Format(CWelneRelGlobal.ResourcesString("tmCaptionAlarm"), m_Alarm.ClassName.Substring(m_Alarm.ClassName.Length - 1))

        m_AlarmType.Clear()
        ' USC models with TF1 or TF2 offer alarm types 0..3, all other models 0..5.
        If ModelloMemo.IsUSC And (ModelloMemo.IsTF1 Or ModelloMemo.IsTF2) Then
            m_AlarmType.AddRange("optAlarmType", 0, 3)
        Else
            m_AlarmType.AddRange("optAlarmType", 0, 5)
        End If

        If ModelloMemo.IsUDM60 Then
            frmChannel.Visible = True
            ' On UDM60 the channel can't be changed while the TFx function is SingleDifferential.
            frmChannel.Enabled = Not (m_Alarm.RangeTF12.TFxFunction = EnumVarie.eTFx_Function.SingleDifferential)
        Else
            frmChannel.Visible = False
            ' The hidden channel frame's place is reused by the scale frame, so no gap is left.
            frmAlarmScale.Location = New System.Drawing.Point(frmChannel.Location.X, frmChannel.Location.Y)
        End If

        frmAlarmDisplayColor.Enabled = ModelloMemo.IsUDM40

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)

    End Sub

    Public Overrides Sub GetControlData()

        MyBase.GetControlData()

        With m_Alarm
            .Channel = m_Channel.SelectedItem

            .MinAlarmScale = m_MinAlarmScale.Value
            .MaxAlarmScale = m_MaxAlarmScale.Value
            .AlarmSetPoint = m_AlarmSetPoint.Value
            .Isteresi = m_Isteresi.Value
            .RitAttivazione = m_RitAttivazione.Value
            .RitDisattivazione = m_RitDisattivazione.Value

            .AlarmType = m_AlarmType.SelectedItem
            .RelayStatus = m_RelayStatus.SelectedItem
            .AlarmColor = m_AlarmColor.SelectedItem
        End With

    End Sub

    Public Overrides Sub SetControlData()

        MyBase.SetControlData()

        With m_Alarm
            ' Events are suppressed so the scale is set up exactly once, by the direct call below,
            ' before the values are written.
            m_Channel.StopRaiseEvent = True
            m_Channel.SelectedItem = .Channel
            m_Channel_ChangedItem()
            m_Channel.StopRaiseEvent = False

            ' The scale limits were already set by ImpostaScalaMisura above, so these values are
            ' written into fields whose bounds match the selected channel.
            m_MinAlarmScale.Value = .MinAlarmScale
            m_MaxAlarmScale.Value = .MaxAlarmScale
            m_AlarmSetPoint.Value = .AlarmSetPoint
            m_Isteresi.Value = .Isteresi
            m_RitAttivazione.Value = .RitAttivazione
            m_RitDisattivazione.Value = .RitDisattivazione

            m_AlarmType.SelectedItem = .AlarmType
            m_RelayStatus.SelectedItem = .RelayStatus
            m_AlarmColor.SelectedItem = .AlarmColor
        End With

    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal Value As EnumVarie.eAction)
            m_Action = Value
        End Set
    End Property

    Private Sub m_Channel_ChangedItem() Handles m_Channel.ChangedItem

        ImpostaScalaMisura()

    End Sub

    Private Sub ImpostaScalaMisura()

        Dim ModelloMemo As CInstrBaseInfo = m_Alarm.ModInstr.InstrBaseInfo
        Dim ScalaDisplay As CScaleMisuraDisplay = m_Alarm.Scale

        If ModelloMemo.IsUDM60 Then
            ' UDM60 fields use 6 digits and read channel B's scale when the channel selection is
            ' true (nonzero); other models use 4 digits.
            m_MinAlarmScale.Digit4or6 = 6
            m_MaxAlarmScale.Digit4or6 = 6
            m_Isteresi.Digit4or6 = 6

            If m_Channel.SelectedItem Then
                ' of the other channel (B)
                ScalaDisplay = m_Alarm.ScaleB
            End If
        Else
            m_MinAlarmScale.Digit4or6 = 4
            m_MaxAlarmScale.Digit4or6 = 4
            m_Isteresi.Digit4or6 = 4

            ' TF1/TF2 inputs other than ThermoCouple and SingleDifferential use ScaleB instead of
            ' Scale.
            If (ModelloMemo.IsTF1 Or ModelloMemo.IsTF2) And _
               (m_Alarm.RangeTF12.TFxFunction <> EnumVarie.eTFx_Function.ThermoCouple And _
               m_Alarm.RangeTF12.TFxFunction <> EnumVarie.eTFx_Function.SingleDifferential) Then
                ' the max/min depends by input range
                ' so I want fixed the '0'
                ScalaDisplay = m_Alarm.ScaleB
            End If
        End If

        ' A reversed display scale is normalised so that Min ≤ Max; for example, Inizio 1000 and
        ' Fine 0 give limits 0..1000.
        If ScalaDisplay.FineScalaDisplay < ScalaDisplay.InizioScalaDisplay Then
            m_MinAlarmScale.Min = ScalaDisplay.FineScalaDisplay
            m_MinAlarmScale.Max = ScalaDisplay.InizioScalaDisplay
            m_MaxAlarmScale.Min = ScalaDisplay.FineScalaDisplay
            m_MaxAlarmScale.Max = ScalaDisplay.InizioScalaDisplay
        Else
            m_MinAlarmScale.Min = ScalaDisplay.InizioScalaDisplay
            m_MinAlarmScale.Max = ScalaDisplay.FineScalaDisplay
            m_MaxAlarmScale.Min = ScalaDisplay.InizioScalaDisplay
            m_MaxAlarmScale.Max = ScalaDisplay.FineScalaDisplay
        End If
        m_MinAlarmScale.DPScaleFixed = ScalaDisplay.DigitalPointScalaDisplay
        m_MaxAlarmScale.DPScaleFixed = ScalaDisplay.DigitalPointScalaDisplay
        m_AlarmSetPoint.DPScaleFixed = ScalaDisplay.DigitalPointScalaDisplay
        ' The set point is bounded by the current alarm scale values, not by the full display
        ' range.
        m_AlarmSetPoint.Min = m_MinAlarmScale.Value
        m_AlarmSetPoint.Max = m_MaxAlarmScale.Value

        m_Isteresi.DPScaleFixed = ScalaDisplay.DigitalPointScalaDisplay
        m_Isteresi.Min = 0
        ' Hysteresis may span the whole display range but no more than FineScalaMisura; for
        ' example, -200..800 gives 1000, which is capped to 600 if FineScalaMisura is 600.
        m_Isteresi.Max = Math.Abs(ScalaDisplay.FineScalaDisplay - ScalaDisplay.InizioScalaDisplay)
        If m_Isteresi.Max > ScalaDisplay.FineScalaMisura Then
            m_Isteresi.Max = ScalaDisplay.FineScalaMisura
        End If

    End Sub

    Private Sub m_MinAlarmScale_ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MinAlarmScale.ChangedValue
        ' This keeps the max alarm scale at or above the min, and the set point inside the range.
        m_MaxAlarmScale.Min = newValue
        m_AlarmSetPoint.Min = newValue
    End Sub

    Private Sub m_MaxAlarmScale_ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MaxAlarmScale.ChangedValue
        ' The set point may not exceed the new maximum.
        m_AlarmSetPoint.Max = newValue
    End Sub

End Class
