' Decodes an instrument's live measurement and alarm state from raw register maps into display
' text and status codes. Add tests the instrument against two register families. It flags the maps
' that apply and appends them to the caller's list. GetMap then turns the flagged maps into two
' measured values (App0, App1), their status and four alarm flags. Both methods share the ValidMap
' flags and the instrument info kept by Add, so Add must run for an instrument before GetMap
' decodes it. The properties and RowValue only expose what the last GetMap left, or the reset
' values after construction or a failed decode.
Imports System.Collections.Generic
'********************************************************************
'classe dove verranno salvate le Variabili Elettriche dello strumento
'verranno caricate all inizio e poi solo quelle che vengono utilizzate
'********************************************************************
Public Class CElettricVariable : Implements IMemoryMap
    Public Const NoValue As String = "----"
    ''' <summary>
    ''' Display texts written into the value strings: "Err" when an error bit is set, "EEEE" (with a
    ''' leading minus when the sign bit is set) for the EEEE states, and "NoView" for App1 when only
    ''' App0 is decoded.
    ''' </summary>
    Private Const ErrS As String = "Err" : Private Const EEEES As String = "EEEE" : Private Const NoView As String = "NoView"
    ''' <summary>
    ''' Status kept per value. GetMap chooses EEEEPos or EEEENeg from a pair of bits and OverScale
    ''' from a third; everything else stays Normal.
    ''' </summary>
    Public Enum eValueStatus
        Normal
        OverScale
        EEEEPos
        EEEENeg
    End Enum

    '-------------------
    'Membri classe
    '-------------------
    Dim m_MeasuredValue(1) As Integer
    ''' <summary>
    ''' Index 0 is App0 and index 1 is App1. A VB size of (1) gives two slots and (3) gives four, so
    ''' the index properties accept 0-1 and 0-3 and throw IndexOutOfRangeException beyond that.
    ''' </summary>
    Dim m_MeasuredValueString(1) As String
    ''' <summary>
    ''' Decimal point positions used to scale the raw integers. AzzeraValori does not reset them, so
    ''' each keeps its value from an earlier GetMap until a flagged map overwrites it.
    ''' </summary>
    Dim m_DP(1) As Short
    Dim m_MeasuredValueStatus(1) As eValueStatus
    Dim m_AlarmStatus(3) As Boolean
    ''' <summary>
    ''' Set by Add. GetMap reads IsUDM60 and TFxFunction from it when decoding the family at 1000,
    ''' so that family needs Add to have run first.
    ''' </summary>
    Dim m_InstrInfo As CInstrInfo = Nothing
    'Mappe modificabili
    '----------------------------------
    Dim m_MapE008 As New CMemoryMap(&HE008US, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0) 'solo tfx2017.2 
    Dim m_Map3001 As New CMemoryMap(&H3001S, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX, 0)
    Dim m_Map3005 As New CMemoryMap(&H3005S, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX, 0)
    '----------------------------------
    Dim m_Map1000_1003 As New CMemoryMap(&H1000S, 4, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    Dim m_Map100D As New CMemoryMap(&H100DS, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    '----------------------------------
    Dim m_Map2014 As New CMemoryMap(&H2014S, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    Dim m_Map201E As New CMemoryMap(&H201ES, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' Same address as m_Map201E but a separate object, so register 201E can feed App1's decimal
    ''' point (function 7) independently of the flag that feeds App0's.
    ''' </summary>
    Dim m_Map201Ebis As New CMemoryMap(&H201ES, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    Dim m_Map2024 As New CMemoryMap(&H2024S, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)

    Public Sub New()
        InitClass()
    End Sub

    Private Sub InitClass()
        AzzeraValori()
        'inizializza Memory Map
        InitMemoryMap()
    End Sub
    ''' <summary>
    ''' Puts both values back to the resource error text with status Normal and turns all four
    ''' alarms off. Runs at construction, at the start of every GetMap and after a failed decode, so
    ''' an unflagged or failed family shows the error text instead of the previous reading.
    ''' </summary>
    Private Sub AzzeraValori()
        m_MeasuredValue(0) = 0
        m_MeasuredValue(1) = 0
        m_MeasuredValueString(0) = ResourcesString("tmErrorViewInstrData")
        m_MeasuredValueString(1) = ResourcesString("tmErrorViewInstrData")
        m_MeasuredValueStatus(0) = eValueStatus.Normal
        m_MeasuredValueStatus(1) = eValueStatus.Normal
        For i As Integer = 0 To 3
            m_AlarmStatus(i) = False
        Next
    End Sub

    '---------------------------------------------------------
    'Proprietà Classe: Stato del valore misurato 0 App0 1 App1
    '----------------------------------------------------------
    Default Public ReadOnly Property MeasuredValueStatus(ByVal Index As Integer) As Integer
        Get
            ' This is the default property, so obj(0) reads App0's status. The enum comes back as
            ' its Integer value: Normal 0, OverScale 1, EEEEPos 2, EEEENeg 3.
            Return CInt(m_MeasuredValueStatus(Index))
        End Get
    End Property

    '------------------------------------------------------
    'Proprietà Classe: Valore Misurato
    '------------------------------------------------------
    Public ReadOnly Property MeasuredValueString(ByVal Index As Integer) As String
        Get
            Return m_MeasuredValueString(Index)
        End Get

    End Property

    '------------------------------------------------------
    'Proprietà Classe: Allarme Attivo
    '------------------------------------------------------
    Public ReadOnly Property AlarmStatus(ByVal Index As Integer) As Boolean
        Get
            Return m_AlarmStatus(Index)
        End Get

    End Property

    '------------------------------------------------------
    'Calcola una riga di valori da inserire nella griglia
    '------------------------------------------------------
    Public ReadOnly Property RowValue() As String()
        Get
            ' Six cells for one grid row: the App0 and App1 texts, then alarms 0-3 each as "ON" or
            ' "OFF".
            Dim str(5) As String
            str(0) = m_MeasuredValueString(0)
            str(1) = m_MeasuredValueString(1)
            str(2) = "OFF"
            If m_AlarmStatus(0) = True Then str(2) = "ON"
            str(3) = "OFF"
            If m_AlarmStatus(1) = True Then str(3) = "ON"
            str(4) = "OFF"
            If m_AlarmStatus(2) = True Then str(4) = "ON"
            str(5) = "OFF"
            If m_AlarmStatus(3) = True Then str(5) = "ON"
            Return str
        End Get
    End Property

    '*************************************************************************
    ' Overridable InitMemoryMap class method
    '*************************************************************************
    Private Sub InitMemoryMap()
    End Sub

    '*************************************************************************
    ' Overridable Add class method
    '*************************************************************************
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), _
                        ByVal ibi As CInstrBaseInfo, _
                        ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add

        ' CType throws InvalidCastException if ibi is not a CInstrInfo. The cast object is kept
        ' for GetMap.
        m_InstrInfo = CType(ibi, CInstrInfo)

        ' Every flag is cleared first, so the maps of the instrument read before (one object serves
        ' every address) are not decoded; GetMap decodes every map flagged below. If both families
        ' pass, the second block in GetMap overwrites App0.
        For Each Map As CMemoryMap In {m_MapE008, m_Map3001, m_Map3005, m_Map1000_1003, m_Map100D, m_Map2014, m_Map201E, m_Map201Ebis, m_Map2024}
            Map.ValidMap = False
        Next
        ' Only m_MapE008 is tested. 3001 and 3005 follow its result and are appended after it in
        ' this order.
        If m_MapE008.VerifyCompatibility(ibi) = True Then
            m_MapE008.ValidMap = True
            m_Map3001.ValidMap = True
            m_Map3005.ValidMap = True
            ListMemoryMap.Add(m_MapE008)
            ListMemoryMap.Add(m_Map3001)
            ListMemoryMap.Add(m_Map3005)
        End If

        ' Only m_Map1000_1003 is tested. 100D always follows it, then one decimal-point map for
        ' App0 and one for App1, both chosen by TFxFunction.
        If m_Map1000_1003.VerifyCompatibility(ibi) = True Then
            m_Map1000_1003.ValidMap = True 'flag di puo essere inviata al processore
            ListMemoryMap.Add(m_Map1000_1003)

            m_Map100D.ValidMap = True
            ListMemoryMap.Add(m_Map100D)


            ' Example: function 9 selects 201E here and, not being 7, selects 2024 below. Function
            ' 7 selects 2014 here and 201Ebis below.
            If m_InstrInfo.TFxFunction <= 8 Then
                m_Map2014.ValidMap = True
                ListMemoryMap.Add(m_Map2014)
            Else
                m_Map201E.ValidMap = True
                ListMemoryMap.Add(m_Map201E)
            End If

            If m_InstrInfo.TFxFunction = 7 Then
                m_Map201Ebis.ValidMap = True
                ListMemoryMap.Add(m_Map201Ebis)
            Else
                m_Map2024.ValidMap = True
                ListMemoryMap.Add(m_Map2024)
            End If


        End If

    End Sub

    '*************************************************************************
    ' Overridable FillMap class method
    '*************************************************************************
    Public Sub FillMap() Implements IMemoryMap.FillMap
    End Sub

    '*************************************************************************
    ' Overridable GetMap class method
    '*************************************************************************
    Public Sub GetMap() Implements IMemoryMap.GetMap

        ' Every decode starts from the reset state, so the values of a family that is not flagged
        ' keep the error text.
        AzzeraValori()
        Try
            ' Temp holds the status word of whichever family is decoded last, and bits 0-3 of it
            ' become alarms 0-3 after both blocks. If neither family is flagged it stays 0 and all
            ' four alarms read off.
            Dim Temp As Short = 0
            If m_MapE008.ValidMap = True Then
                ' Decimal point = 5 minus the register value; for example, a register holding 2
                ' gives 3. The register is read as a 16-bit integer from bytes 0-1 of the map in
                ' machine byte order.
                m_DP(0) = CType(5 - BitConverter.ToInt16(m_MapE008.MemoryMap, 0), Short)
                m_MeasuredValue(0) = BitConverter.ToInt16(m_Map3001.MemoryMap, 0)
                Temp = BitConverter.ToInt16(m_Map3005.MemoryMap, 0)

                ' The raw integer and its decimal point go to IntDPScale, and its ToString becomes
                ' App0's text. This family never fills App1.
                Dim vi As New CFloatToIntDPScale(4)
                vi.IntDPScale(m_MeasuredValue(0), m_DP(0))
                m_MeasuredValueString(0) = vi.ToString
                m_MeasuredValueString(1) = NoView
                m_MeasuredValueStatus(0) = eValueStatus.Normal
                m_MeasuredValueStatus(1) = eValueStatus.Normal

                ' Bit 5 set means EEEE, and bit 6 chooses the negative form. Only when bit 5 is
                ' clear is bit 4 checked for OverScale, which keeps the numeric text.
                If BitTest(Temp, 5) Then
                    If BitTest(Temp, 6) Then
                        m_MeasuredValueStatus(0) = eValueStatus.EEEENeg
                        m_MeasuredValueString(0) = "-" + EEEES
                    Else
                        m_MeasuredValueStatus(0) = eValueStatus.EEEEPos
                        m_MeasuredValueString(0) = EEEES
                    End If
                Else
                    If GetBit(Temp, 4) Then m_MeasuredValueStatus(0) = eValueStatus.OverScale
                End If
            End If


            If m_Map1000_1003.ValidMap = True Then
                ' Two signed 32-bit values: App0 from bytes 0-3 and App1 from bytes 4-7. The
                ' status and alarm word comes from 100D.
                m_MeasuredValue(0) = BitConverter.ToInt32(m_Map1000_1003.MemoryMap, 0)
                m_MeasuredValue(1) = BitConverter.ToInt32(m_Map1000_1003.MemoryMap, 4)
                Temp = BitConverter.ToInt16(m_Map100D.MemoryMap, 0)
                ' Add flags exactly one of 2014/201E and one of 201Ebis/2024, so each decimal
                ' point is set once here. For example, a register value of 5 gives 0.
                If m_Map2014.ValidMap = True Then
                    m_DP(0) = CType(5 - BitConverter.ToInt16(m_Map2014.MemoryMap, 0), Short)
                End If

                If m_Map201E.ValidMap = True Then
                    m_DP(0) = CType(5 - BitConverter.ToInt16(m_Map201E.MemoryMap, 0), Short)
                End If

                If m_Map201Ebis.ValidMap = True Then
                    m_DP(1) = CType(5 - BitConverter.ToInt16(m_Map201Ebis.MemoryMap, 0), Short)
                End If

                If m_Map2024.ValidMap = True Then
                    m_DP(1) = CType(5 - BitConverter.ToInt16(m_Map2024.MemoryMap, 0), Short)
                End If

                ' With IsUDM60 both values are shown; otherwise only App0 is shown and App1
                ' becomes NoView.
                If (m_InstrInfo.IsUDM60 = True) Then
                    Dim vi As New CFloatToIntDPScale(6)

                    '-------------------
                    'App0
                    '-------------------
                    vi.IntDPScale(m_MeasuredValue(0), m_DP(0))
                    m_MeasuredValueString(0) = vi.ToString
                    '-------------------
                    'App1
                    '-------------------
                    vi.IntDPScale(m_MeasuredValue(1), m_DP(1))
                    m_MeasuredValueString(1) = vi.ToString
                    '--------------------------------------------------------------------
                    'se INSTR e TFX ToFFast è selezionato App1=%App0
                    '--------------------------------------------------------------------
                    If m_InstrInfo.TFxFunction = 3 Then m_MeasuredValueString(1) = m_MeasuredValueString(0) + "%"

                    ' App1's status comes from bits 12-15 of the same word, which mirror bits 4-7
                    ' used for App0 below. Bit 13 means EEEE, with bit 14 for the sign; otherwise
                    ' bit 12 marks OverScale and bit 15 turns the text into "Err". An EEEE state
                    ' replaces the "%" text from function 3.
                    m_MeasuredValueStatus(1) = eValueStatus.Normal

                    If BitTest(Temp, 13) Then
                        If BitTest(Temp, 14) Then
                            m_MeasuredValueStatus(1) = eValueStatus.EEEENeg
                            m_MeasuredValueString(1) = "-" + EEEES
                        Else
                            m_MeasuredValueStatus(1) = eValueStatus.EEEEPos
                            m_MeasuredValueString(1) = EEEES
                        End If
                    Else
                        If BitTest(Temp, 12) Then m_MeasuredValueStatus(1) = eValueStatus.OverScale
                        If BitTest(Temp, 15) Then m_MeasuredValueString(1) = ErrS
                    End If

                Else
                    'UDM100   
                    Dim vi As New CFloatToIntDPScale(4)
                    '-------------------
                    'App0
                    If m_InstrInfo.TFxFunction = 0 Or m_InstrInfo.TFxFunction = 6 Then
                        ' Functions 0 and 6 scale App0 with its own decimal point. Any other
                        ' function applies App1's decimal point to the App0 value; for example,
                        ' function 7 uses the one read through 201Ebis.
                        vi.IntDPScale(m_MeasuredValue(0), m_DP(0))
                    Else
                        vi.IntDPScale(m_MeasuredValue(0), m_DP(1))
                    End If
                    'di defaulting a App1
                    m_MeasuredValueString(0) = vi.ToString

                    ' Functions 3 and 5 show App0 as a percentage by appending "%".
                    If m_InstrInfo.TFxFunction = 3 Or m_InstrInfo.TFxFunction = 5 Then
                        m_MeasuredValueString(0) = m_MeasuredValueString(0) + "%"
                    End If
                    m_MeasuredValueString(1) = NoView
                End If

                ' App0's status is rebuilt from bits 4-7 in both branches. Bit 5 with bit 6 gives
                ' the EEEE forms; otherwise bit 4 marks OverScale and bit 7 turns the text into
                ' "Err". An EEEE state replaces any "%" suffix.
                m_MeasuredValueStatus(0) = eValueStatus.Normal

                If BitTest(Temp, 5) Then
                    If BitTest(Temp, 6) Then
                        m_MeasuredValueStatus(0) = eValueStatus.EEEENeg
                        m_MeasuredValueString(0) = "-" + EEEES
                    Else
                        m_MeasuredValueStatus(0) = eValueStatus.EEEEPos
                        m_MeasuredValueString(0) = EEEES
                    End If
                Else
                    If BitTest(Temp, 4) Then m_MeasuredValueStatus(0) = eValueStatus.OverScale
                    If BitTest(Temp, 7) Then m_MeasuredValueString(0) = ErrS
                End If

            End If

            '------------------------------------------
            'Lettura dello stato di allarme App 0
            '------------------------------------------
            m_AlarmStatus(0) = BitTest(Temp, 0)
            '------------------------------------------
            'Lettura dello stato di allarme App 1
            '------------------------------------------
            m_AlarmStatus(1) = BitTest(Temp, 1)

            '------------------------------------------
            'Lettura dello stato di allarme App 2
            '------------------------------------------
            m_AlarmStatus(2) = BitTest(Temp, 2)

            '------------------------------------------
            'Lettura dello stato di allarme App 3
            '------------------------------------------
            m_AlarmStatus(3) = BitTest(Temp, 3)
        Catch ex As Exception
            ' Any exception while decoding ends here, such as a map too short for the bytes
            ' BitConverter reads. The message is traced and every value and alarm is reset, so no
            ' half-decoded reading stays visible.
            Trace.WriteLine("Eccezione nella conversione valori mmisurati!!")
            AzzeraValori()
        End Try

    End Sub

    '*************************************************************************
    ' Overridable FillMapAux class method
    '*************************************************************************
    Public Sub FillMapAux(ByVal ListCommand As System.Collections.Generic.List(Of String)) Implements IMemoryMap.FillMapAux
    End Sub

    '*************************************************************************
    ' Overridable GetMapAux class method
    '*************************************************************************
    Public Sub GetMapAux(ByVal ListCommand As System.Collections.Generic.List(Of String)) Implements IMemoryMap.GetMapAux
    End Sub

End Class
