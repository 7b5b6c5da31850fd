''' <summary>
''' Holds the settings of two range modules, a counter module (CRangeTF12) and a temperature input
''' (CRangeTRX), and moves them between a profile file, the program database, binary instrument
''' memory maps, auxiliary command text and a printable table. Each persistence method calls its
''' base version first, then adds its own keys or columns. Add flags each map that suits the
''' instrument and appends it to the caller's list. GetMap later decodes those filled bytes into the
''' fields, and FillMap encodes the fields into the same map objects. The aux methods act only for a
''' matching SlotA code, so ModInstr must be set first.
''' </summary>
Public Class CRangeTF12
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ''' <summary>TFxFunction codes of the counter functions.</summary>
    Public Enum SubInstrFunction As Short
        ''' <summary>
        ''' GetMapAux subtracts 1 from the number in the command text and FillMapAux adds it back,
        ''' so the stored code 7 appears as 8 in the text form.
        ''' </summary>
        Counter_A = 7
        Counter_B = 8
        F_Counter_A = 9
        F_Counter_B = 10
    End Enum

    ''' <summary>
    ''' The six fields are Short because FillMap and GetMap move each one as exactly two bytes, so
    ''' any value from -32768 to 32767 round-trips unchanged through the maps.
    ''' </summary>
    Private m_TFxFunction As Short = 0
    Private m_ImpGiroA As Short = 0
    Private m_UnitaIngA As Short = 0
    Private m_ImpGiroB As Short = 0
    Private m_UnitaIngB As Short = 0
    Private m_DigitalInFunction As Short = 0

    ''' <summary>
    ''' No constructor sets this. SetScaleLimit, GetMapAux, FillMapAux and GetTableToPrint all
    ''' dereference it, so it must be assigned before they run or a NullReferenceException follows.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing


    ''' <summary>
    ''' Map starting at address &amp;H2004 with length 10 for the Generic main module model. FillMap
    ''' puts the five counter settings into it and GetMap reads them back.
    ''' </summary>
    Private m_Map2004_200D As New CMemoryMap(&H2004S, 10, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic, 0)
    ''' <summary>
    ''' Map at &amp;H2112 of length 2 that carries only DigitalInFunction.
    ''' </summary>
    Private m_Map2112 As New CMemoryMap(&H2112S, 2, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic, 0)

    Public Sub New()
        MyBase.New("CRangeTF12")

        InitClass()
    End Sub
    Public Sub New(ByVal className As String)
        MyBase.New(className)

        InitClass()
    End Sub
    Private Sub InitClass()
    End Sub


    Public Property TFxFunction() As Short
        Get
            Return m_TFxFunction
        End Get
        Set(ByVal value As Short)
            m_TFxFunction = value
        End Set
    End Property
    Public Property ImpGiroA() As Short
        Get
            Return m_ImpGiroA
        End Get
        Set(ByVal value As Short)
            m_ImpGiroA = value
        End Set
    End Property
    Public Property UnitaIngA() As Short
        Get
            Return m_UnitaIngA
        End Get
        Set(ByVal value As Short)
            m_UnitaIngA = value
        End Set
    End Property
    Public Property ImpGiroB() As Short
        Get
            Return m_ImpGiroB
        End Get
        Set(ByVal value As Short)
            m_ImpGiroB = value
        End Set
    End Property
    Public Property UnitaIngB() As Short
        Get
            Return m_UnitaIngB
        End Get
        Set(ByVal value As Short)
            m_UnitaIngB = value
        End Set
    End Property
    Public Property DigitalInFunction() As Short
        Get
            Return m_DigitalInFunction
        End Get
        Set(ByVal value As Short)
            m_DigitalInFunction = value
        End Set
    End Property
    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal value As CModInstr)
            m_ModInstr = value
        End Set
    End Property

    ''' <summary>
    ''' DirectCast throws InvalidCastException unless obj is a CRangeTF12 or a subclass of it.
    ''' ModInstr is not part of the copy, so the target keeps its own module reference.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        With DirectCast(obj, CRangeTF12)
            ' Copiatura delle proprietà tortalor classe
            .TFxFunction = Me.TFxFunction
            .ImpGiroA = Me.ImpGiroA
            .UnitaIngA = Me.UnitaIngA
            .ImpGiroB = Me.ImpGiroB
            .UnitaIngB = Me.UnitaIngB
            .DigitalInFunction = Me.DigitalInFunction
        End With
    End Sub

    ''' <summary>
    ''' Sets the electrical limits of both scales for the module in m_ModInstr: Scale from the
    ''' counter A pulses and unit, ScaleB from the counter B ones.
    ''' </summary>
    Public Sub SetScaleLimit()
        Me.Scale.SetLimitiScalaElettrica(Me.m_ModInstr, Me.m_ImpGiroA, Me.m_UnitaIngA)
        Me.ScaleB.SetLimitiScalaElettrica(Me.m_ModInstr, Me.m_ImpGiroB, Me.m_UnitaIngB)
    End Sub
    ''' <summary>
    ''' Each field is stored under the section named by ClassName, with the field name as its key.
    ''' LoadData must use exactly the same keys to find them again.
    ''' </summary>
    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)

        ProfileFile.SetValue(Me.ClassName, "m_TFxFunction", Me.m_TFxFunction)
        ProfileFile.SetValue(Me.ClassName, "m_ImpGiroA", Me.m_ImpGiroA)
        ProfileFile.SetValue(Me.ClassName, "m_UnitaIngA", Me.m_UnitaIngA)
        ProfileFile.SetValue(Me.ClassName, "m_ImpGiroB", Me.m_ImpGiroB)
        ProfileFile.SetValue(Me.ClassName, "m_UnitaIngB", Me.m_UnitaIngB)
        ProfileFile.SetValue(Me.ClassName, "m_DigitalInFunction", Me.m_DigitalInFunction)
    End Sub
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)

        ' Missing keys read as 0, which is the same value the fields start with.
        Me.m_TFxFunction = ProfileFile.GetValue(Me.ClassName, "m_TFxFunction", 0S)
        Me.m_ImpGiroA = ProfileFile.GetValue(Me.ClassName, "m_ImpGiroA", 0S)
        Me.m_UnitaIngA = ProfileFile.GetValue(Me.ClassName, "m_UnitaIngA", 0S)
        Me.m_ImpGiroB = ProfileFile.GetValue(Me.ClassName, "m_ImpGiroB", 0S)
        Me.m_UnitaIngB = ProfileFile.GetValue(Me.ClassName, "m_UnitaIngB", 0S)
        Me.m_DigitalInFunction = ProfileFile.GetValue(Me.ClassName, "m_DigitalInFunction", 0S)
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' Takes the first row returned for IDProgramma. If there is no row, Rows(0) throws, so the
        ' program must already have been saved to the database.
        With DirectCast(My.DataBase.DBInstrConfig.AdapterManager.CRangeTF12TableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CRangeTF12Row)
            ' Caricamento delle proprietà tortalor classe
            Me.TFxFunction = .m_TFxFunction
            Me.ImpGiroA = .m_ImpGiroA
            Me.UnitaIngA = .m_UnitaIngA
            Me.ImpGiroB = .m_ImpGiroB
            Me.UnitaIngB = .m_UnitaIngB
            Me.DigitalInFunction = .m_DigitalInFunction
        End With
    End Sub
    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        Dim row As InstrProgramDataSet.CRangeTF12Row
        ' The new row is created before Clear empties the in-memory table. After the add, the
        ' table holds only this row, and Update inserts it.
        If create Then
            row = My.DataBase.DBInstrConfig.CRangeTF12.NewCRangeTF12Row()

            My.DataBase.DBInstrConfig.CRangeTF12.Clear()

            row.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CRangeTF12.AddCRangeTF12Row(row)
        Else
            ' Otherwise the table is refilled from the database for this program and its first row
            ' is edited in place. A missing row makes Rows(0) throw.
            My.DataBase.DBInstrConfig.AdapterManager.CRangeTF12TableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CRangeTF12, IDProgramma)

            row = DirectCast(My.DataBase.DBInstrConfig.CRangeTF12.Rows(0), InstrProgramDataSet.CRangeTF12Row)
        End If

        With row
            ' Salvataggio delle proprietà tortalor classe
            .m_TFxFunction = Me.TFxFunction
            .m_ImpGiroA = Me.ImpGiroA
            .m_UnitaIngA = Me.UnitaIngA
            .m_ImpGiroB = Me.ImpGiroB
            .m_UnitaIngB = Me.UnitaIngB
            .m_DigitalInFunction = Me.DigitalInFunction
        End With

        ' Update writes the added or changed row back to the database. Without it, the values
        ' would exist only in the in-memory table.
        My.DataBase.DBInstrConfig.AdapterManager.CRangeTF12TableAdapter.Update(My.DataBase.DBInstrConfig.CRangeTF12)
    End Sub

    ''' <summary>
    ''' Only maps that VerifyCompatibility accepts for this instrument are flagged ValidMap and
    ''' appended. The list receives the very objects this class holds, so bytes the caller reads
    ''' into them are what GetMap decodes, and bytes FillMap writes are what the caller sends.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        If ReadWriteMode = MemoryMapReadWrite.Read Then SetDefaultValue(ibi)

        If m_Map2004_200D.VerifyCompatibility(ibi) Then
            m_Map2004_200D.ValidMap = True
            ListMemoryMap.Add(m_Map2004_200D)
        End If
        If m_Map2112.VerifyCompatibility(ibi) Then
            m_Map2112.ValidMap = True
            ListMemoryMap.Add(m_Map2112)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)

        ' Zeroes the whole map first. The values below fill only two bytes of each four-byte step,
        ' so the bytes between them would otherwise keep data from an earlier read.
        Array.Clear(m_Map2004_200D.MemoryMap, 0, m_Map2004_200D.MemoryMap.Length)

        ' Byte offsets 0, 4, 8, 12 and 16 hold TFxFunction, ImpGiroA, UnitaIngA, ImpGiroB and
        ' UnitaIngB, each as the two bytes BitConverter produces in the machine's byte order.
        ' GetMap reads the same offsets.
        Array.Copy(BitConverter.GetBytes(Me.m_TFxFunction), 0, m_Map2004_200D.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_ImpGiroA), 0, m_Map2004_200D.MemoryMap, 4, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_UnitaIngA), 0, m_Map2004_200D.MemoryMap, 8, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_ImpGiroB), 0, m_Map2004_200D.MemoryMap, 12, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_UnitaIngB), 0, m_Map2004_200D.MemoryMap, 16, 2)

        Array.Copy(BitConverter.GetBytes(Me.m_DigitalInFunction), 0, m_Map2112.MemoryMap, 0, 2)
    End Sub

    Public Sub GetMap() Implements IMemoryMap.GetMap
        Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)

        ' Each map is decoded only if Add flagged it ValidMap. Fields belonging to a map that was
        ' never added keep their current values.
        If m_Map2004_200D.ValidMap Then
            Me.m_TFxFunction = BitConverter.ToInt16(m_Map2004_200D.MemoryMap, 0)
            Me.m_ImpGiroA = BitConverter.ToInt16(m_Map2004_200D.MemoryMap, 4)
            Me.m_UnitaIngA = BitConverter.ToInt16(m_Map2004_200D.MemoryMap, 8)
            Me.m_ImpGiroB = BitConverter.ToInt16(m_Map2004_200D.MemoryMap, 12)
            Me.m_UnitaIngB = BitConverter.ToInt16(m_Map2004_200D.MemoryMap, 16)
        End If
        If m_Map2112.ValidMap Then
            Me.m_DigitalInFunction = BitConverter.ToInt16(m_Map2112.MemoryMap, 0)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)

        ' Only SlotA codes 4 and 5 are handled. For any other code, every field is left unchanged.
        Select Case Me.m_ModInstr.SlotA
            Case 4, 5
                Dim str As String
                ' The text holds the function as a 1-based number, so 1 is subtracted: text "3"
                ' gives TFxFunction 2. CShort throws if the text is not numeric.
                Me.TFxFunction = CShort(CManageAuxCommand.FindCommand(1700, ListCommand)) - 1
                Me.ImpGiroA = CShort(CManageAuxCommand.FindCommand(1701, ListCommand))
                str = CManageAuxCommand.FindCommand(1702, ListCommand)
                ' Only the last character is kept and turned into a 0-based index, so "r3" becomes
                ' "3" and then UnitaIngA 2. Because of this single-digit rule, the round trip with
                ' FillMapAux holds only for indices 0 to 8.
                str = str.Substring(str.Length - 1)
                Me.UnitaIngA = CShort(str) - 1

                str = CManageAuxCommand.FindCommand(1588, ListCommand)
                str = str.Substring(str.Length - 1)
                ' DigitalInFunction follows the same last-digit rule on command 1588, so "C2"
                ' gives 1.
                Me.DigitalInFunction = CShort(str) - 1


                ' Counter B settings are read only when the main module reports IsUDM60. Otherwise
                ' ImpGiroB and UnitaIngB keep their values.
                If Me.m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    Me.ImpGiroB = CShort(CManageAuxCommand.FindCommand(1703, ListCommand))
                    str = CManageAuxCommand.FindCommand(1704, ListCommand)
                    str = str.Substring(str.Length - 1)
                    Me.UnitaIngB = CShort(str) - 1
                End If
        End Select
    End Sub
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)

        ' Writes into fixed positions of ListCommand, so the list must already have at least 138
        ' entries. Each resource string serves as a format string that receives the value as
        ' argument 0.
        Select Case Me.m_ModInstr.SlotA
            Case 4, 5
                ' Adds 1 to return to the 1-based text form that GetMapAux expects. The format
                ' "#0" always prints at least one digit.
                ListCommand(2) = String.Format(CWelneRelGlobal.ResourcesString(1700), (Me.TFxFunction + 1).ToString("#0"))
                ListCommand(3) = String.Format(CWelneRelGlobal.ResourcesString(1701), Me.ImpGiroA.ToString("###0"))
                ' The prefix "r" is followed by the 1-based index: UnitaIngA 2 is written as "r3",
                ' which GetMapAux reads back as 2 from its last character.
                ListCommand(4) = String.Format(CWelneRelGlobal.ResourcesString(1702), "r" & (Me.UnitaIngA + 1).ToString("0"))

                ' Command 1588 sits at index 137 here but at index 88 in CRangeTRX. Both use the
                ' "C" prefix with a 1-based digit.
                ListCommand(137) = String.Format(CWelneRelGlobal.ResourcesString(1588), "C" & (Me.DigitalInFunction + 1).ToString("0"))

                ' Positions 5 and 6 are written only when IsUDM60 is true, the same condition
                ' GetMapAux uses when reading them.
                If Me.m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    ListCommand(5) = String.Format(CWelneRelGlobal.ResourcesString(1703), Me.ImpGiroB.ToString("###0"))
                    ListCommand(6) = String.Format(CWelneRelGlobal.ResourcesString(1704), "r" & (Me.UnitaIngB + 1).ToString("0"))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Appends to the base table a title, then label and value strings in alternating order. List
    ''' settings are shown through PrintListItem, given the option group name and how many options
    ''' it has.
    ''' </summary>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        Dim table As List(Of String) = MyBase.GetTableToPrint()
        table.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWRangeTF12.lblTitle.Text")))
        ' TFxFunction is printed from 11 options on IsUDM60 and from 7 otherwise. The counter
        ' codes 7 to 10 of SubInstrFunction therefore fall outside the smaller set.
        table.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmTFxFunction.Text"), PrintListItem("optTFxFunction", If(ModInstr.InstrBaseInfo.IsUDM60, 11, 7), TFxFunction),
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmCounterA.Text") & " - " & CWelneRelGlobal.ResourcesString("FWRangeTF12.Label5.Text"), ImpGiroA.ToString,
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmCounterA.Text") & " - " & CWelneRelGlobal.ResourcesString("FWRangeTF12.Label6.Text"), PrintListItem("optUnitaIng", 6, UnitaIngA),
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmCounterB.Text") & " - " & CWelneRelGlobal.ResourcesString("FWRangeTF12.Label2.Text"), ImpGiroB.ToString,
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmCounterB.Text") & " - " & CWelneRelGlobal.ResourcesString("FWRangeTF12.Label3.Text"), PrintListItem("optUnitaIng", 6, UnitaIngB),
            CWelneRelGlobal.ResourcesString("FWRangeTF12.frmDigitalInFunction.Text"), PrintListItem("optTF12DigInFunction", 5, DigitalInFunction)})

        Return table
    End Function
