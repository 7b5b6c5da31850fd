' Keeps the analog output settings (channel, minimum and maximum output, signal type) and moves
' them between a profile file, the instrument configuration database, two instrument memory blocks
' and a list of auxiliary command strings. Add picks which memory blocks suit the instrument and
' flags them valid. FillMap encodes the fields into both byte buffers, while GetMap decodes only
' the flagged ones, so Add must run before GetMap. GetMapAux and FillMapAux read the module held
' in ModInstr, which must be set first, and act only when the instrument reports an analog output.
' Every persistence override lets the base class handle its data before this class's fields.
Imports MelroNex.CWelneRelGlobal
Imports MelroNex.CManageAuxCommand

Public Class CAnalogOut : Inherits CScaleDataWizard : Implements IMemoryMap
#Region " Member variables "
    Private m_Channel As Short = 0
    Private m_MinOut As Short = 0
    Private m_MaxOut As Short = 0
    Private m_TypeSignalOut As Short = 0
    ''' <summary>
    ''' Supplies the instrument info and slot used by GetMapAux and FillMapAux, which use it with no
    ''' null check, so it must be assigned before either is called.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing
    Private m_RangeTF12 As CRangeTF12 = Nothing

    'Costruzione tortalor mappa di memoria 
    ' E053=MinOut (2 byte)
    ' E054=MaxOut (2 byte)
    ' E055=Tipo (2 byte)
    ' 2102=CH.x<CR> (2 byte) 0x0000 (2 byte)
    ' 2103=MinOut (2 byte)
    ' 2104=MaxOut (2 byte)
    ' 2105=TipoSegnale (2 byte)
    '***************************************************************************
    Private m_MapE053_E055 As New CMemoryMap(&HE053US, 3, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    ''' <summary>
    ''' Block of 8 entries used only for the Generic_TFX model; FillMap puts each value at byte
    ''' offsets 0, 4, 8 and 12, so a value fills the first two bytes of a four-byte slot.
    ''' </summary>
    Private m_Map2102_2109 As New CMemoryMap(&H2102, 8, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New("CAnalogOut")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()

    End Sub
#End Region

#Region " Properties "

    Public Property Channel() As Short
        Get
            Return m_Channel
        End Get
        Set(ByVal value As Short)
            m_Channel = value
        End Set
    End Property

    Public Property MinOut() As Short
        Get
            Return m_MinOut
        End Get
        Set(ByVal value As Short)
            m_MinOut = value
        End Set
    End Property

    Public Property MaxOut() As Short
        Get
            Return m_MaxOut
        End Get
        Set(ByVal value As Short)
            m_MaxOut = value
        End Set
    End Property

    Public Property TypeSignalOut() As Short
        Get
            Return m_TypeSignalOut
        End Get
        Set(ByVal value As Short)
            m_TypeSignalOut = value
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

    Public Property RangeTF12() As CRangeTF12
        Get
            Return m_RangeTF12
        End Get
        Set(ByVal value As CRangeTF12)
            m_RangeTF12 = value
        End Set
    End Property
#End Region

#Region " Public method "

    ''' <summary>
    ''' Only the four setting values are copied; ModInstr and RangeTF12 stay as they were on the
    ''' target, and obj must really be a CAnalogOut or the conversion fails.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        Dim cTarget As CAnalogOut = obj
        With cTarget
            .Channel = Channel
            .MinOut = MinOut
            .MaxOut = MaxOut
            .TypeSignalOut = TypeSignalOut
        End With
    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)

        ProfileFile.SetValue(ClassName, "m_Channel", m_Channel)
        ProfileFile.SetValue(ClassName, "m_MinOut", m_MinOut)
        ProfileFile.SetValue(ClassName, "m_MaxOut", m_MaxOut)
        ' The key ends with a space, and LoadData reads the same spelling; changing one without
        ' the other makes the saved signal type load as 0.
        ProfileFile.SetValue(ClassName, "m_TypeSignalOut ", m_TypeSignalOut)
    End Sub

    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)

        ' Any missing key falls back to 0.
        m_Channel = ProfileFile.GetValue(ClassName, "m_Channel", CShort(0))
        m_MinOut = ProfileFile.GetValue(ClassName, "m_MinOut", CShort(0))
        m_MaxOut = ProfileFile.GetValue(ClassName, "m_MaxOut", CShort(0))
        m_TypeSignalOut = ProfileFile.GetValue(ClassName, "m_TypeSignalOut ", CShort(0))
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' Only the first row for the program is used; if the query returns no rows, Rows(0)
        ' throws.
        Dim dr As InstrProgramDataSet.CAnalogOutRow = My.DataBase.DBInstrConfig.AdapterManager.CAnalogOutTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0)
        With dr
            Me.Channel = .m_Channel
            Me.MinOut = .m_MinOut
            Me.MaxOut = .m_MaxOut
            Me.TypeSignalOut = .m_TypeSignalOut
        End With

    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        Dim dr As InstrProgramDataSet.CAnalogOutRow
        If create Then
            dr = My.DataBase.DBInstrConfig.CAnalogOut.NewCAnalogOutRow
            ' Emptying the shared in-memory table before adding the new row means the following
            ' Update inserts just this record.
            My.DataBase.DBInstrConfig.CAnalogOut.Clear()
            dr.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CAnalogOut.AddCAnalogOutRow(dr)
        Else
            ' For an existing program the stored record is loaded into the same shared table and
            ' its first row is edited in place.
            My.DataBase.DBInstrConfig.AdapterManager.CAnalogOutTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CAnalogOut, IDProgramma)
            dr = My.DataBase.DBInstrConfig.CAnalogOut.Rows(0)
        End If
        With dr
            .m_Channel = Me.Channel
            .m_MinOut = Me.MinOut
            .m_MaxOut = Me.MaxOut
            .m_TypeSignalOut = Me.TypeSignalOut
        End With
        ' Update writes the added or modified row back through the table adapter.
        My.DataBase.DBInstrConfig.AdapterManager.CAnalogOutTableAdapter.Update(My.DataBase.DBInstrConfig.CAnalogOut)
    End Sub

    ''' <summary>
    ''' Aggiunge la tabella in lista giusta
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        'In READ mode devo mettere per forza default: per l'US non posso recuperare nessuno degli elementi tortalor tabella
        If ReadWriteMode = MemoryMapReadWrite.Read Then Me.SetDefaultValue(ibi)
        ' A block joins the list only if VerifyCompatibility accepts the instrument info; the
        ' ValidMap flag set here is what GetMap later checks.
        If m_MapE053_E055.VerifyCompatibility(ibi) Then
            m_MapE053_E055.ValidMap = True
            ListMemoryMap.Add(m_MapE053_E055)
        End If
        If m_Map2102_2109.VerifyCompatibility(ibi) Then
            m_Map2102_2109.ValidMap = True
            ListMemoryMap.Add(m_Map2102_2109)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & Me.ClassName)
        ' BitConverter turns each Short into two bytes in the platform's byte order; in this block
        ' the three values sit side by side at offsets 0, 2 and 4.
        Array.Copy(BitConverter.GetBytes(m_MinOut), 0, m_MapE053_E055.MemoryMap, 0, 2)			    '//E053=MinOut (2 byte)
        Array.Copy(BitConverter.GetBytes(m_MaxOut), 0, m_MapE053_E055.MemoryMap, 2, 2)			    '//E054=MaxOut (2 byte)	   
        Array.Copy(BitConverter.GetBytes(m_TypeSignalOut), 0, m_MapE053_E055.MemoryMap, 4, 2)	    '//E055=Tipo (2 byte)
        ' Zeroing the whole buffer first makes the two bytes after each value, and every byte past
        ' offset 13, go out as zero.
        Array.Clear(m_Map2102_2109.MemoryMap, 0, m_Map2102_2109.MemoryMap.Length)
        Array.Copy(BitConverter.GetBytes(m_Channel), 0, m_Map2102_2109.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_MinOut), 0, m_Map2102_2109.MemoryMap, 4, 2)    '//2103=MinOut (2 byte)
        Array.Copy(BitConverter.GetBytes(m_MaxOut), 0, m_Map2102_2109.MemoryMap, 8, 2)    '//2104=MaxOut (2 byte)
        Array.Copy(BitConverter.GetBytes(m_TypeSignalOut), 0, m_Map2102_2109.MemoryMap, 12, 2)  '//2105=TipoSegnale (2 byte)
    End Sub

    ''' <summary>
    ''' Decodes only the blocks that Add flagged as valid; the other fields keep their current
    ''' values.
    ''' </summary>
    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & Me.ClassName)
        If m_MapE053_E055.ValidMap Then
            Me.m_MinOut = BitConverter.ToInt16(m_MapE053_E055.MemoryMap, 0)
            Me.m_MaxOut = BitConverter.ToInt16(m_MapE053_E055.MemoryMap, 2)
            Me.m_TypeSignalOut = BitConverter.ToInt16(m_MapE053_E055.MemoryMap, 4)
        End If
        ' Runs after the E053 block, so if both blocks were valid the values from this block would
        ' win for MinOut, MaxOut and TypeSignalOut.
        If m_Map2102_2109.ValidMap Then
            ' Channel exists only in this block; when only the E053 block is valid, Channel keeps
            ' its previous value.
            Me.m_Channel = BitConverter.ToInt16(m_Map2102_2109.MemoryMap, 0)
            Me.m_MinOut = BitConverter.ToInt16(m_Map2102_2109.MemoryMap, 4)
            Me.m_MaxOut = BitConverter.ToInt16(m_Map2102_2109.MemoryMap, 8)
            Me.m_TypeSignalOut = BitConverter.ToInt16(m_Map2102_2109.MemoryMap, 12)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)

    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & Me.ClassName)
        ' With no analog output present, the method returns and leaves all fields unchanged.
        If Not m_ModInstr.InstrBaseInfo.IsPresentAV Then Exit Sub
        ' Slots outside 0 to 6 also leave every field unchanged.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 4, 5, 6
                Me.MinOut = NoDP(FindCommand(1583, ListCommand))
                Me.MaxOut = NoDP(FindCommand(1584, ListCommand))
                ' The signal type is 1 unless command 1585 reads exactly "U", which gives 0, so
                ' any other text reads as 1.
                Me.TypeSignalOut = 1
                If FindCommand(1585, ListCommand) = "U" Then Me.TypeSignalOut = 0
                'UDM60
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    ' Channel is refreshed only on UDM60 instruments: 0 unless command 1795 reads
                    ' "Ch.F", which gives 1.
                    Me.Channel = 0
                    If FindCommand(1795, ListCommand) = "Ch.F" Then Me.Channel = 1
                End If
        End Select
    End Sub

    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & Me.ClassName)
        If Not m_ModInstr.InstrBaseInfo.IsPresentAV Then Exit Sub
        ' Slots 0 to 3 and 6 write list positions 83 to 85, and slots 4 and 5 write positions 129
        ' to 132. These are indexer assignments, so the list must already hold those positions or
        ' an ArgumentOutOfRangeException is raised.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 6
                ' Stored values are tenths: MinOut 40 becomes 4.0, formatted with at least one
                ' integer digit and one decimal using the current culture's separator, then passed
                ' through CommaToDP and placed into the template from ResourcesString(1583).
                ListCommand(83) = String.Format(ResourcesString(1583), CommaToDP((Me.MinOut * 0.1).ToString("##0.0")))
                ListCommand(84) = String.Format(ResourcesString(1584), CommaToDP((Me.MaxOut * 0.1).ToString("##0.0")))
                ' Type 0 is written as "U" and any other value as "A", which matches GetMapAux
                ' reading only "U" as 0.
                ListCommand(85) = String.Format(ResourcesString(1585), IIf(Me.TypeSignalOut = 0, "U", "A"))
            Case 4, 5
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    ' Channel 0 is written as "Ch.A" and any other value as "Ch.F", which matches
                    ' GetMapAux reading "Ch.F" back as 1.
                    ListCommand(129) = String.Format(ResourcesString(1795), IIf(Me.Channel = 0, "Ch.A", "Ch.F"))
                End If
                ListCommand(130) = String.Format(ResourcesString(1583), CommaToDP((Me.MinOut * 0.1).ToString("##0.0")))
                ListCommand(131) = String.Format(ResourcesString(1584), CommaToDP((Me.MaxOut * 0.1).ToString("##0.0")))
                ListCommand(132) = String.Format(ResourcesString(1585), IIf(Me.TypeSignalOut = 0, "U", "A"))
        End Select
    End Sub

    Public Overrides Function GetTableToPrint() As List(Of String)
        Dim sCmd As List(Of String) = MyBase.GetTableToPrint()
        sCmd.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWAnalogOut.lblTitle.Text")))
        ' After the base table and a title, each setting is added as a caption string followed by
        ' its printed value, in display order.
        sCmd.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWAnalogOut.frmChannel.Text"), PrintListItem("optChannel", 2, Channel),
            CWelneRelGlobal.ResourcesString("FWAnalogOut.Label1.Text"), PrintScaled(MinOut, 4),
            CWelneRelGlobal.ResourcesString("FWAnalogOut.Label2.Text"), PrintScaled(MaxOut, 4),
            CWelneRelGlobal.ResourcesString("FWAnalogOut.frmTypeSignalOut.Text"), PrintListItem("optTypeSignalOut", 2, TypeSignalOut)})
        Return sCmd
    End Function
#End Region

End Class
