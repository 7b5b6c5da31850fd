''' <summary>
''' Edits the settings of a two-counter (A/B) object as a wizard page. The constructor prepares the
''' combo boxes and pulse-weight editors. SetLocalData binds the CCounterAB instance, and OnLoad
''' then sets the layout and the editor limits from it, so binding must come first. SetControlData
''' copies the object's values into the controls, and GetControlData writes them back and calls
''' SetDisplayScale. The min and max electric-scale editors share one decimal-point setting:
''' changing either one copies it to the other with events suppressed and recomputes their common
''' upper limit.
''' </summary>
Public Class FWCounterAB

    ''' <summary>
    ''' Set only by SetLocalData and Nothing until then, so OnLoad, SetControlData and
    ''' GetControlData all need it bound first.
    ''' </summary>
    Private m_CounterAB As CCounterAB = Nothing
    Private m_MeasureDigitalPointCounterA As CTortalorComboBox
    Private m_MeasureDigitalPointCounterB As CTortalorComboBox
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ViewVariable

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_MeasureDigitalPointCounterA = New CTortalorComboBox(cmbMeasureDigitalPointCounterA)
        ' Both combo boxes get the same items, built for decimal places 0 through 5, which matches
        ' the DPScaleMin and DPScaleMax given to the pulse-weight editors below.
        m_MeasureDigitalPointCounterA.ctrl.Items.AddRange(m_MinElectricScale.CurrentDigitScale.ScaleToControlItem(0, 5))
        m_MeasureDigitalPointCounterB = New CTortalorComboBox(cmbMeasureDigitalPointCounterB)
        m_MeasureDigitalPointCounterB.ctrl.Items.AddRange(m_MinElectricScale.CurrentDigitScale.ScaleToControlItem(0, 5))

        ' These are starting limits only; ImpostaScalaMisura, called from OnLoad, replaces them
        ' with the limits held in Scale and ScaleB.
        m_CounterAPulseWeight.DPScaleMin = 0
        m_CounterAPulseWeight.DPScaleMax = 5
        m_CounterAPulseWeight.Min = 1
        m_CounterAPulseWeight.Max = 999999
        m_CounterBPulseWeight.DPScaleMin = 0
        m_CounterBPulseWeight.DPScaleMax = 5
        m_CounterBPulseWeight.Min = 1
        m_CounterBPulseWeight.Max = 999999
    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' The base-typed value is converted to CCounterAB, so a wizard data object of any other
        ' type fails here at run time.
        m_CounterAB = value
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Layout, electric limits and measure limits are all set before the base OnLoad runs.
        VerificaFunzione()
        ImpostaScalaElettrica()
        ImpostaScalaMisura()
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnShown(e As System.EventArgs)
        MyBase.OnShown(e)
    End Sub


    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_CounterAB
            ' The electric decimal point is read from the min editor only, because the
            ' ChangedDPScale handlers keep both editors equal.
            .ElectricDigitalPoint = m_MinElectricScale.DPScale
            .MinElectricScale = m_MinElectricScale.Value
            .MaxElectricScale = m_MaxElectricScale.Value
            .MeasureDigitalPointCounterA = m_MeasureDigitalPointCounterA.SelectedItem
            .CounterADigitalPoint = m_CounterAPulseWeight.DPScale
            .CounterAPulseWeight = m_CounterAPulseWeight.Value
            .MeasureDigitalPointCounterB = m_MeasureDigitalPointCounterB.SelectedItem
            .CounterBDigitalPoint = m_CounterBPulseWeight.DPScale
            .CounterBPulseWeight = m_CounterBPulseWeight.Value
            ' SetDisplayScale is called last, after every field above has been written.
            .SetDisplayScale()
        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_CounterAB
            ' Events are held off so that setting DPScale does not start the handlers that mirror
            ' it, while the other editor still holds an old value; limits are recomputed once,
            ' explicitly, after both editors are set.
            m_MinElectricScale.StopRaiseEvent = True
            m_MaxElectricScale.StopRaiseEvent = True

            m_MinElectricScale.DPScale = .ElectricDigitalPoint
            m_MinElectricScale.Value = .MinElectricScale
            m_MaxElectricScale.DPScale = .ElectricDigitalPoint
            m_MaxElectricScale.Value = .MaxElectricScale
            RicalcolaLimitiScalaElettrica(.ElectricDigitalPoint)
            m_MinElectricScale.StopRaiseEvent = False
            m_MaxElectricScale.StopRaiseEvent = False

            m_MeasureDigitalPointCounterA.SelectedItem = .MeasureDigitalPointCounterA
            m_CounterAPulseWeight.DPScale = .CounterADigitalPoint
            m_CounterAPulseWeight.Value = .CounterAPulseWeight
            m_MeasureDigitalPointCounterB.SelectedItem = .MeasureDigitalPointCounterB
            m_CounterBPulseWeight.DPScale = .CounterBDigitalPoint
            m_CounterBPulseWeight.Value = .CounterBPulseWeight


        End With
    End Sub

    Friend WriteOnly Property Action() As EnumVarie.eAction
        Set(ByVal value As EnumVarie.eAction)
            m_Action = value
        End Set
    End Property

    Private Sub VerificaFunzione()
        Dim Top As Integer
        frmCounterAPulseWeight.Enabled = True
        frmCounterBPulseWeight.Enabled = True
        ' Functions up to and including TFCountAModAceleration hide the electric scale, and the
        ' measure panel moves into its place. Otherwise the panel goes below the electric frame,
        ' with the same gap as between the two pulse-weight frames. For example, electric top 10
        ' and height 80, A top 20 and height 50, B top 76 give 90 + 6 = 96.
        If m_CounterAB.RangeTF12.TFxFunction <= EnumVarie.eTF16Func.TFCountAModAceleration Then
            frmElettricScale.Visible = False
            pnlMeasureScale.Location = New Point(frmElettricScale.Left, frmElettricScale.Top)
        Else
            frmElettricScale.Visible = True
            Top = frmElettricScale.Top + frmElettricScale.Size.Height + frmCounterBPulseWeight.Top - frmCounterAPulseWeight.Top - frmCounterAPulseWeight.Size.Height
            pnlMeasureScale.Location = New Point(frmElettricScale.Left, Top)
        End If
        ' Both frames were enabled at the top, so each call starts again from enabled before these
        ' two functions disable B or A.
        If m_CounterAB.RangeTF12.TFxFunction = EnumVarie.eTF16Func.TFCountBTotalGlossRate Then
            frmCounterBPulseWeight.Enabled = False
        End If
        If m_CounterAB.RangeTF12.TFxFunction = EnumVarie.eTF16Func.TFCountAModAceleration Then
            frmCounterAPulseWeight.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both electric editors get identical limits, unit and decimal-point range from Scale.
    ''' </summary>
    Private Sub ImpostaScalaElettrica()
        m_MinElectricScale.Min = m_CounterAB.Scale.InizioScalaElettrica
        m_MinElectricScale.Max = m_CounterAB.Scale.FineScalaElettrica
        m_MinElectricScale.UnitaIngegneristica = m_CounterAB.Scale.UnitaMisuraScalaElettrica
        m_MinElectricScale.DPScaleMin = m_CounterAB.Scale.DPMinScalaElettrica
        m_MinElectricScale.DPScaleMax = m_CounterAB.Scale.DPMaxScalaElettrica


        m_MaxElectricScale.Min = m_CounterAB.Scale.InizioScalaElettrica
        m_MaxElectricScale.Max = m_CounterAB.Scale.FineScalaElettrica
        m_MaxElectricScale.UnitaIngegneristica = m_CounterAB.Scale.UnitaMisuraScalaElettrica
        m_MaxElectricScale.DPScaleMin = m_CounterAB.Scale.DPMinScalaElettrica
        m_MaxElectricScale.DPScaleMax = m_CounterAB.Scale.DPMaxScalaElettrica
    End Sub

    Private Sub ImpostaScalaMisura()
        ' Called first so that Scale and ScaleB hold current limits before they are read; counter
        ' A takes its limits from Scale and counter B from ScaleB.
        m_CounterAB.SetLimitiScalaMisura()
        m_CounterAPulseWeight.Min = m_CounterAB.Scale.InizioScalaMisura
        m_CounterAPulseWeight.Max = m_CounterAB.Scale.FineScalaMisura
        m_CounterAPulseWeight.DPScaleMin = m_CounterAB.Scale.DPMinScalaMisura
        m_CounterAPulseWeight.DPScaleMax = m_CounterAB.Scale.DPMaxScalaMisura
        m_CounterBPulseWeight.Min = m_CounterAB.ScaleB.InizioScalaMisura
        m_CounterBPulseWeight.Max = m_CounterAB.ScaleB.FineScalaMisura
        m_CounterBPulseWeight.DPScaleMin = m_CounterAB.ScaleB.DPMinScalaMisura
        m_CounterBPulseWeight.DPScaleMax = m_CounterAB.ScaleB.DPMaxScalaMisura
    End Sub

    Private Sub m_MinMeasureScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer)
        m_CounterAPulseWeight.StopRaiseEvent = True
        m_CounterAPulseWeight.DPScale = newValue
        m_CounterAPulseWeight.StopRaiseEvent = False
    End Sub
    Private Sub m_MaxMeasureScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_CounterAPulseWeight.ChangedDPScale
        ' The value is assigned with events suppressed so that this handler cannot run itself
        ' again.
        m_CounterAPulseWeight.StopRaiseEvent = True
        m_CounterAPulseWeight.DPScale = newValue
        m_CounterAPulseWeight.StopRaiseEvent = False
    End Sub

    Protected Overrides Function ValidateData() As Boolean
        ' Checked only for Next or OK, and only while the electric scale is shown; going back
        ' skips the check.
        If ((ButtonRet = EButtonRet.ButtonNext) Or (ButtonRet = EButtonRet.ButtonOK)) AndAlso (frmElettricScale.Visible And m_MinElectricScale.Value >= m_MaxElectricScale.Value) Then
            MsgBox(CWelneRelGlobal.ResourcesString("tmErrorMinMaxScalaElettrica"), MsgBoxStyle.Information)
            Return (False)
        End If
        Return (MyBase.ValidateData)
    End Function

    Private Sub m_MinElectricScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MinElectricScale.ChangedDPScale
        ' Events are suppressed on the max editor so that its own handler does not copy the value
        ' back here, and the limits are recomputed once.
        m_MaxElectricScale.StopRaiseEvent = True
        m_MaxElectricScale.DPScale = newValue
        m_MaxElectricScale.StopRaiseEvent = False
        RicalcolaLimitiScalaElettrica(newValue)
    End Sub

    Private Sub m_MaxElectricScale_ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer) Handles m_MaxElectricScale.ChangedDPScale
        m_MinElectricScale.StopRaiseEvent = True
        m_MinElectricScale.DPScale = newValue
        m_MinElectricScale.StopRaiseEvent = False
        RicalcolaLimitiScalaElettrica(newValue)
    End Sub

    ''' <summary>
    ''' Starts from FineScalaElettrica / 1000 and multiplies by 10 for each decimal place that newDP
    ''' is below DPScaleMax, stopping at 999999. For example, 20000 with DPScaleMax 3 and newDP 1
    ''' gives 20, then 200, then 2000. If newDP is not below DPScaleMax, the loop does not run and
    ''' Max stays at 20.
    ''' </summary>
    Private Sub RicalcolaLimitiScalaElettrica(ByVal newDP As Integer)
        Dim i As Integer
        Dim ValMax As Single
        Dim Max As Single
        Dim Current As CScaleMisuraDisplay

        Current = m_CounterAB.Scale
        ValMax = 999999
        Max = Current.FineScalaElettrica / 1000.0!
        i = m_MaxElectricScale.DPScaleMax
        Do While newDP < i
            i = i - 1
            Max = Max * 10
            If Max > ValMax Then
                Max = ValMax
                Exit Do
            End If
        Loop
        ' Fix drops the fraction before CInt, so CInt's rounding never raises the limit.
        m_MinElectricScale.Max = CInt(Fix(Max))
        m_MaxElectricScale.Max = CInt(Fix(Max))
    End Sub
End Class
