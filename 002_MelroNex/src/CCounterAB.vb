' Holds the settings of a two-counter function (counter A, counter B and an electric scale) and
' moves them between the profile file, the instrument-program database, binary instrument memory
' and a list of text commands. RangeTF12.TFxFunction decides which blocks are used: Counter_A only
' A, Counter_B only B, and F_Counter_A or F_Counter_B both counters plus the electric scale. Add
' must run before FillMap or GetMap, because it marks the compatible maps valid and those two
' methods touch only valid maps. ModInstr and RangeTF12 are set from outside and must not be
' Nothing before the scale, map, aux or print methods run. In instrument memory every digital
' point is kept as 5 minus the property value.
Imports System

Public Class CCounterAB
    Inherits CScaleDataWizard
    Implements IMemoryMap

#Region "Dichiarazione variabili e costanti"

    'Properties phisical
    Private m_ElectricDigitalPoint As Integer = 5
    ''' <summary>
    ''' Raw integer limits of the electric scale, with the decimal position given by
    ''' m_ElectricDigitalPoint, as PrintScaled and IntDPScale pair them; FillMap writes them
    ''' unchanged at byte offsets 4 and 8 of the 200E map.
    ''' </summary>
    Private m_MinElectricScale As Integer
    Private m_MaxElectricScale As Integer

    ''' <summary>
    ''' Starts at 5, which FillMap encodes as 5 - 5 = 0; LoadData instead falls back to 0 when its
    ''' key is missing from the profile.
    ''' </summary>
    Private m_MeasureDigitalPointCounterA As Integer = 5

    ''' <summary>
    ''' Counter A's pulse weight as a raw integer scaled by m_CounterADigitalPoint; written
    ''' unchanged at offset 4 of the 201A map, while the digital point goes to offset 0 as 5 minus
    ''' its value.
    ''' </summary>
    Private m_CounterAPulseWeight As Integer
    Private m_CounterADigitalPoint As Integer

    Private m_MeasureDigitalPointCounterB As Integer = 5

    Private m_CounterBPulseWeight As Integer
    Private m_CounterBDigitalPoint As Integer

    'Usef for get value
    Private m_ModInstr As CModInstr = Nothing
    ''' <summary>
    ''' Both references start as Nothing and are assigned only through their properties; TFxFunction
    ''' on m_RangeTF12 chooses which maps, display scales, aux commands and print rows are used.
    ''' </summary>
    Private m_RangeTF12 As CRangeTF12 = Nothing

    'Memory Map of selrct info
    Private m_Map200E_2013 As CMemoryMap = New CMemoryMap(&H200E, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' Each map spans six addresses from its base, matching the range in its name; this one carries
    ''' counter A's pulse-weight digital point, pulse weight and measure digital point.
    ''' </summary>
    Private m_Map201A_201F As CMemoryMap = New CMemoryMap(&H201A, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' Counter B's block, laid out like counter A's: pulse-weight digital point, pulse weight and
    ''' measure digital point at byte offsets 0, 4 and 8.
    ''' </summary>
    Private m_Map2024_2029 As CMemoryMap = New CMemoryMap(&H2024, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)

#End Region

#Region "Metodi Pubblici"

    Sub New()
        ' The default constructor fixes the class name to "CCounterAB"; the overload lets a caller
        ' give another name to the base.
        MyBase.New("CCounterAB")
        Call InitClass()
    End Sub
    Sub New(ByVal className As String)
        MyBase.New(className)
        Call InitClass()
    End Sub

    Private Sub InitClass()
    End Sub

#Region "Sottoprogramma Properties and Method"

    ''' <summary>
    ''' Hands the current module and function to both base-class scales so each can set its own
    ''' measure limits; ModInstr and RangeTF12 must be assigned first.
    ''' </summary>
    Public Sub SetLimitiScalaMisura()
        Scale.SetLimitiScalaMisura(m_ModInstr, m_RangeTF12.TFxFunction)
        ScaleB.SetLimitiScalaMisura(m_ModInstr, m_RangeTF12.TFxFunction)
    End Sub

#End Region

#Region "Properties Electric"
    ''' <summary>
    ''' The setters here and below store values with no range check; FillMap later writes 5 minus
    ''' each digital point, so a digital point of 7 reaches memory as -2.
    ''' </summary>
    Public Property ElectricDigitalPoint() As Integer
        Get
            Return m_ElectricDigitalPoint
        End Get
        Set(ByVal Value As Integer)
            m_ElectricDigitalPoint = Value
        End Set
    End Property

    Public Property MinElectricScale() As Integer
        Get
            Return m_MinElectricScale
        End Get
        Set(ByVal Value As Integer)
            m_MinElectricScale = Value
        End Set
    End Property

    Public Property MaxElectricScale() As Integer
        Get
            Return m_MaxElectricScale
        End Get
        Set(ByVal Value As Integer)
            m_MaxElectricScale = Value
        End Set
    End Property

#End Region

#Region "Properties Configuration CounterAB"

    Public Property MeasureDigitalPointCounterA() As Integer
        Get
            Return m_MeasureDigitalPointCounterA
        End Get
        Set(ByVal Value As Integer)
            m_MeasureDigitalPointCounterA = Value
        End Set
    End Property
    Public Property CounterAPulseWeight() As Integer
        Get
            Return m_CounterAPulseWeight
        End Get
        Set(ByVal Value As Integer)
            m_CounterAPulseWeight = Value
        End Set
    End Property

    Public Property CounterADigitalPoint() As Integer
        Get
            Return m_CounterADigitalPoint
        End Get
        Set(ByVal Value As Integer)
            m_CounterADigitalPoint = Value
        End Set
    End Property
    Public Property MeasureDigitalPointCounterB() As Integer
        Get
            Return m_MeasureDigitalPointCounterB
        End Get
        Set(ByVal Value As Integer)
            m_MeasureDigitalPointCounterB = Value
        End Set
    End Property

    Public Property CounterBPulseWeight() As Integer
        Get
            Return m_CounterBPulseWeight
        End Get
        Set(ByVal Value As Integer)
            m_CounterBPulseWeight = Value
        End Set
    End Property

    Public Property CounterBDigitalPoint() As Integer
        Get
            Return m_CounterBDigitalPoint
        End Get
        Set(ByVal Value As Integer)
            m_CounterBDigitalPoint = Value
        End Set
    End Property

#End Region

#Region "Properties And Method"

    ''' <summary>
    ''' Must be set before GetMapAux, FillMapAux and SetLimitiScalaMisura, which read InstrBaseInfo
    ''' and SlotA from it.
    ''' </summary>
    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal Value As CModInstr)
            m_ModInstr = Value
        End Set
    End Property

    Public Property RangeTF12() As CRangeTF12
        Get
            Return m_RangeTF12
        End Get
        Set(ByVal Value As CRangeTF12)
            m_RangeTF12 = Value
        End Set
    End Property

    Public Sub SetDisplayScale()
        ' Counter_A alone puts A's digital point on ScaleB; with F_Counter_A or F_Counter_B, Scale
        ' gets A's and ScaleB gets B's. Any other function leaves both scales unchanged, and the
        ' display range is 0 to 999999 in every case.
        If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_A Then
            ScaleB.SetScalaDisplay(m_MeasureDigitalPointCounterA, 0, 999999)
        ElseIf m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_B Then
            ScaleB.SetScalaDisplay(m_MeasureDigitalPointCounterB, 0, 999999)
        ElseIf (m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B) Then
            Scale.SetScalaDisplay(m_MeasureDigitalPointCounterA, 0, 999999)
            ScaleB.SetScalaDisplay(m_MeasureDigitalPointCounterB, 0, 999999)
        End If
    End Sub
#End Region

    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        ' The base copy runs first; the cast throws InvalidCastException if obj is not a
        ' CCounterAB. ModInstr, RangeTF12 and the memory maps are not copied, so the target keeps
        ' its own.
        MyBase.CopyTo(obj)
        With CType(obj, CCounterAB)
            .ElectricDigitalPoint = ElectricDigitalPoint
            .MinElectricScale = MinElectricScale
            .MaxElectricScale = MaxElectricScale

            .MeasureDigitalPointCounterA = MeasureDigitalPointCounterA
            .CounterAPulseWeight = CounterAPulseWeight
            .CounterADigitalPoint = CounterADigitalPoint

            .MeasureDigitalPointCounterB = MeasureDigitalPointCounterB
            .CounterBPulseWeight = CounterBPulseWeight
            .CounterBDigitalPoint = CounterBDigitalPoint
        End With
    End Sub


    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        ' Each value is stored in the ClassName section under a key equal to its field name;
        ' LoadData reads the same keys, so renaming a key on one side only loses that value.
        With ProfileFile
            .SetValue(ClassName, "m_ElectricDigitalPoint", m_ElectricDigitalPoint)
            .SetValue(ClassName, "m_MinElectricScale", m_MinElectricScale)
            .SetValue(ClassName, "m_MaxElectricScale", m_MaxElectricScale)

            .SetValue(ClassName, "m_MeasureDigitalPointCounterA", m_MeasureDigitalPointCounterA)
            .SetValue(ClassName, "m_CounterAPulseWeight", m_CounterAPulseWeight)
            .SetValue(ClassName, "m_CounterADigitalPoint", m_CounterADigitalPoint)

            .SetValue(ClassName, "m_MeasureDigitalPointCounterB", m_MeasureDigitalPointCounterB)
            .SetValue(ClassName, "m_CounterBPulseWeight", m_CounterBPulseWeight)
            .SetValue(ClassName, "m_CounterBDigitalPoint", m_CounterBDigitalPoint)

        End With
    End Sub

    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)

        With ProfileFile
            ' Missing keys default to 0, so a profile without this section gives digital points of
            ' 0 rather than the initial 5.
            m_ElectricDigitalPoint = .GetValue(ClassName, "m_ElectricDigitalPoint", 0)
            m_MinElectricScale = .GetValue(ClassName, "m_MinElectricScale", 0)
            m_MaxElectricScale = .GetValue(ClassName, "m_MaxElectricScale", 0)

            m_MeasureDigitalPointCounterA = .GetValue(ClassName, "m_MeasureDigitalPointCounterA", 0)
            m_CounterAPulseWeight = .GetValue(ClassName, "m_CounterAPulseWeight", 0)
            m_CounterADigitalPoint = .GetValue(ClassName, "m_CounterADigitalPoint", 0)

            m_MeasureDigitalPointCounterB = .GetValue(ClassName, "m_MeasureDigitalPointCounterB", 0)
            m_CounterBPulseWeight = .GetValue(ClassName, "m_CounterBPulseWeight", 0)
            m_CounterBDigitalPoint = .GetValue(ClassName, "m_CounterBDigitalPoint", 0)
        End With
    End Sub

    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' Takes the first row returned for IDProgramma; an empty result makes Rows(0) throw
        ' IndexOutOfRangeException. Values go through the public properties, which only store
        ' them.
        With CType(My.DataBase.DBInstrConfig.AdapterManager.CCounterABTableAdapter.GetDataByIDProgramma(IDProgramma).Rows(0), InstrProgramDataSet.CCounterABRow)
            Me.ElectricDigitalPoint = .m_ElectricDigitalPoint
            Me.MinElectricScale = .m_MinElectricScale
            Me.MaxElectricScale = .m_MaxElectricScale

            Me.MeasureDigitalPointCounterA = .m_MeasureDigitalPointCounterA
            Me.CounterAPulseWeight = .m_CounterAPulseWeight
            Me.CounterADigitalPoint = .m_CounterADigitalPoint

            Me.MeasureDigitalPointCounterB = .m_MeasureDigitalPointCounterB
            Me.CounterBPulseWeight = .m_CounterBPulseWeight
            Me.CounterBDigitalPoint = .m_CounterBDigitalPoint
        End With
    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        Dim r As InstrProgramDataSet.CCounterABRow
        ' For a new program the row is created before the shared CCounterAB table is cleared and
        ' is then added with its ID, so the table holds just this row when Update runs; otherwise
        ' the rows for IDProgramma are filled into that table and the first one is edited in
        ' place.
        If create Then
            r = My.DataBase.DBInstrConfig.CCounterAB.NewCCounterABRow
            My.DataBase.DBInstrConfig.CCounterAB.Clear()
            r.IDProgramma = IDProgramma
            My.DataBase.DBInstrConfig.CCounterAB.AddCCounterABRow(r)
        Else
            My.DataBase.DBInstrConfig.AdapterManager.CCounterABTableAdapter.FillByIDProgramma(My.DataBase.DBInstrConfig.CCounterAB, IDProgramma)
            r = CType(My.DataBase.DBInstrConfig.CCounterAB.Rows(0), InstrProgramDataSet.CCounterABRow)
        End If

        With r
            .m_ElectricDigitalPoint = Me.ElectricDigitalPoint
            .m_MinElectricScale = Me.MinElectricScale
            .m_MaxElectricScale = Me.MaxElectricScale

            .m_MeasureDigitalPointCounterA = Me.MeasureDigitalPointCounterA
            .m_CounterAPulseWeight = Me.CounterAPulseWeight
            .m_CounterADigitalPoint = Me.CounterADigitalPoint

            .m_MeasureDigitalPointCounterB = Me.MeasureDigitalPointCounterB
            .m_CounterBPulseWeight = Me.CounterBPulseWeight
            .m_CounterBDigitalPoint = Me.CounterBDigitalPoint
        End With

        ' Sends the pending insert or change in the shared table back to the database through the
        ' same adapter used to fill it.
        My.DataBase.DBInstrConfig.AdapterManager.CCounterABTableAdapter.Update(My.DataBase.DBInstrConfig.CCounterAB)
    End Sub

