' Holds the two digital-filter settings of an instrument program, Campo and Coeff, and moves them
' between a profile file, the instrument-program database, raw memory maps, auxiliary command
' strings and printable lines. Add puts the compatible map into the caller's list and flags it
' valid: E051_E052 for the LSX family, 210A_210D for TFX. FillMap packs both values into that map,
' and GetMap reads them back from whichever map is valid. The auxiliary methods choose command
' positions and number formats from ModInstr.SlotA, and both they and the print table rely on
' Scale, so ModInstr must be set first.
Imports System
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Imports MelroNex.CDataWizard
Imports MelroNex.InstrProgramDataSet

''' <summary>
''' CFiltroDigitale
''' </summary>
''' <remarks></remarks>
Public Class CFiltroDigitale
    Inherits CScaleDataWizard
    Implements IMemoryMap
    '
    Private m_Campo As Int16 = 0
    ''' <summary>
    ''' Filter coefficient. It is stored and written as a plain integer, with no decimal-point
    ''' scaling on any path.
    ''' </summary>
    Private m_Coeff As Int16 = 0
    Private m_ModInstr As CModInstr = Nothing
    Private m_RangeTF12 As CRangeTF12 = Nothing
    '
    Private m_MapE051_E052 As New CMemoryMap(&HE051, 2, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    ''' <summary>
    ''' E051_E052 holds Campo at bytes 0–1 and Coeff at 2–3. 210A_210D spreads them to bytes 0–1 and
    ''' 4–5, leaving gaps.
    ''' </summary>
    Private m_Map210A_210D As New CMemoryMap(&H210A, 4, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    '
    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New("CFiltroDigitale")
        InitClass()
    End Sub
    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub
    ''' <summary>
    ''' InitClass
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitClass()

    End Sub
    ''' <summary>
    ''' SetLimitiCampo
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetLimitiCampo()
        ' Passes ModInstr to Scale so the Campo limits and decimal point match the instrument;
        ' ModInstr must be set, or it receives Nothing.
        Scale.SetLimitiCampoFiltroDigitale(m_ModInstr)
    End Sub
    ''' <summary>
    ''' Campo 
    ''' </summary>
    ''' <value>Campo </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Campo() As Int16
        Get
            Return m_Campo
        End Get
        Set(ByVal value As Int16)
            m_Campo = value
        End Set
    End Property
    ''' <summary>
    ''' Coeff 
    ''' </summary>
    ''' <value>Coeff </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Coeff() As Int16
        Get
            Return m_Coeff
        End Get
        Set(ByVal value As Int16)
            m_Coeff = value
        End Set
    End Property
    ''' <summary>
    ''' ModInstr 
    ''' </summary>
    ''' <value>ModInstr </value>
    ''' <returns></returns>
    ''' <remarks>Collegamento con tabella strumento</remarks>
    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal value As CModInstr)
            m_ModInstr = value
        End Set
    End Property
    ''' <summary>
    ''' Copia dati - substrato
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <remarks>Da sovrascrivere</remarks>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        '
        With DirectCast(obj, CFiltroDigitale)
            ' obj must be a CFiltroDigitale, or DirectCast throws; only Campo and Coeff are copied
            ' after the base part.
            .Campo = Campo
            .Coeff = Coeff
        End With
    End Sub
    ''' <summary>
    ''' Salva dati su file
    ''' </summary>
    ''' <param name="ProfileFile"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        '
        ProfileFile.SetValue(ClassName, "m_Campo", m_Campo)
        ProfileFile.SetValue(ClassName, "m_Coeff", m_Coeff)
    End Sub
    ''' <summary>
    ''' Carica dati da file
    ''' </summary>
    ''' <param name="ProfileFile"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        '
        m_Campo = ProfileFile.GetValue(ClassName, "m_Campo", CShort(0))
        m_Coeff = ProfileFile.GetValue(ClassName, "m_Coeff", CShort(0))
    End Sub
    '
    ''' <summary>
    ''' LoadData dal database
    ''' </summary>
    ''' <param name="IDProgramma"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        ' The base part loads first; a row for IDProgramma must exist, because Rows(0) on an empty
        ' result throws.
        MyBase.LoadDataFromDBInstr(IDProgramma)
        '
        Dim r As CFiltroDigitaleRow = My.DataBase.DBInstrConfig.AdapterManager.CFiltroDigitaleTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
        '
        With r
            Campo = .m_Campo
            Coeff = .m_Coeff
        End With
    End Sub
    ''' <summary>
    ''' SaveData sul database
    ''' </summary>
    ''' <param name="IDProgramma"></param>
    ''' <param name="create"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)
        '
        Dim r As CFiltroDigitaleRow
        ' The table is cleared after the new row is built, so Update inserts only this program's
        ' row; Clear does not mark rows deleted, so nothing is removed from the database.
        If create Then
            r = My.DataBase.DBInstrConfig.CFiltroDigitale.NewCFiltroDigitaleRow
            '
            My.DataBase.DBInstrConfig.CFiltroDigitale.Clear()
            r.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CFiltroDigitale.AddCFiltroDigitaleRow(r)
        Else
            My.DataBase.DBInstrConfig.AdapterManager.CFiltroDigitaleTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CFiltroDigitale, IDProgramma)
            ' Existing program: a row must exist. The first row is edited in place, and Update
            ' saves the change.
            r = My.DataBase.DBInstrConfig.CFiltroDigitale.Rows(0)
        End If
        '
        With r
            .m_Campo = Campo
            .m_Coeff = Coeff
        End With
        '
        My.DataBase.DBInstrConfig.AdapterManager.CFiltroDigitaleTableAdapter.Update(My.DataBase.DBInstrConfig.CFiltroDigitale)
    End Sub
    ''' <summary>
    ''' collega la strutturacon la lista delle memorymap
    ''' </summary>
    ''' <param name="ListMemoryMap"></param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        ' SetDefaultValue runs only in Read mode. Each map whose model matches ibi is flagged
        ' valid and appended, so the list holds the same objects FillMap and GetMap later use.
        If ReadWriteMode = MemoryMapReadWrite.Read Then SetDefaultValue(ibi)
        '
        If m_MapE051_E052.VerifyCompatibility(ibi) Then
            m_MapE051_E052.ValidMap = True
            ListMemoryMap.Add(m_MapE051_E052)
        End If
        '
        If m_Map210A_210D.VerifyCompatibility(ibi) Then
            m_Map210A_210D.ValidMap = True
            ListMemoryMap.Add(m_Map210A_210D)
        End If
    End Sub
    ''' <summary>
    ''' codifica tabella nella memoria strumento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & Me.ClassName)
        '
        Array.Copy(BitConverter.GetBytes(m_Campo), 0, m_MapE051_E052.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_Coeff), 0, m_MapE051_E052.MemoryMap, 2, 2)
        '
        Array.Clear(m_Map210A_210D.MemoryMap, 0, m_Map210A_210D.MemoryMap.Length)
        Array.Copy(BitConverter.GetBytes(m_Campo), 0, m_Map210A_210D.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_Coeff), 0, m_Map210A_210D.MemoryMap, 4, 2)
    End Sub
    ''' <summary>
    ''' codifica memoria strumento nella tabella 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & Me.ClassName)
        '
        If m_MapE051_E052.ValidMap Then
            ' Offsets mirror FillMap: 0 for Campo, 2 for Coeff.
            m_Campo = BitConverter.ToInt16(m_MapE051_E052.MemoryMap, 0)
            m_Coeff = BitConverter.ToInt16(m_MapE051_E052.MemoryMap, 2)
        End If
        '
        If m_Map210A_210D.ValidMap Then
            ' Runs after the E-series block, so if both maps were valid these values win. Coeff is
            ' read from offset 4 to match FillMap.
            m_Campo = BitConverter.ToInt16(m_Map210A_210D.MemoryMap, 0)
            m_Coeff = BitConverter.ToInt16(m_Map210A_210D.MemoryMap, 4)
        End If
    End Sub
    ''' <summary>
    ''' impostazione default
    ''' </summary>
    ''' <param name="ibi"></param>
    ''' <remarks></remarks>
    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
        '
    End Sub
    ''' <summary>
    ''' codifica memoria strumento nella tabella 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & Me.ClassName)
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 4, 5, 6
                ' Campo's text passes through NoDP before the implicit conversion to Int16; Coeff
                ' converts straight from its text, and a non-numeric value throws.
                Campo = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1581, ListCommand))
                Coeff = CManageAuxCommand.FindCommand(1582, ListCommand)
        End Select
    End Sub
    ''' <summary>
    ''' codifica tabella nella memoria strumento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & Me.ClassName)
        '
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 6
                ' 9990 - 1581
                Dim FloatToIntDPScale As New CFloatToIntDPScale(4)
                FloatToIntDPScale.IntDPScale(Campo, Scale.DigitalPointScalaDisplay)
                ListCommand(81) = String.Format(CWelneRelGlobal.ResourcesString(1581), CManageAuxCommand.CommaToDP(FloatToIntDPScale.ToString))
                ' 00 - 1582
                ListCommand(82) = String.Format(CWelneRelGlobal.ResourcesString(1582), Format(Coeff, "#0"))
            ' Slots 4 and 5 treat Campo as tenths: 25 becomes 2.5, shown as "2.5", and 5 shows as
            ' "0.5" because the format keeps one integer digit. ToString follows the current
            ' culture, so the separator may be a comma before CommaToDP. ListCommand needs at
            ' least 135 items here.
            Case 4, 5
                ' 9999 - 1581
                ListCommand(133) = String.Format(CWelneRelGlobal.ResourcesString(1581), CManageAuxCommand.CommaToDP((Campo * 0.1).ToString("##0.0")))
                ' 2 - 1582
                ListCommand(134) = String.Format(CWelneRelGlobal.ResourcesString(1582), Coeff.ToString("#0"))
        End Select
    End Sub
    ''' <summary>
    ''' GetTableToPrint
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        GetTableToPrint = MyBase.GetTableToPrint()
        GetTableToPrint.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWFiltroDigitale.lblTitle.Text")))
        ' Campo as FWFiltroDigitale shows it, with the decimal point its limits give.
        SetLimitiCampo()
        ' Campo prints through PrintScaled with the decimal point set by SetLimitiCampo just
        ' above; Coeff prints as a plain integer.
        GetTableToPrint.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWFiltroDigitale.Label4.Text"), PrintScaled(Campo, Scale.DPCampoFiltroDigitale),
            CWelneRelGlobal.ResourcesString("FWFiltroDigitale.Label5.Text"), Coeff.ToString})
    End Function
End Class
