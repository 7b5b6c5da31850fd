' Holds an instrument's range, measure type, integration time and digital-input function, and
' moves them between a profile file, the program database, two instrument memory areas and
' auxiliary text commands. Add registers the area at 0xE001 (three 16-bit values) and the one at
' 0xE058 (one value) when compatible. FillMap writes the fields into those shared buffers, and
' GetMap reads them back only for areas Add marked valid. GetMapAux and FillMapAux parse or build
' text commands, but only when the linked CModInstr has SlotA 0, 1 or 2. ModInstr must be set
' before SetScaleLimit, the aux methods or GetTableToPrint are called, and CopyTo does not copy
' it.
Imports System.BitConverter

''' <summary>
''' Integration time is kept as a flag plus a value: IntegrationTime 1 means IntTime applies, 0
''' means it is ignored and written to memory as the 999 marker.
''' </summary>
Public Class CRangeLSXHSX
    Inherits CScaleDataWizard
    Implements IMemoryMap

    'mapping proprietà serializzate
    Private m_MeasureType As Short = 0                                      'Campo Mapping della proprietà MeasureType
    ''' <summary>
    ''' 0 = off, 1 = IntTime in use; GetMap and GetMapAux set IntTime to 1000 whenever they clear
    ''' this flag.
    ''' </summary>
    Private m_IntegrationTime As Short = 0                                  'Campo Mapping della proprietà IntegrationTime
    Private m_DigitalInFunction As Short = 0                                'Campo Mapping della proprietà DigitalInFunction
    ''' <summary>
    ''' Written to the third memory word only when IntegrationTime is 1; in aux commands it appears
    ''' divided by 10.
    ''' </summary>
    Private m_IntTime As Short = 0                                          'Campo Mapping della proprietà IntTime
    ''' <summary>
    ''' Zero-based; aux commands carry it one higher, for example Range 2 ↔ r3.
    ''' </summary>
    Private m_Range As Short = 0                                            'Campo Mapping della proprietà Range
    ''' <summary>
    ''' Neither owned nor copied here; GetMapAux, FillMapAux, SetScaleLimit and GetTableToPrint
    ''' dereference it with no null check.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing                               'Puntatore all'oggetto Modello Strumento

    'definisco le compatibilità per la lettura scrittura della memory map
    Private m_MapE001_E003 As CMemoryMap = New CMemoryMap(
        &HE001US, 3S, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX, CByte(0))
    ''' <summary>
    ''' Each map object lives as long as this instance, and Add hands these same objects to the
    ''' caller's list, so FillMap and GetMap work on the buffers that list holds. The E058 area
    ''' holds only DigitalInFunction, at bytes 0-1.
    ''' </summary>
    Private m_MapE058 As CMemoryMap = New CMemoryMap(
        &HE058US, 1S, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX, CByte(0))

    Public Sub New()
        MyBase.New("CRangeLSXHSX")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
    End Sub

    Public Property MeasureType() As Short
        Get
            Return m_MeasureType
        End Get
        Set(ByVal Value As Short)
            m_MeasureType = Value
        End Set
    End Property

    Public Property IntegrationTime() As Short
        Get
            Return m_IntegrationTime
        End Get
        Set(ByVal Value As Short)
            m_IntegrationTime = Value
        End Set
    End Property

    Public Property IntTime() As Short
        Get
            Return m_IntTime
        End Get
        Set(ByVal Value As Short)
            m_IntTime = Value
        End Set
    End Property

    Public Property DigitalInFunction() As Short
        Get
            Return m_DigitalInFunction
        End Get
        Set(ByVal Value As Short)
            m_DigitalInFunction = Value
        End Set
    End Property

    Public Property Range() As Short
        Get
            Return m_Range
        End Get
        Set(ByVal Value As Short)
            m_Range = Value
        End Set
    End Property

    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal Value As CModInstr)
            m_ModInstr = Value
        End Set
    End Property

    ''' <summary>
    ''' ModInstr on the target is left untouched; obj must be a CRangeLSXHSX or the cast throws.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        'Copio le proprietà della classe base
        MyBase.CopyTo(obj)
        'Copio le proprietà della classe figlia
        With CType(obj, CRangeLSXHSX)
            .MeasureType = MeasureType
            .IntegrationTime = IntegrationTime
            .IntTime = IntTime
            .Range = Range
            .DigitalInFunction = DigitalInFunction
        End With
    End Sub

    Public Sub SetScaleLimit()
        ' Uses the current Range and MeasureType with the linked CModInstr, so changes made
        ' afterwards need another call.
        Scale.SetLimitiScalaElettrica(m_ModInstr, m_Range, m_MeasureType)
    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        ' Key names mirror LoadData, which loads a missing key as 0.
        ProfileFile.SetValue(Me.ClassName, "m_MeasureType", m_MeasureType)
        ProfileFile.SetValue(Me.ClassName, "m_IntegrationTime", m_IntegrationTime)
        ProfileFile.SetValue(Me.ClassName, "m_IntTime", m_IntTime)
        ProfileFile.SetValue(Me.ClassName, "m_Range", m_Range)
        ProfileFile.SetValue(Me.ClassName, "m_DigitalInFunction", m_DigitalInFunction)
    End Sub

    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        m_MeasureType = ProfileFile.GetValue(Me.ClassName, "m_MeasureType", 0S)
        m_IntegrationTime = ProfileFile.GetValue(Me.ClassName, "m_IntegrationTime", 0S)
        m_IntTime = ProfileFile.GetValue(Me.ClassName, "m_IntTime", 0S)
        m_Range = ProfileFile.GetValue(Me.ClassName, "m_Range", 0S)
        m_DigitalInFunction = ProfileFile.GetValue(Me.ClassName, "m_DigitalInFunction", 0S)
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)
        ' Reads the first row for IDProgramma; it throws when none exists.
        With CType(My.DataBase.DBInstrConfig.AdapterManager.CRangeLSXHSXTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CRangeLSXHSXRow)
            MeasureType = .m_MeasureType
            IntegrationTime = .m_IntegrationTime
            IntTime = .m_IntTime
            Range = .m_Range
            DigitalInFunction = .m_DigitalInFunction
        End With
    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)
        Dim temp As InstrProgramDataSet.CRangeLSXHSXRow
        If create Then
            ' Same pattern as in CModInstr: the row is created before Clear, so Update inserts
            ' only this row and deletes nothing.
            temp = My.DataBase.DBInstrConfig.CRangeLSXHSX.NewCRangeLSXHSXRow
            My.DataBase.DBInstrConfig.CRangeLSXHSX.Clear()
            temp.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CRangeLSXHSX.AddCRangeLSXHSXRow(temp)
        Else
            My.DataBase.DBInstrConfig.AdapterManager.CRangeLSXHSXTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CRangeLSXHSX, IDProgramma)
            temp = CType(My.DataBase.DBInstrConfig.CRangeLSXHSX.Rows(0), InstrProgramDataSet.CRangeLSXHSXRow)
        End If
        With temp
            .m_MeasureType = MeasureType
            .m_IntegrationTime = IntegrationTime
            .m_IntTime = IntTime
            .m_Range = Range
            .m_DigitalInFunction = DigitalInFunction
        End With
        My.DataBase.DBInstrConfig.AdapterManager.CRangeLSXHSXTableAdapter.Update(My.DataBase.DBInstrConfig.CRangeLSXHSX)
    End Sub

#Region " Implementazione IMemoryMap "
    ''' <summary>
    ''' Defaults are reset only when reading from the instrument. Each compatible map is then marked
    ''' valid and appended, while an incompatible map is not added and keeps its previous ValidMap
    ''' value.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        ' Scrivo i valori di default nella Map solo nella lettura da strumento
        If ReadWriteMode = MemoryMapReadWrite.Read Then
            SetDefaultValue(ibi)
        End If

        ' Verifico la compatibilita' della coppia indirizzo+strumento
        If m_MapE001_E003.VerifyCompatibility(ibi) Then
            ' Abilito la MemoryMap
            m_MapE001_E003.ValidMap = True
            ' Se compatibile aggiungo la memorymap a quelle valide nella lista ricevuta
            ListMemoryMap.Add(m_MapE001_E003)
        End If
        ' Verifico la compatibilita' della coppia indirizzo+strumento
        If m_MapE058.VerifyCompatibility(ibi) Then
            ' Abilito la MemoryMap
            m_MapE058.ValidMap = True
            ' Se compatibile aggiungo la memorymap a quelle valide nella lista ricevuta
            ListMemoryMap.Add(m_MapE058)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)
        ' Layout of the 0xE001 buffer: Range at bytes 0-1, MeasureType at 2-3 and the time at 4-5,
        ' each as GetBytes of a Short in the machine's byte order. The buffer must hold at least 6
        ' bytes or Array.Copy throws.
        Array.Copy(GetBytes(m_Range), 0, m_MapE001_E003.MemoryMap, 0, 2)
        Array.Copy(GetBytes(m_MeasureType), 0, m_MapE001_E003.MemoryMap, 2, 2)
        ' 999 marks integration off; with IntegrationTime 1 the real IntTime is written instead.
        Dim Temp As Short = 999
        If IntegrationTime = 1 Then
            Temp = m_IntTime
        End If
        Array.Copy(GetBytes(Temp), 0, m_MapE001_E003.MemoryMap, 4, 2)
        Array.Copy(GetBytes(m_DigitalInFunction), 0, m_MapE058.MemoryMap, 0, 2)
    End Sub

    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)
        ' Gestione Map E001
        If m_MapE001_E003.ValidMap Then
            Dim Temp As Short
            m_Range = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 0)
            m_MeasureType = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 2)
            Temp = BitConverter.ToInt16(m_MapE001_E003.MemoryMap, 4)
            ' 1000 or more counts as an active time; anything lower, including the 999 marker,
            ' means off with IntTime reset to 1000. Example: enabled IntTime 1500 reads back
            ' unchanged, but enabled IntTime 800 reads back as off with 1000.
            If Temp >= 1000 Then
                m_IntegrationTime = 1
                m_IntTime = Temp
            Else
                m_IntegrationTime = 0
                m_IntTime = 1000
            End If
        End If
        ' Gestione Map E058
        If m_MapE058.ValidMap Then
            m_DigitalInFunction = BitConverter.ToInt16(m_MapE058.MemoryMap, 0)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)
        Dim temp As String
        ' Only SlotA 0, 1 or 2 have these commands; any other code leaves every property
        ' unchanged.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2
                ' Command R
                temp = CManageAuxCommand.FindCommand(1501, ListCommand)
                ' Takes the last character as a 1-based digit, so a reply ending in 3 gives Range
                ' 2. An empty string makes Substring throw, and a non-digit makes CShort throw.
                temp = temp.Substring(temp.Length - 1)
                Range = CShort(temp) - 1
                MeasureType = 1                                                 'Assume media
                ' Any reply other than exactly trnS leaves MeasureType at 1.
                If CManageAuxCommand.FindCommand(1502, ListCommand) = "trnS" Then MeasureType = 0   'Trasparenza
                ' Command I
                temp = CManageAuxCommand.FindCommand(1503, ListCommand)
                ' The text 99.9 means integration off; any other text goes through NoDP before
                ' conversion.
                If temp = "99.9" Then
                    IntegrationTime = 0
                    IntTime = 1000
                Else
                    IntegrationTime = 1
                    IntTime = CShort(CManageAuxCommand.NoDP(temp))
                End If
                ' Command J
                temp = CManageAuxCommand.FindCommand(1588, ListCommand)
                temp = temp.Substring(temp.Length - 1)
                ' Same last-digit rule as Range, so C1 gives 0.
                DigitalInFunction = CShort(temp) - 1
        End Select
    End Sub

    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)
        ' Writes the fixed list positions 1, 2, 3 and 88, so ListCommand needs at least 89
        ' entries; other SlotA codes write nothing.
        Select Case m_ModInstr.SlotA
            ' Range and DigitalInFunction are sent one higher with a prefix, for example Range 2 →
            ' r3 and DigitalInFunction 0 → C1; GetMapAux reads only the last character, so they
            ' round-trip only while the value plus one is a single digit. IntTime goes out divided
            ' by 10 with one decimal, for example 1500 → 150.0, formatted in the current culture
            ' before CommaToDP.
            Case 0, 1, 2
                ' Command R
                ListCommand(1) = String.Format(CWelneRelGlobal.ResourcesString(1501), "r" & (Range + 1).ToString("0"))
                ' Command S
                ListCommand(2) = String.Format(CWelneRelGlobal.ResourcesString(1502), IIf(MeasureType = 0, "trnS", "dC"))
                ' Command I
                ListCommand(3) = String.Format(CWelneRelGlobal.ResourcesString(1503), IIf(IntegrationTime = 0, "99.9", CManageAuxCommand.CommaToDP((IntTime / 10).ToString("000.0"))))
                ' Command J
                ListCommand(88) = String.Format(CWelneRelGlobal.ResourcesString(1588), "C" & (DigitalInFunction + 1).ToString("0"))
        End Select
    End Sub
#End Region

    Public Overrides Function GetTableToPrint() As List(Of String)
        ' The range caption and option group switch between the HSX and LSX/LSE variants by
        ' ModInstr.InstrBaseInfo.IsHSX; IntTime is appended only when IntegrationTime is 1.
        Dim TableToPrint As List(Of String) = MyBase.GetTableToPrint()
        TableToPrint.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.lblTitle.Text")))
        TableToPrint.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.frmMeasureType.Text"), PrintListItem("optMeasureType", 2, MeasureType),
            CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.frmIntegrationTime.Text"), PrintListItem("optIntegrationTime", 2, IntegrationTime) & If(IntegrationTime = 1, " " & PrintScaled(IntTime, 4) & " mSec.", ""),
            If(ModInstr.InstrBaseInfo.IsHSX, CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.frmRangeHSX.Text"), CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.frmRangeLSXLSE.Text")), PrintListItem(If(ModInstr.InstrBaseInfo.IsHSX, "optRangeHSX", "optRangeLSXLSE"), 6, Range),
            CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.frmDigitalInFunction.Text"), PrintListItem("optDigitalInFunction", 3, DigitalInFunction)})

        Return TableToPrint
    End Function

End Class
