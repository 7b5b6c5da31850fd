''' <summary>
''' Holds one scaling configuration: an electric range, a measure range, a decimal-digit count for
''' each, and a linearization flag. It moves these values between the editor's scale objects, a
''' profile file, the instrument database, binary instrument memory maps and text auxiliary-port
''' commands. An instance whose ClassName is exactly "CInOutScale" drives Scale and the A-side maps
''' and commands, and any other name drives ScaleB and the F-side ones. Add must run before GetMap,
''' because only Add marks maps as valid and hands them to the caller. GetMapAux and FillMapAux
''' choose their commands from m_ModInstr.SlotA and RangeTF12.TFxFunction, so both objects must be
''' set beforehand.
''' </summary>
Public Class CInOutScale
    Inherits CScaleDataWizard

    Implements IMemoryMap

    ''' <summary>Aux-port command resource numbers: ID_n = n.</summary>
    Private Enum FindCommandID As Integer
        ''' <summary>
        ''' These values are looked up in the received command list by CManageAuxCommand.FindCommand
        ''' and are also passed to CWelneRelGlobal.ResourcesString to build outgoing commands, so
        ''' each value must match its resource entry.
        ''' </summary>
        ID_1506 = 1506
        ID_1507 = 1507
        ID_1508 = 1508
        ID_1509 = 1509
        ID_1510 = 1510
        ID_1511 = 1511
        ''' <summary>
        ''' The 1705 to 1717 group and 1751 serve slots 4 and 5. The default-named instance uses
        ''' 1705-1710 and 1717, and the other instance uses 1711-1716 and 1751.
        ''' </summary>
        ID_1705 = 1705
        ID_1706 = 1706
        ID_1707 = 1707
        ID_1708 = 1708
        ID_1709 = 1709
        ID_1710 = 1710
        ID_1711 = 1711
        ID_1712 = 1712
        ID_1713 = 1713
        ID_1714 = 1714
        ID_1715 = 1715
        ID_1716 = 1716
        ID_1717 = 1717
        ID_1751 = 1751
    End Enum

#Region "Dichiarazione variabili"
    ''' <summary>
    ''' Decimal-digit count of the electric scale. Memory maps and aux commands carry it as 5 minus
    ''' this value, so the initial 5 is written as code 0. LoadData falls back to 0, not 5, when the
    ''' key is missing.
    ''' </summary>
    Private m_ElectricDigitalPoint As Integer = 5
    ''' <summary>
    ''' Kept as an integer and always handled together with ElectricDigitalPoint when it is
    ''' formatted, printed or sent.
    ''' </summary>
    Private m_MinElectricScale As Integer = 0           '0 ... 65.535
    Private m_MaxElectricScale As Integer = 0           '0 ... 65.535
    ''' <summary>
    ''' Decimal-digit count of the measure scale, encoded like the electric one: a count of 3
    ''' travels as 2.
    ''' </summary>
    Private m_MeasureDigitalPoint As Integer = 5
    Private m_MinMeasureScale As Integer = 0            '-65.535 ... 65.535
    Private m_MaxMeasureScale As Integer
    ''' <summary>
    ''' Zero means no linearization. FillMapAux sends any nonzero value as YES, and GetMapAux only
    ''' ever stores 0 or 1.
    ''' </summary>
    Private m_Linearizzazione As Short          '0 = none, 1= yes

    ''' <summary>
    ''' Instrument module whose SlotA and InstrBaseInfo select the command layout in GetMapAux and
    ''' FillMapAux. CopyTo and the persistence methods leave it out.
    ''' </summary>
    Private m_ModInstr As CModInstr = Nothing
    ''' <summary>
    ''' Supplies TFxFunction, which gates the map choice in Add and the command choice in the aux
    ''' methods. Add's conditions use And rather than AndAlso, so this object is dereferenced even
    ''' when a map's other tests fail, and it must be set before Add runs.
    ''' </summary>
    Private m_RangeTF12 As CRangeTF12 = Nothing

#Region "Dichiarazione variabili mappa di memoria per 4/20"
    ''' <summary>
    ''' Map for the older models: five two-byte fields at byte offsets 0 to 8 holding electric min,
    ''' electric max, measure digit code, measure min and measure max. Only the default-named
    ''' instance adds it.
    ''' </summary>
    Private m_MapE006_E00A As New CMemoryMap(&HE006US, 5, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
    ''' <summary>
    ''' Single two-byte linearization flag that travels with the map above on the same model family.
    ''' </summary>
    Private m_MapE00B As New CMemoryMap(&HE00BUS, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_LSX_LSE_HSX_TRX_LSY, 0)
#End Region

