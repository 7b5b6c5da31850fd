Public Class CAlarm
    Inherits CScaleDataWizard
    Implements IMemoryMap

    ' Dal punto di vista informatico è simile alla classe CSlotMathChan
    '   le "informazioni" sono abbastanza simili e le "regole" di verifica anche, quindi è possibile utilizzare una classe ancestor comune,
    '   IMemoryMap dichiara i metodi che devono essere implementati per supportare la comunicazione con lo strumento
    ' Inoltre la configurazione operativa (unità ingegneristiche ...) è analoga,
    '   quindi rimane un solo oggetto CAlarm per la coppia esterna ed interna
    '   (in realtà è la coppia ScaleMisura(A-B) oggetcts a contenere le informazioni...

    ' Attributi della classe
    ' riferimento al canale di ingresso a cui fa capo l'allarme
    ' Viene utilizzato pr individuare il digital point degli inpotu per la visualizzazione
    ' A = 0
    ' B = 1   per UDM80 , o = 0 (A) con 4-20, separate, tempearture e volt ecc
    Private m_Channel As Int16

    ' Limiti di scala dell'allarme (sono in unità ingegneristiche visualizzate)
    Private m_MinAlarmScale As Integer = 0
    Private m_MaxAlarmScale As Integer = 0
    ' Setpoint dell'allarme (unità ingegneristiche visualizzate)
    Private m_AlarmSetPoint As Integer = 0
    ' Isteresi dell'allarme (unità ingegneristiche visualizzate)
    Private m_Isteresi As Integer = 0
    Private m_RitAttivazione As Integer = 0
    Private m_RitDisattivazione As Integer
    ' Tipo di allarme    [0 = "oFF"], [1 = "do"],  [2 = "uP"], [3 = "d.do"], [4 = "uP.L"], [5 = "do.L"]
    Private m_AlarmType As Int16
    ' Relay Status    ['diseccitato" = 0], ['eccitato"==1]
    Private m_RelayStatus As Int16
    ' Colore di segnalazione dell'allarme
    ' [0 = "rEd"] ,   [1 = "orAn"],  [2 = "GrEn"],  non specificato: [3 = nonE]
    Private m_AlarmColor As Int16

    ' PROPRIETA'
    ' collegamento a gestione risorse modulo principale
    Private m_ModInstr As CModInstr = Nothing

    ' collegamento alla gestione modulo aux --> ingressi
    Private m_RangeTF12 As CRangeTF12 = Nothing


    ' CAMPI ED OGGETTI PER LA GESTIONE DELLA MEMORY MAP
    ' mappa relativa a tutti gli attributi
    Private m_MapAlarm As CMemoryMap

    ' Aggiornamento con firmware 9.10
    Private m_MapAlarmTFx_1 As CMemoryMap
    Private m_MapAlarmTFx_2 As CMemoryMap

    Public Sub New()
        MyBase.New("CAlarm")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
        ' inizializza le mappe relative a tutti gli attributi della classe
        InitMemoryMap()
    End Sub

#Region " INTERFACCIA "
    ' Metodo per rendere visibile il collegamento con CScaleMisuraDisplay
    Public Sub SetLimitiScalaMisura()
        ' The scale limits are computed from the instrument module, so ModInstr must be set first.
        Scale.SetLimitiScalaMisura(m_ModInstr)
    End Sub

#End Region

