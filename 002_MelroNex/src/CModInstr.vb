''' <summary>
''' Describes an instrument's model and the modules fitted in four slots, and packs them into or out
''' of one Integer of module-coding bits. Reading CodificaModuliCustom runs GetCodificaModuliCustom
''' over the current fields. Writing it runs SetCodificaModuliCustom, which overwrites the model and
''' every slot from the bits, and InstrBaseInfo wraps just the low 16 bits of that Integer. Bit 4
''' merges three different slot choices, so decoding has to pick one slot for it by model and SlotA,
''' and a round trip can move that choice to another slot. The same six fields are copied, saved to
''' and loaded from a profile file or a program database row, and printed, while the memory-map
''' members read or write no instrument memory.
''' </summary>
Public Class CModInstr
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ''' <summary>SlotA module codes (CInstrBaseInfo, bits 10-12). A and B are the two counter-capable TF modules.</summary>
    Public Enum Slot As Short
        S_UDM10 = 0
        S_UDM11 = 1
        S_UDMH2O = 2
        S_TRX = 3
        S_UDM20 = 4
        ''' <summary>
        ''' A reuses the value 4 of S_UDM20, so both names compare equal; the value 6 of S_BMT10 is
        ''' the SlotA code for which the encoder and decoder also use bits 16-21.
        ''' </summary>
        A = 4
        B = 5
        S_BMT10 = 6
    End Enum

    'mapping proprietà serializzate
    Private m_NomeProgramma As String = ""                                  'Campo Mapping della proprietà NomeProgramma
    ''' <summary>
    ''' Model code 0-3, encoded in bits 14-15 as 1 → bit 15, 2 → both bits, 3 → bit 14; 0 or any
    ''' other value encodes as no bits and decodes as model 0.
    ''' </summary>
    Private m_ModelloStrumento As Short = 0                                 'Campo Mapping della proprietà ModelloStrumento
    ''' <summary>
    ''' Main module code stored in bits 10-12, so only 0-7 survive a round trip through
    ''' CodificaModuliCustom; from 8 the shifted value reaches bit 13 and above, and from 16 the
    ''' model bits.
    ''' </summary>
    Private m_SlotA As Short = 0                                            'Campo Mapping della proprietà SlotA
    ''' <summary>
    ''' Codes 1 and 2 map to bits 9 and 8; code 3 is carried only by the shared bit 4.
    ''' </summary>
    Private m_SlotB As Short = 0                                            'Campo Mapping della proprietà SlotB
    ''' <summary>
    ''' Codes 1-3 map to the low-nibble patterns 0x1, 0x3 and 0xF, code 4 uses the shared bit 4, and
    ''' codes 5-7 use bits 16-18, which count only when SlotA is 6.
    ''' </summary>
    Private m_SlotC As Short = 0                                            'Campo Mapping della proprietà SlotC
    ''' <summary>
    ''' Code 1 uses the shared bit 4; codes 2-4 use bits 19-21 and count only when SlotA is 6.
    ''' </summary>
    Private m_SlotD As Short = 0                                            'Campo Mapping della proprietà SlotD

    Public Sub New()
        MyBase.New("CModInstr")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
        ' Default program name comes from the tmProgramName resource; LoadData falls back to the
        ' same resource when its key is missing.
        m_NomeProgramma = CWelneRelGlobal.ResourcesString("tmProgramName")
    End Sub

    Public Property NomeProgramma() As String
        Get
            Return m_NomeProgramma
        End Get
        Set(ByVal Value As String)
            m_NomeProgramma = Value
        End Set
    End Property

    Public Property ModelloStrumento() As Short
        Get
            Return m_ModelloStrumento
        End Get
        Set(ByVal Value As Short)
            m_ModelloStrumento = Value
        End Set
    End Property

    Public Property SlotA() As Short
        Get
            Return m_SlotA
        End Get
        Set(ByVal Value As Short)
            m_SlotA = Value
        End Set
    End Property

    Public Property SlotB() As Short
        Get
            Return m_SlotB
        End Get
        Set(ByVal Value As Short)
            m_SlotB = Value
        End Set
    End Property

    Public Property SlotC() As Short
        Get
            Return m_SlotC
        End Get
        Set(ByVal Value As Short)
            m_SlotC = Value
        End Set
    End Property

    Public Property SlotD() As Short
        Get
            Return m_SlotD
        End Get
        Set(ByVal Value As Short)
            m_SlotD = Value
        End Set
    End Property

    ''' <summary>
    ''' Not stored: each read recomputes the code from the current fields, and each write replaces
    ''' ModelloStrumento and all four slots.
    ''' </summary>
    Public Property CodificaModuliCustom() As Integer
        Get
            Return GetCodificaModuliCustom()
        End Get
        Set(ByVal value As Integer)
            SetCodificaModuliCustom(value)
        End Set
    End Property

    Public ReadOnly Property InstrBaseInfo() As CInstrBaseInfo
        Get
            ' Only the low 16 bits are passed, so bits 16-21 used for SlotC 5-7 and SlotD 2-4
            ' never reach CInstrBaseInfo.
            Return New CInstrBaseInfo(CUShort(CodificaModuliCustom And &HFFFF))
        End Get
    End Property

    ''' <summary>
    ''' Builds the code by setting each bit group on its own and Or-ing them together. Example:
    ''' model 1, SlotA 2, SlotC 2 and the other slots 0 give 0x8000 Or 0x800 Or 0x3 = 0x8803.
    ''' </summary>
    Private Function GetCodificaModuliCustom() As Integer
        Dim CodificaModuli As Integer = 0

        'se il modello è laser non setto niente inquanto già di default tutto a 0
        If m_ModelloStrumento = 1 Then
            ' The bits chosen here match the masks the decoder tests: 0x8000 for model 1, 0xC000
            ' for model 2 and 0x4000 for model 3.
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 15)
        ElseIf m_ModelloStrumento = 2 Then
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 14)
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 15)
        ElseIf m_ModelloStrumento = 3 Then
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 14)
        End If

        '''''''''''''''''''''''''''''
        'Modulo main strumento(Slot A)
        '''''''''''''''''''''''''''''
        CodificaModuli = CodificaModuli Or (m_SlotA << 10)

        '''''''''''''''''''''''''''''
        'Modulo I/O digitali(Slot B)
        '''''''''''''''''''''''''''''
        If m_SlotB = 3 Or m_SlotC = 4 Or m_SlotD = 1 Then _
                    CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 4)

        '''''''''''''''''''''''''''''
        'Resto degli slot C
        '''''''''''''''''''''''''''''
        If m_SlotC = 1 Then
            ' Bit 4 was set just above if any of SlotB 3, SlotC 4 or SlotD 1 holds, so those three
            ' choices share one bit. SlotC 1-3 fill the low nibble cumulatively as 0x1, 0x3 and
            ' 0xF.
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 0)
        ElseIf m_SlotC = 2 Then
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 0)
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 1)
        ElseIf m_SlotC = 3 Then
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 0)
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 1)
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 2)
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 3)
        End If

        '''''''''''''''''''''''''''''
        'Resto degli slot B
        '''''''''''''''''''''''''''''
        If SlotB = 1 Then
            ' SlotB 1 sets bit 9 (0x200) and SlotB 2 sets bit 8 (0x100); any other value adds
            ' nothing here.
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 9)
        ElseIf SlotB = 2 Then
            CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 8)
        End If
        '''''''''''''''''''''''''''''
        'Resto degli slot R
        '''''''''''''''''''''''''''''
        If m_SlotA = 6 Then
            ' Bits 16-21 are written only when SlotA is 6, and the decoder reads them only then.
            ' Example: model 2, SlotA 6, SlotB 1, SlotC 5, SlotD 3 give 0xC000 Or 0x1800 Or 0x200
            ' Or 0x10000 Or 0x100000 = 0x11DA00.
            If m_SlotC = 5 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 16)
            ElseIf m_SlotC = 6 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 17)
            ElseIf m_SlotC = 7 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 18)
            End If
            If m_SlotD = 2 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 19)
            ElseIf m_SlotD = 3 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 20)
            ElseIf m_SlotD = 4 Then
                CodificaModuli = CWelneRelGlobal.BitSet(CodificaModuli, 21)
            End If
        End If

        Return CodificaModuli
    End Function

    ''' <summary>
    ''' Rebuilds every field from value: the model and SlotA are always assigned and each other slot
    ''' is reset to 0 before its bits are tested, so no earlier field state survives.
    ''' </summary>
    Private Sub SetCodificaModuliCustom(ByVal value As Integer)
        Dim Val As Integer
        'modello strumento
        Val = value And &HC000
        ' Tests bits 14-15 together: 0xC000 → 2, 0x8000 → 1, 0x4000 → 3, neither bit → 0, the
        ' inverse of the encoder.
        If Val = &HC000 Then
            m_ModelloStrumento = 2
        ElseIf Val = &H8000 Then
            m_ModelloStrumento = 1
        ElseIf Val = &H4000 Then
            m_ModelloStrumento = 3
        Else
            m_ModelloStrumento = 0
        End If
        '''''''''''''''''''''''''''''
        'Modulo main strumento(Slot A)
        '''''''''''''''''''''''''''''
        m_SlotA = ((CWelneRelGlobal.LoWord(value) And &H1C00) >> 10)

        '''''''''''''''''''''''''''''
        'Resto degli slot C
        '''''''''''''''''''''''''''''
        Val = value And &HF
        ' Only the exact nibbles 0x1, 0x3 and 0xF are recognised; any other pattern, for example
        ' 0x7, leaves SlotC at 0.
        m_SlotC = 0
        If Val = &H1 Then
            m_SlotC = 1
        ElseIf Val = &H3 Then
            m_SlotC = 2
        ElseIf Val = &HF Then
            m_SlotC = 3
        End If
        ' Bits 16-18 are tested only when the nibble gave no code, in the order 16, 17, 18, so the
        ' lowest set bit wins.
        If m_SlotA = 6 And m_SlotC = 0 Then
            If CWelneRelGlobal.BitTest(value, 16) Then
                m_SlotC = 5
            ElseIf CWelneRelGlobal.BitTest(value, 17) Then
                m_SlotC = 6
            ElseIf CWelneRelGlobal.BitTest(value, 18) Then
                m_SlotC = 7
            End If
        End If

        m_SlotD = 0
        ' Bits 19-21 are tested the same way, lowest first; for any SlotA other than 6, SlotD
        ' stays 0 at this point.
        If m_SlotA = 6 Then
            If CWelneRelGlobal.BitTest(value, 19) Then
                m_SlotD = 2
            ElseIf CWelneRelGlobal.BitTest(value, 20) Then
                m_SlotD = 3
            ElseIf CWelneRelGlobal.BitTest(value, 21) Then
                m_SlotD = 4
            End If
        End If
        '''''''''''''''''''''''''''''
        'Resto degli slot B
        '''''''''''''''''''''''''''''
        m_SlotB = 0
        ' Bit 8 is checked before bit 9, so if both are set SlotB becomes 2.
        If CWelneRelGlobal.BitTest(value, 8) Then
            m_SlotB = 2
        ElseIf CWelneRelGlobal.BitTest(value, 9) Then
            m_SlotB = 1
        End If

        ' Bit 4 does not say which slot set it, so one slot is chosen. Model 2 with SlotA 6 takes
        ' the first free of SlotD, SlotB and SlotC, and drops the bit if all three are taken;
        ' model 2 otherwise sets SlotD to 1. Other models take SlotC if it is free, else force
        ' SlotB to 3, replacing a code read from bits 8-9. Example: model 1, SlotB 3, SlotC 0
        ' encodes bit 4 and decodes as SlotC 4, SlotB 0.
        If CWelneRelGlobal.BitTest(value, 4) Then
            'Precedenza Slot D
            If m_ModelloStrumento = 2 Then
                If m_SlotA = 6 Then
                    If m_SlotD = 0 Then
                        m_SlotD = 1
                    ElseIf m_SlotB = 0 Then
                        m_SlotB = 3
                    ElseIf m_SlotC = 0 Then
                        m_SlotC = 4
                    End If
                Else
                    m_SlotD = 1
                End If
            Else
                'Precedenza Slot C
                If m_SlotC = 0 Then
                    m_SlotC = 4
                Else
                    'precedenza Slot B
                    m_SlotB = 3
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Base fields are copied first, then the six fields through the properties; obj must be a
    ''' CModInstr or the CType throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        'Copio le proprietà della classe base
        MyBase.CopyTo(obj)
        'Copio le proprietà della classe figlia
        With CType(obj, CModInstr)
            .NomeProgramma = NomeProgramma
            .ModelloStrumento = ModelloStrumento
            .SlotA = SlotA
            .SlotB = SlotB
            .SlotC = SlotC
            .SlotD = SlotD
        End With
    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        ' Keys are the field names under the ClassName section; LoadData reads the same keys back.
        ProfileFile.SetValue(Me.ClassName, "m_NomeProgramma", m_NomeProgramma)
        ProfileFile.SetValue(Me.ClassName, "m_ModelloStrumento", m_ModelloStrumento)
        ProfileFile.SetValue(Me.ClassName, "m_SlotA", m_SlotA)
        ProfileFile.SetValue(Me.ClassName, "m_SlotB", m_SlotB)
        ProfileFile.SetValue(Me.ClassName, "m_SlotC", m_SlotC)
        ProfileFile.SetValue(Me.ClassName, "m_SlotD", m_SlotD)
    End Sub

    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        m_NomeProgramma = ProfileFile.GetValue(Me.ClassName, "m_NomeProgramma", CWelneRelGlobal.ResourcesString("tmProgramName"))
        ' Missing keys give 0 for the model and all slots.
        m_ModelloStrumento = ProfileFile.GetValue(Me.ClassName, "m_ModelloStrumento", 0S)
        m_SlotA = ProfileFile.GetValue(Me.ClassName, "m_SlotA", 0S)
        m_SlotB = ProfileFile.GetValue(Me.ClassName, "m_SlotB", 0S)
        m_SlotC = ProfileFile.GetValue(Me.ClassName, "m_SlotC", 0S)
        m_SlotD = ProfileFile.GetValue(Me.ClassName, "m_SlotD", 0S)
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)
        ' Reads the first row returned for IDProgramma; when none exists, Rows(0) throws.
        With CType(My.DataBase.DBInstrConfig.AdapterManager.CModInstrTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CModInstrRow)
            NomeProgramma = .m_NomeProgramma
            ModelloStrumento = .m_ModelloStrumento
            SlotA = .m_SlotA
            SlotB = .m_SlotB
            SlotC = .m_SlotC
            SlotD = .m_SlotD
        End With
    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)
        Dim temp As InstrProgramDataSet.CModInstrRow
        If create Then
            ' The new row is created before Clear. Clear drops in-memory rows without marking them
            ' deleted, so Update then inserts only this row and deletes nothing from the database.
            temp = My.DataBase.DBInstrConfig.CModInstr.NewCModInstrRow
            My.DataBase.DBInstrConfig.CModInstr.Clear()
            temp.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CModInstr.AddCModInstrRow(temp)
        Else
            ' For an existing program, the first row loaded for IDProgramma is edited in place.
            My.DataBase.DBInstrConfig.AdapterManager.CModInstrTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CModInstr, IDProgramma)
            temp = CType(My.DataBase.DBInstrConfig.CModInstr.Rows(0), InstrProgramDataSet.CModInstrRow)
        End If
        With temp
            .m_NomeProgramma = NomeProgramma
            .m_ModelloStrumento = ModelloStrumento
            .m_SlotA = SlotA
            .m_SlotB = SlotB
            .m_SlotC = SlotC
            .m_SlotD = SlotD
        End With
        ' Sends the inserted or modified row back through the table adapter.
        My.DataBase.DBInstrConfig.AdapterManager.CModInstrTableAdapter.Update(My.DataBase.DBInstrConfig.CModInstr)
    End Sub

#Region " Implementazione IMemoryMap "
    ''' <summary>
    ''' Adds no CMemoryMap, so the list is left unchanged whatever ibi or ReadWriteMode is.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)
    End Sub

    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)
    End Sub

    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)
    End Sub
#End Region

    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        ' Appends a title and then caption/value pairs to the base table as one flat list; each
        ' value comes from PrintListItem given the option group name, a number and the current
        ' code.
        Dim TableToPrint As List(Of String) = MyBase.GetTableToPrint()
        TableToPrint.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWModInstr.lblTitle.Text")))
        TableToPrint.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWModInstr.Label1.Text"), NomeProgramma,
            CWelneRelGlobal.ResourcesString("FWModInstr.frmModInstr.Text"), PrintListItem("optModInstr", 4, ModelloStrumento),
            CWelneRelGlobal.ResourcesString("FWModInstr.frmSlotA.Text"), PrintListItem("optSlotA", 6, SlotA),
            CWelneRelGlobal.ResourcesString("FWModInstr.frmSlotB.Text"), PrintListItem("optSlotB", 4, SlotB),
            CWelneRelGlobal.ResourcesString("FWModInstr.frmSlotC.Text"), PrintListItem("optSlotC", 5, SlotC)})

        Return TableToPrint
    End Function

End Class