#Region "Dichiarazione variabili mappa di memoria per misurazioni generiche"
    ''' <summary>
    ''' A-side electric and display scalers at byte offsets 0 to 20, the last field ending at twice
    ''' the count given here. The display digit code at offset 12 is written as two bytes; every
    ''' other field is written as four.
    ''' </summary>
    Private m_MapScalingCounterA As New CMemoryMap(&H200ES, 12, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    Private m_MapLinearizeA As New CMemoryMap(&H202AS, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' F-side electric scaler holding digit code, min and max at offsets 0, 4 and 8. Add accepts it
    ''' only for UDM60 models with TFxFunction 0.
    ''' </summary>
    Private m_MapScalingElectricF As New CMemoryMap(&H201ES, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    Private m_MapLinearizeF As New CMemoryMap(&H206ES, 1, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
    ''' <summary>
    ''' F-side display scaler with the same offsets as the electric one. Add accepts it for more
    ''' TFxFunction values than the other F maps.
    ''' </summary>
    Private m_MapScalingDisplayF As New CMemoryMap(&H2024S, 6, MemoryMapReadWrite.ReadWrite, CInstrBaseInfo.MainModuleModel.Generic_TFX, 0)
#End Region

#End Region

    ''' <summary>
    ''' The default name makes this instance the primary one for every ClassName test in the class.
    ''' </summary>
    Public Sub New()
        MyBase.New("CInOutScale")
        InitClass()
    End Sub

    ''' <summary>
    ''' Any other name selects the ScaleB and F-side branches. The database methods map only the
    ''' exact name "CInOutScaleB" to row id 2.
    ''' </summary>
    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
    End Sub

    ''' <summary>
    ''' Passes m_ModInstr, as it stands, to the scale object that matches this instance's name.
    ''' </summary>
    Public Sub SetLimitiScalaMisura()
        If ClassName = "CInOutScale" Then
            Scale.SetLimitiScalaMisura(m_ModInstr)
        Else
            ScaleB.SetLimitiScalaMisura(m_ModInstr)
        End If
    End Sub
#Region "Proprietà"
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

    Public Property MeasureDigitalPoint() As Integer
        Get
            Return m_MeasureDigitalPoint
        End Get
        Set(ByVal Value As Integer)
            m_MeasureDigitalPoint = Value
        End Set
    End Property

    Public Property MinMeasureScale() As Integer
        Get
            Return m_MinMeasureScale
        End Get
        Set(ByVal Value As Integer)
            m_MinMeasureScale = Value

        End Set
    End Property

    Public Property MaxMeasureScale() As Integer
        Get
            Return m_MaxMeasureScale
        End Get
        Set(ByVal Value As Integer)
            m_MaxMeasureScale = Value
        End Set
    End Property

    Public Property Linearizzazione() As Short
        Get
            Return m_Linearizzazione
        End Get
        Set(ByVal Value As Short)
            m_Linearizzazione = Value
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

    Public Property RangeTF12() As CRangeTF12
        Get
            Return m_RangeTF12
        End Get
        Set(ByVal Value As CRangeTF12)
            m_RangeTF12 = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Sends the measure digit count and limits to the display scale of Scale for the default-named
    ''' instance and of ScaleB otherwise.
    ''' </summary>
    Public Sub SetDisplayScale()
        If ClassName = "CInOutScale" Then
            '            Rel 2.30 - familiy LD e SD introduco un campo in più per lasciare inalterato
            '             m_MeasureDigitalPoint in lettura quando ho strumenti che hanno un numero di 
            '             decimali inferiore alla rampa
            Scale.SetScalaDisplay(m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale)
        Else
            ScaleB.SetScalaDisplay(m_MeasureDigitalPoint, m_MinMeasureScale, m_MaxMeasureScale)

        End If

    End Sub
    ''' <summary>
    ''' Uses the same routing as SetDisplayScale, but for the electric digit count and limits.
    ''' </summary>
    Public Sub SetElectricScale()
        If ClassName = "CInOutScale" Then
            Scale.SetScalaElettricaImpostata(m_ElectricDigitalPoint, m_MinElectricScale, _
                                             m_MaxElectricScale)
        Else
            ScaleB.SetScalaElettricaImpostata(m_ElectricDigitalPoint, m_MinElectricScale, _
                                              m_MaxElectricScale)

        End If

    End Sub
