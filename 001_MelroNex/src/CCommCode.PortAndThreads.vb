Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class CCommCode
    Implements IDisposable

#Region "Variabili gestione della comunicazione seriale"
    'variabili per la gestione degli eventi
    Public Event CommStatus As EventHandler
    Private m_ptrCommEvtMask As IntPtr
#End Region

#Region "Costruttore"
    ''' <summary>
    ''' Allocates the three OVERLAPPED blocks used by the I/O threads. Only Dispose frees them, so
    ''' every instance must be disposed.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'determinazione overlapped structures
        m_ptrOverlappedWrite = Marshal.AllocHGlobal(Marshal.SizeOf(m_OverlappedWrite))
        m_ptrOverlappedCommEvent = Marshal.AllocHGlobal(Marshal.SizeOf(m_OverlappedCommEvent))
        m_ptrOverlappedRead = Marshal.AllocHGlobal(Marshal.SizeOf(m_OverlappedRead))
        m_ptrCommEvtMask = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(Integer)))

    End Sub
#End Region

#Region "Metodi delle proprietà esposte"

    'Contiene/Imposta la dimensione del buffer di ricezione
    Public Property BufferSize() As Integer
        Get
            Return Me.m_wSizeRxBuffer
        End Get
        Set(ByVal value As Integer)
            ' The read thread sizes its buffer from this value when it starts, so set it before
            ' Open. SetNumberOfBytesToRead requires a count below it.
            Me.m_wSizeRxBuffer = value
        End Set
    End Property

    'Contiene e legge il contenuto della memoria in ricezione
    Public Overridable ReadOnly Property ReadFrame() As Byte()
        Get
            ' The read thread replaces this array on each completed read. It is empty after a
            ' zero-byte read and Nothing before the first read.
            Return Me.m_FrameRx
        End Get
    End Property

    'Contiene e legge il contenuto della memoria in ricezione come stringa ASCII
    Public Overridable ReadOnly Property ReadFrameString() As String
        Get
            Dim asciiEncoding As New System.Text.ASCIIEncoding
            ' ASCIIEncoding turns each byte above 127 into "?". GetString throws if no frame has
            ' been read yet.
            Return asciiEncoding.GetString(Me.ReadFrame)
        End Get
    End Property

    'Indica se la porta è aperta
    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return Me.m_hCommFile <> -1
        End Get
    End Property

    'Numero della porta (COM1, COM2, ecc...)
    Public ReadOnly Property CommPort() As Integer
        Get
            Return Me.m_CommPort
        End Get
    End Property

    'Impostazioni della porta
    Public Property BaudRate() As Integer
        Get
            Return Me.m_BaudRate
        End Get
        Set(ByVal value As Integer)
            ' An unchanged value skips reconfiguration. While open, CommSetting applies the value
            ' to the live handle at once; while closed, the next Open applies it.
            If Me.m_BaudRate = value Then Return
            Me.m_BaudRate = value

            'se la porta è aperta, effettua il cambiamento
            'altrimenti sarà eseguito al seguente "open"
            If Me.m_hCommFile <> -1 Then CommSetting(Me.m_hCommFile)
        End Set
    End Property
    Public Property Parity() As Parity
        Get
            Return Me.m_Parity
        End Get
        Set(ByVal value As Parity)
            If Me.m_Parity = value Then Return
            Me.m_Parity = value

            'se la porta è aperta, effettua il cambiamento
            'altrimenti sarà eseguito al seguente "open"
            If Me.m_hCommFile <> -1 Then CommSetting(Me.m_hCommFile)
        End Set
    End Property
    Public Property StopBits() As StopBits
        Get
            Return Me.m_StopBits
        End Get
        Set(ByVal value As StopBits)
            If Me.m_StopBits = value Then Return
            Me.m_StopBits = value

            'se la porta è aperta, effettua il cambiamento
            'altrimenti sarà eseguito al seguente "open"
            If Me.m_hCommFile <> -1 Then CommSetting(Me.m_hCommFile)
        End Set
    End Property

#Region "Modem Status"

    ' Restituisce il Carrier Detect
    Public ReadOnly Property CD() As Boolean
        Get
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo CD() con la porta di comunicazione chiusa.")
            End If

            Dim dwModemStatus As UInteger
            If Not GetCommModemStatus(Me.m_hCommFile, dwModemStatus) Then
                Throw New ApplicationException("Errore nella funzione GetCommModemStatus()")
            End If

            ' &H80 is MS_RLSD_ON. Unlike the other line getters, a GetCommModemStatus failure here
            ' throws ApplicationException, not CCommCodeException.
            Return (dwModemStatus And &H80UI) <> 0
        End Get
    End Property

    ' Imposta il Data Terminal Ready
    Public WriteOnly Property DTR() As Boolean
        Set(ByVal value As Boolean)
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo DTR() con la porta di comunicazione chiusa.")
            End If

            If value = True Then
                ' This takes effect only because CommSetting sets DTR and RTS control to disabled;
                ' with handshaking enabled, the driver owns these lines.
                EscapeCommFunction(Me.m_hCommFile, Lines.SetDtr)
            Else
                EscapeCommFunction(Me.m_hCommFile, Lines.ClearDtr)
            End If
        End Set
    End Property

    ' Imposta il Request To Send
    Public WriteOnly Property RTS() As Boolean
        Set(ByVal value As Boolean)
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo RTS() con la porta di comunicazione chiusa.")
            End If

            If value = True Then
                EscapeCommFunction(Me.m_hCommFile, Lines.SetRts)
            Else
                EscapeCommFunction(Me.m_hCommFile, Lines.ClearRts)
            End If
        End Set
    End Property

    ' Restituisce il Data Set Ready
    Public ReadOnly Property DSR() As Boolean
        Get
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo DSR() con la porta di comunicazione chiusa.")
            End If

            Dim dwModemStatus As UInteger
            If Not GetCommModemStatus(Me.m_hCommFile, dwModemStatus) Then
                Throw New CCommCodeException("Errore nella funzione GetCommModemStatus()")
            End If

            ' &H20 is MS_DSR_ON.
            Return (dwModemStatus And &H20UI) <> 0
        End Get
    End Property

    ' Restiuisce il Clear To Send
    Public ReadOnly Property CTS() As Boolean
        Get
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo CTS() con la porta di comunicazione chiusa.")
            End If

            Dim dwModemStatus As UInteger
            If Not GetCommModemStatus(Me.m_hCommFile, dwModemStatus) Then
                Throw New CCommCodeException("Errore nella funzione GetCommModemStatus()")
            End If

            ' &H10 is MS_CTS_ON.
            Return (dwModemStatus And &H10UI) <> 0
        End Get
    End Property

    ' Restituisce il flag di trillo
    Public ReadOnly Property Ring() As Boolean
        Get
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo Ring() con la porta di comunicazione chiusa.")
            End If

            Dim dwModemStatus As UInteger
            If Not GetCommModemStatus(Me.m_hCommFile, dwModemStatus) Then
                Throw New CCommCodeException("Errore nella funzione GetCommModemStatus()")
            End If

            ' &H40 is MS_RING_ON.
            Return (dwModemStatus And &H40UI) <> 0
        End Get
    End Property

#End Region

    'Indica tutti i bit dello stato della Modem
    Public ReadOnly Property ModemStatus() As eModemStatusBits
        Get
            If Me.m_hCommFile = -1 Then
                Throw New CCommCodeException("Impossibile eseguire il metodo ModemStatus() con la porta di comunicazione chiusa.")
            End If

            Dim dwModemStatus As UInteger
            If Not GetCommModemStatus(Me.m_hCommFile, dwModemStatus) Then
                Throw New CCommCodeException("Errore nella funzione GetCommModemStatus()")
            End If

            ' The raw status word is cast unchanged, so any bit the driver sets appears in the
            ' result.
            Return CType(CInt(dwModemStatus), eModemStatusBits)
        End Get
    End Property


#End Region

#Region "Distruttore"
    'distruttore rilasciato al garbage collector
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The port is closed first so that both threads have stopped and the handle is gone before
        ' the OVERLAPPED blocks they use are freed. The disposing flag is not consulted.
        If Not Me.disposedValue Then
            'Close communication
            Me.Close()

            'disallocates memory
            Marshal.FreeHGlobal(Me.m_ptrOverlappedWrite)
            Marshal.FreeHGlobal(Me.m_ptrOverlappedCommEvent)
            Marshal.FreeHGlobal(Me.m_ptrOverlappedRead)
            Marshal.FreeHGlobal(Me.m_ptrCommEvtMask)
        End If
        ' The pointers are never reallocated, so a disposed instance cannot be opened again.
        ' Further Dispose calls do nothing.
        Me.disposedValue = True
    End Sub
#End Region

#Region "Metodi IDisposable"

    ' Izza correttamente il CommObject
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "Funzioni statiche per l'identificazione delle porte"
    'controlla la disponibilità o meno della porta
    Public Shared Function IsPortAvailable(ByVal CommPort As Integer) As PortStatus
        'tenta l'apertura esclusiva della porta
        'se fallisce e indica accesso negato la porta è probabilmente aperta
        Dim hCommFile As Integer = CreateFile(String.Format(CCommCode.BaseCommName, CommPort), -1073741824, 0, IntPtr.Zero, 3, &H40000000, IntPtr.Zero)
        'controlla gli errori
        If hCommFile = -1 Then
            ' Declare sets SetLastError, so this is CreateFile's error. Any failure other than
            ' ERROR_ACCESS_DENIED is reported as absent. The result is only a snapshot of the
            ' moment.
            If Marshal.GetLastWin32Error() = ERROR_ACCESS_DENIED Then
                'porta non disponibile
                Return PortStatus.unavailable
            Else
                'porta assente
                Return PortStatus.absent
            End If
        Else
            'porta disponibile
            'chiude porta precedentemente creata
            CloseHandle(hCommFile)

            'restituisce un successo
            Return PortStatus.available
        End If
    End Function
#End Region

#Region "Funzioni di apertura e di impostazione della porta seriale"

    'Open a.k.a. metodo Apri
    'seconda funzione di apertura con specifica delle proprietà della porta
    Public Function Open(ByVal CommPort As Integer, _
                         ByVal BaudRate As Integer, _
                         ByVal Parity As Parity, _
                         ByVal StopBits As StopBits) As Boolean

        'imposta porta, parity e stopbit
        Me.m_CommPort = CommPort
        ' The port number is stored before these setters run. If a port is already open, the
        ' setters reconfigure that open handle, and the Open below is refused by StartComm.
        Me.BaudRate = BaudRate
        Me.Parity = Parity
        Me.StopBits = StopBits

        'avvia funzione di apertura a priorit basilare
        Return Me.Open()
    End Function

    'Open(): apre la porta di comunicazione associata
    Private Function Open() As Boolean

        'crea e mappa il file di comunicazione
        Dim hNewCommFile As Integer = CreateFile(String.Format(CCommCode.BaseCommName, Me.m_CommPort), GENERIC_READ Or GENERIC_WRITE, 0, _
                                                 IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, IntPtr.Zero)

        'controlla gli errori
        If hNewCommFile = INVALID_HANDLE_VALUE Then
            ' CommStatus handlers run synchronously on the calling thread here. The Win32 error
            ' code is not passed on.
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csOpenCommError))

            Return False
        End If

        'chiama la funzione che esegue la configurazione seriale
        CommSetting(hNewCommFile)

        'chiama la funzione che esegue la creazione e la gestione dei thread
        Return Me.StartComm(hNewCommFile)
    End Function

#Region "Funzioni di creazione e gestione dei thread"

    'StartComm(): crea e gestisce i thread per la scrittura
    Protected Function StartComm(ByVal hNewCommFile As Integer) As Boolean
        ' The order matters. The handle is validated, the ready and close signals are cleared, the
        ' handle is stored, and then the write and read threads start one after the other, each
        ' given 500 ms to signal ready.
        Try
            'controlla se la porta  essere aperta
            If GetFileType(hNewCommFile) <> FILE_TYPE_CHAR Then
                ' Rejects handles that are not character devices, such as disk files.
                CloseHandle(hNewCommFile)
                RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommCreateThreadsError))

                Return False
            End If

            'controlla lo stato del gestore seriale
            If Me.m_hCommFile <> -1 Then
                ' A second open while a handle is stored is refused; Close must come first.
                CloseHandle(hNewCommFile)
                RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommCreateThreadsError))

                Return False
            End If

            'setta i contatori al valore di default
            Me.m_SignalReadWriteThreadReady(READ_THREAD).Reset()
            Me.m_SignalReadWriteThreadReady(WRITE_THREAD).Reset()

            'pulisce lo stato di EP di CloseThread ad assicurarsi 
            'che lo stato attuale sia corretto
            Me.m_CloseThread.Reset()

            'salva il gestore di comunicazione passato
            Me.m_hCommFile = hNewCommFile

            'setup acquisizione dati
            Me.m_WriteBlockSize = 0
            Me.m_WaitTimeIntraBlockWrite = 0
            ' Each open restores single-block writes and whole-buffer reads. Split settings and
            ' the bytes-to-read count do not survive a reopen.
            Me.m_NumberOfBytesToRead = DEFAULT_RXTX_BUFFERSIZE

            'setup della configurazione generale della porta
            Dim commDcb As New DCB
            Dim Timeout As New COMMTIMEOUTS
            ' in order to set the event mask
            GetCommState(hNewCommFile, commDcb)
            ' &H4000 is fAbortOnError in the DCB bit field. Clearing it stops a line error from
            ' making the driver abort later reads and writes until ClearCommError is called.
            commDcb.CampoBits = commDcb.CampoBits And Not &H4000 ' solve the windows 2000 bug 
            SetCommState(hNewCommFile, commDcb)
            'Read Interval Timeout and Read Total Timeout are set to 0, for the immediate EV_RXCHAR (not TimeOut)
            Timeout.ReadTotalTimeoutConstant = 0
            Timeout.ReadIntervalTimeout = 0
            ' The port starts with this local all-zero COMMTIMEOUTS, not m_Timeout. All zeros
            ' means a read completes only when the requested byte count has arrived.
            SetCommTimeouts(hNewCommFile, Timeout)

            'avvia e crea il thread in scrittura
            Me.m_WriteThread = New System.Threading.Thread(AddressOf StartWriteThreadProc)
            m_WriteThread.Name = "CommWriteThread"
            m_WriteThread.Priority = ThreadPriority.AboveNormal
            Me.m_WriteThread.Start()
            ' The write thread must set its ready signal within 500 ms. Otherwise it is aborted
            ' and the handle closed, with no CommStatus raised.
            If Not Me.m_SignalReadWriteThreadReady(WRITE_THREAD).WaitOne(500, False) Then
                'termina tutti gli elementi
                If Me.m_WriteThread.IsAlive Then Me.m_WriteThread.Abort()
                CloseHandle(Me.m_hCommFile)
                Me.m_hCommFile = -1

                Return False
            End If

            'avvia e crea il thread di lettura
            Me.m_ReadThread = New Threading.Thread(AddressOf StartReadThreadProc)
            m_ReadThread.Name = "CommReadThread"
            m_ReadThread.Priority = ThreadPriority.AboveNormal
            Me.m_ReadThread.Start()
            ' The read thread returns before signalling ready if SetCommMask, SetupCommEvent or
            ' SetupReadEvent fails, so such failures appear here as a 500 ms timeout.
            If Not Me.m_SignalReadWriteThreadReady(READ_THREAD).WaitOne(500, False) Then
                'termina tutti gli elementi
                If Me.m_ReadThread.IsAlive Then Me.m_ReadThread.Abort()
                Me.m_CloseThread.Set()
                If Not Me.m_WriteThread.Join(500) Then Me.m_WriteThread.Abort()
                CloseHandle(Me.m_hCommFile)
                Me.m_hCommFile = -1

                Return False
            End If

            'restituisce un successo
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    'StopComm(): blocca tutti i thread e ripulisce il sistema
    Private Sub StopComm()
        'controlla lo stato di apertura della porta seriale
        If Me.m_hCommFile = -1 Then Return

        'resetta i segnali
        Me.m_SignalReadWriteThreadReady(READ_THREAD).Reset()
        ' Both signals are cleared so the waits below catch the Set each thread performs after
        ' leaving its loop. A thread that does not answer within 500 ms is aborted before the
        ' handle is closed.
        Me.m_SignalReadWriteThreadReady(WRITE_THREAD).Reset()

        'termina i thread di scrittura e lettura
        Me.m_CloseThread.Set()

        'attende 500ms per i thread per concludere il lavoro
        If Not Me.m_SignalReadWriteThreadReady(WRITE_THREAD).WaitOne(500, False) Then
            If Me.m_WriteThread.IsAlive Then Me.m_WriteThread.Abort()
        End If
        If Not Me.m_SignalReadWriteThreadReady(READ_THREAD).WaitOne(500, False) Then
            If Me.m_ReadThread.IsAlive Then Me.m_ReadThread.Abort()
        End If
        'closes handle
        CloseHandle(Me.m_hCommFile)

        'resetta l'handle con un valore non valido
        Me.m_hCommFile = -1
    End Sub

    'Close(): chiude la porta di comunicazione associata
    Public Sub Close()

        'blocca tutti i thread e ripulisce il sistema
        Me.StopComm()
    End Sub

#End Region

#End Region

#Region "Funzioni riguardanti la comunicazione seriale"

    'WriteCommFrame(): scrive nella porta la frame passata
    Public Function WriteCommFrame(ByRef FrameToWrite As Byte(), ByVal dwTotalByteToWrite As Integer) As Boolean

        'return su porta chiusa
        If Me.m_hCommFile = -1 Then Return False

        'ripristina i parametri relativi alla frame da trasmettere
        Me.m_pBufferTx = FrameToWrite
        ' Only the reference is stored. The array must stay unchanged until csCommWriteDataDone or
        ' csCommWriteDataError, and the count must not exceed its length. True means the frame was
        ' queued, not sent.
        Me.m_ByteToWrite = dwTotalByteToWrite

        'risveglia il thread di scrittura
        Me.m_SignalBufferTxReadyToWrite.Set()

        'restituisce un successo
        Return True
    End Function

    'SetNumberOfBytesToRead(): imposta il numero i byte che la funzione di lettura deve elaborare
    Public Function SetNumberOfBytesToRead(ByVal wBytesToRead As Integer) As Boolean

        'return su porta chiusa
        If Me.m_hCommFile = -1 Then Return False

        'in caso uguaglianza
        If Me.m_NumberOfBytesToRead = wBytesToRead Then Return True

        'out of range
        If wBytesToRead >= Me.m_wSizeRxBuffer Then
            ' Counts equal to or above BufferSize are refused; with the default 1024, the largest
            ' accepted count is 1023.
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csByteToReadError))

            Return False
        End If

        'imposta il nuovo numero di byte
        Me.m_NumberOfBytesToRead = wBytesToRead

        'setup della configurazione generale della porta
        If wBytesToRead = 0 Then
            ' A count of 0 reads up to BufferSize bytes and ends on a 250 ms gap. A fixed count
            ' uses no gap and waits for the full count or for ReadTotalTimeoutConstant.
            Me.m_Timeout.ReadIntervalTimeout = Me.m_ReadIntervalTimeout
        Else
            Me.m_Timeout.ReadIntervalTimeout = 0
        End If

        SetCommTimeouts(Me.m_hCommFile, Me.m_Timeout)

        'resetta l'evento e interrompe la lettura in corso
        Me.m_SignalReadWriteThreadReady(READ_THREAD).Reset()
        ' Aborting the pending ReadFile makes the read thread get ERROR_OPERATION_ABORTED, re-arm
        ' with the new count and set its ready signal again; the wait below confirms this.
        PurgeComm(Me.m_hCommFile, PURGE_RXABORT)

        'attende che l'handler venga resettato
        If Not Me.m_SignalReadWriteThreadReady(READ_THREAD).WaitOne(1000, False) Then Return False

        'restituisce un successo
        Return True
    End Function

    'CheckLineStatus(): controlla lo stato della linea e ne restituisce lo stato
    Public Function CheckLineStatus(ByVal Line As eModemStatusBits) As Boolean
        ' Returns True if any bit in Line is set. Throws when the port is closed, via ModemStatus.
        Return Convert.ToBoolean(Me.ModemStatus And Line)
    End Function

    'SplitWriteCommFrame(): in caso di interfaccia hardware lente o in caso ci siano perturbazioni di rete
    Public Function SplitWriteCommFrame(ByVal nBlockSize As Integer, ByVal nTimeIntraBlockTx As Integer) As Boolean

        'return su porta chiusa
        If Me.m_hCommFile = -1 Then Return False

        'parametri non validi
        If nBlockSize < 0 Or nTimeIntraBlockTx < 0 Then Return False

        'ripristina i parametri 
        Me.m_WriteBlockSize = nBlockSize
        ' A block size of 0 sends the frame in one WriteFile; the time is in ms. StartComm resets
        ' both to 0 on every open.
        Me.m_WaitTimeIntraBlockWrite = nTimeIntraBlockTx
        Return True
    End Function

#Region "Funzioni private per la gestione della comunicazione"

    'CommSetting(): setup della configurazione della comunicazione
    Private Sub CommSetting(ByVal hCommFile As Integer)
        '>>per l'impostazione della buona configurazione della porta è obbligatorio in prima battuta leggere i dati per poi mofificarli
        'ed utilizzarla altrimenti l'impostazione non è stabile
        '>>Alcuni apparati di ricezione/condivisione (HUB/SWITCH ECC>>) necessitano di risorse minime per avvertire del recupero del file

        'struttura della periferica DCB
        Dim commDcb As New DCB

        'legge la struttura DCB corrente
        If GetCommState(hCommFile, commDcb) = False Then
            ' The DCB is read first so that fields not set below keep the driver's current values.
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommSettingsError))

            Return
        End If

        'modifica la struttura DCB
        With commDcb
            .BaudRate = Me.m_BaudRate
            ' ByteSize is fixed at 8. The stop-bit and parity enum values go into the DCB as raw
            ' bytes.
            .StopBits = CByte(Me.m_StopBits)
            .ByteSize = 8
            .Parity = CType(Me.m_Parity, Byte)
            ' &H2 is fParity in the DCB bit field. Parity checking is on only for even or odd
            ' parity.
            If Me.m_Parity = MelroNex.Parity.Even Or Me.m_Parity = MelroNex.Parity.Odd Then
                .CampoBits = .CampoBits Or &H2
            Else
                .CampoBits = .CampoBits And (Not &H2)
            End If
            'disabilita il controllo DTR e RTS
            .CampoBits = .CampoBits And (Not &H3030)
        End With

        'restituisce la nuova configurazione
        If SetCommState(hCommFile, commDcb) = False Then
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommSettingsError))

            Return
        End If
    End Sub

    'SetupCommEvent(): setup dell'evento per la comunicazione
    Private Function SetupCommEvent(ByRef dwEvtMask As Integer) As Boolean

        'initialize output code and flag
        Dim dwErrorCode As Integer
        ' Returns True when WaitCommEvent is left pending or has already completed. Returns False
        ' when a close was requested or the wait did not start.
        Dim bPendingFlag As Boolean = False

        'initialize event mask
        Marshal.WriteInt32(Me.m_ptrCommEvtMask, 0)

        'controlla se il thread deve terminare 
        If Me.m_CloseThread.WaitOne(0, False) = False Then

            'attende fino al verificarsi di un evento sulla porta di lettura
            If WaitCommEvent(Me.m_hCommFile, Me.m_ptrCommEvtMask, Me.m_ptrOverlappedCommEvent) Then Return True

            'legge la mascherara dell'evento occorso
            dwEvtMask = Marshal.ReadInt32(Me.m_ptrCommEvtMask)

            'controlli vari
            dwErrorCode = Marshal.GetLastWin32Error()
            ' Declare sets SetLastError, so this is the error left by WaitCommEvent.
            If dwErrorCode = ERROR_IO_PENDING Then
                'segnala la corretta esecuzione dell'evento
                bPendingFlag = True
            End If
        End If

        'restituisce il codice di ritorno
        Return bPendingFlag
    End Function

    'HandleCommEvent(): gestisce gli eventi di comunicazione
    Private Function HandleCommEvent(ByRef dwEvtMask As Integer, ByVal bRetrieveEvent As Boolean) As Boolean

        'dichiarazione variabili base
        Dim dwNumberOfBytesTransferred As Integer
        ' Returns False only for ERROR_INVALID_HANDLE, meaning the handle was closed under the
        ' thread. Other failures throw.
        Dim lpErrorFlags As UInteger
        Dim dwErrorCode As Integer

        'variabili di output
        Dim bContinueFlag As Boolean = False

        'recupera il risultato dell'evento sospeso
        If bRetrieveEvent Then
            If Not GetOverlappedResult(Me.m_hCommFile, Me.m_ptrOverlappedCommEvent, dwNumberOfBytesTransferred, False) Then
                'controllo sulle risorse
                dwErrorCode = Marshal.GetLastWin32Error()
                If dwErrorCode = ERROR_INVALID_HANDLE Then
                    'restituisce la situazione
                    Return False
                End If

                'segnala un errore 
                Throw New CCommCodeException("HandleCommEvent(): Errore non previsto in GetOverlappedResult(...):" & dwErrorCode.ToString)
            End If
            dwEvtMask = Marshal.ReadInt32(Me.m_ptrCommEvtMask)
        End If

        'controlla gli errori hardware della protezione USART e nel 
        'caso lo segnala correttamente
        If (dwEvtMask And EV_ERR) = EV_ERR Then
            ' ClearCommError resets the driver's error state so the port keeps working. The error
            ' flags are not passed to CommStatus.
            If ClearCommError(Me.m_hCommFile, lpErrorFlags, IntPtr.Zero) = False Then
                'controllo sulle risorse
                dwErrorCode = Marshal.GetLastWin32Error()
                If dwErrorCode = ERROR_INVALID_HANDLE Then
                    'restituisce la situazione
                    Return False
                End If

                'segnala un errore 
                Throw New CCommCodeException("HandleCommEvent(): Errore non previsto in ClearCommError(...):" & dwErrorCode.ToString)
            End If

            'segnala la corretta esecuzione dell'evento
            bContinueFlag = True
        Else

            'segnala la corretta esecuzione dell'evento
            bContinueFlag = True
        End If

        'restituisce il codice di ritorno
        Return bContinueFlag
    End Function

    'SetupReadEvent(): setup dell'evento per la lettura
    '   InputBuffer: indirizzo del buffer di input
    ' dwNumberOfByteToRead: numero dei byte da leggere (se zero non ha effetto)
    'dwNumberOfBytesRead: numero dei byte effettivamente letti
    'restituisce vero in caso OK, falso altrimenti
    Private Function SetupReadEvent(ByRef InputBuffer As Byte(), ByVal dwNumberOfByteToRead As Integer, ByRef dwNumberOfBytesRead As Integer) As Boolean

        'initialize output code and flag
        Dim dwErrorCode As Integer
        ' Bytes already in the driver's input buffer are discarded before each read, so data
        ' arriving between two reads is lost.
        Dim bPendingFlag As Boolean = False

        'controlla se il thread deve terminare 
        If Me.m_CloseThread.WaitOne(0, False) Then Return False

        'pulisce il buffer che riceve l'input da remoto
        PurgeComm(Me.m_hCommFile, PURGE_RXCLEAR)

        'se non specificato si copia il valore attuale della proprietà come preimpostazione
        If dwNumberOfByteToRead = 0 Then 'Then Byte in cache
            ' Array.Clear below needs this count to fit InputBuffer, which is sized from
            ' BufferSize when the read thread starts.
            dwNumberOfByteToRead = Me.m_wSizeRxBuffer
        End If
        If dwNumberOfByteToRead > InputBuffer.Length Then dwNumberOfByteToRead = InputBuffer.Length

        'pulisce il buffer prima di iniziare l'operazione di lettura
        Array.Clear(InputBuffer, 0, dwNumberOfByteToRead)

        'inizia ad attendere la lettura dei dati
        If ReadFile(Me.m_hCommFile, InputBuffer, dwNumberOfByteToRead, dwNumberOfBytesRead, Me.m_ptrOverlappedRead) Then
            'controlli vari
            dwErrorCode = Marshal.GetLastWin32Error()
            ' The buffer was just purged, so the read is expected to stay pending. A synchronous
            ' completion is treated as an error.
            Throw New CCommCodeException("SetupReadEvent(): Errore avvio ReadFile() in modo asincrono:" & dwErrorCode.ToString)
        End If

        'controlli vari
        dwErrorCode = Marshal.GetLastWin32Error()
        If dwErrorCode = ERROR_IO_PENDING Then
            'segnala la corretta esecuzione dell'evento
            bPendingFlag = True
        Else
            'errore
            Throw New CCommCodeException("SetupReadEvent(): Errore non previsto:" & dwErrorCode.ToString)
        End If

        'restituisce il codice di ritorno
        Return bPendingFlag
    End Function

    'HandleReadEvent(): gestisce gli eventi di lettura della comunicazione
    '   InputBuffer: indirizzo del buffer di input
    'dwSizeofBuffer: dimensione di InputBuffer
    'dwNumberOfBytesRead: numero dei byte effettivamente letti
    'restituisce vero in caso OK, falso altrimenti
    Private Function HandleReadEvent(ByRef InputBuffer As Byte(), ByVal dwSizeofBuffer As Integer, ByRef dwNumberOfBytesRead As Integer) As Boolean

        'initialize output code and flag
        Dim dwErrorCode As Integer
        ' Returns True for a cancelled or unfinished read so the caller re-arms. Only a completed
        ' read updates the frame.
        Dim bContinueFlag As Boolean = False

        'recupera il risultato dell'evento sospeso
        If GetOverlappedResult(Me.m_hCommFile, Me.m_ptrOverlappedRead, dwNumberOfBytesRead, False) Then
            'gestisce l'evento di lettura
            bContinueFlag = Me.HandleReadData(InputBuffer, dwNumberOfBytesRead)
        Else
            'controllo sulle risorse
            dwErrorCode = Marshal.GetLastWin32Error()
            If dwErrorCode = ERROR_OPERATION_ABORTED Or dwErrorCode = ERROR_IO_INCOMPLETE Then
                'segnala la corretta esecuzione dell'evento
                bContinueFlag = True
            Else
                'segnala un errore 
                Throw New CCommCodeException("HandleReadEvent(): Errore non previsto in GetOverlappedResult(...):" & dwErrorCode.ToString)
            End If
        End If

        'restituisce il codice di ritorno e la variabile che contiene il numero dei byte letti
        Return bContinueFlag
    End Function

    'HandleWriteData(): gestione logica dell'invio dati
    'BufferTx: indirizzo del buffer di output
    'dwNumberOfBytesToWrite: numero dei byte da scrivere
    'restituisce vero in caso OK, falso altrimenti
    Private Function HandleWriteData(ByVal BufferTx() As Byte, ByVal dwNumberOfBytesToWrite As Integer) As Boolean

        'dichiarazione delle variabili base per il trasferimento
        Dim dwTotalByteWrite As Integer = 0
        Dim dwErrorCode As Integer
        ' Bytes actually sent by the current WriteFile. This value advances both the offset and
        ' the remaining count.
        Dim dwNumByteForesee As Integer = 0
        'indica il numero dei byte da scrivere 
        Dim dwByteToWrite As Integer = dwNumberOfBytesToWrite
        ' The wake event starts signalled and is reset only when splitting with a wait time.
        ' Example: 90 bytes with block size 30 gives three WriteFile calls, at offsets 0, 30 and
        ' 60.
        Dim bContinue As Boolean = True  'drop flag condizioni anomale

        'setta l'evento su cui operare per il ripristino del sistema
        Dim SetEventWakeupThread As New Threading.EventWaitHandle(True, Threading.EventResetMode.ManualReset)

        'in attesa di attivazione della condizione logica di emission-receive
        'attenzione nella decisione della tipologia della logica da scegliere
        'scelta fra la valutazione per eventi o la logica di polling

        '==========================================================================================================================
        'QUESTO CAPITOLO NON VIENE ESEGUITO NELLO STANDARD MIWI CHE PREVEDE L'INVIO IN UNICO BLOCCO

        'situazione di invio non completo del dato 
        '   nessuna gestione TimeOut
        '   il produttore non puo rispettare dei tempi di esecuzione
        '   il sistema va reso stabile da un punto di vista di condizionamento esterno
        If (Me.m_WriteBlockSize <> 0) And (Me.m_WriteBlockSize < dwNumberOfBytesToWrite) Then
            'setta il numero dei byte da trasferire
            dwByteToWrite = Me.m_WriteBlockSize

            'gestione dell'errore sul ripristino del tempo
            If Me.m_WaitTimeIntraBlockWrite <> 0 Then SetEventWakeupThread.Reset()
        End If
        '==========================================================================================================================

        'genera un buffer temporaneo 
        Dim BufferTemp(dwByteToWrite - 1) As Byte
        ' Pinned while a block is written: an overlapped WriteFile reads it after the call returns.
        Dim BufferTempPin As GCHandle = GCHandle.Alloc(BufferTemp, GCHandleType.Pinned)

        ' On the reset event, WaitOne is a plain delay of m_WaitTimeIntraBlockWrite ms before each
        ' block; on the signalled event it returns at once.
        Do

            'In caso di valore >0 mantiene bloccata la linea di trasferimento e blokka fino a reset della riga dati
            SetEventWakeupThread.WaitOne(Me.m_WaitTimeIntraBlockWrite, False)

            'carica i dati da Txare nella memoria temporanea
            Array.Copy(BufferTx, dwTotalByteWrite, BufferTemp, 0, dwByteToWrite)

            'inizio dell'invio I/O sincriono
            If WriteFile(Me.m_hCommFile, BufferTemp, dwByteToWrite, dwNumByteForesee, Me.m_ptrOverlappedWrite) = True Then

            Else
                'controllo sulle risorse
                dwErrorCode = Marshal.GetLastWin32Error()

                ' A closed handle ends the write with False, so the write thread raises
                ' csCommWriteDataError and exits.
                If dwErrorCode = ERROR_INVALID_HANDLE Then
                    bContinue = False
                    Exit Do
                End If

                If dwErrorCode <> ERROR_IO_PENDING Then
                    Throw New CCommCodeException("HandleWriteData(): Errore non previsto in WriteFile(...):" & dwErrorCode.ToString)
                End If

                'waiting for the corrente byte to trasmtt event
                'indica gli oggetti in attesa 
                Dim WaitToObject(1) As Threading.EventWaitHandle
                WaitToObject(0) = Me.m_CloseThread
                WaitToObject(1) = Me.m_EventForOverlappedWrite
                'attende la validità del'evento
                Select Case System.Threading.WaitHandle.WaitAny(WaitToObject, INFINITE, False)
                    ' WaitAny returns the lowest signalled index, so a close request beats a
                    ' completed write. The loop then ends with bContinue set to False.
                    Case 0 'condizione di CHIUSURA
                        bContinue = False
                        Exit Do
                    Case 1 'evento occorso
                    Case Else
                        Throw New CCommCodeException("HandleWriteData(): Errore non previsto durante la scrittura del frame")
                End Select

                'determina il risultato dell'evento
                If Not GetOverlappedResult(Me.m_hCommFile, Me.m_ptrOverlappedWrite, dwNumByteForesee, True) Then
                    'controllo sulle risorse
                    dwErrorCode = Marshal.GetLastWin32Error()
                    If dwErrorCode = ERROR_INVALID_HANDLE Then
                        bContinue = False
                        Exit Do
                    End If

                    'segnala un errore 
                    Throw New CCommCodeException("HandleWriteData(): Errore non previsto in GetOverlappedResult(...):" & dwErrorCode.ToString)
                End If
            End If

            'calcola i dati ancora necessari da trasferire
            dwNumberOfBytesToWrite -= dwNumByteForesee
            'aggiorna la variabile che esprime la posizione del buffer di trasferimento dati
            dwTotalByteWrite += dwNumByteForesee
        Loop While dwNumberOfBytesToWrite > 0

        'restituisce la condizione di uscita dal loop di scrittura
        BufferTempPin.Free()
        SetEventWakeupThread.Close()
        Return bContinue
    End Function

    'HandleReadData(): gestisce gli eventi lettura della buona ricezione dati dalla porta seriale
    Private Function HandleReadData(ByRef InputBuffer As Byte(), ByVal dwNumberOfBytesRead As Integer) As Boolean

        'controlli vari su una buona ricezione dei dati forzata
        If (dwNumberOfBytesRead = 0) Then
            ' Raised on the read thread, so handlers that touch UI must marshal to their own
            ' thread. A zero-byte read yields an empty frame, not Nothing.
            ReDim Me.m_FrameRx(-1)
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csReadDataTimeoutError))
        ElseIf (dwNumberOfBytesRead < Me.m_NumberOfBytesToRead) Then
            ReDim Me.m_FrameRx(dwNumberOfBytesRead - 1)
            Array.Copy(InputBuffer, Me.m_FrameRx, dwNumberOfBytesRead)
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csReadDataTimeoutError))
        Else
            ReDim Me.m_FrameRx(dwNumberOfBytesRead - 1)
            Array.Copy(InputBuffer, Me.m_FrameRx, dwNumberOfBytesRead)
            RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csReadDataReady))
        End If

        Return True
    End Function

#End Region

#End Region

#Region "Start/StopProcedures"

    'StartWriteThreadProc(): thread di scrittura
    Private Sub StartWriteThreadProc()
        'indica gli oggetti in attesa 
        Dim WaitToObject(1) As Threading.EventWaitHandle
        WaitToObject(0) = Me.m_CloseThread
        WaitToObject(1) = Me.m_SignalBufferTxReadyToWrite

        'copy the WriteOverlapped structure to the allocated memory
        'serve ad inserire in memoria tutte le peculiarità dell'evento nel ptrner dell'evento da allocare
        Me.m_OverlappedWrite.hEvent = Me.m_EventForOverlappedWrite.SafeWaitHandle.DangerousGetHandle
        ' Copied to unmanaged memory once per thread start. WriteFile uses that copy, so later
        ' changes to m_OverlappedWrite have no effect.
        Marshal.StructureToPtr(Me.m_OverlappedWrite, Me.m_ptrOverlappedWrite, True)

        'Start the forever loop
        Do

            'segnala lo stato di pronto all'avvio
            Me.m_SignalReadWriteThreadReady(WRITE_THREAD).Set()

            'attende la validità del'evento
            Select Case System.Threading.WaitHandle.WaitAny(WaitToObject, INFINITE, False)
                ' Index 0 is the close request, and WaitAny prefers the lowest signalled index, so
                ' a close beats a pending frame. StartComm waits for the ready signal set at the
                ' top of each pass.
                Case 0 'condizione di CHIUSURA
                    Exit Do
                Case 1 'evento occorso
                    'scrittura della frame in uscita
                    If Me.HandleWriteData(Me.m_pBufferTx, Me.m_ByteToWrite) = False Then
                        'segnala l'errore
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommWriteDataError))

                        'termina l'operazione
                        Exit Do
                    Else
                        'indica che la frame è stata trasmessa correttamente
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommWriteDataDone))
                    End If
                Case Else
                    Exit Do
            End Select
        Loop

        'release the write communication resources
        PurgeComm(Me.m_hCommFile, PURGE_TXABORT Or PURGE_TXCLEAR)

        'rimuove l'evento dalla lista
        Me.m_SignalReadWriteThreadReady(WRITE_THREAD).Set()
    End Sub

    'StartReadThreadProc(): thread per la lettura
    Private Sub StartReadThreadProc()

        'dichiarazione delle variabili base per il trasferimento
        Dim dwEvtMask As Integer
        Dim dwNumberOfBytesRead As Integer

        'alloca le variabili necessarie al ricevi
        Dim WaitToObject(2) As Threading.EventWaitHandle
        ' Sized once from BufferSize; a later BufferSize change does not resize it.
        Dim InputBuffer(m_wSizeRxBuffer - 1) As Byte

        'COMMUNICATION EVENT SECT

        'copy the CommEventOverlapped structure to the allocated memory
        'serve ad inserire in memoria tutte le peculiarità dell'evento nel ptrner dell'evento da allocare
        'serve a identificare la strutturà overlapped da considerare in memoria per la comunicazione
        'seriale
        Me.m_OverlappedCommEvent.hEvent = Me.m_EventForOverlappedCommEvent.SafeWaitHandle.DangerousGetHandle
        ' hEvent ties completion to m_EventForOverlappedCommEvent, which is index 1 in the wait
        ' below.
        Marshal.StructureToPtr(Me.m_OverlappedCommEvent, Me.m_ptrOverlappedCommEvent, True)

        'copy the ReadOverlapped structure to the allocated memory
        'serve ad inserire in memoria tutte le peculiarità dell'evento nel ptrner dell'evento da allocare
        'serve a identificare la strutturà overlapped da considerare in memoria per la comunicazione
        'seriale
        Me.m_OverlappedRead.hEvent = Me.m_EventForOverlappedRead.SafeWaitHandle.DangerousGetHandle
        ' From here on, a failure of SetCommMask, SetupCommEvent or SetupReadEvent returns before
        ' the ready signal is set, and StartComm then reports a timeout.
        Marshal.StructureToPtr(Me.m_OverlappedRead, Me.m_ptrOverlappedRead, True)

        'pulisce il buffer che riceve l'input da remoto
        PurgeComm(Me.m_hCommFile, PURGE_RXABORT Or PURGE_RXCLEAR)
        'setup evento di attivazione thread/scrittura
        'imposta la maschera degli eventi
        'EV_ERR segnala gli errori di linea
        If SetCommMask(Me.m_hCommFile, EV_ERR) = False Then Return
        'chiama la funzione che genera gli eventi
        If SetupCommEvent(dwEvtMask) = False Then Return

        'START READ SECT

        ' Pinned until the thread ends: an overlapped ReadFile fills the buffer after the call returns.
        Dim InputBufferPin As GCHandle = GCHandle.Alloc(InputBuffer, GCHandleType.Pinned)
        'Setup read event procedure
        If SetupReadEvent(InputBuffer, Me.m_NumberOfBytesToRead, dwNumberOfBytesRead) = False Then InputBufferPin.Free() : Return

        'indica gli oggetti in attesa
        WaitToObject(0) = Me.m_CloseThread
        WaitToObject(1) = Me.m_EventForOverlappedCommEvent
        WaitToObject(2) = Me.m_EventForOverlappedRead

        ' After aborting a read, SetNumberOfBytesToRead and Timeout wait for the ready signal set
        ' here.
        Do
            'segnala lo stato di pronto all'avvio
            Me.m_SignalReadWriteThreadReady(READ_THREAD).Set()

            'attende la validità del'evento
            Select Case System.Threading.WaitHandle.WaitAny(WaitToObject, INFINITE, False)
                Case 0 'condizione di CHIUSURA
                    Exit Do
                ' Comm events come only from EV_ERR. Each one raises csCommUartError after
                ' ClearCommError.
                Case 1 'evento occorso
                    'gestisce l'evento sospeso
                    If Me.HandleCommEvent(dwEvtMask, True) = False Then
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csHandleCommEventError))

                        Exit Do
                    End If
                    'controllo sullo stato della linea risposta del controller UART
                    RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csCommUartError))

                    'setup del prossimo evento se non elevate condizione di uscita 
                    If Me.SetupCommEvent(dwEvtMask) = False Then
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csSetupCommEventError))

                        Exit Do
                    End If
                ' Each re-armed read picks up the current m_NumberOfBytesToRead.
                Case 2 'evento occorso
                    'gestisce l'evento sospeso
                    If Me.HandleReadEvent(InputBuffer, Me.m_NumberOfBytesToRead, dwNumberOfBytesRead) = False Then
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csHandleReadEventError))

                        Exit Do
                    End If

                    'setup del prossimo evento se non elevate condizione di uscita
                    If Me.SetupReadEvent(InputBuffer, Me.m_NumberOfBytesToRead, dwNumberOfBytesRead) = False Then
                        RaiseEvent CommStatus(Me, New CCommStatusEventArgs(eCommStatus.csSetupReadEventError))

                        Exit Do
                    End If
                Case Else
                    Exit Do
            End Select
        Loop

        'release the read communication resources
        PurgeComm(Me.m_hCommFile, PURGE_RXCLEAR Or PURGE_RXABORT)
        InputBufferPin.Free()

        'rimuove l'evento dalla lista
        Me.m_SignalReadWriteThreadReady(READ_THREAD).Set()
    End Sub

#End Region

End Class