#End Region

#Region "IMemoryMap"
    ''' <summary>
    ''' Offers this object's memory maps to the caller's list; only maps that pass
    ''' VerifyCompatibility for the instrument and suit the current function are added and marked
    ''' valid.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As System.Collections.Generic.List(Of MelroNex.CMemoryMap), ByVal ibi As MelroNex.CInstrBaseInfo, ByVal ReadWriteMode As MelroNex.MemoryMapReadWrite) Implements MelroNex.IMemoryMap.Add
        If ReadWriteMode = MelroNex.MemoryMapReadWrite.Read Then
            Call SetDefaultValue(ibi)
        End If

        ' And does not short-circuit, so m_RangeTF12 is read even when the map is incompatible.
        ' The electric map is added only for F_Counter_A and F_Counter_B, and this method only
        ' ever sets ValidMap to True.
        If m_Map200E_2013.VerifyCompatibility(ibi) And (m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B) Then
            m_Map200E_2013.ValidMap = True ' Serve per indicare che è valida la codifica di questa memory Map per questo strumento
            ListMemoryMap.Add(m_Map200E_2013)
        End If

        ' Counter A's map joins for Counter_A and both F_ functions, and counter B's below for
        ' Counter_B and both F_ functions, so an F_ function adds all three maps in address order.
        If m_Map201A_201F.VerifyCompatibility(ibi) And (m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B) Then
            m_Map201A_201F.ValidMap = True ' Serve per indicare che è valida la codifica di questa memory Map per questo strumento
            ListMemoryMap.Add(m_Map201A_201F)
        End If

        If m_Map2024_2029.VerifyCompatibility(ibi) And (m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_B Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B) Then
            m_Map2024_2029.ValidMap = True ' Serve per indicare che è valida la codifica di questa memory Map per questo strumento
            ListMemoryMap.Add(m_Map2024_2029)
        End If

    End Sub

    ''' <summary>
    ''' Each valid map gets three 32-bit integers at byte offsets 0, 4 and 8, in BitConverter's
    ''' platform byte order. Digital points are written as 5 minus the value: a digital point of 2
    ''' becomes 3, and GetMap turns 3 back into 5 - 3 = 2. Scale limits and pulse weights are
    ''' written unchanged.
    ''' </summary>
    Public Sub FillMap() Implements MelroNex.IMemoryMap.FillMap
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)
        If m_Map200E_2013.ValidMap Then
            Array.Copy(BitConverter.GetBytes(5 - m_ElectricDigitalPoint), 0, m_Map200E_2013.MemoryMap, 0, 4)				'Punto digitale della grandezza elettrica
            Array.Copy(BitConverter.GetBytes(m_MinElectricScale), 0, m_Map200E_2013.MemoryMap, 4, 4)						'Minimo della grandezza elettrica
            Array.Copy(BitConverter.GetBytes(m_MaxElectricScale), 0, m_Map200E_2013.MemoryMap, 8, 4)						'Massimo della grandezza elettrica
        End If

        If m_Map201A_201F.ValidMap Then
            Array.Copy(BitConverter.GetBytes(5 - m_CounterADigitalPoint), 0, m_Map201A_201F.MemoryMap, 0, 4)				'Punto digitale del peso dell'impulso A
            Array.Copy(BitConverter.GetBytes(m_CounterAPulseWeight), 0, m_Map201A_201F.MemoryMap, 4, 4)					'Peso dell'impulso A
            Array.Copy(BitConverter.GetBytes(5 - m_MeasureDigitalPointCounterA), 0, m_Map201A_201F.MemoryMap, 8, 4)		'Punto digitale di misura A
        End If

        If m_Map2024_2029.ValidMap Then
            Array.Copy(BitConverter.GetBytes(5 - m_CounterBDigitalPoint), 0, m_Map2024_2029.MemoryMap, 0, 4)				'Punto digitale del peso dell'impulso B
            Array.Copy(BitConverter.GetBytes(m_CounterBPulseWeight), 0, m_Map2024_2029.MemoryMap, 4, 4)					'Peso dell'impulso B
            Array.Copy(BitConverter.GetBytes(5 - m_MeasureDigitalPointCounterB), 0, m_Map2024_2029.MemoryMap, 8, 4)		'Punto digitale di misura B
        End If
    End Sub

    ''' <summary>
    ''' Inverse of FillMap for the maps marked valid; fields belonging to maps not marked valid keep
    ''' their current values.
    ''' </summary>
    Public Sub GetMap() Implements MelroNex.IMemoryMap.GetMap
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)
        If m_Map200E_2013.ValidMap Then
            m_ElectricDigitalPoint = 5 - BitConverter.ToInt32(m_Map200E_2013.MemoryMap, 0)
            m_MinElectricScale = BitConverter.ToInt32(m_Map200E_2013.MemoryMap, 4)
            m_MaxElectricScale = BitConverter.ToInt32(m_Map200E_2013.MemoryMap, 8)
        End If
        If m_Map201A_201F.ValidMap Then
            m_CounterADigitalPoint = 5 - BitConverter.ToInt32(m_Map201A_201F.MemoryMap, 0)
            m_CounterAPulseWeight = BitConverter.ToInt32(m_Map201A_201F.MemoryMap, 4)
            m_MeasureDigitalPointCounterA = 5 - BitConverter.ToInt32(m_Map201A_201F.MemoryMap, 8)
        End If
        If m_Map2024_2029.ValidMap Then
            m_CounterBDigitalPoint = 5 - BitConverter.ToInt32(m_Map2024_2029.MemoryMap, 0)
            m_CounterBPulseWeight = BitConverter.ToInt32(m_Map2024_2029.MemoryMap, 4)
            m_MeasureDigitalPointCounterB = 5 - BitConverter.ToInt32(m_Map2024_2029.MemoryMap, 8)
        End If
    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
    End Sub