#Region "Ereditarieta proprita e persistenza"
    ''' <summary>
    ''' After the base copy, copies only the seven scale values, so ModInstr and RangeTF12 on the
    ''' target keep whatever they held. CType throws InvalidCastException when obj is not a
    ''' CInOutScale or a derived type.
    ''' </summary>
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        'eseguita la copia si opera sull'oggetto corretto 
        With CType(obj, CInOutScale)
            .ElectricDigitalPoint = ElectricDigitalPoint
            .MinElectricScale = MinElectricScale
            .MaxElectricScale = MaxElectricScale
            .MeasureDigitalPoint = MeasureDigitalPoint
            .MinMeasureScale = MinMeasureScale
            .MaxMeasureScale = MaxMeasureScale
            .Linearizzazione = Linearizzazione
        End With
    End Sub

    ''' <summary>
    ''' Keys are the field names under a section named after ClassName, so the primary instance and
    ''' the other instance are stored side by side in one profile.
    ''' </summary>
    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        ProfileFile.SetValue(ClassName, "m_ElectricDigitalPoint", m_ElectricDigitalPoint)
        ProfileFile.SetValue(ClassName, "m_MinElectricScale", m_MinElectricScale)
        ProfileFile.SetValue(ClassName, "m_MaxElectricScale", m_MaxElectricScale)
        ProfileFile.SetValue(ClassName, "m_MeasureDigitalPoint", m_MeasureDigitalPoint)
        ProfileFile.SetValue(ClassName, "m_MinMeasureScale", m_MinMeasureScale)
        ProfileFile.SetValue(ClassName, "m_MaxMeasureScale", m_MaxMeasureScale)
        ' This key ends with a space. LoadData reads the identical key, so the two must be changed
        ' together or the flag will no longer reload.
        ProfileFile.SetValue(ClassName, "m_Linearizzazione ", m_Linearizzazione)

    End Sub

    ''' <summary>
    ''' Every key falls back to 0 when absent, so a missing digit count loads as 0 rather than the
    ''' field default of 5.
    ''' </summary>
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        m_ElectricDigitalPoint = ProfileFile.GetValue(ClassName, "m_ElectricDigitalPoint", 0)
        m_MinElectricScale = ProfileFile.GetValue(ClassName, "m_MinElectricScale", 0)
        m_MaxElectricScale = ProfileFile.GetValue(ClassName, "m_MaxElectricScale", 0)
        m_MeasureDigitalPoint = ProfileFile.GetValue(ClassName, "m_MeasureDigitalPoint", 0)
        m_MinMeasureScale = ProfileFile.GetValue(ClassName, "m_MinMeasureScale", 0)
        m_MaxMeasureScale = ProfileFile.GetValue(ClassName, "m_MaxMeasureScale", 0)
        m_Linearizzazione = ProfileFile.GetValue(ClassName, "m_Linearizzazione ", CShort(0))
    End Sub

    ''' <summary>
    ''' Uses row id 1 for every name except exactly "CInOutScaleB", which uses 2. Each column goes
    ''' through CType, so a DBNull in any column throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)
        Dim idInOutScale As Short = 1
        If ClassName = "CInOutScaleB" Then
            idInOutScale = 2
        End If
        ' The column names repeat the profile keys, except that the linearization column has no
        ' trailing space.
        With My.DataBase.DBInstrConfig.GetGenericRowCInOutScale(idInOutScale, IDProgramma)

            ElectricDigitalPoint = CType(.Item("m_ElectricDigitalPoint"), Integer)
            MinElectricScale = CType(.Item("m_MinElectricScale"), Integer)
            MaxElectricScale = CType(.Item("m_MaxElectricScale"), Integer)
            MeasureDigitalPoint = CType(.Item("m_MeasureDigitalPoint"), Integer)
            MinMeasureScale = CType(.Item("m_MinMeasureScale"), Integer)
            MaxMeasureScale = CType(.Item("m_MaxMeasureScale"), Integer)
            Linearizzazione = CType(.Item("m_Linearizzazione"), Short)

        End With
    End Sub

    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)
        Dim Config As DataRow
        ' The same name rule as in LoadDataFromDBInstr picks the row id, so saving and loading
        ' address the same row.
        Dim idInOutScale As Short = 1
        If ClassName = "CInOutScaleB" Then
            idInOutScale = 2
        End If
        ' With create set, a new row is built and stamped with IDProgramma. Otherwise the existing
        ' row is fetched and its columns are overwritten.
        If create Then
            Config = My.DataBase.DBInstrConfig.NewGenericRowCInOutScale(idInOutScale)
            Config.Item("IDProgramma") = IDProgramma
        Else
            Config = My.DataBase.DBInstrConfig.GetGenericRowCInOutScale(idInOutScale, IDProgramma)
        End If


        With Config
            .Item("m_ElectricDigitalPoint") = ElectricDigitalPoint
            .Item("m_MinElectricScale") = MinElectricScale
            .Item("m_MaxElectricScale") = MaxElectricScale
            .Item("m_MeasureDigitalPoint") = MeasureDigitalPoint
            .Item("m_MinMeasureScale") = MinMeasureScale
            .Item("m_MaxMeasureScale") = MaxMeasureScale
            .Item("m_Linearizzazione") = Linearizzazione
        End With
        ' Both paths end here, so a newly created row and an edited row go through the same update
        ' call with their scale id.
        My.DataBase.DBInstrConfig.UpdateGenericRowCInOutScale(idInOutScale, Config)
    End Sub
#End Region

