''' <summary>
''' Holds fixed lookup tables of measurement ranges: one array per input kind for two families,
''' UDM40 and UDM35, plus one USCScaleLSY table. Each entry is a TScaleLimit giving a range start
''' and end, DPMin and DPMax values and a unit label. A shared constructor fills every table once,
''' the first time any shared member is touched, so callers index the Public Shared arrays directly
''' and never call a setup method. The arrays are public and shared, so a change made through one
''' reference is seen by every other reader.
''' </summary>
Public Class CTabellaScaleMisuraElettriche
    ''' <summary>
    ''' VB sizes arrays by upper bound, so (5) gives six entries with indices 0 to 5, and index 6
    ''' throws IndexOutOfRangeException. All five UDM40 tables have this length.
    ''' </summary>
    Public Shared UDM40ScaleLSXLSE(5) As TScaleLimit
    Public Shared UDM40ScaleHSX(5) As TScaleLimit
    Public Shared UDM40ScaleTRX_TC(5) As TScaleLimit
    Public Shared UDM40ScaleTRX_RTD(5) As TScaleLimit
    Public Shared UDM40ScaleTRX_RES(5) As TScaleLimit

    ''' <summary>
    ''' The UDM35 tables use the same unit at each index as the UDM40 ones, but their limits stop at
    ''' 1999 or -1999 where UDM40 uses 2000 or -2000. RTD entry 0 starts at -199, and HSX entries 2
    ''' and 5 end at 500 with one more DPMin/DPMax step than the UDM40 entries, which end at 5000.
    ''' </summary>
    Public Shared UDM35ScaleLSXLSE(5) As TScaleLimit
    Public Shared UDM35ScaleHSX(5) As TScaleLimit
    Public Shared UDM35ScaleTRX_TC(5) As TScaleLimit
    Public Shared UDM35ScaleTRX_RTD(5) As TScaleLimit
    Public Shared UDM35ScaleTRX_RES(5) As TScaleLimit

    ''' <summary>
    ''' Upper bound 2 gives three entries, indices 0 to 2. This table has no UDM35 counterpart and
    ''' is filled inside SetTableScaleUDM40, so it is ready after the same shared constructor run.
    ''' </summary>
    Public Shared USCScaleLSY(2) As TScaleLimit
    ''' <summary>
    ''' This is a value type, so reading an entry into a local variable copies it and a change to
    ''' the copy leaves the table unchanged. Write through the array element, as the setup routines
    ''' do.
    ''' </summary>
    Structure TScaleLimit
        ''' <summary>
        ''' Start of the range as a whole number; it is negative in the TC, RTD and LSY tables.
        ''' </summary>
        Dim InizioScala As Int32
        ''' <summary>
        ''' End of the range, above InizioScala in every shown entry. For example, TRX_TC(2) spans
        ''' -200 to 1260, a width of 1460.
        ''' </summary>
        Dim FineScala As Int32
        ''' <summary>
        ''' DPMin and DPMax are set equal in every shown entry, with values from 2 to 5.
        ''' </summary>
        Dim DPMin As Integer
        Dim DPMax As Integer
        ''' <summary>
        ''' Every label begins with a space; keep that space when adding entries so new
        ''' labels match the others.
        ''' </summary>
        Dim UnitaMisura As String
    End Structure
    ''' <summary>
    ''' Runs once per application domain, before the first access to any shared member. The array
    ''' fields are already allocated by their declarations at that point, so SetTableScale only
    ''' fills elements. An exception here would leave the type unusable, failing with
    ''' TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        SetTableScale()
    End Sub
    ''' <summary>
    ''' The two calls write disjoint arrays, so their order does not change the result.
    ''' </summary>
    Private Shared Sub SetTableScale()
        SetTableScaleUDM40()
        SetTableScaleUDM35()
    End Sub

    ''' <summary>
    ''' Fills all five UDM40 tables and USCScaleLSY. Every field of indices 0 to 5 (0 to 2 for
    ''' USCScaleLSY) is assigned, so no entry keeps the default zeros and Nothing label.
    ''' </summary>
    Private Shared Sub SetTableScaleUDM40()


        'Range per input: LSX/LSE (UDM40)
        UDM40ScaleLSXLSE(0).InizioScala = 0
        ' All six LSX/LSE entries share the 0 to 2000 range and differ only in DPMin/DPMax and
        ' unit. The same unit can appear twice with different DPMin/DPMax, as mA does at indices 1
        ' and 2.
        UDM40ScaleLSXLSE(0).FineScala = 2000
        UDM40ScaleLSXLSE(0).DPMin = 4
        UDM40ScaleLSXLSE(0).DPMax = 4
        UDM40ScaleLSXLSE(0).UnitaMisura = " uA"

        UDM40ScaleLSXLSE(1).InizioScala = 0
        UDM40ScaleLSXLSE(1).FineScala = 2000
        UDM40ScaleLSXLSE(1).DPMin = 2
        UDM40ScaleLSXLSE(1).DPMax = 2
        UDM40ScaleLSXLSE(1).UnitaMisura = " mA"

        UDM40ScaleLSXLSE(2).InizioScala = 0
        UDM40ScaleLSXLSE(2).FineScala = 2000
        UDM40ScaleLSXLSE(2).DPMin = 3
        UDM40ScaleLSXLSE(2).DPMax = 3
        UDM40ScaleLSXLSE(2).UnitaMisura = " mA"

        UDM40ScaleLSXLSE(3).InizioScala = 0
        UDM40ScaleLSXLSE(3).FineScala = 2000
        UDM40ScaleLSXLSE(3).DPMin = 4
        UDM40ScaleLSXLSE(3).DPMax = 4
        UDM40ScaleLSXLSE(3).UnitaMisura = " mV"

        UDM40ScaleLSXLSE(4).InizioScala = 0
        UDM40ScaleLSXLSE(4).FineScala = 2000
        UDM40ScaleLSXLSE(4).DPMin = 2
        UDM40ScaleLSXLSE(4).DPMax = 2
        UDM40ScaleLSXLSE(4).UnitaMisura = " V"

        UDM40ScaleLSXLSE(5).InizioScala = 0
        UDM40ScaleLSXLSE(5).FineScala = 2000
        UDM40ScaleLSXLSE(5).DPMin = 3
        UDM40ScaleLSXLSE(5).DPMax = 3
        UDM40ScaleLSXLSE(5).UnitaMisura = " V"

        'Range per HSX (UDM40)
        UDM40ScaleHSX(0).InizioScala = 0
        UDM40ScaleHSX(0).FineScala = 2000
        UDM40ScaleHSX(0).DPMin = 4
        UDM40ScaleHSX(0).DPMax = 4
        UDM40ScaleHSX(0).UnitaMisura = " mA"

        UDM40ScaleHSX(1).InizioScala = 0
        UDM40ScaleHSX(1).FineScala = 2000
        UDM40ScaleHSX(1).DPMin = 2
        UDM40ScaleHSX(1).DPMax = 2
        UDM40ScaleHSX(1).UnitaMisura = " A"

        UDM40ScaleHSX(2).InizioScala = 0
        ' Index 2 widens the range to 5000 while keeping the A unit and the DPMin/DPMax of 2 used
        ' by index 1.
        UDM40ScaleHSX(2).FineScala = 5000
        UDM40ScaleHSX(2).DPMin = 2
        UDM40ScaleHSX(2).DPMax = 2
        UDM40ScaleHSX(2).UnitaMisura = " A"


        UDM40ScaleHSX(3).InizioScala = 0
        UDM40ScaleHSX(3).FineScala = 2000
        UDM40ScaleHSX(3).DPMin = 3
        UDM40ScaleHSX(3).DPMax = 3
        UDM40ScaleHSX(3).UnitaMisura = " V"

        UDM40ScaleHSX(4).InizioScala = 0
        UDM40ScaleHSX(4).FineScala = 2000
        UDM40ScaleHSX(4).DPMin = 4
        UDM40ScaleHSX(4).DPMax = 4
        UDM40ScaleHSX(4).UnitaMisura = " V"

        UDM40ScaleHSX(5).InizioScala = 0
        ' Index 5 also runs to 5000, matching index 2's wider range, but in V with DPMin/DPMax 4.
        UDM40ScaleHSX(5).FineScala = 5000
        UDM40ScaleHSX(5).DPMin = 4
        UDM40ScaleHSX(5).DPMax = 4
        UDM40ScaleHSX(5).UnitaMisura = " V"

        'UDM40ScaleTRX_TC()
        UDM40ScaleTRX_TC(0).InizioScala = -50
        ' Indices 0 and 1 hold identical values, so a caller using either gets the same -50 to 760
        ' range.
        UDM40ScaleTRX_TC(0).FineScala = 760
        UDM40ScaleTRX_TC(0).DPMin = 5
        UDM40ScaleTRX_TC(0).DPMax = 5
        UDM40ScaleTRX_TC(0).UnitaMisura = " °C"

        UDM40ScaleTRX_TC(1).InizioScala = -50
        UDM40ScaleTRX_TC(1).FineScala = 760
        UDM40ScaleTRX_TC(1).DPMin = 5
        UDM40ScaleTRX_TC(1).DPMax = 5
        UDM40ScaleTRX_TC(1).UnitaMisura = " °C"

        UDM40ScaleTRX_TC(2).InizioScala = -200
        UDM40ScaleTRX_TC(2).FineScala = 1260
        UDM40ScaleTRX_TC(2).DPMin = 5
        UDM40ScaleTRX_TC(2).DPMax = 5
        UDM40ScaleTRX_TC(2).UnitaMisura = " °C"

        UDM40ScaleTRX_TC(3).InizioScala = -200
        UDM40ScaleTRX_TC(3).FineScala = 1000
        UDM40ScaleTRX_TC(3).DPMin = 5
        UDM40ScaleTRX_TC(3).DPMax = 5
        UDM40ScaleTRX_TC(3).UnitaMisura = " °C"

        UDM40ScaleTRX_TC(4).InizioScala = -50
        UDM40ScaleTRX_TC(4).FineScala = 1750
        UDM40ScaleTRX_TC(4).DPMin = 5
        UDM40ScaleTRX_TC(4).DPMax = 5
        UDM40ScaleTRX_TC(4).UnitaMisura = " °C"

        UDM40ScaleTRX_TC(5).InizioScala = -200
        UDM40ScaleTRX_TC(5).FineScala = 400
        UDM40ScaleTRX_TC(5).DPMin = 5
        UDM40ScaleTRX_TC(5).DPMax = 5
        UDM40ScaleTRX_TC(5).UnitaMisura = " °C"

        'UDM40ScaleTRX_RTD()
        UDM40ScaleTRX_RTD(0).InizioScala = -200
        ' Index 0 is the only RTD entry spanning -200 to 850 with DPMin/DPMax 5. Indices 1 to 4
        ' repeat -2000 to 2000 with 4, and index 5 narrows to -60 to 180.
        UDM40ScaleTRX_RTD(0).FineScala = 850
        UDM40ScaleTRX_RTD(0).DPMin = 5
        UDM40ScaleTRX_RTD(0).DPMax = 5
        UDM40ScaleTRX_RTD(0).UnitaMisura = " °C"

        UDM40ScaleTRX_RTD(1).InizioScala = -2000
        UDM40ScaleTRX_RTD(1).FineScala = 2000
        UDM40ScaleTRX_RTD(1).DPMin = 4
        UDM40ScaleTRX_RTD(1).DPMax = 4
        UDM40ScaleTRX_RTD(1).UnitaMisura = " °C"

        UDM40ScaleTRX_RTD(2).InizioScala = -2000
        UDM40ScaleTRX_RTD(2).FineScala = 2000
        UDM40ScaleTRX_RTD(2).DPMin = 4
        UDM40ScaleTRX_RTD(2).DPMax = 4
        UDM40ScaleTRX_RTD(2).UnitaMisura = " °C"

        UDM40ScaleTRX_RTD(3).InizioScala = -2000
        UDM40ScaleTRX_RTD(3).FineScala = 2000
        UDM40ScaleTRX_RTD(3).DPMin = 4
        UDM40ScaleTRX_RTD(3).DPMax = 4
        UDM40ScaleTRX_RTD(3).UnitaMisura = " °C"

        UDM40ScaleTRX_RTD(4).InizioScala = -2000
        UDM40ScaleTRX_RTD(4).FineScala = 2000
        UDM40ScaleTRX_RTD(4).DPMin = 4
        UDM40ScaleTRX_RTD(4).DPMax = 4
        UDM40ScaleTRX_RTD(4).UnitaMisura = " °C"

        UDM40ScaleTRX_RTD(5).InizioScala = -60
        UDM40ScaleTRX_RTD(5).FineScala = 180
        UDM40ScaleTRX_RTD(5).DPMin = 5
        UDM40ScaleTRX_RTD(5).DPMax = 5
        UDM40ScaleTRX_RTD(5).UnitaMisura = " °C"


        'UDM40ScaleTRX_RES()
        UDM40ScaleTRX_RES(0).InizioScala = 0
        ' Indices 0 and 1 are labelled Ohm and the label switches to KOhm from index 2. Indices 3
        ' to 5 are identical, with DPMin/DPMax 3.
        UDM40ScaleTRX_RES(0).FineScala = 2000
        UDM40ScaleTRX_RES(0).DPMin = 3
        UDM40ScaleTRX_RES(0).DPMax = 3
        UDM40ScaleTRX_RES(0).UnitaMisura = " Ohm"

        UDM40ScaleTRX_RES(1).InizioScala = 0
        UDM40ScaleTRX_RES(1).FineScala = 2000
        UDM40ScaleTRX_RES(1).DPMin = 4
        UDM40ScaleTRX_RES(1).DPMax = 4
        UDM40ScaleTRX_RES(1).UnitaMisura = " Ohm"

        UDM40ScaleTRX_RES(2).InizioScala = 0
        UDM40ScaleTRX_RES(2).FineScala = 2000
        UDM40ScaleTRX_RES(2).DPMin = 2
        UDM40ScaleTRX_RES(2).DPMax = 2
        UDM40ScaleTRX_RES(2).UnitaMisura = " KOhm"

        UDM40ScaleTRX_RES(3).InizioScala = 0
        UDM40ScaleTRX_RES(3).FineScala = 2000
        UDM40ScaleTRX_RES(3).DPMin = 3
        UDM40ScaleTRX_RES(3).DPMax = 3
        UDM40ScaleTRX_RES(3).UnitaMisura = " KOhm"

        UDM40ScaleTRX_RES(4).InizioScala = 0
        UDM40ScaleTRX_RES(4).FineScala = 2000
        UDM40ScaleTRX_RES(4).DPMin = 3
        UDM40ScaleTRX_RES(4).DPMax = 3
        UDM40ScaleTRX_RES(4).UnitaMisura = " KOhm"

        UDM40ScaleTRX_RES(5).InizioScala = 0
        UDM40ScaleTRX_RES(5).FineScala = 2000
        UDM40ScaleTRX_RES(5).DPMin = 3
        UDM40ScaleTRX_RES(5).DPMax = 3
        UDM40ScaleTRX_RES(5).UnitaMisura = " KOhm"


        'USCScaleLSY()
        USCScaleLSY(0).InizioScala = -2000
        ' These ranges are symmetric around zero: -2000 to 2000 for indices 0 and 1, and -3000 to
        ' 3000 for index 2.
        USCScaleLSY(0).FineScala = 2000
        USCScaleLSY(0).DPMin = 3
        USCScaleLSY(0).DPMax = 3
        USCScaleLSY(0).UnitaMisura = " mA"

        USCScaleLSY(1).InizioScala = -2000
        USCScaleLSY(1).FineScala = 2000
        USCScaleLSY(1).DPMin = 4
        USCScaleLSY(1).DPMax = 4
        USCScaleLSY(1).UnitaMisura = " mV"

        USCScaleLSY(2).InizioScala = -3000
        USCScaleLSY(2).FineScala = 3000
        USCScaleLSY(2).DPMin = 3
        USCScaleLSY(2).DPMax = 3
        USCScaleLSY(2).UnitaMisura = " V"
    End Sub
    ''' <summary>
    ''' Fills only the five UDM35 tables and never touches USCScaleLSY, so that table's content
    ''' comes from SetTableScaleUDM40 alone.
    ''' </summary>
    Private Shared Sub SetTableScaleUDM35()


        'Range per input: LSX/LSE (UDM35)
        UDM35ScaleLSXLSE(0).InizioScala = 0
        ' Every LSX/LSE entry ends at 1999 instead of the UDM40 value of 2000, while units and
        ' DPMin/DPMax match the UDM40 table index for index.
        UDM35ScaleLSXLSE(0).FineScala = 1999
        UDM35ScaleLSXLSE(0).DPMin = 4
        UDM35ScaleLSXLSE(0).DPMax = 4
        UDM35ScaleLSXLSE(0).UnitaMisura = " uA"

        UDM35ScaleLSXLSE(1).InizioScala = 0
        UDM35ScaleLSXLSE(1).FineScala = 1999
        UDM35ScaleLSXLSE(1).DPMin = 2
        UDM35ScaleLSXLSE(1).DPMax = 2
        UDM35ScaleLSXLSE(1).UnitaMisura = " mA"

        UDM35ScaleLSXLSE(2).InizioScala = 0
        UDM35ScaleLSXLSE(2).FineScala = 1999
        UDM35ScaleLSXLSE(2).DPMin = 3
        UDM35ScaleLSXLSE(2).DPMax = 3
        UDM35ScaleLSXLSE(2).UnitaMisura = " mA"

        UDM35ScaleLSXLSE(3).InizioScala = 0
        UDM35ScaleLSXLSE(3).FineScala = 1999
        UDM35ScaleLSXLSE(3).DPMin = 4
        UDM35ScaleLSXLSE(3).DPMax = 4
        UDM35ScaleLSXLSE(3).UnitaMisura = " mV"

        UDM35ScaleLSXLSE(4).InizioScala = 0
        UDM35ScaleLSXLSE(4).FineScala = 1999
        UDM35ScaleLSXLSE(4).DPMin = 2
        UDM35ScaleLSXLSE(4).DPMax = 2
        UDM35ScaleLSXLSE(4).UnitaMisura = " V"

        UDM35ScaleLSXLSE(5).InizioScala = 0
        UDM35ScaleLSXLSE(5).FineScala = 1999
        UDM35ScaleLSXLSE(5).DPMin = 3
        UDM35ScaleLSXLSE(5).DPMax = 3
        UDM35ScaleLSXLSE(5).UnitaMisura = " V"

        'Range per HSX (UDM35)
        UDM35ScaleHSX(0).InizioScala = 0
        UDM35ScaleHSX(0).FineScala = 1999
        UDM35ScaleHSX(0).DPMin = 4
        UDM35ScaleHSX(0).DPMax = 4
        UDM35ScaleHSX(0).UnitaMisura = " mA"

        UDM35ScaleHSX(1).InizioScala = 0
        UDM35ScaleHSX(1).FineScala = 1999
        UDM35ScaleHSX(1).DPMin = 2
        UDM35ScaleHSX(1).DPMax = 2
        UDM35ScaleHSX(1).UnitaMisura = " A"

        UDM35ScaleHSX(2).InizioScala = 0
        ' Index 2 ends at 500 with DPMin/DPMax 3, where UDM40 index 2 ends at 5000 with 2.
        UDM35ScaleHSX(2).FineScala = 500
        UDM35ScaleHSX(2).DPMin = 3
        UDM35ScaleHSX(2).DPMax = 3
        UDM35ScaleHSX(2).UnitaMisura = " A"

        UDM35ScaleHSX(3).InizioScala = 0
        UDM35ScaleHSX(3).FineScala = 1999
        UDM35ScaleHSX(3).DPMin = 3
        UDM35ScaleHSX(3).DPMax = 3
        UDM35ScaleHSX(3).UnitaMisura = " V"

        UDM35ScaleHSX(4).InizioScala = 0
        UDM35ScaleHSX(4).FineScala = 1999
        UDM35ScaleHSX(4).DPMin = 4
        UDM35ScaleHSX(4).DPMax = 4
        UDM35ScaleHSX(4).UnitaMisura = " V"

        UDM35ScaleHSX(5).InizioScala = 0
        ' Index 5 ends at 500 with DPMin/DPMax 5, against 5000 with 4 in UDM40.
        UDM35ScaleHSX(5).FineScala = 500
        UDM35ScaleHSX(5).DPMin = 5
        UDM35ScaleHSX(5).DPMax = 5
        UDM35ScaleHSX(5).UnitaMisura = " V"


        'UDM35ScaleTRX_TC()
        UDM35ScaleTRX_TC(0).InizioScala = -50
        ' Every TC entry here equals its UDM40 counterpart, so editing one table without the other
        ' makes the two families diverge.
        UDM35ScaleTRX_TC(0).FineScala = 760
        UDM35ScaleTRX_TC(0).DPMin = 5
        UDM35ScaleTRX_TC(0).DPMax = 5
        UDM35ScaleTRX_TC(0).UnitaMisura = " °C"

        UDM35ScaleTRX_TC(1).InizioScala = -50
        UDM35ScaleTRX_TC(1).FineScala = 760
        UDM35ScaleTRX_TC(1).DPMin = 5
        UDM35ScaleTRX_TC(1).DPMax = 5
        UDM35ScaleTRX_TC(1).UnitaMisura = " °C"

        UDM35ScaleTRX_TC(2).InizioScala = -200
        UDM35ScaleTRX_TC(2).FineScala = 1260
        UDM35ScaleTRX_TC(2).DPMin = 5
        UDM35ScaleTRX_TC(2).DPMax = 5
        UDM35ScaleTRX_TC(2).UnitaMisura = " °C"

        UDM35ScaleTRX_TC(3).InizioScala = -200
        UDM35ScaleTRX_TC(3).FineScala = 1000
        UDM35ScaleTRX_TC(3).DPMin = 5
        UDM35ScaleTRX_TC(3).DPMax = 5
        UDM35ScaleTRX_TC(3).UnitaMisura = " °C"

        UDM35ScaleTRX_TC(4).InizioScala = -50
        UDM35ScaleTRX_TC(4).FineScala = 1750
        UDM35ScaleTRX_TC(4).DPMin = 5
        UDM35ScaleTRX_TC(4).DPMax = 5
        UDM35ScaleTRX_TC(4).UnitaMisura = " °C"

        UDM35ScaleTRX_TC(5).InizioScala = -200
        UDM35ScaleTRX_TC(5).FineScala = 400
        UDM35ScaleTRX_TC(5).DPMin = 5
        UDM35ScaleTRX_TC(5).DPMax = 5
        UDM35ScaleTRX_TC(5).UnitaMisura = " °C"

        'UDM35ScaleTRX_RTD()
        UDM35ScaleTRX_RTD(0).InizioScala = -199
        ' Starts at -199 rather than the -200 of UDM40 index 0, and keeps the same 850 end.
        UDM35ScaleTRX_RTD(0).FineScala = 850
        UDM35ScaleTRX_RTD(0).DPMin = 5
        UDM35ScaleTRX_RTD(0).DPMax = 5
        UDM35ScaleTRX_RTD(0).UnitaMisura = " °C"

        UDM35ScaleTRX_RTD(1).InizioScala = -1999
        ' Indices 1 to 4 use -1999 to 1999, while index 5 keeps the same -60 to 180 as UDM40.
        UDM35ScaleTRX_RTD(1).FineScala = 1999
        UDM35ScaleTRX_RTD(1).DPMin = 4
        UDM35ScaleTRX_RTD(1).DPMax = 4
        UDM35ScaleTRX_RTD(1).UnitaMisura = " °C"

        UDM35ScaleTRX_RTD(2).InizioScala = -1999
        UDM35ScaleTRX_RTD(2).FineScala = 1999
        UDM35ScaleTRX_RTD(2).DPMin = 4
        UDM35ScaleTRX_RTD(2).DPMax = 4
        UDM35ScaleTRX_RTD(2).UnitaMisura = " °C"

        UDM35ScaleTRX_RTD(3).InizioScala = -1999
        UDM35ScaleTRX_RTD(3).FineScala = 1999
        UDM35ScaleTRX_RTD(3).DPMin = 4
        UDM35ScaleTRX_RTD(3).DPMax = 4
        UDM35ScaleTRX_RTD(3).UnitaMisura = " °C"

        UDM35ScaleTRX_RTD(4).InizioScala = -1999
        UDM35ScaleTRX_RTD(4).FineScala = 1999
        UDM35ScaleTRX_RTD(4).DPMin = 4
        UDM35ScaleTRX_RTD(4).DPMax = 4
        UDM35ScaleTRX_RTD(4).UnitaMisura = " °C"

        UDM35ScaleTRX_RTD(5).InizioScala = -60
        UDM35ScaleTRX_RTD(5).FineScala = 180
        UDM35ScaleTRX_RTD(5).DPMin = 5
        UDM35ScaleTRX_RTD(5).DPMax = 5
        UDM35ScaleTRX_RTD(5).UnitaMisura = " °C"

        'UDM35ScaleTRX_RES()
        UDM35ScaleTRX_RES(0).InizioScala = 0
        ' Uses the same Ohm/KOhm split and DPMin/DPMax as UDM40, with every range ending at 1999.
        UDM35ScaleTRX_RES(0).FineScala = 1999
        UDM35ScaleTRX_RES(0).DPMin = 3
        UDM35ScaleTRX_RES(0).DPMax = 3
        UDM35ScaleTRX_RES(0).UnitaMisura = " Ohm"

        UDM35ScaleTRX_RES(1).InizioScala = 0
        UDM35ScaleTRX_RES(1).FineScala = 1999
        UDM35ScaleTRX_RES(1).DPMin = 4
        UDM35ScaleTRX_RES(1).DPMax = 4
        UDM35ScaleTRX_RES(1).UnitaMisura = " Ohm"

        UDM35ScaleTRX_RES(2).InizioScala = 0
        UDM35ScaleTRX_RES(2).FineScala = 1999
        UDM35ScaleTRX_RES(2).DPMin = 2
        UDM35ScaleTRX_RES(2).DPMax = 2
        UDM35ScaleTRX_RES(2).UnitaMisura = " KOhm"

        UDM35ScaleTRX_RES(3).InizioScala = 0
        UDM35ScaleTRX_RES(3).FineScala = 1999
        UDM35ScaleTRX_RES(3).DPMin = 3
        UDM35ScaleTRX_RES(3).DPMax = 3
        UDM35ScaleTRX_RES(3).UnitaMisura = " KOhm"

        UDM35ScaleTRX_RES(4).InizioScala = 0
        UDM35ScaleTRX_RES(4).FineScala = 1999
        UDM35ScaleTRX_RES(4).DPMin = 3
        UDM35ScaleTRX_RES(4).DPMax = 3
        UDM35ScaleTRX_RES(4).UnitaMisura = " KOhm"

        UDM35ScaleTRX_RES(5).InizioScala = 0
        UDM35ScaleTRX_RES(5).FineScala = 1999
        UDM35ScaleTRX_RES(5).DPMin = 3
        UDM35ScaleTRX_RES(5).DPMax = 3
        UDM35ScaleTRX_RES(5).UnitaMisura = " KOhm"

    End Sub
End Class
