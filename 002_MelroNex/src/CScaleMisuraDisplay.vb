''' <summary>
''' Works out and holds the numeric ranges needed to configure one instrument: the electrical input
''' scale allowed for the chosen range and probe, the measurement limits, the user-set electrical
''' and display scales, and the limits of the digital filter field. SetLimitiScalaElettrica takes
''' limits from CTabellaScaleMisuraElettriche by instrument family and input model. For TF1/TF2
''' pulse inputs it instead computes a full-scale frequency from the counter ceiling.
''' SetLimitiScalaMisura and SetLimitiCampoFiltroDigitale read state stored earlier, so
''' SetDisplayDigit must come before both, and SetScalaDisplay must come before the filter
''' calculation. The read-only properties return whatever the last setter call left in place.
''' </summary>
Public Class CScaleMisuraDisplay
    'Maximum Frequency Counter for [TF1-TF2]
    Private Const MaxPulseInputCounter As Double = 5 * 10 ^ 7

    ''' <summary>
    ''' Unit multipliers for pulse inputs, indexed by ProbeSelect in the TF1/TF2 branches; only
    ''' indices 0 to 5 exist, so any other ProbeSelect there raises IndexOutOfRangeException.
    ''' </summary>
    Private m_MotiplicatoreUnitaIng(5) As Single
    ''' <summary>
    ''' Electrical input limits chosen by SetLimitiScalaElettrica; if no family and model branch
    ''' matches, that call leaves this holding its previous contents.
    ''' </summary>
    Private m_LimitiScalaElettrica As CTabellaScaleMisuraElettriche.TScaleLimit
    ''' <summary>
    ''' Measurement limits, rebuilt from the ±9999 defaults on every SetLimitiScalaMisura call.
    ''' </summary>
    Private m_LimitiScalaMisura As CTabellaScaleMisuraElettriche.TScaleLimit
    'SCALA ELETTRICA IMPOSTATA = SCALA ELETTRICA INPUT STRUMENTO
    Private m_InizioScalaElettricaImpostata As Integer
    Private m_FineScalaElettricaImpostata As Integer
    Private m_DigitalPointScalaElettricaImpostata As Integer
    'INTERVALLO SCALA DISPLAY
    Private m_InizioScalaDisplay As Integer
    Private m_FineScalaDisplay As Integer
    Private m_DigitalPointScalaDisplay As Integer

    ''' <summary>
    ''' Bounds, decimal point and unit of the digital filter input field, filled only by
    ''' SetLimitiCampoFiltroDigitale.
    ''' </summary>
    Private m_MinCampoFiltroDigitale As Integer
    Private m_MaxCampoFiltroDigitale As Integer
    Private m_DPCampoFiltroDigitale As Integer
    Private m_UnitaMisuraCampoFiltroDigitale As String = ""

    ''' <summary>
    ''' With 0, UDM35 instruments get the narrower ±1999 limits; SetLimitiScalaMisura treats any
    ''' other value as the ±9990 case, while SetLimitiCampoFiltroDigitale does so only for exactly
    ''' 1.
    ''' </summary>
    Private m_DisplayDigit As Int16 = 0 'UDM35 Only

    ''' <summary>
    ''' Fills the multiplier table; the same ProbeSelect index is passed to ResourcesString for the
    ''' unit label, so each entry is paired with the "optUnitaIng" label at that index.
    ''' </summary>
    Public Sub New()
        m_MotiplicatoreUnitaIng(0) = 1 '1 pulse/sec
        m_MotiplicatoreUnitaIng(1) = 0.001 '0.001 pulse/sec (Kpulse/sec = Khz)
        m_MotiplicatoreUnitaIng(2) = 60 '60 pulse/sec
        m_MotiplicatoreUnitaIng(3) = 0.06 '0.06 pulse/sec
        m_MotiplicatoreUnitaIng(4) = 3600 '3600 pulse/sec
        m_MotiplicatoreUnitaIng(5) = 3.6 '3.6 pulse/sec
    End Sub

    ''' <summary>
    ''' Must be called before SetLimitiScalaMisura and SetLimitiCampoFiltroDigitale, which both
    ''' branch on this value for UDM35 instruments.
    ''' </summary>
    Public Sub SetDisplayDigit(ByVal DisplayDigit As Int16)
        m_DisplayDigit = DisplayDigit
    End Sub

    ''' <summary>
    ''' Chooses by family first (UDM35, then UDM40/USC, then UDM60) and then by input model; Range
    ''' indexes the scale tables or, for TF1/TF2, divides the counter ceiling; for TRX, ProbeSelect
    ''' 0, 1 and 2 pick the _TC, _RTD and _RES tables, and any other value leaves the limits
    ''' unchanged.
    ''' </summary>
    Public Sub SetLimitiScalaElettrica(ByVal ModInstr As CModInstr, ByVal Range As Integer, ByVal ProbeSelect As Integer)
        Dim InstrBaseInfo As CInstrBaseInfo = ModInstr.InstrBaseInfo
        Dim MaxValue As Double

        If InstrBaseInfo.IsUDM35 Then
            If InstrBaseInfo.IsLSX_LSE Then
                m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM35ScaleLSXLSE(Range)
                If ProbeSelect = 1 Then
                    ' ProbeSelect 1 makes the range symmetric around zero, e.g. a table FineScala
                    ' of 1000 gives -1000..1000.
                    m_LimitiScalaElettrica.InizioScala = -m_LimitiScalaElettrica.FineScala
                End If
            ElseIf InstrBaseInfo.IsHSX Then
                m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM35ScaleHSX(Range)
                If ProbeSelect = 1 Then
                    m_LimitiScalaElettrica.InizioScala = -m_LimitiScalaElettrica.FineScala
                End If
            ElseIf InstrBaseInfo.IsTRX Then
                If ProbeSelect = 0 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM35ScaleTRX_TC(Range)
                ElseIf ProbeSelect = 1 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM35ScaleTRX_RTD(Range)
                ElseIf ProbeSelect = 2 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM35ScaleTRX_RES(Range)
                End If
            ElseIf (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then
                ' Full scale = counter ceiling / Range × unit multiplier: Range 1000 with
                ' ProbeSelect 0 gives 50,000,000/1000 × 1 = 50000, while ProbeSelect 4 gives
                ' 180,000,000, which the next line caps at 9999000; Range 0 yields positive
                ' infinity in Double division and is also capped.
                MaxValue = (MaxPulseInputCounter / Range) * m_MotiplicatoreUnitaIng(ProbeSelect)
                If MaxValue > 9999000 Then MaxValue = 9999000
                m_LimitiScalaElettrica.InizioScala = 0
                ' CInt rounds to the nearest integer (banker's rounding at .5); the cap above
                ' keeps the value well inside Integer range.
                m_LimitiScalaElettrica.FineScala = CInt(MaxValue)
                m_LimitiScalaElettrica.UnitaMisura = CWelneRelGlobal.ResourcesString("optUnitaIng", ProbeSelect)
                m_LimitiScalaElettrica.DPMin = 2
                m_LimitiScalaElettrica.DPMax = 5
            End If
        ElseIf (InstrBaseInfo.IsUDM40 Or InstrBaseInfo.IsUSC) Then
            If InstrBaseInfo.IsLSX_LSE Then
                m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM40ScaleLSXLSE(Range)
            ElseIf InstrBaseInfo.IsHSX Then
                ' Unlike the UDM35 branch, HSX is not mirrored here; LSX_LSE is still mirrored by
                ' the check after the family branches.
                m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM40ScaleHSX(Range)
            ElseIf InstrBaseInfo.IsTRX Then
                If ProbeSelect = 0 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM40ScaleTRX_TC(Range)
                ElseIf ProbeSelect = 1 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM40ScaleTRX_RTD(Range)
                ElseIf ProbeSelect = 2 Then
                    m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.UDM40ScaleTRX_RES(Range)
                End If
            ElseIf (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then
                ' Same pulse calculation and 9999000 cap as the UDM35 branch.
                MaxValue = (MaxPulseInputCounter / Range) * m_MotiplicatoreUnitaIng(ProbeSelect)
                If MaxValue > 9999000 Then MaxValue = 9999000
                m_LimitiScalaElettrica.InizioScala = 0
                m_LimitiScalaElettrica.FineScala = CInt(MaxValue)
                m_LimitiScalaElettrica.UnitaMisura = CWelneRelGlobal.ResourcesString("optUnitaIng", ProbeSelect)
                m_LimitiScalaElettrica.DPMin = 2
                m_LimitiScalaElettrica.DPMax = 5
            ElseIf InstrBaseInfo.IsLSY Then
                m_LimitiScalaElettrica = CTabellaScaleMisuraElettriche.USCScaleLSY(Range)
            End If
        ElseIf InstrBaseInfo.IsUDM60 Then
            If (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then
                ' UDM60 uses a wider cap of 999999000, still below Integer.MaxValue, so Range 1000
                ' with ProbeSelect 4 keeps 180,000,000 unclamped; DPMin is 0 here instead of 2.
                MaxValue = (MaxPulseInputCounter / Range) * m_MotiplicatoreUnitaIng(ProbeSelect)
                If MaxValue > 999999000 Then MaxValue = 999999000
                m_LimitiScalaElettrica.InizioScala = 0
                m_LimitiScalaElettrica.FineScala = CInt(MaxValue)
                m_LimitiScalaElettrica.UnitaMisura = CWelneRelGlobal.ResourcesString("optUnitaIng", ProbeSelect)
                m_LimitiScalaElettrica.DPMin = 0
                m_LimitiScalaElettrica.DPMax = 5
            End If
        End If

        ' Runs after every family branch, so for ProbeSelect 1 on LSX_LSE models the table's start
        ' value is always replaced by the negated end value. HSX is not included here and is only
        ' mirrored in its UDM35 branch; for TRX, ProbeSelect 1 picks the RTD table.
        If InstrBaseInfo.IsLSX_LSE AndAlso ProbeSelect = 1 Then
            m_LimitiScalaElettrica.InizioScala = -m_LimitiScalaElettrica.FineScala
        End If
    End Sub

    Public Sub SetLimitiScalaMisura(ByVal ModInstr As CModInstr)
        ' Passes -1, so the TFxFunction >= 7 rule in the full overload never applies through this
        ' overload.
        SetLimitiScalaMisura(ModInstr, -1)
    End Sub
    ''' <summary>
    ''' Starts from ±9999 with 2 to 5 decimal points and changes them only for UDM35 analog inputs
    ''' (LSX_LSE, HSX, TRX) and UDM60 pulse inputs; every other combination keeps these defaults.
    ''' </summary>
    Public Sub SetLimitiScalaMisura(ByVal ModInstr As CModInstr, ByVal TFxFunction As Integer)
        Dim InstrBaseInfo As CInstrBaseInfo = ModInstr.InstrBaseInfo

        m_LimitiScalaMisura.InizioScala = -9999
        m_LimitiScalaMisura.FineScala = +9999
        m_LimitiScalaMisura.DPMin = 2
        m_LimitiScalaMisura.DPMax = 5

        m_LimitiScalaMisura.InizioScala = -9999
        m_LimitiScalaMisura.FineScala = +9999
        m_LimitiScalaMisura.DPMin = 2
        m_LimitiScalaMisura.DPMax = 5

        If InstrBaseInfo.IsLSX_LSE Or InstrBaseInfo.IsHSX Or InstrBaseInfo.IsTRX Then
            If InstrBaseInfo.IsUDM35 Then
                ' Reads m_DisplayDigit, so SetDisplayDigit has to come first: 0 gives a ±1999
                ' range, any other value gives ±9990.
                If m_DisplayDigit = 0 Then
                    m_LimitiScalaMisura.InizioScala = -1999
                    m_LimitiScalaMisura.FineScala = 1999

                    m_LimitiScalaMisura.InizioScala = -1999
                    m_LimitiScalaMisura.FineScala = 1999
                Else
                    m_LimitiScalaMisura.InizioScala = -9990
                    m_LimitiScalaMisura.FineScala = 9990

                    m_LimitiScalaMisura.InizioScala = -9990
                    m_LimitiScalaMisura.FineScala = 9990
                End If
            End If
        ElseIf (InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2) Then
            If InstrBaseInfo.IsUDM60 Then
                m_LimitiScalaMisura.InizioScala = -999999
                m_LimitiScalaMisura.FineScala = +999999
                m_LimitiScalaMisura.DPMin = 0
                m_LimitiScalaMisura.DPMax = 5

                m_LimitiScalaMisura.DPMin = 0
                m_LimitiScalaMisura.DPMax = 5

                ' For TFxFunction 7 and above, the lower bound rises from -999999 to 1, which
                ' rules out zero and negative values.
                If TFxFunction >= 7 Then
                    m_LimitiScalaMisura.InizioScala = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The electrical limit properties return what the last SetLimitiScalaElettrica call left,
    ''' including the negated start in mirrored cases.
    ''' </summary>
    Public ReadOnly Property InizioScalaElettrica() As Integer
        Get
            InizioScalaElettrica = m_LimitiScalaElettrica.InizioScala
        End Get
    End Property
    Public ReadOnly Property FineScalaElettrica() As Integer
        Get
            FineScalaElettrica = m_LimitiScalaElettrica.FineScala
        End Get
    End Property
    Public ReadOnly Property DPMinScalaElettrica() As Integer
        Get
            DPMinScalaElettrica = m_LimitiScalaElettrica.DPMin
        End Get
    End Property
    Public ReadOnly Property DPMaxScalaElettrica() As Integer
        Get
            DPMaxScalaElettrica = m_LimitiScalaElettrica.DPMax
        End Get
    End Property
    Public ReadOnly Property UnitaMisuraScalaElettrica() As String
        Get
            UnitaMisuraScalaElettrica = m_LimitiScalaElettrica.UnitaMisura
        End Get
    End Property

    ''' <summary>
    ''' The measurement limit properties reflect the last SetLimitiScalaMisura call.
    ''' </summary>
    Public ReadOnly Property InizioScalaMisura() As Integer
        Get
            InizioScalaMisura = m_LimitiScalaMisura.InizioScala
        End Get
    End Property
    Public ReadOnly Property FineScalaMisura() As Integer
        Get
            FineScalaMisura = m_LimitiScalaMisura.FineScala
        End Get
    End Property
    Public ReadOnly Property DPMinScalaMisura() As Integer
        Get
            DPMinScalaMisura = m_LimitiScalaMisura.DPMin
        End Get
    End Property
    Public ReadOnly Property DPMaxScalaMisura() As Integer
        Get
            DPMaxScalaMisura = m_LimitiScalaMisura.DPMax
        End Get
    End Property
    Public ReadOnly Property UnitaMisuraScalaMisura() As String
        Get
            UnitaMisuraScalaMisura = m_LimitiScalaMisura.UnitaMisura
        End Get
    End Property

    ''' <summary>
    ''' Stores the user-chosen electrical scale as given; the argument order is decimal point, min,
    ''' max, and nothing here checks the values against the electrical limits or requires min &lt;
    ''' max.
    ''' </summary>
    Public Sub SetScalaElettricaImpostata(ByVal DigitalPoint As Integer, ByVal MinElectric As Integer, ByVal MaxElectric As Integer)
        m_InizioScalaElettricaImpostata = MinElectric
        m_FineScalaElettricaImpostata = MaxElectric
        m_DigitalPointScalaElettricaImpostata = DigitalPoint
    End Sub
    ''' <summary>
    ''' Returns the value passed to SetScalaElettricaImpostata unchanged.
    ''' </summary>
    Public ReadOnly Property InizioScalaElettricaImpostata() As Integer
        Get
            InizioScalaElettricaImpostata = m_InizioScalaElettricaImpostata
        End Get
    End Property
    Public ReadOnly Property FineScalaElettricaImpostata() As Integer
        Get
            FineScalaElettricaImpostata = m_FineScalaElettricaImpostata
        End Get
    End Property
    Public ReadOnly Property DigitalPointScalaElettricaImpostata() As Integer
        Get
            DigitalPointScalaElettricaImpostata = m_DigitalPointScalaElettricaImpostata
        End Get
    End Property

    ''' <summary>
    ''' Stores the display scale as given, with the same argument order;
    ''' SetLimitiCampoFiltroDigitale later derives the filter span from these values, so this must
    ''' be called before it.
    ''' </summary>
    Public Sub SetScalaDisplay(ByVal DigitalPoint As Integer, ByVal MinMeasure As Integer, ByVal MaxMeasure As Integer)
        m_InizioScalaDisplay = MinMeasure
        m_FineScalaDisplay = MaxMeasure
        m_DigitalPointScalaDisplay = DigitalPoint
    End Sub
    ''' <summary>
    ''' Returns the value passed to SetScalaDisplay unchanged.
    ''' </summary>
    Public ReadOnly Property InizioScalaDisplay() As Integer
        Get
            InizioScalaDisplay = m_InizioScalaDisplay
        End Get
    End Property
    Public ReadOnly Property FineScalaDisplay() As Integer
        Get
            FineScalaDisplay = m_FineScalaDisplay
        End Get
    End Property
    Public ReadOnly Property DigitalPointScalaDisplay() As Integer
        Get
            DigitalPointScalaDisplay = m_DigitalPointScalaDisplay
        End Get
    End Property

    ''' <summary>
    ''' Pulse inputs get a fixed 0–1000 range in percent with 4 decimal points, whatever the display
    ''' scale; every other input uses the width of the display scale.
    ''' </summary>
    Public Sub SetLimitiCampoFiltroDigitale(ByVal ModInstr As CModInstr)
        Dim InstrBaseInfo As CInstrBaseInfo = ModInstr.InstrBaseInfo
        Dim ScalaDisplay As Integer
        If InstrBaseInfo.IsTF1 Or InstrBaseInfo.IsTF2 Then
            '---------------------
            ' Valore min/max Nr impulsi 
            ' per media timebase
            '---------------------
            m_MinCampoFiltroDigitale = 0
            m_MaxCampoFiltroDigitale = 1000
            m_DPCampoFiltroDigitale = 4
            m_UnitaMisuraCampoFiltroDigitale = "%"
        Else
            '--------------------- 
            ' Valore min/max campo
            ' ingresso filtro digitale 
            '---------------------
            ScalaDisplay = System.Math.Abs(FineScalaDisplay - InizioScalaDisplay)

            m_MinCampoFiltroDigitale = 0
            ' The span is an absolute width, so a reversed scale counts the same: a display of
            ' -500..1500 gives 2000, which is capped to 1999 on UDM35 when m_DisplayDigit is not 1
            ' and kept at 2000 on other families, whose cap is 9999.
            If InstrBaseInfo.IsUDM35 Then
                If m_DisplayDigit = 1 Then
                    If ScalaDisplay > 9990 Then ScalaDisplay = 9990
                Else
                    If ScalaDisplay > 1999 Then ScalaDisplay = 1999
                End If
            Else
                If ScalaDisplay > 9999 Then ScalaDisplay = 9999
            End If
            m_MaxCampoFiltroDigitale = ScalaDisplay
            ' The filter field uses the display scale's decimal point, and the unit is cleared
            ' because the value is not a percentage here.
            m_DPCampoFiltroDigitale = DigitalPointScalaDisplay
            m_UnitaMisuraCampoFiltroDigitale = ""
        End If
    End Sub

    ''' <summary>
    ''' The filter properties return values from the last SetLimitiCampoFiltroDigitale call; before
    ''' that call the integers are 0 and the unit is an empty string.
    ''' </summary>
    Public ReadOnly Property MinCampoFiltroDigitale() As Integer
        Get
            MinCampoFiltroDigitale = m_MinCampoFiltroDigitale
        End Get
    End Property
    Public ReadOnly Property MaxCampoFiltroDigitale() As Integer
        Get
            MaxCampoFiltroDigitale = m_MaxCampoFiltroDigitale
        End Get
    End Property
    Public ReadOnly Property DPCampoFiltroDigitale() As Integer
        Get
            DPCampoFiltroDigitale = m_DPCampoFiltroDigitale
        End Get
    End Property
    Public ReadOnly Property UnitaMisuraCampoFiltroDigitale() As String
        Get
            UnitaMisuraCampoFiltroDigitale = m_UnitaMisuraCampoFiltroDigitale
        End Get
    End Property
End Class