#Region "Implementazione dell'interfaccia IMemoryMap"
    ''' <summary>
    ''' Offers this object's maps to the caller's list according to the model information in ibi and
    ''' the current TFxFunction. Each accepted map is flagged ValidMap, which is what GetMap later
    ''' tests before decoding it.
    ''' </summary>
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), _
                        ByVal ibi As CInstrBaseInfo, _
                        ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add

        ' se lo slot é letto correttamente al momento della lettura dell'ibi
        ' provvedo ad inizializzare i valori di default (necessario per updown,
        ' firme, ecc.)
        If ReadWriteMode = MemoryMapReadWrite.Read Then
            ' Runs only for reads, and before the compatibility checks, with the same ibi that the
            ' checks use.
            SetDefaultValue(ibi)
        End If

        ' indirizzi per modelli vecchi

        If m_MapE006_E00A.VerifyCompatibility(ibi) And (ClassName = "CInOutScale") Then
            ' The older-model maps are taken only by the default-named instance and do not depend
            ' on TFxFunction.
            m_MapE006_E00A.ValidMap = True
            ListMemoryMap.Add(m_MapE006_E00A)
        End If
        If m_MapE00B.VerifyCompatibility(ibi) And (ClassName = "CInOutScale") Then
            m_MapE00B.ValidMap = True
            ListMemoryMap.Add(m_MapE00B)
        End If


        If m_MapScalingCounterA.VerifyCompatibility(ibi) = True And _
                                    (ClassName = "CInOutScale") And RangeTF12.TFxFunction <= 8 Then
            ' The A-side scaler and its linearization map require TFxFunction 8 or less. This is
            ' the same limit at which GetMapAux and FillMapAux stop early for slots 4 and 5.
            m_MapScalingCounterA.ValidMap = True
            ListMemoryMap.Add(m_MapScalingCounterA)

        End If

        If m_MapLinearizeA.VerifyCompatibility(ibi) = True And _
                                    (ClassName = "CInOutScale") And RangeTF12.TFxFunction <= 8 Then
            m_MapLinearizeA.ValidMap = True
            ListMemoryMap.Add(m_MapLinearizeA)

        End If
        If m_MapScalingElectricF.VerifyCompatibility(ibi) = True And _
            ibi.IsUDM60 = True And (ClassName <> "CInOutScale") And RangeTF12.TFxFunction = 0 Then
            ' F-side electric scaler and F-side linearization: only for a non-default instance on
            ' a UDM60 model with TFxFunction 0.
            m_MapScalingElectricF.ValidMap = True
            ListMemoryMap.Add(m_MapScalingElectricF)

        End If

        If m_MapLinearizeF.VerifyCompatibility(ibi) = True And _
            ibi.IsUDM60 = True And (ClassName <> "CInOutScale") And RangeTF12.TFxFunction = 0 Then
            m_MapLinearizeF.ValidMap = True
            ListMemoryMap.Add(m_MapLinearizeF)

        End If

        If m_MapScalingDisplayF.VerifyCompatibility(ibi) = True And _
            (ClassName <> "CInOutScale") And (((RangeTF12.TFxFunction >= 1) And (RangeTF12.TFxFunction <= 5)) _
            Or (RangeTF12.TFxFunction = 0 And ibi.IsUDM60)) Then
            ' The display scaler accepts TFxFunction 1 to 5 on any model, or 0 on UDM60. For
            ' example, TFxFunction 3 on a non-UDM60 model adds only this F map, while TFxFunction
            ' 0 on a non-UDM60 model adds none.
            m_MapScalingDisplayF.ValidMap = True
            ListMemoryMap.Add(m_MapScalingDisplayF)

        End If
    End Sub
    ''' <summary>
    ''' Encodes the fields into the buffers of all seven maps, whether or not Add accepted them.
    ''' Digit counts are written as 5 minus the count, so MeasureDigitalPoint 3 is written as 2.
    ''' </summary>
    Public Sub FillMap() Implements IMemoryMap.FillMap
        ' The older maps take only the first two bytes of each four-byte BitConverter result,
        ' which on a little-endian host are the low 16 bits. GetMap reads them back with ToInt16,
        ' so a value round-trips only within -32768 to 32767: 1000 comes back as 1000, but 40000
        ' comes back as -25536.
        System.Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " & ClassName)
        ' inizio della scala elettrica (4mA)
        Array.Copy(BitConverter.GetBytes(m_MinElectricScale), 0, m_MapE006_E00A.MemoryMap, 0, 2)

        ' fondo scala della scala elettrica (20mA)
        Array.Copy(BitConverter.GetBytes(m_MaxElectricScale), 0, m_MapE006_E00A.MemoryMap, 2, 2)

        ' digit della scala misura
        Array.Copy(BitConverter.GetBytes(5 - m_MeasureDigitalPoint), 0, m_MapE006_E00A.MemoryMap, 4, 2)

        ' inizio della scala misura
        Array.Copy(BitConverter.GetBytes(m_MinMeasureScale), 0, m_MapE006_E00A.MemoryMap, 6, 2)

        ' fondo scala della scala misura
        Array.Copy(BitConverter.GetBytes(m_MaxMeasureScale), 0, m_MapE006_E00A.MemoryMap, 8, 2)

        ' linearizzazione
        Array.Copy(BitConverter.GetBytes(m_Linearizzazione), 0, m_MapE00B.MemoryMap, 0, 2)

        ' Scalatore ELETTRICO 
        ' Numero di bit decimali 
        Array.Copy(BitConverter.GetBytes(5 - m_ElectricDigitalPoint), 0, m_MapScalingCounterA.MemoryMap, 0, 4)

        ' inizio della scala elettrica (4mA)
        Array.Copy(BitConverter.GetBytes(m_MinElectricScale), 0, m_MapScalingCounterA.MemoryMap, 4, 4)

        ' fondo scala della scala elettrica (20mA)
        Array.Copy(BitConverter.GetBytes(m_MaxElectricScale), 0, m_MapScalingCounterA.MemoryMap, 8, 4)

        ' ***********************************
        ' Scalatore DISPLAY 
        ' Numero di bit decimali 
        Array.Copy(BitConverter.GetBytes(5 - m_MeasureDigitalPoint), 0, m_MapScalingCounterA.MemoryMap, 12, 2)

        ' inizio della scala misura
        Array.Copy(BitConverter.GetBytes(m_MinMeasureScale), 0, m_MapScalingCounterA.MemoryMap, 16, 4)

        ' fondo scala della scala misura
        Array.Copy(BitConverter.GetBytes(m_MaxMeasureScale), 0, m_MapScalingCounterA.MemoryMap, 20, 4)

        ' ***********************************
        ' linearizzazione
        Array.Copy(BitConverter.GetBytes(m_Linearizzazione), 0, m_MapLinearizeA.MemoryMap, 0, 2)
        ' ***********************************

        ' NB : Total input/scalatore = scalatore elettrico campione A!!

        ' Scalatore ELETTRICO
        ' Numero di bit decimali 
        Array.Copy(BitConverter.GetBytes(5 - m_ElectricDigitalPoint), 0, m_MapScalingElectricF.MemoryMap, 0, 4)

        ' inizio della scala elettrica (4mA)
        Array.Copy(BitConverter.GetBytes(m_MinElectricScale), 0, m_MapScalingElectricF.MemoryMap, 4, 4)

        ' fondo scala della scala elettrica (20mA)
        Array.Copy(BitConverter.GetBytes(m_MaxElectricScale), 0, m_MapScalingElectricF.MemoryMap, 8, 4)

        ' ***********************************
        ' Scalatore DISPLAY
        ' Numero di bit decimali 
        Array.Copy(BitConverter.GetBytes(5 - m_MeasureDigitalPoint), 0, m_MapScalingDisplayF.MemoryMap, 0, 2)

        ' inizio della scala misura
        Array.Copy(BitConverter.GetBytes(m_MinMeasureScale), 0, m_MapScalingDisplayF.MemoryMap, 4, 4)

        ' fondo scala della scala misura
        Array.Copy(BitConverter.GetBytes(m_MaxMeasureScale), 0, m_MapScalingDisplayF.MemoryMap, 8, 4)

        ' ***********************************
        ' linearizzazione
        Array.Copy(BitConverter.GetBytes(m_Linearizzazione), 0, m_MapLinearizeF.MemoryMap, 0, 2)

    End Sub
    ''' <summary>
    ''' Decodes only the maps flagged valid, in a fixed order, so a later valid map overwrites
    ''' fields set by an earlier one. The older-model map never sets m_ElectricDigitalPoint, so that
    ''' field keeps its previous value.
    ''' </summary>
    Public Sub GetMap() Implements IMemoryMap.GetMap
        System.Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " & ClassName)

        If m_MapE006_E00A.ValidMap Then
            ' Each field is read as a signed 16-bit value. The digit code is inverted again with 5
            ' minus, so a stored 2 gives MeasureDigitalPoint 3.
            m_MinElectricScale = BitConverter.ToInt16(m_MapE006_E00A.MemoryMap, 0)
            m_MaxElectricScale = BitConverter.ToInt16(m_MapE006_E00A.MemoryMap, 2)
            m_MeasureDigitalPoint = 5 - BitConverter.ToInt16(m_MapE006_E00A.MemoryMap, 4)
            m_MinMeasureScale = BitConverter.ToInt16(m_MapE006_E00A.MemoryMap, 6)
            m_MaxMeasureScale = BitConverter.ToInt16(m_MapE006_E00A.MemoryMap, 8)
        End If

        ' Reset first so that, when no linearization map is valid, the flag ends at 0 instead of
        ' keeping its previous value.
        m_Linearizzazione = 0
        If m_MapE00B.ValidMap Then
            m_Linearizzazione = BitConverter.ToInt16(m_MapE00B.MemoryMap, 0)
        End If

        If m_MapScalingCounterA.ValidMap Then
            ' A-side scaler: both digit counts and all four limits are read as Int32 at offsets 0
            ' to 20, and each digit count is restored as 5 minus its stored code.
            m_ElectricDigitalPoint = 5 - BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 0)
            m_MinElectricScale = BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 4)
            m_MaxElectricScale = BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 8)
            ' **********************************
            m_MeasureDigitalPoint = 5 - BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 12)
            ' tronco perche successivamente verrà codificato nel loop con gli stessi digits dei
            ' segnali elettrici (vedi CloseEditor)
            m_MinMeasureScale = BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 16)
            m_MaxMeasureScale = BitConverter.ToInt32(m_MapScalingCounterA.MemoryMap, 20)
        End If

        If m_MapLinearizeA.ValidMap Then
            ' When valid, this map overrides any value taken from the older linearization map
            ' above.
            m_Linearizzazione = BitConverter.ToInt16(m_MapLinearizeA.MemoryMap, 0)
        End If
        If m_MapScalingElectricF.ValidMap Then
            ' This block sets only the electric fields. The display fields come from the separate
            ' map below, which Add may accept without this one.
            m_ElectricDigitalPoint = 5 - BitConverter.ToInt32(m_MapScalingElectricF.MemoryMap, 0)

            m_MinElectricScale = BitConverter.ToInt32(m_MapScalingElectricF.MemoryMap, 4)
            m_MaxElectricScale = BitConverter.ToInt32(m_MapScalingElectricF.MemoryMap, 8)

        End If

        If m_MapLinearizeF.ValidMap Then
            m_Linearizzazione = BitConverter.ToInt16(m_MapLinearizeF.MemoryMap, 0)
        End If
        If m_MapScalingDisplayF.ValidMap Then
            ' Overwrites the measure fields with the F-side display scaler, inverting the digit
            ' code in the same way.
            m_MeasureDigitalPoint = 5 - BitConverter.ToInt32(m_MapScalingDisplayF.MemoryMap, 0)

            m_MinMeasureScale = BitConverter.ToInt32(m_MapScalingDisplayF.MemoryMap, 4)
            m_MaxMeasureScale = BitConverter.ToInt32(m_MapScalingDisplayF.MemoryMap, 8)

        End If
    End Sub

    ''' <summary>
    ''' Called from Add only in read mode, with the instrument information used for the
    ''' compatibility checks.
    ''' </summary>
    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds the fields from auxiliary-port command text, finding each command by its resource
    ''' number. m_ModInstr must be set because SlotA chooses the branch. Fields not read in a branch
    ''' keep their current values.
    ''' </summary>
    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        System.Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " & ClassName)

        With m_ModInstr
            ' Slots 0, 1, 2, 3 and 6 use commands 1506-1511 and update only the default-named
            ' instance. For slots 4 and 5 the instance name picks the command group.
            Select Case .SlotA
                Case 0, 1, 2, 3, 6
                    ' In(0)... (0,1,2,3,6) form up/down form counter// linearizzazione
                    If (ClassName = "CInOutScale") Then


                        ' In this branch the electric digit count is not read from a command but
                        ' taken from Scale, whose min and max digit counts are expected to match.
                        ' Trace.Assert only reports a mismatch, and the min value is used in
                        ' either case.
                        System.Diagnostics.Trace.Assert(Scale.DPMinScalaElettrica = _
                        Scale.DPMaxScalaElettrica, "Me.Scale.DPMinScalaElettrica e Me.Scale.DPaxScalaElettrica " & _
                        "devono essere uguali!!")

                        ElectricDigitalPoint = Scale.DPMinScalaElettrica
                        MinElectricScale = CType(CManageAuxCommand.NoDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1506, ListCommand))), Integer)
                        MaxElectricScale = CType(CManageAuxCommand.NoDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1507, ListCommand))), Integer)
                        ' The measure digit count is stored as 5 minus the ConvDP result, the same
                        ' inversion used for the memory maps.
                        MeasureDigitalPoint = 5 - CManageAuxCommand.ConvDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1508, ListCommand)))
                        MinMeasureScale = CType(CManageAuxCommand.NoDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1509, ListCommand))), Integer)
                        MaxMeasureScale = CType(CManageAuxCommand.NoDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1510, ListCommand))), Integer)

                        ' Slot 3 has no linearization command, so the flag is forced to 0. Other
                        ' slots default to 1 and switch to 0 only when command 1511 reads "nonE".
                        If .SlotA = 3 Then
                            ' default da programmazione
                            Linearizzazione = 0
                        Else
                            ' default da programmazione
                            Linearizzazione = 1
                            If CManageAuxCommand.FindCommand(FindCommandID.ID_1511, ListCommand) = "nonE" Then
                                Linearizzazione = 0
                            End If

                        End If
                    End If

                Case 4, 5
                    ' For the default-named instance, the whole update is skipped when TFxFunction
                    ' is above 8, before any field changes. This matches the limit Add uses for
                    ' the A-side maps.
                    If ClassName = "CInOutScale" Then
                        ' elettrico A
                        '***************************************************
                        If RangeTF12.TFxFunction > 8 Then
                            '  non è la TF1-2 , non faccio il get 
                            Exit Sub
                        End If
                        ' Unlike the slot 0-6 branch, the electric digit count here comes from its
                        ' own command, inverted as 5 minus ConvDP.
                        ElectricDigitalPoint = 5 - CManageAuxCommand.ConvDP((CManageAuxCommand.FindCommand(FindCommandID.ID_1705, ListCommand)))
                        ' INIZIO SCALA ELETTRICO
                        MinElectricScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1706, ListCommand)), Integer)
                        ' FONDO SCALA ELETTRICO
                        MaxElectricScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1707, ListCommand)), Integer)

                        ' *********************************************************
                        ' in programmazione è visualizzato in modo fisso, ma non è detto che nel microprocessore 
                        ' abbiano lo stesso numero di cifre decimali
                        MeasureDigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1708, ListCommand))
                        ' INIZIO  SCALA MISURA
                        MinMeasureScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1709, ListCommand)), Integer)
                        ' FONDO SCALA MISURA
                        MaxMeasureScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1710, ListCommand)), Integer)

                        ' *************
                        Linearizzazione = 1
                        ' Linearization defaults to 1 and becomes 0 only when command 1717 reads
                        ' "nonE".
                        If CManageAuxCommand.FindCommand(FindCommandID.ID_1717, ListCommand) = "nonE" Then
                            Linearizzazione = 0
                        End If

                    Else
                        ' elettrico FP
                        If m_ModInstr.InstrBaseInfo.IsUDM60 And _
                                                    RangeTF12.TFxFunction = 0 Then
                            ' The F-side electric values and linearization are read only for UDM60
                            ' with TFxFunction 0, the same test Add uses for the F electric map.
                            ElectricDigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1711, ListCommand))
                            ' INIZIO SCALA ELETTRICO
                            MinElectricScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1712, ListCommand)), Integer)
                            ' FONDO SCALA ELETTRICO
                            MaxElectricScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1713, ListCommand)), Integer)

                            ' *************
                            Linearizzazione = 1
                            If CManageAuxCommand.FindCommand(FindCommandID.ID_1751, ListCommand) = "nonE" Then
                                Linearizzazione = 0
                            End If
                        End If
                        ' The measure block uses the same condition as Add's display map. For
                        ' example, TFxFunction 3 reads only commands 1714-1716 and leaves the
                        ' electric fields as they were.
                        If (m_ModInstr.InstrBaseInfo.IsUDM60 = True And RangeTF12.TFxFunction = 0) Or _
                            (RangeTF12.TFxFunction <> 0 And RangeTF12.TFxFunction < 6) Then
                            ' *********************************************************
                            MeasureDigitalPoint = 5 - CManageAuxCommand.ConvDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1714, ListCommand))
                            ' INIZIO  SCALA MISURA
                            MinMeasureScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1715, ListCommand)), Integer)
                            ' FONDO SCALA MISURA
                            MaxMeasureScale = CType(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(FindCommandID.ID_1716, ListCommand)), Integer)

                        End If
                    End If

            End Select
        End With

    End Sub
#Region "Nuova modalita di codifica digit"
    ''' <summary>
    ''' Writes the fields into fixed positions of ListCommand, formatting each value with its
    ''' command's resource text. The list must already hold enough entries for the branch taken, up
    ''' to index 55, or List indexing throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        System.Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " & ClassName)

        With m_ModInstr

            ' SlotA selects the same layouts as in GetMapAux, so every entry written here is one
            ' that GetMapAux can read back.
            Select Case .SlotA

                Case 0, 1, 2, 3, 6
                    Dim fts As CFloatToIntDPScale
                    '             In(0)... (0,1,2,3,6), linearizzazione

                    If ClassName = "CInOutScale" Then
                        ' A single CFloatToIntDPScale is reused throughout. Each IntDPScale call
                        ' loads one value with its digit count, and the following ToString formats
                        ' that value, so the two calls must stay paired and in order.
                        fts = New CFloatToIntDPScale(4)
                        '4  digit
                        ' INIZIO SCALA ELETTRICO (4mA)
                        fts.IntDPScale(MinElectricScale, ElectricDigitalPoint)
                        ' CommaToDP is applied to every formatted number before it is placed into
                        ' the command text.
                        ListCommand(6) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1506), _
                            CManageAuxCommand.CommaToDP(fts.ToString))
                        ' FONDO SCALA ELETTRICO (20mA)
                        fts.IntDPScale(MaxElectricScale, ElectricDigitalPoint)
                        ListCommand(7) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1507), _
                            CManageAuxCommand.CommaToDP(fts.ToString))

                        ' INIZIO  SCALA MISURA
                        ' in programmazione è visualizzato in modo fisso, ma non è detto che nel microprocessore 
                        ' abbiano lo stesso numero di cifre decimali
                        ListCommand(8) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1508), _
                            fts.Scale.Scale(MeasureDigitalPoint).Testo)
                        ' The entry just above (command 1508) takes the digit-count text from
                        ' fts.Scale rather than from a loaded value, so it does not depend on the
                        ' last IntDPScale call.
                        fts.IntDPScale(MinMeasureScale, MeasureDigitalPoint)
                        ListCommand(9) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1509), _
                            CManageAuxCommand.CommaToDP(fts.ToString))
                        ' FONDO SCALA MISURA
                        fts.IntDPScale(MaxMeasureScale, MeasureDigitalPoint)
                        ListCommand(10) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1510), _
                             CManageAuxCommand.CommaToDP(fts.ToString))

                        ' Slot 3 leaves entry 11 untouched, matching GetMapAux, which forces
                        ' linearization to 0 for that slot.
                        If .SlotA = 3 Then
                            '* linearizzazione, skippo valore non previsto nei Dual
                            '  simula un nonE 
                        Else
                            ' Zero is sent as "nonE" and any other value as "YES", which GetMapAux
                            ' reads back as 0 and 1.
                            ListCommand(11) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1511), _
                            IIf(Linearizzazione = 0, "nonE", "YES"))
                        End If

                    End If


                Case 4, 5
                    Dim fts As CFloatToIntDPScale
                    ' For slots 4 and 5 the formatter is built with 6 on UDM60 models and 4
                    ' otherwise. It is created before the instance test, so both branches share
                    ' it.
                    If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                        fts = New CFloatToIntDPScale(6)
                    Else
                        fts = New CFloatToIntDPScale(4)
                    End If
                    If ClassName = "CInOutScale" Then
                        ' The same early exit as in GetMapAux for TFxFunction above 8, so every
                        ' entry of ListCommand stays unchanged.
                        If RangeTF12.TFxFunction > 8 Then
                            '  non è la TF1-2 , non faccio il set 
                            Exit Sub
                        End If
                        '**************************************************************
                        '  scala ELETTRICO                  ****
                        ' * separatore + 1 cifra frac
                        ListCommand(7) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1705), _
                            fts.Scale.Scale(ElectricDigitalPoint).Testo)
                        ' * separatore
                        ' INIZIO SCALA ELETTRICO
                        fts.IntDPScale(MinElectricScale, ElectricDigitalPoint)
                        ListCommand(8) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1706), _
                                               CManageAuxCommand.CommaToDP(fts.ToString))

                        ' FONDO SCALA ELETTRICO
                        fts.IntDPScale(MaxElectricScale, ElectricDigitalPoint)
                        ListCommand(9) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1707), _
                                               CManageAuxCommand.CommaToDP(fts.ToString))

                        ' in programmazione è visualizzato in modo fisso, ma non è detto che nel microprocessore 
                        ' abbiano lo stesso numero di cifre decimali
                        ' separatore + 1 cifra 
                        ListCommand(10) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1708), _
                            fts.Scale.Scale(MeasureDigitalPoint).Testo)

                        ' INIZIO  SCALA MISURA
                        fts.IntDPScale(MinMeasureScale, MeasureDigitalPoint)
                        ListCommand(11) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1709), _
                              CManageAuxCommand.CommaToDP(fts.ToString))
                        ' FONDO SCALA MISURA
                        fts.IntDPScale(MaxMeasureScale, MeasureDigitalPoint)
                        ListCommand(12) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1710), _
                               CManageAuxCommand.CommaToDP(fts.ToString))

                        ' Linearization for this instance goes to entry 21, separate from the
                        ' scale entries 7 to 12.
                        ListCommand(21) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1717), _
                            IIf(Linearizzazione = 0, "nonE", "YES"))


                    Else
                        '***************************************************
                        '  scala ELETTRICO  FP
                        '***************************************************
                        If m_ModInstr.InstrBaseInfo.IsUDM60 And _
                                            RangeTF12.TFxFunction = 0 Then
                            ' scala UDM60
                            ' * separatore + 1 cifra frac
                            ListCommand(15) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1711), _
                                fts.Scale.Scale(ElectricDigitalPoint).Testo)
                            ' * separatore
                            ' INIZIO SCALA ELETTRICO
                            fts.IntDPScale(MinElectricScale, ElectricDigitalPoint)

                            ' F-side electric entries 15 to 17 and the linearization entry 55 are
                            ' written only for UDM60 with TFxFunction 0, matching GetMapAux.
                            ListCommand(16) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1712), _
                                              CManageAuxCommand.CommaToDP(fts.ToString))
                            ' FONDO SCALA ELETTRICO
                            fts.IntDPScale(MaxElectricScale, ElectricDigitalPoint)

                            ListCommand(17) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1713), _
                                              CManageAuxCommand.CommaToDP(fts.ToString))

                            ListCommand(55) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1751), _
                                            IIf(Linearizzazione = 0, "nonE", "YES"))

                        End If

                        ' scala DISPLAY UDM60 o AU-NC-scala Ne
                        If (m_ModInstr.InstrBaseInfo.IsUDM60 = True And RangeTF12.TFxFunction = 0) Or _
                            (RangeTF12.TFxFunction <> 0 And RangeTF12.TFxFunction < 6) Then
                            '*******************************************************
                            '  scala MISURA 
                            '*******************************************************

                            ' in programmazione è visualizzato in modo fisso, ma non è detto che nel microprocessore 
                            ' abbiano lo stesso numero di cifre decimali

                            ' INIZIO  SCALA MISURA
                            ' * separatore + 1 cifra frac
                            ListCommand(18) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1714), _
                                fts.Scale.Scale(MeasureDigitalPoint).Testo)
                            ' * separatore 
                            fts.IntDPScale(MinMeasureScale, MeasureDigitalPoint)

                            ' F-side measure entries 18 and 19, with 20 below, are written under
                            ' the same condition GetMapAux and Add's display map use.
                            ListCommand(19) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1715), _
                                  CManageAuxCommand.CommaToDP(fts.ToString))

                            ' FONDO SCALA MISURA
                            fts.IntDPScale(MaxMeasureScale, MeasureDigitalPoint)

                            ListCommand(20) = String.Format(CWelneRelGlobal.ResourcesString(FindCommandID.ID_1716), _
                                   CManageAuxCommand.CommaToDP(fts.ToString))
                        End If
                    End If
            End Select
        End With

    End Sub

#End Region


    ''' <summary>
    ''' Extends the base print table with a title and label-value pairs. The title gets the channel
    ''' F suffix for any instance other than the default-named one.
    ''' </summary>
    Public Overrides Function GetTableToPrint() As List(Of String)
        Dim ltp As List(Of String)

        ltp = MyBase.GetTableToPrint()
        ltp.AddRange(PrintTableTitle(String.Format(CWelneRelGlobal.ResourcesString("tmCaptionInOutScaleUDM"), If(ClassName = "CInOutScale", "", CWelneRelGlobal.ResourcesString("tmCanaleF")))))
        ' Each limit is printed with its own digit count, and linearization is printed through
        ' list item optLinearize with 2 choices.
        ltp.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWInOutScale.Label4.Text"), PrintScaled(MinElectricScale, ElectricDigitalPoint),
            CWelneRelGlobal.ResourcesString("FWInOutScale.Label5.Text"), PrintScaled(MaxElectricScale, ElectricDigitalPoint),
            CWelneRelGlobal.ResourcesString("tmValoreMinUDM"), PrintScaled(MinMeasureScale, MeasureDigitalPoint),
            CWelneRelGlobal.ResourcesString("tmValoreMaxUDM"), PrintScaled(MaxMeasureScale, MeasureDigitalPoint),
            CWelneRelGlobal.ResourcesString("FWInOutScale.frmLinearizzazione.Text"), PrintListItem("optLinearize", 2, Linearizzazione)})

        Return ltp
    End Function

End Class