#Region " PROPRIETA' "
    Public Property Channel() As Int16
        Get
            Return m_Channel
        End Get
        Set(ByVal value As Int16)
            m_Channel = value
        End Set
    End Property

    Public Property MinAlarmScale() As Integer
        Get
            Return m_MinAlarmScale
        End Get
        Set(ByVal Value As Integer)
            m_MinAlarmScale = Value
        End Set
    End Property

    Public Property MaxAlarmScale() As Integer
        Get
            Return m_MaxAlarmScale
        End Get
        Set(ByVal Value As Integer)
            m_MaxAlarmScale = Value
        End Set
    End Property

    Public Property AlarmSetPoint() As Integer
        Get
            Return m_AlarmSetPoint
        End Get
        Set(ByVal Value As Integer)
            m_AlarmSetPoint = Value
        End Set
    End Property

    Public Property Isteresi() As Integer
        Get
            Return m_Isteresi
        End Get
        Set(ByVal Value As Integer)
            m_Isteresi = Value
        End Set
    End Property

    Public Property RitAttivazione() As Integer
        Get
            Return m_RitAttivazione
        End Get
        Set(ByVal Value As Integer)
            m_RitAttivazione = Value
        End Set
    End Property

    Public Property RitDisattivazione() As Integer
        Get
            Return m_RitDisattivazione
        End Get
        Set(ByVal Value As Integer)
            m_RitDisattivazione = Value
        End Set
    End Property

    Public Property AlarmType() As Int16
        Get
            Return m_AlarmType
        End Get
        Set(ByVal Value As Int16)
            m_AlarmType = Value
        End Set
    End Property

    Public Property RelayStatus() As Int16
        Get
            Return m_RelayStatus
        End Get
        Set(ByVal Value As Int16)
            m_RelayStatus = Value
        End Set
    End Property

    Public Property AlarmColor() As Int16
        Get
            Return m_AlarmColor
        End Get
        Set(ByVal Value As Int16)
            m_AlarmColor = Value
        End Set
    End Property


    ' Rif. a CModInstr
    Public Property ModInstr() As CModInstr
        Get
            Return m_ModInstr
        End Get
        Set(ByVal value As CModInstr)
            m_ModInstr = value
        End Set
    End Property

    'Rif. CRangeTF12
    Public Property RangeTF12() As CRangeTF12
        Get
            Return m_RangeTF12
        End Get
        Set(ByVal value As CRangeTF12)
            m_RangeTF12 = value
        End Set
    End Property

#End Region

