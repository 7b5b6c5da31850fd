''' <summary>
''' A wizard page that edits a CRangeLSXHSX record through radio-button groups that the constructor
''' builds over designer frames. SetLocalData must run first to bind the record, because OnShown,
''' GetControlData and SetControlData all dereference it. OnShown enables each range group from the
''' instrument's type flags and picks the title. SetControlData copies record fields into the
''' controls, and GetControlData copies them back. The integration-time choice decides whether the
''' numeric time control is editable.
''' </summary>
Public Class FWRangeLSXHSX
    Inherits FWizardBase

    ''' <summary>
    ''' Stays Nothing until SetLocalData assigns it; the other overrides use it without a check.
    ''' </summary>
    Private m_RangeLSXHSX As CRangeLSXHSX = Nothing
    Private WithEvents m_MeasureType As CTortalorRadioButtonsGroup
    Private WithEvents m_IntegrationTime As CTortalorRadioButtonsGroup
    Private m_RangeLSXLSE As CTortalorRadioButtonsGroup
    Private m_RangeHSX As CTortalorRadioButtonsGroup
    Private m_DigitalInFunction As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        m_MeasureType = New CTortalorRadioButtonsGroup(Me.frmMeasureType, "optMeasureType")
        m_IntegrationTime = New CTortalorRadioButtonsGroup(Me.frmIntegrationTime, "optIntegrationTime")
        m_RangeLSXLSE = New CTortalorRadioButtonsGroup(Me.frmRangeLSXLSE, "optRangeLSXLSE")
        m_RangeHSX = New CTortalorRadioButtonsGroup(Me.frmRangeHSX, "optRangeHSX")
        m_DigitalInFunction = New CTortalorRadioButtonsGroup(Me.frmDigitalInFunction, "optDigitalInFunction")
    End Sub
    ''' <summary>
    ''' Assegna i dati specifici (nelle classi derivate) al tipo specifico
    ''' </summary>
    ''' <param name="value">tipo dati generici base</param>
    ''' <remarks></remarks>
    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' The cast throws if the base data is not a CRangeLSXHSX, so each page must receive its
        ' own data type.
        m_RangeLSXHSX = CType(value, CRangeLSXHSX)
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        Dim InfoMod As CInstrBaseInfo
        InfoMod = m_RangeLSXHSX.ModInstr.InstrBaseInfo
        ' The two flags are applied independently, but the title tests only IsLSX_LSE and
        ' otherwise falls back to the HSX caption.
        m_RangeLSXLSE.Enabled = InfoMod.IsLSX_LSE
        m_RangeHSX.Enabled = InfoMod.IsHSX
        If InfoMod.IsLSX_LSE Then
            lblTitle.Text = CWelneRelGlobal.ResourcesString("tmCaptionRangeLSX")
        Else
            lblTitle.Text = CWelneRelGlobal.ResourcesString("tmCaptionRangeHSX")
        End If
        MyBase.OnShown(e)
    End Sub
    Public Overrides Sub GetControlData()
        Dim itm As CRangeLSXHSX
        MyBase.GetControlData()
        itm = m_RangeLSXHSX
        With itm
            .MeasureType = CShort(m_MeasureType.SelectedItem)
            .IntegrationTime = CShort(m_IntegrationTime.SelectedItem)
            .IntTime = CShort(m_IntTime.Value)
            .DigitalInFunction = CShort(m_DigitalInFunction.SelectedItem)
            ' Only one group supplies Range: the HSX group is used whenever IsLSX_LSE is false,
            ' even if IsHSX is false too.
            If m_RangeLSXHSX.ModInstr.InstrBaseInfo.IsLSX_LSE Then
                .Range = CShort(m_RangeLSXLSE.SelectedItem)
            Else
                .Range = CShort(m_RangeHSX.SelectedItem)
            End If
            ' Scale limits are recomputed only when leaving by Ok or Next, so other exits keep the
            ' old limits.
            If (Me.ButtonRet = EButtonRet.ButtonOk) Or (Me.ButtonRet = EButtonRet.ButtonNext) Then
                .SetScaleLimit()
            End If
        End With
    End Sub
    Public Overrides Sub SetControlData()
        Dim itm As CRangeLSXHSX
        MyBase.SetControlData()
        itm = m_RangeLSXHSX
        With itm
            m_MeasureType.SelectedItem = CInt(.MeasureType)
            m_IntegrationTime.SelectedItem = .IntegrationTime
            m_IntTime.Value = .IntTime
            ' Both groups receive the same Range, and GetControlData reads back only the one
            ' matching the instrument.
            m_RangeLSXLSE.SelectedItem = .Range
            m_RangeHSX.SelectedItem = .Range
            m_DigitalInFunction.SelectedItem = .DigitalInFunction
        End With
    End Sub
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property
    Private Sub m_IntegrationTime_ChangedItem(ByVal oldItem As Integer, ByVal newItem As Integer) Handles m_IntegrationTime.ChangedItem
        ' The time value is editable only while option 1 is selected; choosing any other item
        ' disables it.
        m_IntTime.Enabled = (m_IntegrationTime.SelectedItem = 1)
    End Sub

End Class
