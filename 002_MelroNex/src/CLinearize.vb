''' <summary>
''' Holds a linearization table of a segment count plus 16 input/output coordinate pairs, and moves
''' it between a profile file, the instrument configuration database, two instrument memory maps, a
''' list of auxiliary text commands and a printable table. The ClassName given to the constructor
''' picks the channel. "CLinearize" reads the Scale settings and maps the table at &amp;H202C, while
''' other names mostly read ScaleB and map it at &amp;H206E, and only "CLinearizeB" selects database
''' id 2. Add registers the compatible maps, then FillMap encodes the fields into their buffers and
''' GetMap decodes them back. GetMapAux, FillMapAux and GetTableToPrint dereference ModInstr, so it
''' must be assigned before they run.
''' </summary>
Public Class CLinearize
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ''' <summary>
    ''' Count of segments in use. FillMapAux and GetTableToPrint loop from 0 to NumSpezzate - 1 over
    ''' the 16-entry arrays, so it is expected to stay between 0 and 16, and zero emits no points.
    ''' </summary>
    Private m_NumSpezzate As Short = 0
    ''' <summary>
    ''' Input (X) coordinate of each breakpoint. The bound of 15 gives 16 entries, indexed 0..15 by
    ''' every loop in the class.
    ''' </summary>
    Private m_CoordinateIn(15) As Integer
    ''' <summary>
    ''' Output (Y) coordinate paired by index with m_CoordinateIn.
    ''' </summary>
    Private m_CoordinateOut(15) As Integer

    ''' <summary>
    ''' Starts as Nothing; the aux-command and print methods read SlotA and InstrBaseInfo from it.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing

    ' - Interface IMemoryMap

    Private m_MapE00C_E02C As New CMemoryMap(&HE00C, 33, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)

    ' - Interface IMemoryMap

    Private m_MapLinearizeA_LinearizeF As CMemoryMap

    Public Sub New()
        MyBase.New("CLinearize")
        InitClass()
    End Sub

    ''' <summary>
    ''' The base constructor must receive className before InitClass runs, because InitMemoryMap
    ''' branches on ClassName to choose the map address.
    ''' </summary>
    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
        InitMemoryMap()
    End Sub

    Public Property NumSpezzate() As Short
        Get
            Return m_NumSpezzate
        End Get
        Set(ByVal Value As Short)
            m_NumSpezzate = Value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so obj(i) reads input coordinate i; an index outside 0..15 throws.
    ''' </summary>
    Default Public Property CoordinateIn(ByVal index As Integer) As Integer
        Get
            Return m_CoordinateIn(index)
        End Get
        Set(ByVal Value As Integer)
            m_CoordinateIn(index) = Value
        End Set
    End Property
    Public Property CoordinateOut(ByVal index As Integer) As Integer
        Get
            Return m_CoordinateOut(index)
        End Get
        Set(ByVal Value As Integer)
            m_CoordinateOut(index) = Value
        End Set
    End Property

    ''' <summary>
    ''' True when the display scale runs downward, for example start 100 and end 0. "CLinearize"
    ''' checks Scale, and any other ClassName checks ScaleB.
    ''' </summary>
    Public ReadOnly Property ScalaInvertita() As Boolean
        Get
            If ClassName = "CLinearize" Then
                Return Scale.FineScalaDisplay < Scale.InizioScalaDisplay
            Else
                Return ScaleB.FineScalaDisplay < ScaleB.InizioScalaDisplay
            End If
        End Get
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
    ''' obj must be a CLinearize or derived type, since CType throws otherwise. All 16 pairs are
    ''' copied whatever NumSpezzate holds.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)

        MyBase.CopyTo(obj)
        Dim tObj As CLinearize = CType(obj, CLinearize)

        With tObj
            .NumSpezzate = NumSpezzate
            '
            For I As Integer = 0 To 15
                .CoordinateIn(I) = CoordinateIn(I)
                .CoordinateOut(I) = CoordinateOut(I)
            Next I

        End With

    End Sub

    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)

        MyBase.SaveData(ProfileFile)

        ' Keys sit under the ClassName section, so the two channels can share one profile without
        ' clashing.
        ProfileFile.SetValue(ClassName, "m_NumSpezzate", m_NumSpezzate)

        For I As Integer = 0 To 15
            ' Keys run from "m_CoordinateIn00" to "m_CoordinateIn15"; the "00" format keeps them
            ' two digits wide.
            ProfileFile.SetValue(ClassName, String.Format("m_CoordinateIn{0}", I.ToString("00")), m_CoordinateIn(I))
            ProfileFile.SetValue(ClassName, String.Format("m_CoordinateOut{0}", I.ToString("00")), m_CoordinateOut(I))
        Next I
    End Sub
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)

        MyBase.LoadData(ProfileFile)

        ' Missing entries fall back to 0, so an old profile loads as an empty table.
        m_NumSpezzate = ProfileFile.GetValue(ClassName, "m_NumSpezzate", CShort(0))

        For I As Integer = 0 To 15
            m_CoordinateIn(I) = ProfileFile.GetValue(ClassName, String.Format("m_CoordinateIn{0}", I.ToString("00")), 0)
            m_CoordinateOut(I) = ProfileFile.GetValue(ClassName, String.Format("m_CoordinateOut{0}", I.ToString("00")), 0)
        Next I

    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' Database row kind 1 is the default channel; only the exact name "CLinearizeB" selects
        ' row kind 2.
        Dim ckid As Short = 1
        If ClassName = "CLinearizeB" Then ckid = 2
        Dim drClass = My.DataBase.DBInstrConfig.GetGenericRowCLinearize(ckid, IDProgramma)
        With drClass
            NumSpezzate = !m_NumSpezzate
            For I As Integer = 0 To 15
                ' Column names match the profile key names, for example "m_CoordinateOut07".
                CoordinateIn(I) = drClass(String.Format("m_CoordinateIn{0}", I.ToString("00")))
                CoordinateOut(I) = drClass(String.Format("m_CoordinateOut{0}", I.ToString("00")))
            Next I
        End With

    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        Dim ckid As Short = 1
        If ClassName = "CLinearizeB" Then ckid = 2

        Dim drClass As DataRow
        ' On create a fresh row is made and tied to the program id; otherwise the existing row is
        ' fetched. Either way the fields are written and the row is passed to
        ' UpdateGenericRowCLinearize.
        If create Then
            drClass = My.DataBase.DBInstrConfig.NewGenericRowCLinearize(ckid)
            drClass("IDProgramma") = IDProgramma
        Else
            drClass = My.DataBase.DBInstrConfig.GetGenericRowCLinearize(ckid, IDProgramma)
        End If
        With drClass
            !m_NumSpezzate = NumSpezzate
            For I As Integer = 0 To 15
                drClass(String.Format("m_CoordinateIn{0}", I.ToString("00"))) = CoordinateIn(I)
                drClass(String.Format("m_CoordinateOut{0}", I.ToString("00"))) = CoordinateOut(I)
            Next I
        End With

        My.DataBase.DBInstrConfig.UpdateGenericRowCLinearize(ckid, drClass)
    End Sub

    Private Sub InitMemoryMap()
        ' Channel A maps its table at &H202C and any other name at &H206E, both for Generic_TFX
        ' instruments.
        If ClassName = "CLinearize" Then
            m_MapLinearizeA_LinearizeF = New CMemoryMap(&H202C, 66, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
        Else
            m_MapLinearizeA_LinearizeF = New CMemoryMap(&H206E, 66, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
        End If
    End Sub

    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add

        ' SetDefaultValue has an empty body, so Read mode adds nothing here beyond the map
        ' registration below.
        If ReadWriteMode = MemoryMapReadWrite.Read Then
            SetDefaultValue(ibi)
        End If

        ' The &HE00C map is registered only for "CLinearize". Setting ValidMap is what later makes
        ' GetMap decode that buffer.
        If m_MapE00C_E02C.VerifyCompatibility(ibi) And ClassName = "CLinearize" Then

            ' Destinazione per lettura e scrittura
            m_MapE00C_E02C.ValidMap = True
            ListMemoryMap.Add(m_MapE00C_E02C)
        End If
        If m_MapLinearizeA_LinearizeF.VerifyCompatibility(ibi) Then

            ' Destinazione per lettura e scrittura
            m_MapLinearizeA_LinearizeF.ValidMap = True
            ListMemoryMap.Add(m_MapLinearizeA_LinearizeF)
        End If
    End Sub

    Public Sub FillMap() Implements IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)

        Array.Copy(BitConverter.GetBytes(m_NumSpezzate), 0, m_MapE00C_E02C.MemoryMap, 0, 2)

        For I As Integer = 0 To 15
            ' For example, I = 3 puts the input in bytes 14-15 and the output in bytes 16-17, and
            ' pair 15's output ends at byte 65. Both buffers are filled whether or not their map
            ' was registered.
            Array.Copy(BitConverter.GetBytes(m_CoordinateIn(I)), 0, m_MapE00C_E02C.MemoryMap, 2 + I * 4, 2)
            Array.Copy(BitConverter.GetBytes(m_CoordinateOut(I)), 0, m_MapE00C_E02C.MemoryMap, 4 + I * 4, 2)
        Next

        ' Scrittura Linearizzazione UDM60
        Array.Copy(BitConverter.GetBytes(m_NumSpezzate), 0, m_MapLinearizeA_LinearizeF.MemoryMap, 0, 2)
        'Byte 2 e 3 riservati ai PacketOffset: devono essere posti a zero prima tortalor scrittura
        m_MapLinearizeA_LinearizeF.MemoryMap(2) = &H0
        m_MapLinearizeA_LinearizeF.MemoryMap(3) = &H0
        For I As Integer = 0 To 15
            Array.Copy(BitConverter.GetBytes(m_CoordinateIn(I)), 0, m_MapLinearizeA_LinearizeF.MemoryMap, 4 + I * 8, 4)
            Array.Copy(BitConverter.GetBytes(m_CoordinateOut(I)), 0, m_MapLinearizeA_LinearizeF.MemoryMap, 8 + I * 8, 4)
        Next

    End Sub
    Public Sub GetMap() Implements IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)

        If m_MapE00C_E02C.ValidMap Then
            ' ToInt16 sign-extends into the Integer fields, so the bytes FF FF decode as -1.
            m_NumSpezzate = BitConverter.ToInt16(m_MapE00C_E02C.MemoryMap, 0)
            For I As Integer = 0 To 15
                m_CoordinateIn(I) = BitConverter.ToInt16(m_MapE00C_E02C.MemoryMap, 2 + I * 4)
                m_CoordinateOut(I) = BitConverter.ToInt16(m_MapE00C_E02C.MemoryMap, 4 + I * 4)
            Next I
        End If

        ' When both maps are valid, this block runs second and its 32-bit values replace the ones
        ' decoded above.
        If m_MapLinearizeA_LinearizeF.ValidMap Then
            m_NumSpezzate = BitConverter.ToInt16(m_MapLinearizeA_LinearizeF.MemoryMap, 0)
            For I As Integer = 0 To 15
                m_CoordinateIn(I) = BitConverter.ToInt32(m_MapLinearizeA_LinearizeF.MemoryMap, 4 + I * 8)
                m_CoordinateOut(I) = BitConverter.ToInt32(m_MapLinearizeA_LinearizeF.MemoryMap, 8 + I * 8)
            Next I
        End If

    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)

    End Sub

    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)

        ' Each slot group checks a fixed list position for the enable line, the resource text
        ' formatted with "YES". Values are read only when it matches exactly.
        Select Case m_ModInstr.SlotA
            Case CModInstr.Slot.S_UDM10, CModInstr.Slot.S_UDM11, CModInstr.Slot.S_UDMH2O, CModInstr.Slot.S_BMT10
                If ClassName = "CLinearize" Then
                    ' The first slot group handles only channel A; any other ClassName gets no
                    ' values here.
                    If ListCommand(11) = String.Format(CWelneRelGlobal.ResourcesString(1511), "YES") Then
                        ' - Linearize n.
                        NumSpezzate = CManageAuxCommand.FindCommand(1512, ListCommand)
                        For I As Integer = 0 To 15
                            ' - Linearize nX input.
                            CoordinateIn(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1513 + I * 2, ListCommand))
                            ' - Linearize nY output.
                            CoordinateOut(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1514 + I * 2, ListCommand))
                        Next
                    End If
                End If
            Case CModInstr.Slot.S_UDM20, CModInstr.Slot.B
                If ClassName = "CLinearize" Then
                    If ListCommand(21) = String.Format(CWelneRelGlobal.ResourcesString(1717), "YES") Then
                        ' - Linearize n.
                        NumSpezzate = CManageAuxCommand.FindCommand(1718, ListCommand)
                        For I As Integer = 0 To 15
                            ' - Linearize nX input.
                            CoordinateIn(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1719 + I * 2, ListCommand))
                            ' - Linearize nY output.
                            CoordinateOut(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1720 + I * 2, ListCommand))
                        Next
                    End If
                Else
                    ' Channel B under UDM20/B uses list position 55 and resource ids from 1751.
                    If ListCommand(55) = String.Format(CWelneRelGlobal.ResourcesString(1751), "YES") Then
                        ' - Linearize n.
                        NumSpezzate = CManageAuxCommand.FindCommand(1752, ListCommand)
                        For I As Integer = 0 To 15
                            ' - Linearize nX input.
                            CoordinateIn(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1753 + I * 2, ListCommand))
                            ' - Linearize nY output.
                            CoordinateOut(I) = CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1754 + I * 2, ListCommand))
                        Next
                    End If
                End If
        End Select

    End Sub

    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)

        ' A list position equals its resource id minus a fixed offset: 1500 in the first group
        ' (1512 goes to item 12) and 1696 in the second (1718 to item 22, 1752 to item 56).
        Select Case m_ModInstr.SlotA
            Case CModInstr.Slot.S_UDM10, CModInstr.Slot.S_UDM11, CModInstr.Slot.S_UDMH2O, CModInstr.Slot.S_BMT10
                If ClassName = "CLinearize" Then
                    If ListCommand(11) = String.Format(CWelneRelGlobal.ResourcesString(1511), "YES") Then
                        ' This group always formats with 4 digits, unlike the UDM20/B branch.
                        Dim lSoluz As New CFloatToIntDPScale(4)
                        ' - Linearize n.
                        ListCommand.Item(12) = String.Format(CWelneRelGlobal.ResourcesString(1512), NumSpezzate.ToString("#0"))
                        ' Only the first NumSpezzate pairs are written, and items for later points
                        ' keep their previous text.
                        For I As Integer = 0 To NumSpezzate - 1
                            ' - Linearize nX input.
                            lSoluz.IntDPScale(CoordinateIn(I), Scale.DigitalPointScalaElettricaImpostata)
                            ListCommand.Item(13 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1513 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                            ' - Linearize nY output.
                            lSoluz.IntDPScale(CoordinateOut(I), Scale.DigitalPointScalaDisplay)
                            ListCommand.Item(14 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1514 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                        Next
                    End If
                End If
            Case CModInstr.Slot.S_UDM20, CModInstr.Slot.B          'Strumento B
                Dim lSoluz As CFloatToIntDPScale
                ' UDM60 instruments get 6-digit formatting, all others 4.
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    lSoluz = New CFloatToIntDPScale(6)
                Else
                    lSoluz = New CFloatToIntDPScale(4)
                End If

                If ClassName = "CLinearize" Then
                    If ListCommand(21) = String.Format(CWelneRelGlobal.ResourcesString(1717), "YES") Then
                        ' - Linearize n.
                        ListCommand.Item(22) = String.Format(CWelneRelGlobal.ResourcesString(1718), NumSpezzate.ToString("#0"))
                        For I As Integer = 0 To NumSpezzate - 1
                            ' - Linearize nX input.
                            lSoluz.IntDPScale(CoordinateIn(I), Scale.DigitalPointScalaElettricaImpostata)
                            ListCommand.Item(23 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1719 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                            ' - Linearize nY output.
                            lSoluz.IntDPScale(CoordinateOut(I), Scale.DigitalPointScalaDisplay)
                            ListCommand.Item(24 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1720 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                        Next
                    End If
                Else
                    If ListCommand(55) = String.Format(CWelneRelGlobal.ResourcesString(1751), "YES") Then
                        ' - Linearize n.
                        ListCommand.Item(56) = String.Format(CWelneRelGlobal.ResourcesString(1752), NumSpezzate.ToString("#0"))
                        ' For example, channel B with I = 2 writes the input to item 61 using
                        ' resource 1757 and the output to item 62 using 1758.
                        For I As Integer = 0 To NumSpezzate - 1
                            ' - Linearize nX input.
                            lSoluz.IntDPScale(CoordinateIn(I), ScaleB.DigitalPointScalaElettricaImpostata)
                            ListCommand.Item(57 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1753 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                            ' - Linearize nY output.
                            lSoluz.IntDPScale(CoordinateOut(I), ScaleB.DigitalPointScalaDisplay)
                            ListCommand.Item(58 + I * 2) = String.Format(CWelneRelGlobal.ResourcesString(1754 + I * 2), CManageAuxCommand.CommaToDP(lSoluz.ToString))
                        Next
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The segment count, then each point as FWLinearize's boxes show it: the input on the electric
    ''' scale, the output on the display scale.
    ''' </summary>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        Dim tmpList = MyBase.GetTableToPrint()
        ' The title suffix is empty for channel A and the "tmCanaleF" caption for any other name.
        tmpList.AddRange(PrintTableTitle(String.Format(CWelneRelGlobal.ResourcesString("tmCaptionLinearize"), If(ClassName = "CLinearize", "", CWelneRelGlobal.ResourcesString("tmCanaleF")))))
        tmpList.AddRange(New String() {CWelneRelGlobal.ResourcesString("FWLinearize.Label5.Text"), NumSpezzate.ToString})
        ' ScaleB is used only for a UDM60 with ClassName "CLinearizeB"; every other case,
        ' including channel B on other models, formats with Scale.
        Dim scala As CScaleMisuraDisplay = If(ModInstr.InstrBaseInfo.IsUDM60 AndAlso ClassName = "CLinearizeB", ScaleB, Scale)
        Dim digit4or6 As Integer = If(ModInstr.InstrBaseInfo.IsUDM60, 6, 4)
        ' Each used segment adds two label/value pairs, and the labels are numbered from 1.
        For i As Integer = 0 To NumSpezzate - 1
            tmpList.AddRange(New String() {String.Format("{0} {1}", CWelneRelGlobal.ResourcesString("FWLinearize.Label1.Text"), i + 1), PrintScaled(CoordinateIn(i), scala.DigitalPointScalaElettricaImpostata, digit4or6), _
                                           String.Format("{0} {1}", CWelneRelGlobal.ResourcesString("FWLinearize.Label2.Text"), i + 1), PrintScaled(CoordinateOut(i), scala.DigitalPointScalaDisplay, digit4or6)})
        Next

        Return tmpList
    End Function

End Class