#End Region

#Region "Gestione Aux"

    ''' <summary>
    ''' Reads the settings back from text commands looked up by numeric ID in ListCommand, storing
    ''' each digital point as 5 minus ConvDP's result and each value through NoDP and CInt.
    ''' </summary>
    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements MelroNex.IMemoryMap.GetMapAux
        Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)

        ' Runs only on UDM60 instruments and for functions at or after Counter_A in the enum
        ' order; otherwise every field keeps its value. Both operands are evaluated, so m_ModInstr
        ' and m_RangeTF12 must both be set.
        If Not (m_ModInstr.InstrBaseInfo.IsUDM60 And m_RangeTF12.TFxFunction >= CRangeTF12.SubInstrFunction.Counter_A) Then Exit Sub

        ' Only slot A or B is handled; any other slot leaves everything unchanged. Inside it the
        ' electric scale is read for every qualifying function, while FillMapAux writes it only
        ' for F_Counter_A and F_Counter_B.
        Select Case m_ModInstr.SlotA
            Case CModInstr.Slot.A, CModInstr.Slot.B
                ' Commands 1705, 1706 and 1707 give the electric digital point, minimum and
                ' maximum; NoDP's result goes through CInt, so it must convert to an integer or
                ' the conversion throws.
                Me.ElectricDigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(1705, ListCommand))
                Me.MinElectricScale = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1706, ListCommand)))
                Me.MaxElectricScale = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1707, ListCommand)))

                If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B Then
                    ' Counter A uses commands 1790 (pulse-weight digital point), 1791 (pulse
                    ' weight) and 1789 (measure digital point); counter B below uses 1793, 1794
                    ' and 1792 in the same roles.
                    Me.CounterADigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(1790, ListCommand))
                    Me.CounterAPulseWeight = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1791, ListCommand)))
                    Me.MeasureDigitalPointCounterA = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(1789, ListCommand))
                End If

                If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_B Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B Then
                    Me.CounterBDigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(1793, ListCommand))
                    Me.CounterBPulseWeight = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1794, ListCommand)))
                    Me.MeasureDigitalPointCounterB = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(1792, ListCommand))
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Overwrites entries at fixed positions of ListCommand, so the list must already hold at least
    ''' 21 items or the indexer throws ArgumentOutOfRangeException; positions not named here stay as
    ''' they were.
    ''' </summary>
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements MelroNex.IMemoryMap.FillMapAux
        Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)
        If Not (m_ModInstr.InstrBaseInfo.IsUDM60 And m_RangeTF12.TFxFunction >= CRangeTF12.SubInstrFunction.Counter_A) Then Exit Sub
        ' One formatter serves every value: each IntDPScale call sets the number and digital point
        ' that the next f.ToString prints, so each ToString must stay right after its own
        ' IntDPScale.
        Dim f As CFloatToIntDPScale = New CFloatToIntDPScale(6)

        Select Case m_ModInstr.SlotA
            Case CModInstr.Slot.A, CModInstr.Slot.B
                If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B Then
                    ' Positions 7, 8 and 9 take commands 1705, 1706 and 1707; the digital point is
                    ' written as its scale text, the limits with ElectricDigitalPoint decimals
                    ' passed through CommaToDP.
                    ListCommand(7) = String.Format(CWelneRelGlobal.ResourcesString(1705), f.Scale.Scale(Me.ElectricDigitalPoint).Testo)
                    f.IntDPScale(Me.MinElectricScale, Me.ElectricDigitalPoint)
                    ListCommand(8) = String.Format(CWelneRelGlobal.ResourcesString(1706), CManageAuxCommand.CommaToDP(f.ToString))
                    f.IntDPScale(Me.MaxElectricScale, m_ElectricDigitalPoint)
                    ListCommand(9) = String.Format(CWelneRelGlobal.ResourcesString(1707), CManageAuxCommand.CommaToDP(f.ToString))
                End If

                If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B Then
                    ' Counter A fills positions 13, 14 and 15 with commands 1790, 1791 and 1789;
                    ' counter B below fills 19, 20 and 18 with 1793, 1794 and 1792, the same three
                    ' values in another order.
                    ListCommand(13) = String.Format(CWelneRelGlobal.ResourcesString(1790), f.Scale.Scale(Me.CounterADigitalPoint).Testo)
                    f.IntDPScale(Me.CounterAPulseWeight, Me.CounterADigitalPoint)
                    ListCommand(14) = String.Format(CWelneRelGlobal.ResourcesString(1791), CManageAuxCommand.CommaToDP(f.ToString))
                    ListCommand(15) = String.Format(CWelneRelGlobal.ResourcesString(1789), f.Scale.Scale(Me.MeasureDigitalPointCounterA).Testo)
                End If

                If m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.Counter_B Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_A Or m_RangeTF12.TFxFunction = CRangeTF12.SubInstrFunction.F_Counter_B Then
                    ListCommand(19) = String.Format(CWelneRelGlobal.ResourcesString(1793), f.Scale.Scale(Me.CounterBDigitalPoint).Testo)
                    f.IntDPScale(Me.CounterBPulseWeight, Me.CounterBDigitalPoint)
                    ListCommand(20) = String.Format(CWelneRelGlobal.ResourcesString(1794), CManageAuxCommand.CommaToDP(f.ToString))
                    ListCommand(18) = String.Format(CWelneRelGlobal.ResourcesString(1792), f.Scale.Scale(Me.MeasureDigitalPointCounterB).Testo)
                End If
        End Select

    End Sub


#End Region

#Region "Stampa"
    ''' <summary>
    ''' Appends to the base table a title and then label and value entries in pairs, each label
    ''' directly followed by its formatted value.
    ''' </summary>
    Public Overrides Function GetTableToPrint() As System.Collections.Generic.List(Of String)
        Dim TableToPrint As List(Of String) = MyBase.GetTableToPrint
        Dim Scale6 As New CScale4or6Digit(6)
        Dim CounterA As String = CWelneRelGlobal.ResourcesString("FWCounterAB.frmCounterAPulseWeight.Text") & " - "
        Dim CounterB As String = CWelneRelGlobal.ResourcesString("FWCounterAB.frmCounterBPulseWeight.Text") & " - "
        TableToPrint.AddRange(PrintTableTitle(CWelneRelGlobal.ResourcesString("FWCounterAB.lblTitle.Text")))
        ' The rows FWCounterAB shows, in its 6-digit boxes: the electric scale only where
        ' VerificaFunzione shows it, then each counter's maximum displayed value and pulse weight.
        If m_RangeTF12.TFxFunction > EnumVarie.eTF16Func.TFCountAModAceleration Then
            ' The test compares TFxFunction with a value of EnumVarie.eTF16Func, so the numeric
            ' order of that enum decides which functions print these limits, shown with
            ' ElectricDigitalPoint decimals on six digits.
            TableToPrint.AddRange(New String() { _
                CWelneRelGlobal.ResourcesString("FWCounterAB.Label5.Text"), PrintScaled(MinElectricScale, ElectricDigitalPoint, 6),
                CWelneRelGlobal.ResourcesString("FWCounterAB.Label4.Text"), PrintScaled(MaxElectricScale, ElectricDigitalPoint, 6)})
        End If
        ' Both counters are printed whatever the function: each measure digital point as the text
        ' of its six-digit scale entry, each pulse weight scaled by its own digital point.
        TableToPrint.AddRange(New String() { _
            CounterA & CWelneRelGlobal.ResourcesString("FWCounterAB.Label2.Text"), Scale6(MeasureDigitalPointCounterA).Testo,
            CounterA & CWelneRelGlobal.ResourcesString("FWCounterAB.Label1.Text"), PrintScaled(CounterAPulseWeight, CounterADigitalPoint, 6),
            CounterB & CWelneRelGlobal.ResourcesString("FWCounterAB.Label6.Text"), Scale6(MeasureDigitalPointCounterB).Testo,
            CounterB & CWelneRelGlobal.ResourcesString("FWCounterAB.Label3.Text"), PrintScaled(CounterBPulseWeight, CounterBDigitalPoint, 6)})
        Return TableToPrint
    End Function
#End Region

End Class