End Class
''' <summary>
''' Temperature input settings: probe type, range, cold-junction compensation mode with its fixed
''' temperature, and the digital input function. They are handled like CRangeTF12, but with three
''' memory maps for the Generic_TRX model and aux handling only for SlotA code 3.
''' </summary>
Public Class CRangeTRX
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ''' <summary>
    ''' ProbeSelect 0, 1 or 2 stands for tc, rtd or rESi through ConvProbeSelect. GetTableToPrint
    ''' uses it as an array index, so it must stay within that range when printing.
    ''' </summary>
    Private m_ProbeSelect As Short = 0
    ''' <summary>
    ''' CJC 0 is written as "Auto" in the aux commands and any other value as "nAn". GetMapAux reads
    ''' back 1 for any text but "Auto".
    ''' </summary>
    Private m_CJC As Short = 0
    Private m_DigitalInFunction As Short = 0
    ''' <summary>
    ''' TempCJC is printed only when CJC is 1.
    ''' </summary>
    Private m_TempCJC As Short = 0
    Private m_Range As Short = 0
    ''' <summary>
    ''' SetScaleLimit and both aux methods dereference this, so it must be assigned before they run.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing


    ''' <summary>
    ''' Three consecutive values start at &amp;HE001, and single values sit at &amp;HE058 and
    ''' &amp;HE06C, all for the Generic_TRX model.
    ''' </summary>
    Private m_MapE001_E003 As New CMemoryMap(&HE001US, 3, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TRX, 0)
    Private m_MapE058 As New CMemoryMap(&HE058US, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TRX, 0)
    Private m_MapE06C As New CMemoryMap(&HE06CUS, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TRX, 0)

    Public Sub New()
        MyBase.New("CRangeTRX")

        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)

        InitClass()
    End Sub
    Private Sub InitClass()
    End Sub


    Public Property ProbeSelect() As Short
        Get
            Return m_ProbeSelect
        End Get
        Set(ByVal value As Short)
            m_ProbeSelect = value
        End Set
    End Property
    Public Property CJC() As Short
        Get
            Return m_CJC
        End Get
        Set(ByVal value As Short)
            m_CJC = value
        End Set
    End Property
    Public Property TempCJC() As Short
        Get
            Return m_TempCJC
        End Get
        Set(ByVal value As Short)
            m_TempCJC = value
        End Set
    End Property
    Public Property DigitalInFunction() As Short
        Get
            Return m_DigitalInFunction
        End Get
        Set(ByVal value As Short)
            m_DigitalInFunction = value
        End Set
    End Property
    Public Property Range() As Short
        Get
            Return m_Range
        End Get
        Set(ByVal value As Short)
            m_Range = value
        End Set
    End Property
    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal value As CModInstr)
            m_ModInstr = value
        End Set
    End Property

    ''' <summary>
    ''' obj must be a CRangeTRX or the DirectCast throws. As in CRangeTF12, ModInstr is not copied.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        With DirectCast(obj, CRangeTRX)
            ' Copiatura delle proprietà tortalor classe
            .ProbeSelect = Me.ProbeSelect
            .CJC = Me.CJC
            .TempCJC = Me.TempCJC
            .DigitalInFunction = Me.DigitalInFunction
            .Range = Me.Range
        End With
    End Sub

    ''' <summary>
    ''' This class has a single scale, whose electrical limits come from Range and ProbeSelect.
    ''' </summary>
    Public Sub SetScaleLimit()
        Me.Scale.SetLimitiScalaElettrica(Me.m_ModInstr, Me.m_Range, Me.m_ProbeSelect)
    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)

        ProfileFile.SetValue(Me.ClassName, "m_ProbeSelect", Me.m_ProbeSelect)
        ProfileFile.SetValue(Me.ClassName, "m_CJC", Me.m_CJC)
        ProfileFile.SetValue(Me.ClassName, "m_TempCJC", Me.m_TempCJC)
        ProfileFile.SetValue(Me.ClassName, "m_DigitalInFunction", Me.m_DigitalInFunction)
        ProfileFile.SetValue(Me.ClassName, "m_Range", Me.m_Range)
    End Sub
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)

        ' Missing keys read as 0, which for ProbeSelect and CJC means a tc probe and Auto
        ' compensation.
        Me.m_ProbeSelect = ProfileFile.GetValue(Me.ClassName, "m_ProbeSelect", 0S)
        Me.m_CJC = ProfileFile.GetValue(Me.ClassName, "m_CJC", 0S)
        Me.m_TempCJC = ProfileFile.GetValue(Me.ClassName, "m_TempCJC", 0S)
        Me.m_DigitalInFunction = ProfileFile.GetValue(Me.ClassName, "m_DigitalInFunction", 0S)
        Me.m_Range = ProfileFile.GetValue(Me.ClassName, "m_Range", 0S)
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' As in CRangeTF12, the first row for IDProgramma is used, and Rows(0) throws if there is
        ' none.
        With DirectCast(My.DataBase.DBInstrConfig.AdapterManager.CRangeTRXTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CRangeTRXRow)
            ' Caricamento delle proprietà tortalor classe
            Me.ProbeSelect = .m_ProbeSelect
            Me.CJC = .m_CJC
            Me.TempCJC = .m_TempCJC
            Me.DigitalInFunction = .m_DigitalInFunction
            Me.Range = .m_Range
        End With
    End Sub
    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        Dim row As InstrProgramDataSet.CRangeTRXRow
        ' Same create-or-update scheme as in CRangeTF12: a single fresh row when creating, the
        ' existing first row otherwise, then Update at the end.
        If create Then
            row = My.DataBase.DBInstrConfig.CRangeTRX.NewCRangeTRXRow()

            My.DataBase.DBInstrConfig.CRangeTRX.Clear()

            row.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CRangeTRX.AddCRangeTRXRow(row)
        Else
            My.DataBase.DBInstrConfig.AdapterManager.CRangeTRXTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CRangeTRX, IDProgramma)

            row = DirectCast(My.DataBase.DBInstrConfig.CRangeTRX.Rows(0), InstrProgramDataSet.CRangeTRXRow)
        End If

        With row
            ' Salvataggio delle proprietà tortalor classe
            .m_ProbeSelect = Me.ProbeSelect
            .m_CJC = Me.CJC
            .m_TempCJC = Me.TempCJC
            .m_DigitalInFunction = Me.DigitalInFunction
            .m_Range = Me.Range
        End With

        My.DataBase.DBInstrConfig.AdapterManager.CRangeTRXTableAdapter.Update(My.DataBase.DBInstrConfig.CRangeTRX)
    End Sub

    ''' <summary>
    ''' Each of the three maps is checked separately, so an instrument may accept some and not
    ''' others. GetMap then decodes only the accepted ones.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        If ReadWriteMode = MemoryMapReadWrite.Read Then SetDefaultValue(ibi)

        If m_MapE001_E003.VerifyCompatibility(ibi) Then
            m_MapE001_E003.ValidMap = True
            ListMemoryMap.Add(m_MapE001_E003)
        End If
        If m_MapE058.VerifyCompatibility(ibi) Then
            m_MapE058.ValidMap = True
            ListMemoryMap.Add(m_MapE058)
        End If
        If m_MapE06C.VerifyCompatibility(ibi) Then
            m_MapE06C.ValidMap = True
            ListMemoryMap.Add(m_MapE06C)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)

        ' Range, ProbeSelect and CJC fill consecutive two-byte slots at offsets 0, 2 and 4, in the
        ' same order GetMap reads them.
        Array.Copy(BitConverter.GetBytes(Me.m_Range), 0, m_MapE001_E003.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_ProbeSelect), 0, m_MapE001_E003.MemoryMap, 2, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_CJC), 0, m_MapE001_E003.MemoryMap, 4, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_DigitalInFunction), 0, m_MapE058.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(Me.m_TempCJC), 0, m_MapE06C.MemoryMap, 0, 2)
    End Sub

    Public Sub GetMap() Implements IMemoryMap.GetMap
        Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)

        If m_MapE001_E003.ValidMap Then
            Me.m_Range = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 0)
            Me.m_ProbeSelect = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 2)
            Me.m_CJC = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 4)
        End If

        If m_MapE058.ValidMap Then
            Me.m_DigitalInFunction = BitConverter.ToInt16(m_MapE058.MemoryMap, 0)
        End If
        If m_MapE06C.ValidMap Then
            Me.m_TempCJC = BitConverter.ToInt16(m_MapE06C.MemoryMap, 0)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)

        Dim str As String
        ' Only SlotA code 3 is handled. Any other code leaves every field unchanged.
        Select Case Me.m_ModInstr.SlotA
            Case 3
                str = CManageAuxCommand.FindCommand(1600, ListCommand)
                ' The last character becomes a 0-based index, so "r4" gives Range 3.
                str = str.Substring(str.Length - 1)
                Me.Range = CShort(str) - 1
                ' Probe text that ConvProbeSelect does not recognise yields -1, which is outside
                ' the 0 to 2 range that GetTableToPrint needs.
                Me.ProbeSelect = ConvProbeSelect(CManageAuxCommand.FindCommand(1601, ListCommand))

                ' CJC starts at 1 and becomes 0 only when the text equals "Auto".
                Me.CJC = 1
                If CManageAuxCommand.FindCommand(1602, ListCommand) = "Auto" Then Me.CJC = 0

                str = CManageAuxCommand.FindCommand(1588, ListCommand)
                str = str.Substring(str.Length - 1)
                Me.DigitalInFunction = CShort(str) - 1

                ' TempCJC is taken as the plain number in command 1603, without the 1-based offset
                ' used for the other values.
                Me.TempCJC = CShort(CManageAuxCommand.FindCommand(1603, ListCommand))
        End Select
    End Sub
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)

        ' Indices 1, 2, 3, 88 and 108 must already exist in ListCommand.
        Select Case Me.m_ModInstr.SlotA
            Case 3
                ListCommand(1) = String.Format(CWelneRelGlobal.ResourcesString(1600), "r" & (Me.Range + 1).ToString("0"))
                ' CInt selects the Integer overload of ConvProbeSelect, which turns 0, 1 and 2
                ' into tc, rtd and rESi and anything else into an empty string.
                ListCommand(2) = String.Format(CWelneRelGlobal.ResourcesString(1601), ConvProbeSelect(CInt(Me.ProbeSelect)))
                ' IIf returns an Object, which String.Format accepts as its argument.
                ListCommand(3) = String.Format(CWelneRelGlobal.ResourcesString(1602), IIf(Me.CJC = 0, "Auto", "nAn"))

                ListCommand(88) = String.Format(CWelneRelGlobal.ResourcesString(1588), "C" & (Me.DigitalInFunction + 1).ToString("0"))
                ListCommand(108) = String.Format(CWelneRelGlobal.ResourcesString(1603), Me.TempCJC.ToString("#0"))
        End Select
    End Sub

    ''' <summary>
    ''' The two overloads are inverses for codes 0 to 2. The Integer one serves FillMapAux and the
    ''' String one serves GetMapAux, and each traces a message and returns a sentinel for any other
    ''' input.
    ''' </summary>
    Private Function ConvProbeSelect(ByVal code As Integer) As String
        Select Case code
            Case 0 '"tc - termocoppia"
                Return "tc"
            Case 1 ' "rtd - resistance temperature detector"
                Return "rtd"
            Case 2 '"rESi - resistenza"
                Return "rESi"
            Case Else
                System.Diagnostics.Trace.WriteLine("Valore di 'code' non previsto in ConvProbeSelect")
                Return ""
        End Select
    End Function
    Private Function ConvProbeSelect(ByVal text As String) As Short
        Select Case text
            Case "tc"
                Return 0 '"tc - termocoppia"
            Case "rtd"
                Return 1 ' "rtd - resistance temperature detector"
            Case "rESi"
                Return 2 '"rESi - resistenza"
            Case Else
                System.Diagnostics.Trace.WriteLine("Valore di 'text' non previsto in ConvProbeSelect")
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' The range title and its option group are picked by indexing three-element arrays with
    ''' ProbeSelect, so ProbeSelect 1 shows the RTD range list. The CJC row appends the scaled
    ''' TempCJC in °C only when CJC is 1.
    ''' </summary>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        Dim table As List(Of String) = MyBase.GetTableToPrint()
        table.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWRangeTRX.lblTitle.Text")))
        table.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWRangeTRX.frmProbeSelect.Text"), PrintListItem("optProbeSelect", 3, ProbeSelect),
            CWelneRelGlobal.ResourcesString("FWRangeTRX.frmCJC.Text"), PrintListItem("optCJC", 2, CJC) & If(CJC = 1, " " & PrintScaled(TempCJC, 5) & " °C", ""),
            CWelneRelGlobal.ResourcesString(New String() {"FWRangeTRX.frmRangeTC.Text", "FWRangeTRX.frmRangeRTD.Text", "FWRangeTRX.frmRangeRES.Text"}(ProbeSelect)), PrintListItem(New String() {"optRangeTC", "optRangeRTD", "optRangeRES"}(ProbeSelect), 6, Range),
            CWelneRelGlobal.ResourcesString("FWRangeTRX.frmDigitalInFunction.Text"), PrintListItem("optDigitalInFunction", 3, DigitalInFunction)})

        Return table
    End Function
End Class
