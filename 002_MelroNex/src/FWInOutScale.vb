''' <summary>
''' Wizard page that edits an instrument's input/output scale: an electric scale and a measure
''' scale, each held as a minimum and maximum value sharing one decimal point, plus a linearization
''' choice. SetLocalData stores the CInOutScale model. OnLoad then sets captions from the instrument
''' type and sets up the linearization frame and the ranges of both scales from the model's Scale.
''' SetControlData copies the model into the controls, and GetControlData copies the controls back
''' into the model. The scales are applied only when the user pressed Next or OK. The ChangedDPScale
''' handlers keep each min and max box on one decimal point and, for TF1/TF2 instruments, recompute
''' the largest electric value allowed.
''' </summary>
Public Class FWInOutScale
    Inherits FWizardBase

    Private m_InOutScale As CInOutScale = Nothing
    Private m_Linearizzazione As CTortalorRadioButtonsGroup
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()
        InitializeComponent()
        ' The group is built over frmLinearizzazione with "optLinearize". Its SelectedItem carries
        ' the linearization value read and written by GetControlData and SetControlData.
        m_Linearizzazione = New CTortalorRadioButtonsGroup(Me.frmLinearizzazione, "optLinearize")
    End Sub
    '
    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' OnLoad and every other method read the model through this field, so it has to be set
        ' before the form loads.
        m_InOutScale = value
    End Sub
    '
    Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim oInstrBaseInfo As CInstrBaseInfo

        oInstrBaseInfo = m_InOutScale.ModInstr.InstrBaseInfo
        Dim sText As String
        If oInstrBaseInfo.IsUSC Then
            sText = CWelneRelGlobal.ResourcesString("tmCaptionInOutScaleUSC")
        Else
            sText = CWelneRelGlobal.ResourcesString("tmCaptionInOutScaleUDM")
        End If
        ' Formatted with an empty argument first, so the caption shows no channel text unless the
        ' TF1/TF2 branch below replaces it.
        lblTitle.Text = String.Format(sText, "")
        If oInstrBaseInfo.IsTF1 Or oInstrBaseInfo.IsTF2 Then
            ' The CInOutScale class itself gets the channel A caption, and any other class name
            ' gets the channel F caption.
            If m_InOutScale.ClassName = "CInOutScale" Then
                lblTitle.Text = String.Format(sText, CWelneRelGlobal.ResourcesString("tmCanaleA"))
            Else
                lblTitle.Text = String.Format(sText, CWelneRelGlobal.ResourcesString("tmCanaleF"))
            End If
        End If
        If oInstrBaseInfo.IsUSC Then
            Me.frmMeasureScale.Text = CWelneRelGlobal.ResourcesString("tmMeasureScaleUSC")
            Me.Label2.Text = CWelneRelGlobal.ResourcesString("tmValoreMinUSC")
            Me.Label1.Text = CWelneRelGlobal.ResourcesString("tmValoreMaxUSC")
        Else
            Me.frmMeasureScale.Text = CWelneRelGlobal.ResourcesString("tmMeasureScaleUDM")
            Me.Label2.Text = CWelneRelGlobal.ResourcesString("tmValoreMinUDM")
            Me.Label1.Text = CWelneRelGlobal.ResourcesString("tmValoreMaxUDM")
        End If
        '
        ImpostaLinearizzazione()
        ImpostaScalaElettrica()
        ImpostaScalaMisura()
        '
        MyBase.OnLoad(e)
    End Sub
    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub
    '
    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_InOutScale
            ' Only the minimum boxes are read for the decimal points, because the ChangedDPScale
            ' handlers keep each max box on the same decimal point as its min box.
            .ElectricDigitalPoint = m_MinElectricScale.DPScale
            .MinElectricScale = m_MinElectricScale.Value
            .MaxElectricScale = m_MaxElectricScale.Value
            '
            .MeasureDigitalPoint = m_MinMeasureScale.DPScale
            .MinMeasureScale = m_MinMeasureScale.Value
            .MaxMeasureScale = m_MaxMeasureScale.Value
            '
            .Linearizzazione = CShort(m_Linearizzazione.SelectedItem)
            ' The scales are only applied for Next and Finish/OK.
            If ButtonRet = EButtonRet.ButtonNext Or ButtonRet = EButtonRet.ButtonOk Then
                ' For other buttons the edited values are still stored in the model, but
                ' SetElectricScale and SetDisplayScale are not called.
                .SetElectricScale()
                .SetDisplayScale()
            End If
        End With
    End Sub
    '
    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_InOutScale
            ' The decimal point is set with events stopped and the handler is then called
            ' directly. This syncs the max box and recomputes the TF1/TF2 electric limits even
            ' when the value did not change, and it happens before the min and max values are
            ' written.
            Me.m_MinElectricScale.StopRaiseEvent = True
            Me.m_MinElectricScale.DPScale = .ElectricDigitalPoint
            Me.m_MinElectricScale.StopRaiseEvent = False
            m_MinElectricScale_ChangedDPScale(0, .ElectricDigitalPoint)

            Me.m_MinElectricScale.Value = .MinElectricScale
            Me.m_MaxElectricScale.Value = .MaxElectricScale
            '
            Me.m_MinMeasureScale.DPScale = .MeasureDigitalPoint
            Me.m_MinMeasureScale.Value = .MinMeasureScale
            Me.m_MaxMeasureScale.Value = .MaxMeasureScale
            '
            m_Linearizzazione.SelectedItem = .Linearizzazione
        End With
    End Sub
    '
    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property
    '
    Private Sub ImpostaLinearizzazione()
        Dim bAttivaLinearizzazione As Boolean
        '
        Dim oInstrInfo As CInstrBaseInfo = m_InOutScale.ModInstr.InstrBaseInfo
        '
        If m_InOutScale.ClassName = "CInOutScale" Then
            ' And binds tighter than Or, so this is enabled when a TF1/TF2 has TFxFunction up to
            ' 8, or when an LSX_LSE, HSX or LSY instrument is not UDM35. For example, a TF1 with
            ' function 9 is disabled unless the second part holds.
            bAttivaLinearizzazione = (oInstrInfo.IsTF1 Or oInstrInfo.IsTF2) And _
                    m_InOutScale.RangeTF12.TFxFunction <= 8 Or _
                    (oInstrInfo.IsLSX_LSE Or oInstrInfo.IsHSX Or oInstrInfo.IsLSY) And _
                    Not (oInstrInfo.IsUDM35)
        Else
            ' For other classes, TFxFunction 1 to 5 disables both linearization and the electric
            ' scale frame, while 0 or 6 and above enables them. A disabled electric frame also
            ' skips the min/max check in ValidateData.
            bAttivaLinearizzazione = Not (m_InOutScale.RangeTF12.TFxFunction > 0 And m_InOutScale.RangeTF12.TFxFunction < &H6)
            Me.frmElettricScale.Enabled = bAttivaLinearizzazione
        End If
        frmLinearizzazione.Enabled = bAttivaLinearizzazione

    End Sub
    Private Sub ImpostaScalaElettrica()
        Dim oInstrInfo As CInstrBaseInfo
        '
        oInstrInfo = m_InOutScale.ModInstr.InstrBaseInfo
        ' UDM60 instruments get 6-digit boxes and all others get 4 digits.
        ' RicalcolaLimitiScalaElettrica uses the matching integer cap of 999999 or 9999.
        If oInstrInfo.IsUDM60 Then
            Me.m_MinElectricScale.Digit4or6 = 6
            Me.m_MaxElectricScale.Digit4or6 = 6
        Else
            Me.m_MinElectricScale.Digit4or6 = 4
            Me.m_MaxElectricScale.Digit4or6 = 4
        End If
        ' Both boxes take the same bounds, unit and decimal-point range, so their relative order
        ' is checked only in ValidateData.
        Me.m_MinElectricScale.Min = m_InOutScale.Scale.InizioScalaElettrica
        Me.m_MinElectricScale.Max = m_InOutScale.Scale.FineScalaElettrica
        Me.m_MinElectricScale.UnitaIngegneristica = m_InOutScale.Scale.UnitaMisuraScalaElettrica
        Me.m_MinElectricScale.DPScaleMin = m_InOutScale.Scale.DPMinScalaElettrica
        Me.m_MinElectricScale.DPScaleMax = m_InOutScale.Scale.DPMaxScalaElettrica
        '
        Me.m_MaxElectricScale.Min = m_InOutScale.Scale.InizioScalaElettrica
        Me.m_MaxElectricScale.Max = m_InOutScale.Scale.FineScalaElettrica
        Me.m_MaxElectricScale.UnitaIngegneristica = m_InOutScale.Scale.UnitaMisuraScalaElettrica
        Me.m_MaxElectricScale.DPScaleMin = m_InOutScale.Scale.DPMinScalaElettrica
        Me.m_MaxElectricScale.DPScaleMax = m_InOutScale.Scale.DPMaxScalaElettrica

    End Sub
    Private Sub ImpostaScalaMisura()
        Dim oInstrInfo As CInstrBaseInfo
        '
        m_InOutScale.SetLimitiScalaMisura()
        '
        oInstrInfo = m_InOutScale.ModInstr.InstrBaseInfo
        '
        If oInstrInfo.IsUDM60 Then
            Me.m_MinMeasureScale.Digit4or6 = 6
            Me.m_MaxMeasureScale.Digit4or6 = 6
        Else
            Me.m_MinMeasureScale.Digit4or6 = 4
            Me.m_MaxMeasureScale.Digit4or6 = 4
        End If
        ' These bounds are read after SetLimitiScalaMisura has run on the model. Unlike the
        ' electric boxes, no unit is set on the measure boxes.
        Me.m_MinMeasureScale.Min = m_InOutScale.Scale.InizioScalaMisura
        Me.m_MinMeasureScale.Max = m_InOutScale.Scale.FineScalaMisura
        Me.m_MinMeasureScale.DPScaleMin = m_InOutScale.Scale.DPMinScalaMisura
        Me.m_MinMeasureScale.DPScaleMax = m_InOutScale.Scale.DPMaxScalaMisura
        '
        Me.m_MaxMeasureScale.Min = m_InOutScale.Scale.InizioScalaMisura
        Me.m_MaxMeasureScale.Max = m_InOutScale.Scale.FineScalaMisura
        Me.m_MaxMeasureScale.DPScaleMin = m_InOutScale.Scale.DPMinScalaMisura
        Me.m_MaxMeasureScale.DPScaleMax = m_InOutScale.Scale.DPMaxScalaMisura
    End Sub

    ''' <summary>
    ''' Each handler copies the new decimal point to the other box with that box's events stopped,
    ''' so the copy does not raise ChangedDPScale back and bounce between the two.
    ''' </summary>
    Private Sub m_MinMeasureScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MinMeasureScale.ChangedDPScale
        Me.m_MaxMeasureScale.StopRaiseEvent = True
        Me.m_MaxMeasureScale.DPScale = newValue
        Me.m_MaxMeasureScale.StopRaiseEvent = False
    End Sub
    Private Sub m_MaxMeasureScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MaxMeasureScale.ChangedDPScale
        Me.m_MinMeasureScale.StopRaiseEvent = True
        Me.m_MinMeasureScale.DPScale = newValue
        Me.m_MinMeasureScale.StopRaiseEvent = False
    End Sub
    Protected Overrides Function ValidateData() As Boolean
        ' The check fails when min is greater than or equal to max, for example 10 and 10. It
        ' applies only for Next/OK and only while the electric frame is enabled.
        If (ButtonRet = EButtonRet.ButtonNext Or ButtonRet = EButtonRet.ButtonOk) AndAlso _
                (Me.frmElettricScale.Enabled And Me.m_MinElectricScale.Value >= Me.m_MaxElectricScale.Value) Then
            MsgBox(CWelneRelGlobal.ResourcesString("tmErrorMinMaxScalaElettrica"), MsgBoxStyle.Information)
            Return False
        End If
        Return MyBase.ValidateData()
    End Function
    ''' <summary>
    ''' Besides syncing the max box, a decimal-point change on either electric box recomputes the
    ''' upper bound of both boxes.
    ''' </summary>
    Private Sub m_MinElectricScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MinElectricScale.ChangedDPScale
        Me.m_MaxElectricScale.StopRaiseEvent = True
        Me.m_MaxElectricScale.DPScale = newValue
        Me.m_MaxElectricScale.StopRaiseEvent = False
        RicalcolaLimitiScalaElettrica(newValue)
    End Sub
    Private Sub m_MaxElectricScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MaxElectricScale.ChangedDPScale
        Me.m_MinElectricScale.StopRaiseEvent = True
        Me.m_MinElectricScale.DPScale = newValue
        Me.m_MinElectricScale.StopRaiseEvent = False
        RicalcolaLimitiScalaElettrica(newValue)
    End Sub
    ''' <summary>
    ''' Only for TF1/TF2 instruments, this sets the Max of both electric boxes. The value is the
    ''' scale end divided by 1000, times 10 for each step newDP lies below DPScaleMax, capped at
    ''' 9999 or 999999.
    ''' </summary>
    Private Sub RicalcolaLimitiScalaElettrica(ByVal newDP As Integer)
        Dim oInstrInfo As CInstrBaseInfo = m_InOutScale.ModInstr.InstrBaseInfo
        '
        If oInstrInfo.IsTF1 Or oInstrInfo.IsTF2 Then
            Dim iTempIndexScala As Integer
            Dim fMaxScalaElettrica As Single
            Dim IntegerLimit As Single = 9999
            '
            If oInstrInfo.IsUDM60 Then
                IntegerLimit = 999999
            End If
            '
            Dim oTempScala As CScaleMisuraDisplay
            '
            oTempScala = Me.m_InOutScale.Scale
            ' Data of another class with TFxFunction 0 takes its electric end from ScaleB instead
            ' of Scale.
            If (Me.m_InOutScale.ClassName <> "CInOutScale") _
                    And Me.m_InOutScale.RangeTF12.TFxFunction = 0 Then
                oTempScala = Me.m_InOutScale.ScaleB
            End If
            fMaxScalaElettrica = oTempScala.FineScalaElettrica / 1000
            iTempIndexScala = Me.m_MaxElectricScale.DPScaleMax
            ' For example, an end of 20000 gives 20. With DPScaleMax 3 and newDP 1 the loop runs
            ' twice, giving 2000. With newDP 0 the third step reaches 20000, which is capped to
            ' 9999 without UDM60.
            Do While newDP < iTempIndexScala
                iTempIndexScala -= 1
                fMaxScalaElettrica *= 10
                If fMaxScalaElettrica > IntegerLimit Then
                    fMaxScalaElettrica = IntegerLimit
                    Exit Do
                End If
            Loop
            ' Fix truncates toward zero, so a fractional start such as 12.5 left unchanged at
            ' DPScaleMax gives a Max of 12.
            Me.m_MinElectricScale.Max = CInt(Fix(fMaxScalaElettrica))
            Me.m_MaxElectricScale.Max = CInt(Fix(fMaxScalaElettrica))
        End If
    End Sub
End Class
