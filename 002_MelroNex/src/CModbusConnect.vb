Imports System
Imports System.Threading
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.VisualBasic

''' <summary>
''' Modbus access to a drive over RS-422/485. It opens the port, auto-detects baud rate, parity,
''' stop bits and network address, and reads or writes memory words and record files.
''' </summary>
Public Class CModbusConnect
    ' CCommConfig.InterfaceType: 0 is the aux port, 1 and 2 are Modbus RTU.
    Private Enum InterfaceType
        AuxRs232 = 0
        Rs422 = 1
        Rs485 = 2
    End Enum
    ' CNetworkAddMsgSetup.ModeConfig.
    Private Enum ConfigNetworkMode
        SingleAdd = CNetworkAddMsgSetup.eModeSetup.OnDevice
        GroupAdd = CNetworkAddMsgSetup.eModeSetup.ModeGroupInstr
    End Enum
    ' CNetworkAddMsgSetup.OperationMode, as the network page sets it.
    Private Enum OperativeMode
        Normal = CTortalorRadioButtonsGroup.eOperationMode.ChangeDevice
        Recipe = CTortalorRadioButtonsGroup.eOperationMode.ChangeDeviceSelGroup
    End Enum
    '
    ' Variabili per eseguire il callBack dell'avanzamento delle operazioni
    Private m_OperationTotalStepCallBack As OperationTotalStepCallBack = Nothing
    Private m_OperationCurrentStepCallBack As OperationCurrentStepCallBack = Nothing
    '
    Private Const MaxWordBlock As Integer = 8       ' limite di 8 word per richiesta
    ' 
    Private WithEvents m_Rs232 As CCommThread = Nothing
    Private m_Frame As CFrameModbus
    Private m_CommConfig As CCommConfig = Nothing
    Private m_NetworkAddMsg As CNetworkAddMsgSetup = Nothing
    Private m_NetworkAdd As Short
    Private m_WriteMode As ModBusWriteMode = ModBusWriteMode.MultiWord
    '
    ' Utilizzo attenendomi alle specifche disponibili alla pagina 214
    ' Per verificare la validità del file record caricato
    Private m_TestValidRecord As Short = -1
    '
    Public Sub New(ByRef pcc As CCommConfig, ByRef pnam As CNetworkAddMsgSetup, ByVal writeMode As ModBusWriteMode)
        MyBase.New()
        InitClass(pcc, pnam, writeMode)
    End Sub
    Public Sub New(ByRef pcc As CCommConfig, ByRef pnam As CNetworkAddMsgSetup)
        MyBase.New()
        InitClass(pcc, pnam, ModBusWriteMode.MultiWord)
    End Sub
    '
    ' Initialize le strutture dati
    Private Sub InitClass(ByRef pcc As CCommConfig, ByRef pnam As CNetworkAddMsgSetup, ByVal writeMode As ModBusWriteMode)
        If (pcc Is Nothing) Then
            Throw New System.ArgumentException("Parametro non valido !!!", "CCommConfig")
        End If
        '
        If (pnam Is Nothing) Then
            Throw New System.ArgumentException("Parametro non valido !!!", "CNetworkAddMsgSetup")
        End If
        '
        If (pcc.InterfaceType <> InterfaceType.Rs422 And pcc.InterfaceType <> InterfaceType.Rs485) Then
            Throw New System.ArgumentException("Parametro non valido !!!", "CCommConfig.InterfaceType")
        End If
        '
        m_WriteMode = writeMode
        m_Rs232 = New CCommThread(CommType.SerialPort)
        m_Frame = New CFrameModbus(CommType.SerialPort)
        '
        m_CommConfig = New CCommConfig
        m_NetworkAddMsg = New CNetworkAddMsgSetup
        ' Detected settings are written into m_CommConfig and m_NetworkAddMsg, and are read
        ' back through the CommConfig and NetworkAddMsg properties.
        pcc.CopyTo(m_CommConfig)
        pnam.CopyTo(m_NetworkAddMsg)
    End Sub
    Public Sub SetOperationCallBack(ByVal OperationTotalStep As OperationTotalStepCallBack, ByVal OperationCurrentStep As OperationCurrentStepCallBack)
        m_OperationTotalStepCallBack = OperationTotalStep
        m_OperationCurrentStepCallBack = OperationCurrentStep
    End Sub
    Public Sub SetNewBaudRate(ByVal br As Integer)
        Trace.Assert(m_Rs232.IsOpen, "SetNewBaudRate(): La porta di comunicazione deve essere aperta")
        ' br is used as an index into ListValidBaudRate, and the value found there is stored in BaudRate.
        m_Rs232.Settings(m_CommConfig.ListValidBaudRate(br))
        m_CommConfig.BaudRate = m_CommConfig.ListValidBaudRate(br)
    End Sub
    Public Sub SetNewParity(ByVal parity As Integer)
        Trace.Assert(m_Rs232.IsOpen, "SetNewParity(): La porta di comunicazione deve essere aperta")
        ' Baud rate is reapplied because Settings receives baud rate and parity together.
        m_Rs232.Settings(m_CommConfig.BaudRate, m_CommConfig.ListValidParity(parity))
        m_CommConfig.Parity = parity
    End Sub
    Public Sub SetNewStopBits(ByVal stopbits As Integer)
        Trace.Assert(m_Rs232.IsOpen, "SetNewStopBits(): La porta di comunicazione deve essere aperta")
        m_Rs232.Settings(m_CommConfig.BaudRate, m_CommConfig.ListValidParity(m_CommConfig.Parity), m_CommConfig.ListValidStopBits(stopbits))
        m_CommConfig.StopBits = stopbits
    End Sub
    '
    ' Questa subroutine provvede alla ricerca dei parametri di comunicazione secondo lo schema seguente:
    ' Per la baud rate, se la baud rate è -2 (AUTO), prova tutte le baud rate possibili,
    ' in caso contrario fissa m_CommConfig.BaudRate all'indice definito dalla relativa property
    '
    ' Per la parity, se la parity è -2 (AUTO), prova tutte le modalità di parity possibili,
    ' in caso contrario fissa m_CommConfig.Parity all'indice definito dalla relativa property
    '
    ' Per lo StopBits, se lo stopbit è -2 (AUTO), prova tutte le modalità di stop bit possibili,
    ' in caso contrario fissa m_CommConfig.StopBits all'indice definito dalla relativa property
    '
    ' Il test prova a leggere SINGOLARMENTE ogni indirizzo di rete
    ' se associati alcuni valori di parametri comunicazione, prova a leggere l'indirizzo di rete del 
    ' driver.
    '
    ' Se il test ha successo lo scrive le proprietà m_CommConfig ritornando il valore ConnectStatus.OK
    Private Function AutoDetectCommParam() As ConnectStatus
        ' Search order is baud rate (outermost), then parity, then stop bits, then network
        ' address (innermost). The first combination that gets an answer wins, and the later
        ' ones are never tried.
        Trace.Assert(m_Rs232.IsOpen, "AutoDetectCommParam(): La porta di comunicazione deve essere aperta")
        ' 
        ' Tutti i valori limite delle variabili usate in questa subroutine sono memorizzati come interi,
        ' Quindi pre evitare che una comparazione issi < 0 fallisca per avere issi un valore unsinteg
        ' uso la variabile ixxLow come variabile intera di appoggio per evitare la necessità di
        ' modificare a monte le property "m_CommConfig"
        '
        Dim bfound As Boolean
        Dim nBaudIndexLow As Integer = 0                ' posizione assoluta tortalor baud rate da cui partire
        Dim nBaudIndexHigh As Integer = m_CommConfig.ListValidBaudRate.GetLength(0) - 1
        ' A value other than -2 (AUTO) narrows the range to the single position of the
        ' configured value.
        If m_CommConfig.BaudRate <> -2 Then
            nBaudIndexLow = Array.IndexOf(m_CommConfig.ListValidBaudRate, m_CommConfig.BaudRate)
            nBaudIndexHigh = nBaudIndexLow
        End If
        '
        Dim nParityIndexLow As Integer = 0                        ' posizione assoluta tortalor parity da cui partire
        Dim nParityIndexHigh As Integer = m_CommConfig.ListValidParity.GetLength(0) - 1
        If m_CommConfig.Parity <> -2 Then
            nParityIndexLow = Array.IndexOf(m_CommConfig.ListValidParity, CType(m_CommConfig.Parity, Parity))
            nParityIndexHigh = nParityIndexLow
        End If
        '
        Dim nStopBitsIndexLow As Integer = 0                      ' posizione assoluta dello stop bit da cui partire
        Dim nStopBitsIndexHigh As Integer = m_CommConfig.ListValidStopBits.GetLength(0) - 1
        If m_CommConfig.StopBits <> -2 Then
            nStopBitsIndexLow = Array.IndexOf(m_CommConfig.ListValidStopBits, CType(m_CommConfig.StopBits, StopBits))
            nStopBitsIndexHigh = nStopBitsIndexLow
        End If
        '
        Dim nNetworkAdd As Short = 1
        ' 1 to 247 is the Modbus range of individual device addresses.
        Dim nNetworkMaxAdd As Short = 247
        '
        If (m_NetworkAddMsg.ModeConfig = ConfigNetworkMode.SingleAdd) Then
            ' --------------------------------------------------
            'verifico se esiste gia' un address che conosco
            If (m_NetworkAddMsg.SelNetworkAdd = 1) Then
                ' se c'è lo assegno a entrambe le variabili nNetworkAdd e nNetworkMaxAdd che mi controlleranno il ciclo
                nNetworkAdd = CShort(m_NetworkAddMsg.NetworkAdd)
                ' With a known address, the address loop runs once per setting combination.
                nNetworkMaxAdd = CShort(m_NetworkAddMsg.NetworkAdd)
                ' Altrimenti lascio l'impostazione di default
            End If
        Else
            If (m_NetworkAddMsg.OperationMode = OperativeMode.Normal) Then
                ' se sono in operativo normale, da rete mi arriva solo un indirizzo
                ' quindi uso ancora una singola variabile
                nNetworkAdd = CShort(m_NetworkAddMsg.NetworkAdd)
                nNetworkMaxAdd = CShort(m_NetworkAddMsg.NetworkAdd)
            Else
                ' Il driver si trova in modo operativo recipe e i suoi indirizzi sono definiti 
                ' nelle proprie proprietà.
                nNetworkAdd = CShort(m_NetworkAddMsg.StartNetworkAddGroup)
                ' In the other modes only one address is probed: NetworkAdd in normal mode,
                ' StartNetworkAddGroup otherwise.
                nNetworkMaxAdd = CShort(m_NetworkAddMsg.StartNetworkAddGroup)
            End If
        End If
        '
        bfound = False
        Dim par As Integer
        Dim sb As Integer
        Dim ad As Integer
        Dim j As Short
        '
        Dim TotalStep As Integer = 0
        ' This loop only counts steps for the progress total. It must keep the same ranges as
        ' the search loop below, or the progress bar will not match. For example, one fixed
        ' setting combination with all addresses gives 247 steps.
        For par = nBaudIndexLow To nBaudIndexHigh
            For sb = nParityIndexLow To nParityIndexHigh
                For ad = nStopBitsIndexLow To nStopBitsIndexHigh
                    For j = nNetworkAdd To nNetworkMaxAdd
                        TotalStep += 1
                    Next
                Next
            Next
        Next
        ' 
        Dim timeout As Integer = 500
        Dim nMaxError As Integer = 1
        ' 
        If (Not m_OperationTotalStepCallBack Is Nothing) Then
            m_OperationTotalStepCallBack(0, TotalStep, CWelneRelGlobal.ResourcesString("tfAutoDetectCommParameter"))
        End If
        ' 
        Dim CurrentStep As Integer = 0
        For par = nBaudIndexLow To nBaudIndexHigh
            For sb = nParityIndexLow To nParityIndexHigh
                For ad = nStopBitsIndexLow To nStopBitsIndexHigh
                    Trace.WriteLine(String.Format("Settings comm parameter: Baud rate={0}, Parity={1}, StopBits= {2}", m_CommConfig.ListValidBaudRate(par).ToString, m_CommConfig.ListValidParity(sb).ToString, m_CommConfig.ListValidStopBits(ad).ToString))
                    '
                    m_Rs232.Settings(m_CommConfig.ListValidBaudRate(par), m_CommConfig.ListValidParity(sb), m_CommConfig.ListValidStopBits(ad))
                    ' 
                    ' Verifico ogni singolo indirizzo possibile.
                    Trace.WriteLine("Test singoli indirizzi di rete da " & nNetworkAdd.ToString & " a " & nNetworkMaxAdd.ToString)
                    ' 
                    For j = nNetworkAdd To nNetworkMaxAdd
                        CurrentStep += 1
                        If (Not m_OperationCurrentStepCallBack Is Nothing) Then
                            m_OperationCurrentStepCallBack(CurrentStep, "")
                        End If
                        ' 
                        bfound = CommunicationTest(j, timeout, nMaxError)
                        ' 
                        If (m_Rs232.ErrorCommunication = eSerialError.CancelTxRx) Then
                            Return ConnectStatus.Cancel
                        End If
                        If (bfound) Then
                            Exit For
                        End If
                    Next
                    '
                    ' Se ricevuta una risposta "decente" accetto la risposta
                    If (bfound) Then
                        ' BaudRate receives the value from the list, while Parity and StopBits
                        ' receive the loop positions.
                        m_CommConfig.BaudRate = m_CommConfig.ListValidBaudRate(par)
                        m_CommConfig.Parity = sb
                        m_CommConfig.StopBits = ad
                        If (m_NetworkAddMsg.ModeConfig = ConfigNetworkMode.SingleAdd) Then
                            ' Stores the address that answered and marks it as known, so later
                            ' searches probe only that address.
                            m_NetworkAddMsg.SelNetworkAdd = 1
                            m_NetworkAddMsg.NetworkAdd = j
                        End If
                        Return ConnectStatus.OK
                    End If
                Next
            Next
        Next
        Return ConnectStatus.Fail
    End Function
    '
    ' Questa subroutine testa le impostazioni con le quali è stata associata la porta di comunicazione
    ' Dalla subroutine AutoDetectCommParam() al fine di poter associare la porta di comunicazione
    ' Ritorna TRUE se trova l'instrument
    ' 
    ' Parametri:
    '   1) NetworkAdd   : indirizzo di rete da testare
    '   2) milliSecTimeOut  : tempo di TimeOut di attesa risposta
    '   3) numTimeOut   : numero di timeOut consecutivi affinchè il test fallisca
    Private Function CommunicationTest(ByVal NetworkAdd As Short, ByVal milliSecTimeOut As Integer, ByVal numTimeOut As Integer) As Boolean
        Dim currentTimeOut As Integer = m_Rs232.TimeOutRx
        Dim currentMaxError As Integer = m_Rs232.MaxErrorTimeOut
        '
        m_Rs232.TimeOutRx = milliSecTimeOut
        m_Rs232.MaxErrorTimeOut = numTimeOut
        Try
            ' Reads one word at a fixed register. Only the fact that the device answers
            ' matters, not the value.
            m_Frame.ReadWord(NetworkAdd, &HB)
            m_Rs232.FrameTx = m_Frame.SendingFrame
            m_Rs232.ByteToReceive = m_Frame.BytesToReceive
            m_Rs232.StartTxRx()
            Do Until m_Rs232.TxRxInProgress = False
                ' Mono: a worker thread's DoEvents competes with the UI thread for the X events
                ' and can hang the program, so only the UI thread (where the exchange's end is
                ' posted) runs DoEvents here; elsewhere the end comes from the thread pool.
                If TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then Application.DoEvents() Else Threading.Thread.Sleep(1)
            Loop
            m_Frame.ReceivedFrame = m_Rs232.FrameRx
            '
            m_Rs232.TimeOutRx = currentTimeOut
            m_Rs232.MaxErrorTimeOut = currentMaxError
            ' Several timeouts with nothing received means no device at this address. Any
            ' other error also returns False.
            If (m_Rs232.ErrorCommunication = eSerialError.MaxSequentialTimeOut And m_Frame.ReceivedFrame.Length = 0) Then
                Return False
            End If
            Return m_Rs232.ErrorCommunication = eSerialError.NoError
        Finally
            '
            ' ripristino il timeOut precedente
            m_Rs232.TimeOutRx = currentTimeOut
            m_Rs232.MaxErrorTimeOut = currentMaxError
        End Try
    End Function
    ''' <summary>
    ''' Reads nWord words in blocks of at most MaxWordBlock. Each word lands in ab low byte
    ''' first, so ab needs at least nWord * 2 bytes. The loop body always runs once, so nWord =
    ''' 0 still sends one request.
    ''' </summary>
    Private Function ModBusReadMultipleWordFromInstr(ByRef ab() As Byte, ByVal Addr As Short, ByVal nWord As Short) As Boolean
        Dim saveAddr As Short = Addr
        Dim savenWord As Short = nWord
        Dim nWordToRead As Short
        Dim nStartArray As Integer = 0
        Do
            nWordToRead = MaxWordBlock
            If nWord <= MaxWordBlock Then
                nWordToRead = nWord
            End If
            Trace.WriteLine("nWordToRead=" & nWordToRead & " StartArray=" & nStartArray & " Addr=0x" & Hex(Addr))
            m_Frame.ReadMultipleWord(m_NetworkAdd, Addr, nWordToRead)
            ' Stops at the first failed block. Bytes from earlier blocks are already in ab.
            If (Not StartModbusRequest(m_Frame)) Then
                Return False
            End If
            ' The reply carries each word high byte first, starting at ResponseFrame(3), after
            ' the address, function and byte count. The bytes are swapped here so ab holds
            ' them low byte first.
            For i As Integer = 0 To nWordToRead * 2 - 1 Step 2
                ab(nStartArray + i) = m_Frame.ResponseFrame(4 + i)
                ab(nStartArray + i + 1) = m_Frame.ResponseFrame(3 + i)
            Next
            ' nStartArray advances in bytes, while Addr advances in words. For example, after
            ' an 8-word block the values are 16 and Addr + 8.
            nStartArray += nWordToRead * 2
            Addr += nWordToRead
            nWord -= nWordToRead
        Loop While nWord > 0
        DumpMemory("ModBusReadMultipleWordFromInstr", ab, saveAddr, savenWord)
        Return True
    End Function
    ''' <summary>
    ''' Inverse of the read: ab holds words low byte first, and each block is swapped to high
    ''' byte first before sending. Blocks already written stay written if a later one fails.
    ''' </summary>
    Private Function ModBusWriteMultipleWordToInstr(ByRef ab() As Byte, ByVal Addr As Short, ByVal nWord As Short) As Boolean
        DumpMemory("ModBusWriteMultipleWordToInstr", ab, Addr, nWord)
        Dim nStartArray As Integer = 0
        Dim nWordToWrite As Short = 0
        Do
            nWordToWrite = nWord
            If nWord > MaxWordBlock Then
                nWordToWrite = MaxWordBlock
            End If

            Trace.WriteLine(String.Format("nWordToWrite={0} StartArray={1} Addr={2:X4}", nWordToWrite, nStartArray, Addr))
            Dim abCurrent() As Byte = New Byte(nWordToWrite * 2 - 1) {}
            ' Non dà errore in 38400 baud rate (35 volte al secondo)
            For i As Integer = 0 To nWordToWrite * 2 - 1 Step 2
                abCurrent(i) = ab(nStartArray + i + 1)
                abCurrent(1 + i) = ab(nStartArray + i)
            Next
            m_Frame.WriteMultipleWord(m_NetworkAdd, Addr, nWordToWrite, abCurrent)
            If (Not StartModbusRequest(m_Frame)) Then
                Return False
            End If
            nStartArray += (nWordToWrite * 2)
            Addr += nWordToWrite
            nWord -= nWordToWrite
        Loop While nWord > 0
        Return True
    End Function
    ''' <summary>
    ''' Reads one record of NumWordPerRecord words into ab, low byte first. Record data starts
    ''' at ResponseFrame(5), after the address, function, response length, sub-response length
    ''' and reference type.
    ''' </summary>
    Private Function ModBusReadRecordFile(ByRef ab() As Byte, ByVal FileNum As Short, ByVal RecNum As Short, ByVal NumWordPerRecord As Short) As Boolean
        Try
            ' Set before the request so m_Rs232_VerifyFrameRx can reject frames carrying
            ' another record number. The Finally block puts -1 back, so plain reads and writes
            ' are never checked.
            m_TestValidRecord = RecNum
            m_Frame.ReadRecordFile(m_NetworkAdd, FileNum, RecNum, NumWordPerRecord)
            If (Not StartModbusRequest(m_Frame)) Then
                Return False
            End If
            For i As Integer = 0 To (NumWordPerRecord * 2 - 1) Step 2
                ab(i) = m_Frame.ResponseFrame(6 + i)
                ab(i + 1) = m_Frame.ResponseFrame(5 + i)
            Next
            DumpMemory("ModBusReadRecordFile", ab, 0, NumWordPerRecord)
            Dim currentRecNum As Short = BitConverter.ToInt16(ab, 0)
            ' The first word of a record holds its own record number. A mismatch here is only
            ' traced and the function still returns True.
            If (RecNum <> currentRecNum) Then
                Trace.WriteLine(String.Format("Errore in ModBusReadRecordFile FileNum={0} RecNum={1} NumWordPerRecord={2}", FileNum, RecNum, NumWordPerRecord))
                Trace.WriteLine(String.Format("L'indice del record letto ({0}) è diverso da quello atteso ({1})", currentRecNum, RecNum))
            End If
            Return True
        Finally
            m_TestValidRecord = -1
        End Try
    End Function
    Private Function ModBusReadMultiRecordFile(ByRef ab() As Byte, ByVal FileNum As Short, ByVal RecNum As Short, ByVal TotalRec As Short, ByVal NumWordPerRecord As Short) As Boolean
    End Function
    ''' <summary>
    ''' bh is the high byte and bb the low byte of the word written at Addr.
    ''' </summary>
    Private Function WriteWordToInstr(ByVal bh As Byte, ByVal bb As Byte, ByVal Addr As Short) As Boolean
        Me.DumpMemory("WriteWordToInstr", New Byte() {bb, bh}, Addr, 1)
        m_Frame.WriteWord(m_NetworkAdd, Addr, CWelneRelGlobal.MakeShort(bb, bh))
        If (Not StartModbusRequest(m_Frame)) Then
            Return False
        End If
        Return True
    End Function
    Private Function ReadWordFromInstr(ByVal Addr As Short, ByRef w As Short) As Boolean
        m_Frame.ReadWord(m_NetworkAdd, Addr)
        If (Not StartModbusRequest(m_Frame)) Then
            Return False
        End If
        ' The single word in the reply is high byte first at ResponseFrame(3), and is combined
        ' into a Short here.
        w = CWelneRelGlobal.MakeShort(m_Frame.ResponseFrame(4), m_Frame.ResponseFrame(3))
        Me.DumpMemory("ReadWordFromInstr", BitConverter.GetBytes(w), Addr, 1)
        Return True
    End Function
    ' 
    ' I metodi successivi gestiscono la comunicazione
    Private Function HandleCommunicationError() As Boolean
        ' Returns True for any error. Only a cancel also closes the port, so after a cancel
        ' OpenConnection must be called again.
        If (m_Rs232.ErrorCommunication <> eSerialError.NoError) Then
            If (m_Rs232.ErrorCommunication = eSerialError.CancelTxRx) Then
                'in questo caso, devo annullare l'operazione di accesso. Provoco successivamente il lancio dell'eccezione per essere catturata dal programma chiamante
                m_Rs232.CloseCommunication()
            End If
            Return True
        End If
        Return False
    End Function
    Private Sub m_Rs232_VerifyCRC(ByRef CRCOK As Boolean, ByVal FrameRx() As Byte) Handles m_Rs232.VerifyCRC
        ' Decides for the serial thread whether the CRC of a received frame is valid.
        CRCOK = CFrameModbus.Verifico_CRC(FrameRx)
        If (Not CRCOK) Then
            Trace.WriteLine("ERRORE CRC")
        End If
    End Sub
    Private Sub DumpMemory(ByVal s As String, ByRef ab() As Byte, ByVal StartAdd As Short, ByVal nWord As Short)
    End Sub
    ''' <summary>
    ''' Sends the frame and blocks until the exchange ends, with DoEvents keeping the UI alive
    ''' when it runs on the UI thread.
    ''' Frame.ReceivedFrame is filled even when the exchange failed.
    ''' </summary>
    Private Function StartModbusRequest(ByVal Frame As CFrameModbus) As Boolean
        m_Rs232.FrameTx = Frame.SendingFrame
        m_Rs232.ByteToReceive = Frame.BytesToReceive
        m_Rs232.StartTxRx()
        ' 
        Do Until m_Rs232.TxRxInProgress = False
            ' Mono: DoEvents only on the UI thread (see CommunicationTest).
            If TypeOf Threading.SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then Application.DoEvents() Else Threading.Thread.Sleep(1)
        Loop
        Frame.ReceivedFrame = m_Rs232.FrameRx
        If (HandleCommunicationError()) Then
            Return False
        End If
        Return True
    End Function
    '
    ' Questa property indica il timeOut di attesa tortalor risposta. Se viene 
    ' superato, significa che il sistema non è connesso
    Public Property TimeOutRx() As Integer
        Get
            Return m_Rs232.TimeOutRx
        End Get
        Set(ByVal Value As Integer)
            m_Rs232.TimeOutRx = Value
        End Set
    End Property
    '
    ' Imposta il numero di errori di risposta prima di ritornare un errore
    Public Property MaxErrorTimeOut() As Integer
        Get
            Return m_Rs232.MaxErrorTimeOut
        End Get
        Set(ByVal Value As Integer)
            m_Rs232.MaxErrorTimeOut = Value
        End Set
    End Property
    '
    ' Apre la connessione RS232 ed effettua l'autodetect dei parametri
    Public Function OpenConnection() As ConnectStatus
        ' Opens at 9600, no parity, one stop bit only as a starting point. AutoDetectCommParam
        ' then applies the settings it tests. OpenRs232 takes a port number one higher than
        ' ComPort.
        If (m_Rs232.OpenRs232(m_CommConfig.ComPort + 1, 9600, Parity.None, StopBits.One) = False) Then
            Return ConnectStatus.ComPortNotPresentOrBusy
        End If
        ' The return value is set by assigning to the function name. Any result other than OK,
        ' including Cancel, closes the port again.
        OpenConnection = AutoDetectCommParam()
        If (OpenConnection <> ConnectStatus.OK) Then
            m_Rs232.CloseCommunication()
        End If
    End Function
    Public Function CloseConnection() As Boolean
        m_Rs232.CloseCommunication()
        Return True
    End Function
    '
    ' Determina in che modo verrà eseguita la scrittura memoria
    '   -   SingleWord : ogni WORD viene scritta singolarmente
    '   -   MultiWord : le word vengono scritte in blocchi di al massimo
    '       MaxWordBlock word per richiesta
    '
    Public Property WriteMode() As ModBusWriteMode
        Get
            Return m_WriteMode
        End Get
        Set(ByVal Value As ModBusWriteMode)
            m_WriteMode = Value
        End Set
    End Property
    Public ReadOnly Property CommunicationStatus() As eSerialError
        Get
            Return m_Rs232.ErrorCommunication
        End Get
    End Property
    Public ReadOnly Property CommConfig() As CCommConfig
        Get
            Return m_CommConfig
        End Get
    End Property
    Public ReadOnly Property NetworkAddMsg() As CNetworkAddMsgSetup
        Get
            Return m_NetworkAddMsg
        End Get
    End Property
    ''' <summary>
    ''' Tolerates being called when no serial thread exists.
    ''' </summary>
    Public Sub CancelTxRx()
        Trace.WriteLine("Cancellata TxRx")
        If (m_Rs232 IsNot Nothing) Then
            m_Rs232.CancelTxRx()
        End If
    End Sub
    Public Function ReadMemory(ByVal NetworkAdd As Short, ByVal Addr As Short, ByVal nWord As Short, ByRef ab() As Byte) As Boolean
        If (ab.GetLength(0) < nWord * 2) Then
            Throw New ArgumentException("Array ab() troppo piccolo")
        End If
        ' The address is kept in m_NetworkAdd and is used by every later request until the
        ' next public call changes it.
        m_NetworkAdd = NetworkAdd
        Return ModBusReadMultipleWordFromInstr(ab, Addr, nWord)
    End Function
    Public Function WriteMemory(ByVal NetworkAdd As Short, ByVal Addr As Short, ByVal nWord As Short, ByVal ab() As Byte) As Boolean
        Dim result As Boolean
        m_NetworkAdd = NetworkAdd
        ' SingleWord sends one request per word: ab(i*2+1) is the high byte and ab(i*2) the
        ' low byte of the word at Addr + i. It stops at the first failure, and earlier words
        ' stay written.
        If (m_WriteMode = ModBusWriteMode.SingleWord) Then
            For i As Short = 0 To nWord - 1
                result = WriteWordToInstr(ab(i * 2 + 1), ab(i * 2), Addr + i)
                If (result = False) Then
                    Return False
                End If
            Next
            Return True
        End If
        Return ModBusWriteMultipleWordToInstr(ab, Addr, nWord)
    End Function
    Public Function ReadRecordFile(ByVal NetworkAdd As Short, ByVal FileNum As Short, ByVal RecNum As Short, ByVal NumWordPerRecord As Short, ByVal ab() As Byte) As Boolean
        m_NetworkAdd = NetworkAdd
        Return ModBusReadRecordFile(ab, FileNum, RecNum, NumWordPerRecord)
    End Function
    Public Function ReadMultiRecordFile(ByVal NetworkAdd As Short, ByVal FileNum As Short, ByVal RecNum As Short, ByVal TotalRec As Short, ByVal NumWordPerRecord As Short, ByVal ab() As Byte) As Boolean
        m_NetworkAdd = NetworkAdd
        Return ModBusReadMultiRecordFile(ab, FileNum, RecNum, TotalRec, NumWordPerRecord)
    End Function
    Private Function TestCommunication(ByVal NetworkAdd As Short) As Boolean
        Return CommunicationTest(NetworkAdd, 500, 1)
    End Function
    Private Sub m_Rs232_VerifyFrameRx(ByRef FrameRxOK As Boolean, ByRef FrameRx() As Byte, ByVal CommType As MelroNex.CommType) Handles m_Rs232.VerifyFrameRx
        ' Only active during ModBusReadRecordFile. The record number is read high byte first
        ' from ResponseFrame(5) and (6), the first data word of the record. Outside that read,
        ' FrameRxOK is left as received.
        If (m_TestValidRecord <> -1) Then
            Dim f As New CFrameModbus(CommType)
            f.ReceivedFrame = FrameRx
            Dim RecNum As Short = CWelneRelGlobal.MakeShort(f.ResponseFrame(6), f.ResponseFrame(5))
            FrameRxOK = (m_TestValidRecord = RecNum)
            If (FrameRxOK = False) Then
                Trace.WriteLine(String.Format("Atteso record nr. {0} ma ricevuto record nr. {1}", m_TestValidRecord, RecNum))
            End If
        End If
    End Sub
End Class
