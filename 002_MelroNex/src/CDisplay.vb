' Holds the display settings of an instrument program (digit mode, colour code and password, all
' 16-bit) and moves them between a profile file, the instrument-program database, raw memory maps,
' auxiliary command strings and printable lines. Add runs first: it puts the memory maps that
' match the instrument model into the caller's list and flags them valid. FillMap then packs the
' fields into those buffers, and GetMap unpacks them, using the valid flags to choose the layout.
' GetMapAux and FillMapAux do the same over a list of command strings, choosing positions from
' ModInstr.SlotA, so ModInstr must be set before either runs.
Imports System
Imports System.IO
Imports System.Math
Imports System.Windows.Forms
Imports MelroNex.CDataWizard
Imports MelroNex.InstrProgramDataSet

''' <summary>
''' CDisplay
''' </summary>
''' <remarks></remarks>
Public Class CDisplay
    Inherits CScaleDataWizard
    Implements IMemoryMap
    '
    Private m_DisplayDigit As Int16 = 0
    ''' <summary>
    ''' Colour code: 0, 1 and 2 are the only values ConvDisplayColor turns into text, and a text it
    ''' does not recognise comes back as -1.
    ''' </summary>
    Private m_DisplayColor As Int16 = 0
    Private m_Password As Int16
    ''' <summary>
    ''' Supplies SlotA and InstrBaseInfo to the auxiliary-command methods; CopyTo, SaveData and the
    ''' database row do not carry it.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing
    '
    Private m_MapE000 As New CMemoryMap(&HE000, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    ''' <summary>
    ''' E000, E004 and E005 are all declared for the Generic_LSX_LSE_HSX_TRX_LSY model and hold
    ''' password, digit mode and colour; GetMap reads all three under E000's valid flag.
    ''' </summary>
    Private m_MapE004 As New CMemoryMap(&HE004, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    Private m_MapE005 As New CMemoryMap(&HE005, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    '
    Private m_Map2000 As New CMemoryMap(&H2000, 2, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' The TFX layout has no digit-mode slot: 2000 holds the password and 2002 the colour, so digit
    ''' mode is lost on that path.
    ''' </summary>
    Private m_Map2002 As New CMemoryMap(&H2002, 2, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    '
    ''' <summary>
    ''' Costruttore
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New("CDisplay")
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
    ''' DisplayDigit 
    ''' </summary>
    ''' <value>DisplayDigit </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DisplayDigit() As Int16
        Get
            Return m_DisplayDigit
        End Get
        Set(ByVal value As Int16)
            m_DisplayDigit = value
        End Set
    End Property
    ''' <summary>
    ''' DisplayColor 
    ''' </summary>
    ''' <value>DisplayColor </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DisplayColor() As Int16
        Get
            Return m_DisplayColor
        End Get
        Set(ByVal value As Int16)
            m_DisplayColor = value
        End Set
    End Property
    ''' <summary>
    ''' Password 
    ''' </summary>
    ''' <value>Password </value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Password() As Int16
        Get
            Return m_Password
        End Get
        Set(ByVal value As Int16)
            m_Password = value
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
        With DirectCast(obj, CDisplay)
            ' obj must be a CDisplay, or DirectCast throws; the base part has already been copied
            ' by this point.
            .DisplayDigit = DisplayDigit
            .DisplayColor = DisplayColor
            .Password = Password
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
        ProfileFile.SetValue(ClassName, "m_DisplayDigit", m_DisplayDigit)
        ProfileFile.SetValue(ClassName, "m_DisplayColor", m_DisplayColor)
        ' The key includes a trailing space and LoadData reads the same spelling, so the two
        ' strings must change together or saved passwords load as 0.
        ProfileFile.SetValue(ClassName, "m_Password ", m_Password)
    End Sub
    ''' <summary>
    ''' Carica dati da file
    ''' </summary>
    ''' <param name="ProfileFile"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        '
        m_DisplayDigit = ProfileFile.GetValue(ClassName, "m_DisplayDigit", CShort(0))
        m_DisplayColor = ProfileFile.GetValue(ClassName, "m_DisplayColor", CShort(0))
        m_Password = ProfileFile.GetValue(ClassName, "m_Password ", CShort(0))
    End Sub

    '
    ''' <summary>
    ''' LoadData dal database
    ''' </summary>
    ''' <param name="IDProgramma"></param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        ' The base part loads first; a row for IDProgramma must exist, because Rows(0) on an empty
        ' result throws before any field is set.
        MyBase.LoadDataFromDBInstr(IDProgramma)
        '
        Dim r As CDisplayRow = My.DataBase.DBInstrConfig.AdapterManager.CDisplayTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
        '
        With r
            DisplayDigit = .m_DisplayDigit
            DisplayColor = .m_DisplayColor
            Password = .m_Password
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
        Dim r As CDisplayRow
        ' A new row is built from the shared table's schema, and the table is then cleared, so
        ' Update sends only this program's insert. Clear drops rows without marking them deleted,
        ' so nothing is removed from the database.
        If create Then
            r = My.DataBase.DBInstrConfig.CDisplay.NewCDisplayRow
            '
            My.DataBase.DBInstrConfig.CDisplay.Clear()
            r.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CDisplay.AddCDisplayRow(r)
        Else
            ' Existing program: the shared table is refilled with that program's rows, and the
            ' first one is edited in place, so it must exist.
            My.DataBase.DBInstrConfig.AdapterManager.CDisplayTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CDisplay, IDProgramma)
            r = CType(My.DataBase.DBInstrConfig.CDisplay.Rows(0), CDisplayRow)
        End If
        '
        With r
            .m_DisplayDigit = DisplayDigit
            .m_DisplayColor = DisplayColor
            .m_Password = Password
        End With
        ' Update writes the single new or modified row held in the shared table.
        My.DataBase.DBInstrConfig.AdapterManager.CDisplayTableAdapter.Update(My.DataBase.DBInstrConfig.CDisplay)
        '
    End Sub

    ''' <summary>
    ''' collega la strutturacon la lista delle memorymap
    ''' </summary>
    ''' <param name="ListMemoryMap"></param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        ' SetDefaultValue runs only in Read mode. Each map whose model matches ibi is flagged
        ' valid and appended, so a CMemoryMap added to the list is the same one later filled or
        ' read by FillMap and GetMap.
        If ReadWriteMode = MemoryMapReadWrite.Read Then SetDefaultValue(ibi)
        '
        If m_MapE000.VerifyCompatibility(ibi) Then
            m_MapE000.ValidMap = True
            ListMemoryMap.Add(m_MapE000)
        End If
        '
        If m_MapE004.VerifyCompatibility(ibi) Then
            m_MapE004.ValidMap = True
            ListMemoryMap.Add(m_MapE004)
        End If
        '
        If m_MapE005.VerifyCompatibility(ibi) Then
            m_MapE005.ValidMap = True
            ListMemoryMap.Add(m_MapE005)
        End If
        '
        If m_Map2000.VerifyCompatibility(ibi) Then
            m_Map2000.ValidMap = True
            ListMemoryMap.Add(m_Map2000)
        End If
        '
        If m_Map2002.VerifyCompatibility(ibi) Then
            m_Map2002.ValidMap = True
            ListMemoryMap.Add(m_Map2002)
        End If
    End Sub
    ''' <summary>
    ''' codifica tabella nella memoria strumento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & Me.ClassName)
        '
        Array.Copy(BitConverter.GetBytes(m_Password), 0, m_MapE000.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_DisplayDigit), 0, m_MapE004.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_DisplayColor), 0, m_MapE005.MemoryMap, 0, 2)
        '
        Array.Copy(BitConverter.GetBytes(m_Password), 0, m_Map2000.MemoryMap, 0, 2)
        ' Bytes 2 and 3 are zeroed so the second half of each TFX entry never carries stale data.
        m_Map2000.MemoryMap(2) = 0
        m_Map2000.MemoryMap(3) = 0
        '
        Array.Copy(BitConverter.GetBytes(m_DisplayColor), 0, m_Map2002.MemoryMap, 0, 2)
        m_Map2002.MemoryMap(2) = 0
        m_Map2002.MemoryMap(3) = 0
    End Sub
    ''' <summary>
    ''' codifica memoria strumento nella tabella 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & Me.ClassName)
        '
        If m_MapE000.ValidMap Then
            m_Password = BitConverter.ToInt16(m_MapE000.MemoryMap, 0)
            m_DisplayDigit = BitConverter.ToInt16(m_MapE004.MemoryMap, 0)
            m_DisplayColor = BitConverter.ToInt16(m_MapE005.MemoryMap, 0)
        End If
        '
        If m_Map2000.ValidMap Then
            m_Password = BitConverter.ToInt16(m_Map2000.MemoryMap, 0)
            ' TFX has no digit-mode slot, so after a read digit mode is forced to 0 rather than
            ' left at a previous value.
            m_DisplayDigit = 0
            m_DisplayColor = BitConverter.ToInt16(m_Map2002.MemoryMap, 0)
        End If
    End Sub
    ''' <summary>
    ''' impostazione default
    ''' </summary>
    ''' <param name="ibi"></param>
    ''' <remarks></remarks>
    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)

    End Sub
    ''' <summary>
    ''' codifica memoria strumento nella tabella 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & Me.ClassName)
        ' Values come from the command strings found by number. Password relies on implicit
        ' string-to-Int16 conversion, so "0042" becomes 42, and a non-numeric text throws.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3 ' UDM10F/UDM11F/UDM12F/UDM20
                Password = CManageAuxCommand.FindCommand(1500, ListCommand)
                ' Digit mode is 1 unless command 1504 reads exactly "1999", the same text
                ' FillMapAux writes for mode 0.
                DisplayDigit = 1 : If CManageAuxCommand.FindCommand(1504, ListCommand) = "1999" Then DisplayDigit = 0
                ' FindCommand's text selects the String overload of ConvDisplayColor, so "orAn"
                ' becomes 1 and an unknown text becomes -1.
                DisplayColor = ConvDisplayColor(CManageAuxCommand.FindCommand(1505, ListCommand))
            Case 4, 5 ' UDM30/UDM40
                Password = CManageAuxCommand.FindCommand(1500, ListCommand)
                ' On slots 4 and 5, digit mode is left unchanged, and colour is read only on
                ' UDM40.
                If m_ModInstr.InstrBaseInfo.IsUDM40 Then DisplayColor = ConvDisplayColor(CManageAuxCommand.FindCommand(1505, ListCommand))
        End Select
    End Sub
    ''' <summary>
    ''' codifica tabella nella memoria strumento
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & Me.ClassName)
        '
        If m_ModInstr.InstrBaseInfo.IsUSC Then Exit Sub
        '
        Select Case m_ModInstr.SlotA
            ' Entries are written by index, so ListCommand must already hold at least 6 items here
            ' (2 on slots 4 and 5). Password 42 is written as "0042"; digit mode 0 gives "1999",
            ' and any other value gives "9990".
            Case 0, 1, 2, 3 ' UDM10F/UDM11F/UDM12F/UDM20
                '0000 - 1500
                ListCommand(0) = String.Format(CWelneRelGlobal.ResourcesString(1500), Password.ToString("0000"))
                '1999 - 1504
                ListCommand(4) = String.Format(CWelneRelGlobal.ResourcesString(1504), IIf(DisplayDigit = 0, "1999", "9990"))
                '-rEd - 1505
                ListCommand(5) = String.Format(CWelneRelGlobal.ResourcesString(1505), ConvDisplayColor(DisplayColor))
            ' On these slots the colour goes to position 1 instead of 5, and only for UDM40.
            Case 4, 5 ' UDM30/UDM40
                '0000 - 1500
                ListCommand(0) = String.Format(CWelneRelGlobal.ResourcesString(1500), Password.ToString("0000"))
                '-rEd - 1505
                If m_ModInstr.InstrBaseInfo.IsUDM40 Then ListCommand(1) = String.Format(CWelneRelGlobal.ResourcesString(1505), ConvDisplayColor(DisplayColor))
        End Select
    End Sub
    ''' <summary>
    ''' ConvDisplayColor (short --> string)
    ''' </summary>
    ''' <param name="code"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvDisplayColor(ByVal code As Integer) As String
        ' The Int16 DisplayColor widens to this Integer overload; a code outside 0 to 2, including
        ' the -1 from a failed parse, is logged and produces an empty text.
        Select Case code
            Case 0
                Return "rEd"
            Case 1
                Return "orAn"
            Case 2
                Return "GrEn"
            Case Else
                Trace.WriteLine("Valore di 'code' non previsto in ConvDisplayColor")
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' ConvDisplayColor (string --> short)
    ''' </summary>
    ''' <param name="text"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvDisplayColor(ByVal text As String) As Int16
        ' Matching is case-sensitive, so "RED" or "red" falls through to -1.
        Select Case text
            Case "rEd"
                Return 0
            Case "orAn"
                Return 1
            Case "GrEn"
                Return 2
            Case Else
                Trace.WriteLine("Valore di 'text' non previsto in ConvDisplayColor")
                Return -1
        End Select
    End Function
    ''' <summary>
    ''' GetTableToPrint
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        ' The rows follow the base rows. The 3 passed for colour matches the three codes
        ' ConvDisplayColor knows, and the password prints as a plain number without zero padding.
        GetTableToPrint = MyBase.GetTableToPrint()
        GetTableToPrint.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWDisplay.lblTitle.Text")))
        GetTableToPrint.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWDisplay.frmDisplayDigit.Text"), PrintListItem("optDisplayDigit", 2, DisplayDigit),
            CWelneRelGlobal.ResourcesString("FWDisplay.frmDisplayColor.Text"), PrintListItem("optDisplayColor", 3, DisplayColor),
            CWelneRelGlobal.ResourcesString("FWDisplay.frmPassword.Text"), Password.ToString})
    End Function
End Class
