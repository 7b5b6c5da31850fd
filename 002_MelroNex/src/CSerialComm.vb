' Holds a serial port's network address and baud-rate code, and moves them between a profile file,
' the instrument program database, instrument memory words and auxiliary text commands. Add
' registers the memory-map pairs that are compatible with the instrument and flags them valid.
' FillMap then writes both values into the map buffers, and GetMap reads them back only from the
' pairs flagged valid. GetMapAux and FillMapAux exchange the values through an indexed command
' list, with the two ConvBaudRate overloads translating between the numeric code and its text
' form. ModInstr must be assigned before either Aux method is called.
Imports System.Data.Common
Imports System.Xml.Serialization
Imports System.Diagnostics

Public Class CSerialComm
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ''' <summary>
    ''' Persisted under the key "m_NetworkAdd" in both the profile and the database row.
    ''' </summary>
    Private m_NetworkAdd As Short = 0
    ''' <summary>
    ''' Baud rate kept as a code from 0 to 3, matching the ConvBaudRate tables; it becomes -1 when
    ''' GetMapAux meets unrecognised text.
    ''' </summary>
    Private m_BaudRate As Short = 0
    ''' <summary>
    ''' Dereferenced without a check in GetMapAux and FillMapAux, which read its InstrBaseInfo and
    ''' SlotA.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing

    'Memory map for
    'PN modules
    Private m_MapE056 As New CMemoryMap(&HE056US, 1S, MemoryMapReadWrite.ReadWrite, CType(16383S, CInstrBaseInfo.MainModuleModel), CByte(0))
    ''' <summary>
    ''' E056 and E057 form a pair: only E056 is tested for compatibility in Add, and E057 is added
    ''' to the list with it.
    ''' </summary>
    Private m_MapE057 As New CMemoryMap(&HE057US, 1S, MemoryMapReadWrite.ReadWrite, CType(16383S, CInstrBaseInfo.MainModuleModel), CByte(0))
    'DG9 modules
    Private m_Map210E As New CMemoryMap(&H210ES, 1S, MemoryMapReadWrite.ReadWrite, CType(20479S, CInstrBaseInfo.MainModuleModel), CByte(0))
    ''' <summary>
    ''' Same pairing as E056/E057, for the other module model; 210E decides whether 2110 is added
    ''' too.
    ''' </summary>
    Private m_Map2110 As New CMemoryMap(&H2110S, 1S, MemoryMapReadWrite.ReadWrite, CType(20479S, CInstrBaseInfo.MainModuleModel), CByte(0))

    Public Sub New()
        MyBase.New("CSerialComm")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
    End Sub

    Public Property NetworkAdd As Short
        Get
            Return m_NetworkAdd
        End Get
        Set(ByVal value As Short)
            m_NetworkAdd = value
        End Set
    End Property

    Public Property BaudRate As Short
        Get
            Return m_BaudRate
        End Get
        Set(ByVal value As Short)
            m_BaudRate = value
        End Set
    End Property

    Public Property ModInstr As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal value As CModInstr)
            m_ModInstr = value
        End Set
    End Property

    ''' <summary>
    ''' obj must be a CSerialComm or DirectCast throws; only the two persisted values are copied
    ''' here.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        Dim objD As CSerialComm = DirectCast(obj, CSerialComm)

        With objD
            .NetworkAdd = NetworkAdd
            .BaudRate = BaudRate
        End With

    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        ProfileFile.SetValue(ClassName, "m_NetworkAdd", m_NetworkAdd)
        ProfileFile.SetValue(ClassName, "m_BaudRate", m_BaudRate)
    End Sub

    ''' <summary>
    ''' A missing key leaves the value at 0, so address 0 and baud code 0 are the defaults.
    ''' </summary>
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        m_NetworkAdd = ProfileFile.GetValue(ClassName, "m_NetworkAdd", CShort(0))
        m_BaudRate = ProfileFile.GetValue(ClassName, "m_BaudRate", CShort(0))
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' Takes the first row returned for the program, so at least one CSerialComm row must exist
        ' for IDProgramma or Rows(0) throws.
        With CType(My.DataBase.DBInstrConfig.AdapterManager.CSerialCommTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CSerialCommRow)
            Me.NetworkAdd = .m_NetworkAdd
            Me.BaudRate = .m_BaudRate
        End With
    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        Dim rowInstr As InstrProgramDataSet.CSerialCommRow
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        ' Create path: the row is built from the table, the table is emptied in memory, and then
        ' the row is added, so Update sends only this new row as an insert.
        If create Then
            rowInstr = My.DataBase.DBInstrConfig.CSerialComm.NewCSerialCommRow
            My.DataBase.DBInstrConfig.CSerialComm.Clear()
            rowInstr.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CSerialComm.AddCSerialCommRow(rowInstr)
        Else
            ' Edit path: reloads the program's existing row into the shared table and modifies it,
            ' so Update sends an update instead.
            My.DataBase.DBInstrConfig.AdapterManager.CSerialCommTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CSerialComm, IDProgramma)
            rowInstr = CType(My.DataBase.DBInstrConfig.CSerialComm.Rows(0), InstrProgramDataSet.CSerialCommRow)
        End If

        With rowInstr
            .m_NetworkAdd = Me.NetworkAdd
            .m_BaudRate = Me.BaudRate
        End With

        My.DataBase.DBInstrConfig.AdapterManager.CSerialCommTableAdapter.Update(My.DataBase.DBInstrConfig.CSerialComm)
    End Sub

    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        ' In Read mode, defaults are applied before the maps are registered.
        If ReadWriteMode = MemoryMapReadWrite.Read Then
            SetDefaultValue(ibi)
        End If

        ' A pair is added only when the instrument info passes the model check, and ValidMap is
        ' set so that GetMap will read from it.
        If m_MapE056.VerifyCompatibility(ibi) Then
            m_MapE056.ValidMap = True
            ListMemoryMap.Add(m_MapE056)
            ListMemoryMap.Add(m_MapE057)
        End If

        If m_Map210E.VerifyCompatibility(ibi) Then
            m_Map210E.ValidMap = True
            ListMemoryMap.Add(m_Map210E)
            ListMemoryMap.Add(m_Map2110)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & Me.ClassName)

        ' GetBytes on a Short yields two bytes in machine order, e.g. address 5 gives 05 00 on a
        ' little-endian host. All four buffers are written whether or not their pair was
        ' registered.
        Array.Copy(BitConverter.GetBytes(m_NetworkAdd), 0, m_MapE056.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_BaudRate), 0, m_MapE057.MemoryMap, 0, 2)

        Array.Copy(BitConverter.GetBytes(m_NetworkAdd), 0, m_Map210E.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_BaudRate), 0, m_Map2110.MemoryMap, 0, 2)
    End Sub

    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & Me.ClassName)

        ' If both pairs are valid, the 210E/2110 pair is read second and its values win.
        If m_MapE056.ValidMap Then
            m_NetworkAdd = BitConverter.ToInt16(m_MapE056.MemoryMap, 0)
            m_BaudRate = BitConverter.ToInt16(m_MapE057.MemoryMap, 0)
        End If

        If m_Map210E.ValidMap Then
            m_NetworkAdd = BitConverter.ToInt16(m_Map210E.MemoryMap, 0)
            m_BaudRate = BitConverter.ToInt16(m_Map2110.MemoryMap, 0)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & Me.ClassName)

        ' Nothing is read unless the instrument has an RS485 or an RS232 port.
        If Not (m_ModInstr.InstrBaseInfo.IsPresentRS485 Or m_ModInstr.InstrBaseInfo.IsPresentRS232) Then Return

        ' Slots 0 to 6 read command 1586 as the address and 1587 as baud text, e.g. "19.2" becomes
        ' code 2; any other slot leaves both values unchanged.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 4, 5, 6
                NetworkAdd = CType(CManageAuxCommand.FindCommand(1586, ListCommand), Short)
                BaudRate = ConvBaudRate(CManageAuxCommand.FindCommand(1587, ListCommand))
            Case Else
        End Select
    End Sub

    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & Me.ClassName)

        If Not (m_ModInstr.InstrBaseInfo.IsPresentRS485 Or m_ModInstr.InstrBaseInfo.IsPresentRS232) Then Return

        Select Case m_ModInstr.SlotA
            ' The slot chooses where the commands go: slots 0-3 and 6 use list entries 86/87,
            ' slots 4-5 use 135/136. The list must already hold those indices.
            Case 0, 1, 2, 3, 6
                ' "##0" prints an address of 0 as "0" and 12 as "12".
                ListCommand(86) = String.Format(CWelneRelGlobal.ResourcesString(1586), NetworkAdd.ToString("##0"))
                ' Code 1 is written as "9.6"; a code outside 0-3 gives an empty string and a trace
                ' message.
                ListCommand(87) = String.Format(CWelneRelGlobal.ResourcesString(1587), ConvBaudRate(CInt(BaudRate)))
            Case 4, 5
                ListCommand(135) = String.Format(CWelneRelGlobal.ResourcesString(1586), NetworkAdd.ToString("##0"))
                ListCommand(136) = String.Format(CWelneRelGlobal.ResourcesString(1587), ConvBaudRate(CInt(BaudRate)))
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Code-to-text direction, the inverse of the String overload below.
    ''' </summary>
    Private Function ConvBaudRate(ByVal code As Integer) As String
        Select Case code
            Case 0 : Return "4.8"
            Case 1 : Return "9.6"
            Case 2 : Return "19.2"
            Case 3 : Return "38.4"
            Case Else
                Trace.WriteLine("Valore di 'code' non previsto in ConvBaudRate")
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Text-to-code direction; an unmatched string returns -1 after a trace message.
    ''' </summary>
    Private Function ConvBaudRate(ByVal text As String) As Short
        Select Case text
            Case "4.8" : Return 0
            Case "9.6" : Return 1
            Case "19.2" : Return 2
            Case "38.4" : Return 3
            Case Else
                Trace.WriteLine("Valore di 'text' non previsto in ConvBaudRate")
                Return -1
        End Select
    End Function

    Public Overrides Function GetTableToPrint() As List(Of String)
        Dim ListCommand As List(Of String)

        ' The base lines come first, then this section's title and two label/value pairs.
        ListCommand = MyBase.GetTableToPrint()
        ListCommand.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWSerialComm.lblTitle.Text")))
        ' PrintListItem is given the option group name, the count 4 matching the four baud codes,
        ' and the current code.
        ListCommand.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWSerialComm.frmRS485NetwokAdd.Text"), NetworkAdd.ToString,
            CWelneRelGlobal.ResourcesString("FWSerialComm.frmRS485BaudRate.Text"), PrintListItem("optRS485BaudRate", 4, BaudRate)})

        Return ListCommand
    End Function
End Class 'CSerialComm
