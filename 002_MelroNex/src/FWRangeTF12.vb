''' <summary>
''' Wizard page that edits a CRangeTF12 record; SetLocalData must be called before OnLoad, because
''' OnLoad and the function-change handler read the instrument info through m_RangeTF12, which is
''' Nothing until then. OnLoad builds the function list and the digital-input choices according to
''' whether the instrument is a UDM60. SetControlData copies the record into the controls, and
''' GetControlData copies the controls back into the record, recomputing scale limits only when the
''' user moves forward or confirms.
''' </summary>
Public Class FWRangeTF12
    Private m_RangeTF12 As CRangeTF12 = Nothing
    Private WithEvents m_TFxFunction As CTortalorComboBox
    Private WithEvents m_UnitaIngA As CTortalorComboBox
    Private WithEvents m_UnitaIngB As CTortalorComboBox
    Private m_DigitalInFunction As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        m_TFxFunction = New CTortalorComboBox(cmbTFxFunction)
        m_UnitaIngA = New CTortalorComboBox(cmbUnitaIngA)
        m_UnitaIngA.AddRange("optUnitaIng", 0, 5)
        m_UnitaIngB = New CTortalorComboBox(cmbUnitaIngB)
        m_UnitaIngB.AddRange("optUnitaIng", 0, 5)
        'Radiobuttons
        m_DigitalInFunction = New CTortalorRadioButtonsGroup(frmDigitalInFunction, "optTF12DigInFunction")
    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        m_RangeTF12 = CType(value, CRangeTF12)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The list is cleared and rebuilt on every load, so loading the page again does not
        ' duplicate entries.
        m_TFxFunction.Clear()
        m_TFxFunction.AddRange("optTFxFunction", 0, 6)
        Dim CInstrBaseInfo As CInstrBaseInfo = m_RangeTF12.ModInstr.InstrBaseInfo
        m_TFxFunction.RemoveItem(0)
        ' Non-UDM60 instruments get the generic note, and digital-input options 3 and 4 are
        ' disabled. UDM60 instruments get their own note and entry, functions 7 to 10 are
        ' appended, and both of those options are enabled.
        If CInstrBaseInfo.IsUDM60 = False Then
            Label1.Text = CWelneRelGlobal.ResourcesString("tmNotaFunction")
            m_TFxFunction.InsertItem("optTFxFunction000", 1, False)
            m_DigitalInFunction.EnableItem(3, False)
            m_DigitalInFunction.EnableItem(4, False)
        Else
            Label1.Text = CWelneRelGlobal.ResourcesString("tmNotaFunctionUDM60")
            m_TFxFunction.InsertItem("optTFxFunction011", 1, False)
            m_TFxFunction.AddRange("optTFxFunction", 7, 10)
            m_DigitalInFunction.EnableItem(3, True)
            m_DigitalInFunction.EnableItem(4, True)
        End If

        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_RangeTF12
            ' CShort throws if a selection or value falls outside the Short range, so the record
            ' is only partly updated in that case.
            .TFxFunction = CShort(m_TFxFunction.SelectedItem)
            .ImpGiroA = CShort(m_ImpGiroA.Value)
            .UnitaIngA = CShort(m_UnitaIngA.SelectedItem)
            .ImpGiroB = CShort(m_ImpGiroB.Value)
            .UnitaIngB = CShort(m_UnitaIngB.SelectedItem)
            .DigitalInFunction = CShort(m_DigitalInFunction.SelectedItem)
            ' Scale limits are recomputed only when moving forward or confirming.
            ' Going back stores the values without recomputing them.
            If ButtonRet = EButtonRet.ButtonNext Or ButtonRet = EButtonRet.ButtonOk Then
                .SetScaleLimit()
            End If
        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()

        With m_RangeTF12
            ' Mirrors GetControlData field for field, so a new field must be added in both
            ' methods.
            m_TFxFunction.SelectedItem = .TFxFunction
            m_ImpGiroA.Value = .ImpGiroA
            m_UnitaIngA.SelectedItem = .UnitaIngA
            m_ImpGiroB.Value = .ImpGiroB
            m_UnitaIngB.SelectedItem = .UnitaIngB
            m_DigitalInFunction.SelectedItem = .DigitalInFunction
        End With
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property

    Private Sub m_UnitaIngA_ChangedItem() Handles m_UnitaIngA.ChangedItem
    End Sub

    Private Sub m_UnitaIngB_ChangedItem() Handles m_UnitaIngB.ChangedItem
    End Sub

    Private Sub m_TFxFunction_ChangedItem() Handles m_TFxFunction.ChangedItem
        Dim CInstrBaseInfo As CInstrBaseInfo = m_RangeTF12.ModInstr.InstrBaseInfo
        ' The counter B frame is enabled only on a UDM60 with function 0 selected. For example, a
        ' UDM60 with function 3 selected, or any other instrument, leaves it disabled.
        frmCounterB.Enabled = CInstrBaseInfo.IsUDM60 And m_TFxFunction.SelectedItem = 0
    End Sub

End Class
