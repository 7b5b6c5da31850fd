''' <summary>
''' Edits the probe, cold-junction and range settings of a CRangeTRX record through radio-button
''' groups and a combo box that the constructor builds around designer controls. SetLocalData
''' supplies the record, SetControlData copies it into the controls, and GetControlData copies the
''' edits back. There is one range group per probe type, and the probe selection decides which group
''' is enabled and which one supplies the stored range.
''' </summary>
Public Class FWRangeTRX

    Private m_RangeTRX As CRangeTRX = Nothing
    Private WithEvents m_ProbeSelect As CTortalorRadioButtonsGroup
    Private WithEvents m_CJC As CTortalorRadioButtonsGroup
    Private m_DigitalInFunction As CTortalorComboBox
    Private m_RangeTC As CTortalorRadioButtonsGroup
    Private m_RangeRTD As CTortalorRadioButtonsGroup
    Private m_RangeRES As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        m_ProbeSelect = New CTortalorRadioButtonsGroup(frmProbeSelect, "optProbeSelect")
        m_CJC = New CTortalorRadioButtonsGroup(frmCJC, "optCJC")
        m_DigitalInFunction = New CTortalorComboBox(cmbDigitalInFunction)
        m_DigitalInFunction.AddRange("optDigitalInFunction", 0, 2)
        m_RangeTC = New CTortalorRadioButtonsGroup(frmRangeTC, "optRangeTC")
        m_RangeRTD = New CTortalorRadioButtonsGroup(frmRangeRTD, "optRangeRTD")
        m_RangeRES = New CTortalorRadioButtonsGroup(frmRangeRES, "optRangeRES")

    End Sub

    Protected Overrides Sub SetLocalData(ByVal Value As CDataWizardBase)
        MyBase.SetLocalData(Value)
        ' Keeps the wizard data as a CRangeTRX so the get and set methods can use its fields,
        ' after the base class has received the same object.
        m_RangeTRX = Value
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_RangeTRX
            .ProbeSelect = m_ProbeSelect.SelectedItem
            .CJC = m_CJC.SelectedItem
            .TempCJC = m_TempCJC.Value
            .DigitalInFunction = m_DigitalInFunction.SelectedItem
            ' Only the group for the chosen probe is read, so probe 1 takes its range from the RTD
            ' group, and any index outside 0 to 2 leaves Range unchanged.
            If (m_ProbeSelect.SelectedItem = 0) Then
                .Range = m_RangeTC.SelectedItem
            ElseIf (m_ProbeSelect.SelectedItem = 1) Then
                .Range = m_RangeRTD.SelectedItem
            ElseIf (m_ProbeSelect.SelectedItem = 2) Then
                .Range = m_RangeRES.SelectedItem
            End If
            ' Scale limits are recomputed only when the page is confirmed with OK or Next.
            If ButtonRet = EButtonRet.ButtonOk Or ButtonRet = EButtonRet.ButtonNext Then .SetScaleLimit()
        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_RangeTRX
            m_ProbeSelect.SelectedItem = .ProbeSelect
            m_CJC.SelectedItem = .CJC
            m_TempCJC.Value = .TempCJC
            m_DigitalInFunction.SelectedItem = .DigitalInFunction
            ' The one stored range goes to all three groups, and the probe handler decides which
            ' group is active.
            m_RangeTC.SelectedItem = .Range
            m_RangeRTD.SelectedItem = .Range
            m_RangeRES.SelectedItem = .Range
        End With
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property

    Private Sub m_ProbeSelect_ChangedItem() Handles m_ProbeSelect.ChangedItem
        m_RangeTC.Enabled = m_ProbeSelect.SelectedItem = 0
        m_RangeRTD.Enabled = m_ProbeSelect.SelectedItem = 1
        m_RangeRES.Enabled = m_ProbeSelect.SelectedItem = 2
        ' Probe types 1 and 2 force cold-junction option 0 and disable its frame, so only probe 0
        ' allows a choice.
        If (m_ProbeSelect.Value = 1 Or m_ProbeSelect.Value = 2) Then
            m_CJC.SelectedItem = 0
        End If
        frmCJC.Enabled = m_ProbeSelect.Value = 0
    End Sub

    Private Sub m_CJC_ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer) Handles m_CJC.ChangedItem
        ' The temperature field can be edited only while option 1 is selected.
        m_TempCJC.Enabled = m_CJC.SelectedItem = 1
    End Sub

End Class