#Region " METODI "

    ' Copia l'oggetto corrente nell'oggetto obj
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        MyBase.CopyTo(obj)
        ' obj must be a CAlarm. ModInstr and RangeTF12 are not copied, so the target keeps its own
        ' references.
        With CType(obj, CAlarm)
            .Channel = Me.Channel
            .MinAlarmScale = Me.MinAlarmScale
            .MaxAlarmScale = Me.MaxAlarmScale
            .AlarmSetPoint = Me.AlarmSetPoint
            .Isteresi = Me.Isteresi
            .RitAttivazione = Me.RitAttivazione
            .RitDisattivazione = Me.RitDisattivazione
            .AlarmType = Me.AlarmType
            .RelayStatus = Me.RelayStatus
            .AlarmColor = Me.AlarmColor
        End With
    End Sub

    ' Salva dentro il file le proprietà dell'oggetto corrente
    Public Overrides Sub SaveData(ByVal ProfileFile As Profile)
        MyBase.SaveData(ProfileFile)
        With ProfileFile
            ' The key ends with a space, and LoadData uses the same key. Changing only one of them
            ' makes saved channels load as 0.
            .SetValue(ClassName, "m_Channel ", m_Channel)
            .SetValue(ClassName, "m_MinAlarmScale", m_MinAlarmScale)
            .SetValue(ClassName, "m_MaxAlarmScale", m_MaxAlarmScale)
            .SetValue(ClassName, "m_AlarmSetPoint", m_AlarmSetPoint)
            .SetValue(ClassName, "m_Isteresi", m_Isteresi)
            .SetValue(ClassName, "m_RitAttivazione", m_RitAttivazione)
            .SetValue(ClassName, "m_RitDisattivazione", m_RitDisattivazione)
            .SetValue(ClassName, "m_AlarmType", m_AlarmType)
            .SetValue(ClassName, "m_RelayStatus", m_RelayStatus)
            .SetValue(ClassName, "m_AlarmColor", m_AlarmColor)
        End With
    End Sub

    ' Recupera le proprietà dell'oggetto da file
    Public Overrides Sub LoadData(ByVal ProfileFile As Profile)
        MyBase.LoadData(ProfileFile)
        With ProfileFile
            ' A missing key gives 0 for every field.
            m_Channel = .GetValue(ClassName, "m_Channel ", CType(0, Int16))
            m_MinAlarmScale = .GetValue(ClassName, "m_MinAlarmScale", 0)
            m_MaxAlarmScale = .GetValue(ClassName, "m_MaxAlarmScale", 0)
            m_AlarmSetPoint = .GetValue(ClassName, "m_AlarmSetPoint", 0)
            m_Isteresi = .GetValue(ClassName, "m_Isteresi", 0)
            m_RitAttivazione = .GetValue(ClassName, "m_RitAttivazione", 0)
            m_RitDisattivazione = .GetValue(ClassName, "m_RitDisattivazione", 0)
            m_AlarmType = .GetValue(ClassName, "m_AlarmType", CType(0, Int16))
            m_RelayStatus = .GetValue(ClassName, "m_RelayStatus", CType(0, Int16))
            m_AlarmColor = .GetValue(ClassName, "m_AlarmColor", CType(0, Int16))
        End With
    End Sub

    ' implementazione della funzione virtual
    Public Overrides Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        MyBase.LoadDataFromDBInstr(IDProgramma)

        ' in funzione del ClassName devo caricare dalla tabella corretta .
        ' si ipotizza che il nomedelta tabella abbia tutti gli indici presenti
        ' metodo dinamico
        Dim tabella As DataTable = My.DataBase.DBInstrConfig.ReadGenericTableCAlarmX(CType(ClassName.Substring(ClassName.Length - 1), Int16), IDProgramma)
        ' carica il record del programma
        Dim riga As DataRow = tabella.Rows(0)
        With riga
            ' Ipotesi molto forte il campo "m_ConfigurazioneOK" sia già stato verificato per arrivare qui
            ' copia i dati letti nelle proprietà
            Channel = CType(.Item("m_Channel"), Int16)
            MinAlarmScale = CType(.Item("m_MinAlarmScale"), Integer)
            MaxAlarmScale = CType(.Item("m_MaxAlarmScale"), Integer)
            AlarmSetPoint = CType(.Item("m_AlarmSetPoint"), Integer)
            Isteresi = CType(.Item("m_Isteresi"), Integer)
            RitAttivazione = CType(.Item("m_RitAttivazione"), Integer)
            RitDisattivazione = CType(.Item("m_RitDisattivazione"), Integer)
            AlarmType = CType(.Item("m_AlarmType"), Int16)
            RelayStatus = CType(.Item("m_RelayStatus"), Int16)
            AlarmColor = CType(.Item("m_AlarmColor"), Int16)
        End With
    End Sub

    ' implementazione della funzione virtual
    Public Overrides Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        MyBase.SaveDataToDBInstr(IDProgramma, create)

        ' metodo dinamico
        Dim tabella As DataTable = My.DataBase.DBInstrConfig.ReadGenericTableCAlarmX(CType(ClassName.Substring(ClassName.Length - 1), Int16), IDProgramma)
        Dim riga As DataRow
        ' With create a new row is built for IDProgramma. Otherwise the program's existing row is
        ' overwritten, so it must exist.
        If create Then
            ' crea una nuova riga solo se il database è stato creato nella tabella "DB_Instrument". Infatti
            ' oltre cahe contenere il campo interno progressivo (campo ID) 
            ' contiene  il campo IDProgramma collegato alla chiave interna in "DB_Program" 
            ' Ad ogni creazione di un nuovo programma "gestito nella form form_instrument" , il campo IDProgramma 
            ' verrà inserito nella tabella DB_Instrument.
            ' metodo dinamico
            riga = My.DataBase.DBInstrConfig.NewGenericRowCAlarmX(CType(ClassName.Substring(ClassName.Length - 1), Int16))
            riga("IDProgramma") = IDProgramma
        Else
            riga = tabella.Rows(0)
        End If
        ' salva i dati di questa classe
        With riga
            ' Ipotesi molto forte il campo "m_ConfigurazioneOK" che indica il completamento della configurazione
            ' sia già verificato per arrivare qui
            ' copia i dati letti nelle proprietà
            .Item("m_Channel") = Channel
            .Item("m_MinAlarmScale") = MinAlarmScale
            .Item("m_MaxAlarmScale") = MaxAlarmScale
            .Item("m_AlarmSetPoint") = AlarmSetPoint
            .Item("m_Isteresi") = Isteresi
            .Item("m_RitAttivazione") = RitAttivazione
            .Item("m_RitDisattivazione") = RitDisattivazione
            .Item("m_AlarmType") = AlarmType
            .Item("m_RelayStatus") = RelayStatus
            .Item("m_AlarmColor") = AlarmColor
        End With
        ' se crea=true --> INSERT else --> UPDATE
        ' metodo dinamico
        My.DataBase.DBInstrConfig.UpdateGenericRowCAlarmX(CType(ClassName.Substring(ClassName.Length - 1), Int16), riga)
    End Sub

    ' PARTE SPECIFICA PER LA GESTIONE DELLA MEMORY MAP
    Private Sub InitMemoryMap()
        ' La classe CSlotMathChan è simile alla classe CAlarm, infatti il codice è uguale.
        Dim chClassName As Short = CType(ClassName.Substring(ClassName.Length - 1), Int16)
        Select Case chClassName
            Case 1
                m_MapAlarm = New CMemoryMap(57389, 9, MemoryMapReadWrite.ReadWrite, CType(16383, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_1 = New CMemoryMap(8370, 6, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_2 = New CMemoryMap(8394, 14, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)
            Case 2
                m_MapAlarm = New CMemoryMap(57398, 9, MemoryMapReadWrite.ReadWrite, CType(16383, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_1 = New CMemoryMap(8376, 6, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_2 = New CMemoryMap(8408, 14, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)
            Case 3
                m_MapAlarm = New CMemoryMap(57407, 9, MemoryMapReadWrite.ReadWrite, CType(16383, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_1 = New CMemoryMap(8382, 6, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_2 = New CMemoryMap(8422, 14, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)
            Case 4
                m_MapAlarm = New CMemoryMap(57416, 9, MemoryMapReadWrite.ReadWrite, CType(16383, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_1 = New CMemoryMap(8388, 6, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)

                m_MapAlarmTFx_2 = New CMemoryMap(8436, 14, MemoryMapReadWrite.ReadWrite, CType(20479, CInstrBaseInfo.MainModuleModel), 0)
        End Select
    End Sub


    ' Implementazione delle funzioni della interfaccia

    ' Aggiunge le mappe di memoria se compatibili con lo strumento
    Public Sub Add(ByVal ListMemoryMap As List(Of CMemoryMap), ByVal ibi As CInstrBaseInfo, ByVal ReadWriteMode As MemoryMapReadWrite) Implements IMemoryMap.Add
        ' Predispone le proprietà della classe al valore di fabrica in assenza di mappa
        ' dell'oggetto (ad. es. uno strumento vecchio non lo predispone), può succedere che la versione 1 software
        ' dello strumento non preveda la predisposizione in memoria di un particolare oggetto che è comununque ncessario 
        ' per portare l'istanza dell'applicazione nel software nel versione più evoluta
        ' Il ragionamento vale sia per gli oggetti letti dallo strumento sia per quelli salvati in DB --> ReadWrieMode serve a differenziare il caso
        If ReadWriteMode = MemoryMapReadWrite.Read Then
            ' Only when reading from the instrument are the properties first set to factory
            ' values, so fields that no compatible map supplies are still defined. When writing,
            ' the current values are kept.
            SetDefaultValue(ibi)
        End If

        ' se è compatibile la aggiunge alla lista
        If m_MapAlarm.VerifyCompatibility(ibi) Then
            m_MapAlarm.ValidMap = True
            ListMemoryMap.Add(m_MapAlarm)
        End If

        If m_MapAlarmTFx_1.VerifyCompatibility(ibi) Then
            m_MapAlarmTFx_1.ValidMap = True
            ListMemoryMap.Add(m_MapAlarmTFx_1)
        End If

        If m_MapAlarmTFx_2.VerifyCompatibility(ibi) Then
            m_MapAlarmTFx_2.ValidMap = True
            ListMemoryMap.Add(m_MapAlarmTFx_2)
        End If

    End Sub

    ' Effettua la transcodifica delle proprietà della classe nella mappa di memoria relativa allo strumento
    Public Sub FillMap() Implements IMemoryMap.FillMap
        ' Trace message
        System.Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMap()) " + ClassName)

        ' 9 campi relativi ad attributi dell'allarme
        Array.Copy(BitConverter.GetBytes(m_MinAlarmScale), 0, m_MapAlarm.MemoryMap, 0, 2)
        Array.Copy(BitConverter.GetBytes(m_MaxAlarmScale), 0, m_MapAlarm.MemoryMap, 2, 2)
        Array.Copy(BitConverter.GetBytes(m_AlarmSetPoint), 0, m_MapAlarm.MemoryMap, 4, 2)
        Array.Copy(BitConverter.GetBytes(m_Isteresi), 0, m_MapAlarm.MemoryMap, 6, 2)
        Array.Copy(BitConverter.GetBytes(m_RitAttivazione), 0, m_MapAlarm.MemoryMap, 8, 2)
        Array.Copy(BitConverter.GetBytes(m_RitDisattivazione), 0, m_MapAlarm.MemoryMap, 10, 2)
        Array.Copy(BitConverter.GetBytes(m_RelayStatus), 0, m_MapAlarm.MemoryMap, 12, 2)
        Array.Copy(BitConverter.GetBytes(m_AlarmType), 0, m_MapAlarm.MemoryMap, 14, 2)
        Array.Copy(BitConverter.GetBytes(m_AlarmColor), 0, m_MapAlarm.MemoryMap, 16, 2)

        ' Limiti di scala e setpoint dell'allarme
        Array.Copy(BitConverter.GetBytes(m_MinAlarmScale), 0, m_MapAlarmTFx_1.MemoryMap, 0, 4)
        Array.Copy(BitConverter.GetBytes(m_MaxAlarmScale), 0, m_MapAlarmTFx_1.MemoryMap, 4, 4)
        Array.Copy(BitConverter.GetBytes(m_AlarmSetPoint), 0, m_MapAlarmTFx_1.MemoryMap, 8, 4)

        ' Altri attributi dell'allarme
        Array.Copy(BitConverter.GetBytes(m_Isteresi), 0, m_MapAlarmTFx_2.MemoryMap, 0, 4)
        Array.Copy(BitConverter.GetBytes(m_Channel), 0, m_MapAlarmTFx_2.MemoryMap, 4, 2)
        Array.Copy(BitConverter.GetBytes(m_RitAttivazione), 0, m_MapAlarmTFx_2.MemoryMap, 8, 4)
        Array.Copy(BitConverter.GetBytes(m_RitDisattivazione), 0, m_MapAlarmTFx_2.MemoryMap, 12, 4)
        Array.Copy(BitConverter.GetBytes(m_RelayStatus), 0, m_MapAlarmTFx_2.MemoryMap, 16, 2)
        Array.Copy(BitConverter.GetBytes(m_AlarmType), 0, m_MapAlarmTFx_2.MemoryMap, 20, 2)
        Array.Copy(BitConverter.GetBytes(m_AlarmColor), 0, m_MapAlarmTFx_2.MemoryMap, 24, 2)
    End Sub

    ' Effettua la transcodifica della mappa di memoria dello strumento nelle proprietà della classe
    Public Sub GetMap() Implements IMemoryMap.GetMap
        ' Trace message
        System.Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMap()) " + ClassName)

        ' Legge le memory mpa se presenti per il modello di strumento collegato
        If m_MapAlarm.ValidMap Then
            m_MinAlarmScale = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 0)
            m_MaxAlarmScale = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 2)
            m_AlarmSetPoint = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 4)
            m_Isteresi = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 6)
            m_RitAttivazione = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 8)
            m_RitDisattivazione = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 10)
            m_RelayStatus = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 12)
            m_AlarmType = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 14)
            m_AlarmColor = BitConverter.ToInt16(m_MapAlarm.MemoryMap, 16)
        End If

        ' Aggiornamento con firmware 9.10
        If m_MapAlarmTFx_1.ValidMap Then
            ' When both the legacy and the extended maps are valid, this block runs after the
            ' legacy one and its 32-bit values overwrite the 16-bit ones, so keep this order. The
            ' validity of m_MapAlarmTFx_1 also gates the reads from m_MapAlarmTFx_2, so the two
            ' extended maps are expected to be valid together.
            m_MinAlarmScale = BitConverter.ToInt32(m_MapAlarmTFx_1.MemoryMap, 0)
            m_MaxAlarmScale = BitConverter.ToInt32(m_MapAlarmTFx_1.MemoryMap, 4)
            m_AlarmSetPoint = BitConverter.ToInt32(m_MapAlarmTFx_1.MemoryMap, 8)
            m_Isteresi = BitConverter.ToInt32(m_MapAlarmTFx_2.MemoryMap, 0)
            m_Channel = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 4)
            m_RitAttivazione = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 8)
            m_RitDisattivazione = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 12)
            m_RelayStatus = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 16)
            m_AlarmType = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 20)
            m_AlarmColor = BitConverter.ToInt16(m_MapAlarmTFx_2.MemoryMap, 24)
        End If

    End Sub

    Private Sub SetDefaultValue(ByVal ibi As CInstrBaseInfo)
        ' Predispone le proprietà della classe al valore di fabrica in assenza di mappa
    End Sub

    ' AGGIUNTA CON SW 9.15
    ' Effettua la transcodifica dei comandi di programmazione AUX nelle proprietà della classe
    Public Sub GetMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.GetMapAux
        ' Trace message
        System.Diagnostics.Trace.WriteLine("Codifica memoria strumento nella tabella (GetMapAux()) " + ClassName)

        ' Alarm index 0-3 from the last digit of ClassName. Command ids are 1545 + xx * 9 plus the
        ' field offset 0-8, so alarm 2 (xx = 1) uses 1554 to 1562. Its channel command is 1785 +
        ' xx = 1786.
        Dim xx As Integer = CInt(Me.ClassName.Substring(Me.ClassName.Length - 1)) - 1

        ' Escluse le classi di AllarmeX
        Select Case xx
            Case 0
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR1 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR2 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
            Case 1
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR2 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
            Case 2, 3
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
        End Select

        ' Slot values 0-6 are decoded the same way here, but FillMapAux writes slots 4 and 5 at
        ' different list positions. Other slot values leave every property unchanged.
        Select Case m_ModInstr.SlotA
            Case 0, 1, 2, 3, 4, 5, 6
                ' Originariamente questi attributi erano considerati "intera
                ' ora il valore che lo strumento invia riporta anche su un DP
                ' Limite minimo scala        
                Me.MinAlarmScale = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1545 + xx * 9, ListCommand)))
                ' Limite massimo scala
                Me.MaxAlarmScale = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1546 + xx * 9, ListCommand)))
                ' Setpoint dell'allarme
                Me.AlarmSetPoint = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1547 + xx * 9, ListCommand)))
                ' legge l'isteresi dell'allarme
                Me.Isteresi = CInt(CManageAuxCommand.NoDP(CManageAuxCommand.FindCommand(1548 + xx * 9, ListCommand)))
                ' legge il ritardo disattivazione allarme
                Me.RitDisattivazione = CInt(CManageAuxCommand.FindCommand(1549 + xx * 9, ListCommand))
                ' legge il ritardo attivazione allarme
                Me.RitAttivazione = CInt(CManageAuxCommand.FindCommand(1550 + xx * 9, ListCommand))
                ' legge il relay status
                Me.RelayStatus = 0
                If CManageAuxCommand.FindCommand(1551 + xx * 9, ListCommand) = "nd" Then Me.RelayStatus = 1
                ' legge il tipo dell'allarme
                Me.AlarmType = ConvAlarmType(CManageAuxCommand.FindCommand(1552 + xx * 9, ListCommand))
                ' legge il colore dell'allarme
                If m_ModInstr.InstrBaseInfo.IsUDM40 Then
                    Me.AlarmColor = ConvAlarmColor(CManageAuxCommand.FindCommand(1553 + xx * 9, ListCommand))
                End If

                ' Legge CH in funzione della modalità di funzionamento
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    Me.Channel = 0
                    If CManageAuxCommand.FindCommand(1785 + xx, ListCommand) = "Ch.F" Then Me.Channel = 1
                End If

        End Select
    End Sub

    ' AGGIUNTA CON SW 9.15
    ' Effettua la transcodifica delle proprietà della classe nei comandi di programmazione AUX
    Public Sub FillMapAux(ByVal ListCommand As List(Of String)) Implements IMemoryMap.FillMapAux
        ' Trace message
        System.Diagnostics.Trace.WriteLine("Codifica tabella nella memoria strumento (FillMapAux()) " + ClassName)


        Dim xx As Integer = CInt(Me.ClassName.Substring(Me.ClassName.Length - 1)) - 1

        ' Escluse le classi di AllarmeX
        Select Case xx
            Case 0
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR1 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR2 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
            Case 1
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR2 Or _
                        m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
            Case 2, 3
                If Not (m_ModInstr.InstrBaseInfo.IsPresentR4_R5) Then
                    Exit Sub
                End If
        End Select

        Select Case m_ModInstr.SlotA
            ' In this layout the list position is the resource id minus 1500. Alarm 2 setpoint:
            ' position 47 + 9 = 56, resource 1556.
            Case 0, 1, 2, 3, 6
                ' Classica configurazione di ALLARMI da UDM20 a UDM40

                ' Limite minimo scala
                Dim floatToIntIDP As CFloatToIntDPScale = New CFloatToIntDPScale(4)
                floatToIntIDP.IntDPScale(Me.MinAlarmScale, Me.Scale.DigitalPointScalaDisplay)
                ' Scale values are scaled with the digital point of the display scale (Me.Scale)
                ' before formatting. Delays, relay status, type and colour are written unscaled.
                ListCommand(45 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1545 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' Limite massimo scala
                floatToIntIDP.IntDPScale(Me.MaxAlarmScale, Me.Scale.DigitalPointScalaDisplay)
                ListCommand(46 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1546 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' Setpoint dell'allarme
                floatToIntIDP.IntDPScale(Me.AlarmSetPoint, Me.Scale.DigitalPointScalaDisplay)
                ListCommand(47 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1547 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' isteresi dell'allarme
                floatToIntIDP.IntDPScale(Me.Isteresi, Me.Scale.DigitalPointScalaDisplay)
                ListCommand(48 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1548 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' ritardo disattivazione allarme
                ListCommand(49 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1549 + xx * 9), RitDisattivazione.ToString("##0"))
                ' ritardo attivazione allarme
                ListCommand(50 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1550 + xx * 9), RitAttivazione.ToString("##0"))
                ' relay status
                ListCommand(51 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1551 + xx * 9), IIf(RelayStatus = 0, "nE", "nd"))
                ' tipo dell'allarme
                ListCommand(52 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1552 + xx * 9), ConvAlarmType(AlarmType))
                ' colore dell'allarme
                If m_ModInstr.InstrBaseInfo.IsUDM40 Then
                    ListCommand(53 + xx * 9) = String.Format(CWelneRelGlobal.ResourcesString(1553 + xx * 9), ConvAlarmColor(AlarmColor))
                End If

            ' In this layout each alarm takes 10 list positions starting at 89 + xx * 10, the
            ' first for the channel. The resource ids still follow 1545 + xx * 9. Alarm 2 (xx =
            ' 1): channel at position 99 with resource 1786, minimum scale at position 100 with
            ' resource 1554.
            Case 4, 5
                ' Considerati i due casi UDM20 a UDM40 e UDM60
                Dim floatToIntIDP As CFloatToIntDPScale
                Dim limitiScala As CScaleMisuraDisplay = Me.Scale

                ' On UDM60 the scale follows the alarm's channel: Channel 1 selects ScaleB. On
                ' other models ScaleB is used unless TFxFunction is 0 or 6, so m_RangeTF12 must be
                ' set there.
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    floatToIntIDP = New CFloatToIntDPScale(6)
                    If m_Channel = 1 Then limitiScala = Me.ScaleB
                Else
                    floatToIntIDP = New CFloatToIntDPScale(4)
                    If (Not m_RangeTF12.TFxFunction = 0) And (Not m_RangeTF12.TFxFunction = 6) Then limitiScala = Me.ScaleB
                End If
                ' Canale di riferimento
                If m_ModInstr.InstrBaseInfo.IsUDM60 Then
                    ' Written only on UDM60, and GetMapAux reads the channel only on UDM60.
                    ' Channel 0 becomes "Ch.A" and any other value "Ch.F".
                    ListCommand(89 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1785 + xx), IIf(Channel = 0, "Ch.A", "Ch.F"))
                End If
                ' Limite minimo scala
                floatToIntIDP.IntDPScale(Me.MinAlarmScale, limitiScala.DigitalPointScalaDisplay)
                ListCommand(90 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1545 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' Limite massimo di scala
                floatToIntIDP.IntDPScale(Me.MaxAlarmScale, limitiScala.DigitalPointScalaDisplay)
                ListCommand(91 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1546 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' Setpoint dell'allarme
                floatToIntIDP.IntDPScale(Me.AlarmSetPoint, limitiScala.DigitalPointScalaDisplay)
                ListCommand(92 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1547 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' isteresi dell'allarme
                floatToIntIDP.IntDPScale(Me.Isteresi, limitiScala.DigitalPointScalaDisplay)
                ListCommand(93 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1548 + xx * 9), CManageAuxCommand.CommaToDP(floatToIntIDP.ToString()))

                ' ritardo disattivazione allarme
                ListCommand(94 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1549 + xx * 9), RitDisattivazione.ToString("##0"))
                ' ritardo attivazione allarme
                ListCommand(95 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1550 + xx * 9), RitAttivazione.ToString("##0"))
                ' relay status
                ListCommand(96 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1551 + xx * 9), IIf(RelayStatus = 0, "nE", "nd"))
                ' tipo dell'allarme
                ListCommand(97 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1552 + xx * 9), ConvAlarmType(AlarmType))
                ' colore dell'allarme
                If m_ModInstr.InstrBaseInfo.IsUDM40 Then
                    ListCommand(98 + xx * 10) = String.Format(CWelneRelGlobal.ResourcesString(1553 + xx * 9), ConvAlarmColor(AlarmColor))
                End If
        End Select

    End Sub

    ' Converte il testo del tipo di allarme nel codice
    Private Function ConvAlarmType(ByVal text As String) As Short
        Select Case text
            Case "oFF"
                Return 0
            Case "do"
                Return 1
            Case "uP"
                Return 2
            Case "d.do"
                Return 3
            Case "uP.L"
                Return 4
            Case "do.L"
                Return 5
            Case Else
                Trace.WriteLine("Valore di 'text' non previsto in ConvAlarmType")
                Return -1
        End Select
    End Function

    ' Converte il codice del tipo di allarme nel testo
    Private Function ConvAlarmType(ByVal code As Integer) As String
        Select Case code
            Case 0
                Return "oFF"
            Case 1
                Return "do"
            Case 2
                Return "uP"
            Case 3
                Return "d.do"
            Case 4
                Return "uP.L"
            Case 5
                Return "do.L"
            Case Else
                Trace.WriteLine("Valore di 'code' non previsto in ConvAlarmType")
                Return ""
        End Select
    End Function

    ' Converte il codice del colore dell'allarme nel testo
    Private Function ConvAlarmColor(ByVal code As Integer) As String
        Select Case code
            Case 0
                Return "rEd"
            Case 1
                Return "orAn"
            Case 2
                Return "GrEn"
            Case 3
                Return "nonE"
            Case Else
                Trace.WriteLine("Valore di 'code' non previsto in ConvAlarmColor")
                Return ""
        End Select
    End Function

    ' Converte il testo del colore dell'allarme nel codice
    Private Function ConvAlarmColor(ByVal text As String) As Short
        Select Case text
            Case "rEd"
                Return 0
            Case "orAn"
                Return 1
            Case "GrEn"
                Return 2
            Case "nonE"
                Return 3
            Case Else
                Trace.WriteLine("Valore di 'text' non previsto in ConvAlarmColor")
                Return -1
        End Select
    End Function

    ' AGGIUNTA PER LA STAMPA
    ' Restituisce l'oggetto che implementa una coppia di valori da stampare
    Public Overrides Function GetTableToPrint() As List(Of String)
        Dim ListaValori As List(Of String) = MyBase.GetTableToPrint
        ' The display scale and digit count that FWAlarm's boxes use (ImpostaScalaMisura); its set
        ' point box keeps 4 digits.
        Dim limitiScala As CScaleMisuraDisplay = Me.Scale
        Dim digit4or6 As Integer = If(m_ModInstr.InstrBaseInfo.IsUDM60, 6, 4)
        If m_ModInstr.InstrBaseInfo.IsUDM60 Then
            If m_Channel <> 0 Then limitiScala = Me.ScaleB
        ElseIf (m_ModInstr.InstrBaseInfo.IsTF1 Or m_ModInstr.InstrBaseInfo.IsTF2) And _
               m_RangeTF12.TFxFunction <> EnumVarie.eTFx_Function.ThermoCouple And m_RangeTF12.TFxFunction <> EnumVarie.eTFx_Function.SingleDifferential Then
            limitiScala = Me.ScaleB
        End If
        ListaValori.AddRange(PrintTableTitle(String.Format(CWelneRelGlobal.ResourcesString("tmCaptionAlarm"), ClassName.Substring(ClassName.Length - 1))))
        ListaValori.AddRange(New String() { _
            CWelneRelGlobal.ResourcesString("FWAlarm.frmChannel.Text"), PrintListItem("optChannel", 2, Channel),
            CWelneRelGlobal.ResourcesString("FWAlarm.Label1.Text"), PrintScaled(MinAlarmScale, limitiScala.DigitalPointScalaDisplay, digit4or6),
            CWelneRelGlobal.ResourcesString("FWAlarm.Label2.Text"), PrintScaled(MaxAlarmScale, limitiScala.DigitalPointScalaDisplay, digit4or6),
            CWelneRelGlobal.ResourcesString("FWAlarm.Label3.Text"), PrintScaled(AlarmSetPoint, limitiScala.DigitalPointScalaDisplay),
            CWelneRelGlobal.ResourcesString("FWAlarm.Label4.Text"), PrintScaled(Isteresi, limitiScala.DigitalPointScalaDisplay, digit4or6),
            CWelneRelGlobal.ResourcesString("FWAlarm.Label5.Text"), RitAttivazione.ToString,
            CWelneRelGlobal.ResourcesString("FWAlarm.Label6.Text"), RitDisattivazione.ToString,
            CWelneRelGlobal.ResourcesString("FWAlarm.Label7.Text"), PrintListItem("optAlarmType", 6, AlarmType),
            CWelneRelGlobal.ResourcesString("FWAlarm.frmRelayStatus.Text"), PrintListItem("optRelayStatus", 2, RelayStatus),
            CWelneRelGlobal.ResourcesString("FWAlarm.frmAlarmDisplayColor.Text"), PrintListItem("optAlarmDisplayColor", 4, AlarmColor)})

        Return ListaValori


    End Function

#End Region

End Class
