Partial Public Class CCommCode

#Region "Dichiarazione delle costanti necessarie per la gestione"
    ''' <summary>
    ''' Default receive buffer size. StartComm also resets the bytes-to-read count to this value on
    ''' every open.
    ''' </summary>
    Private Const DEFAULT_RXTX_BUFFERSIZE As Integer = 1024

    'Constanti per la funzione win32api PurgeComm()
    Private Const PURGE_RXABORT As UInteger = &H2
    ''' <summary>
    ''' These are bit flags combined with Or. The read thread purges with PURGE_RXABORT Or
    ''' PURGE_RXCLEAR, which is &amp;HA.
    ''' </summary>
    Private Const PURGE_RXCLEAR As UInteger = &H8
    Private Const PURGE_TXABORT As UInteger = &H1
    Private Const PURGE_TXCLEAR As UInteger = &H4

    'Constanti per la funzione win32api CreateFile()
    Private Const GENERIC_READ As Integer = &H80000000
    ''' <summary>
    ''' As an Integer, GENERIC_READ is negative. GENERIC_READ Or GENERIC_WRITE gives &amp;HC0000000,
    ''' the -1073741824 literal that IsPortAvailable passes.
    ''' </summary>
    Private Const GENERIC_WRITE As Integer = &H40000000
    Private Const OPEN_EXISTING As Integer = 3
    ''' <summary>
    ''' Handles are kept as Integer, and -1 is also the closed-port marker in m_hCommFile.
    ''' </summary>
    Private Const INVALID_HANDLE_VALUE As Integer = -1
    Private Const IO_BUFFER_SIZE As Integer = 1024
    ''' <summary>
    ''' With this flag, ReadFile, WriteFile and WaitCommEvent return ERROR_IO_PENDING instead of
    ''' blocking, and the event-driven thread loops depend on that. It has the same value as
    ''' GENERIC_WRITE but goes in a different CreateFile argument.
    ''' </summary>
    Private Const FILE_FLAG_OVERLAPPED As Integer = &H40000000

    'Constanti per la funzione win32api WaitForSingleObject()
    Private Const WAIT_OBJECT_0 As Integer = 0
    Private Const WAIT_TIMEOUT As Integer = &H102
    ''' <summary>
    ''' &amp;HFFFFFFFF stored in an Integer is -1, which WaitHandle.WaitAny takes as an infinite
    ''' timeout.
    ''' </summary>
    Private Const INFINITE As Integer = &HFFFFFFFF

    'Constanti di errori nella win32api, nella funzione ReadFile() e WriteFile()
    Private Const ERROR_ACCESS_DENIED As Integer = 5
    Private Const ERROR_INVALID_HANDLE As Integer = 6
    ''' <summary>
    ''' Returned for a read cancelled by PurgeComm with PURGE_RXABORT. HandleReadEvent treats it,
    ''' like ERROR_IO_INCOMPLETE, as a cue to re-arm rather than as an error.
    ''' </summary>
    Private Const ERROR_OPERATION_ABORTED As Integer = 995
    Private Const ERROR_IO_INCOMPLETE As Integer = 996
    ''' <summary>
    ''' The expected result when any overlapped operation starts. Other start errors throw, except
    ''' ERROR_INVALID_HANDLE on writes.
    ''' </summary>
    Private Const ERROR_IO_PENDING As Integer = 997

    'Constanti per la funzione win32api WaitCommEvent()
    Private Const EV_RXCHAR As Integer = 1
    Private Const EV_RXFLAG As Integer = 2
    Private Const EV_TXEMPTY As Integer = 4
    Private Const EV_CTS As Integer = 8
    Private Const EV_DSR As Integer = 16
    Private Const EV_RLSD As Integer = 32
    Private Const EV_BREAK As Integer = 64
    ''' <summary>
    ''' The read thread puts only this bit in the comm mask, so WaitCommEvent completes on line
    ''' errors, not on received characters.
    ''' </summary>
    Private Const EV_ERR As Integer = 128
    Private Const EV_RING As Integer = 256
    Private Const EV_PERR As Integer = 512
    Private Const EV_RX80FULL As Integer = 1024
    Private Const EV_EVENT1 As Integer = 2048
    Private Const EV_EVENT2 As Integer = 4096

    'Constanti per la funzione win32api ClearCommError()
    Private Const CE_RXOVER As Integer = 1
    Private Const CE_OVERRUN As Integer = 2
    Private Const CE_RXPARITY As Integer = 4
    Private Const CE_FRAME As Integer = 8
    Private Const CE_BREAK As Integer = 16
    Private Const CE_TXFULL As Integer = 256

    'Constanti per la funzione win32api GetFileType()
    Private Const FILE_TYPE_UNKNOWN As Integer = &H0
    Private Const FILE_TYPE_DISK As Integer = &H1
    ''' <summary>
    ''' StartComm refuses any handle whose GetFileType is not this value.
    ''' </summary>
    Private Const FILE_TYPE_CHAR As Integer = &H2
    Private Const FILE_TYPE_PIPE As Integer = &H3
    Private Const FILE_TYPE_REMOTE As Integer = &H8000

#End Region

#Region "Dichiarazione delle variabili necessarie per la gestione"
    'inizializzazione RxTx
    Private m_wSizeRxBuffer As Integer = DEFAULT_RXTX_BUFFERSIZE

    'default variabili impostazione porta
    Private m_BaudRate As Integer = 9600
    Private m_Parity As Parity = MelroNex.Parity.None
    Private m_StopBits As StopBits = MelroNex.StopBits.One

    'default variabili di controllo
    Private disposedValue As Boolean = False

    'variabili gestione lettura/scrittura
    Private Const BaseCommName As String = "\\.\COM{0}"
    ''' <summary>
    ''' -1 means closed. IsOpen, the line properties and the public methods test this before
    ''' touching the port.
    ''' </summary>
    Private m_hCommFile As Integer = -1               'handle del file di comunicazione
    ''' <summary>
    ''' In SetupReadEvent, 0 means read up to BufferSize bytes. Any other value must stay below
    ''' BufferSize.
    ''' </summary>
    Private m_NumberOfBytesToRead As Integer = 1024   'numero dei byte da leggere
    Private m_WriteBlockSize As Integer = 0           'dimensione del blocco di scrittura
    Private m_WaitTimeIntraBlockWrite As Integer = 0  'tempo di attesa tra la scrittura dei blocchi
    ''' <summary>
    ''' Inter-character gap in ms, applied only while the bytes-to-read count is 0. A read of
    ''' unknown length therefore ends after 250 ms of silence.
    ''' </summary>
    Private m_ReadIntervalTimeout As Integer = 250

    'variabili gestione eventi
    Private Const READ_THREAD As Integer = 0
    Private Const WRITE_THREAD As Integer = 1
    ''' <summary>
    ''' Indexed by READ_THREAD and WRITE_THREAD. Each thread sets its entry at the top of every loop
    ''' pass and once more on exit. StartComm, StopComm and the timeout setters reset it and then
    ''' wait on it.
    ''' </summary>
    Private m_SignalReadWriteThreadReady() As Threading.EventWaitHandle = {New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset), _
                                                                            New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)}
    ''' <summary>
    ''' Manual reset, so both threads see the same close request.
    ''' </summary>
    Private m_CloseThread As New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)
    ''' <summary>
    ''' Auto reset: one Set wakes the write thread once. Two WriteCommFrame calls before it wakes
    ''' produce a single write of the later frame.
    ''' </summary>
    Private m_SignalBufferTxReadyToWrite As New Threading.EventWaitHandle(False, Threading.EventResetMode.AutoReset)
    Private m_WriteThread As System.Threading.Thread
    Private m_ReadThread As System.Threading.Thread
    Private m_OverlappedWrite As OVERLAPPED                       'struttura dell'overlapped
    ''' <summary>
    ''' The OS writes into OVERLAPPED while I/O is pending, so it lives in unmanaged memory
    ''' allocated in the constructor, where the garbage collector cannot move it.
    ''' </summary>
    Private m_ptrOverlappedWrite As IntPtr = IntPtr.Zero          'puntatore alla struttura dell'overlapped
    ''' <summary>
    ''' Stored in OVERLAPPED.hEvent; the OS signals it when the overlapped operation completes.
    ''' </summary>
    Private m_EventForOverlappedWrite As New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset) 'evento associato all'overlapped
    Private m_OverlappedRead As OVERLAPPED                        'struttura dell'overlapped
    Private m_ptrOverlappedRead As IntPtr = IntPtr.Zero           'puntatore alla struttura dell'overlapped
    Private m_EventForOverlappedRead As New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset)  'evento associato all'overlapped
    Private m_OverlappedCommEvent As OVERLAPPED                   'struttura dell'overlapped
    Private m_ptrOverlappedCommEvent As IntPtr = IntPtr.Zero      'puntatore alla struttura dell'overlapped
    Private m_EventForOverlappedCommEvent As New Threading.EventWaitHandle(False, Threading.EventResetMode.ManualReset) 'evento associato all'overlapped

    'variabili impostazione porta
    Private m_CommPort As Integer = 1
    ''' <summary>
    ''' Starts zeroed. The Timeout property and SetNumberOfBytesToRead each write the whole
    ''' structure back to the port.
    ''' </summary>
    Private m_Timeout As COMMTIMEOUTS

    'variabili lettura/scrittura
    Private m_FrameRx() As Byte
    ''' <summary>
    ''' Holds the caller's array reference, not a copy. The write thread reads it when woken.
    ''' </summary>
    Private m_pBufferTx() As Byte
    Private m_ByteToWrite As Integer = 0

#End Region

#Region "API utilizzate per le funzioni di Comunicazione"

    'Ottiene il tipo (disco file,pipe,porta seriale) della periferica
    Private Declare Function GetFileType Lib "kernel32.dll" (ByVal hFile As Integer) As Integer

    'Imposta i parametri dispositivo e partenza per la comunicazione seriale
    'hCommDev=hanlde del file di comunicazione
    'lpDCB = struttura DCB
    Private Declare Function SetCommState Lib "kernel32.dll" (ByVal hCommDev As Integer, ByRef lpDCB As DCB) As Boolean

    'Ottiene l'impostazione della configurazione della porta di comunicazione
    ' hCommDev = file handle
    ' lpDCB = puntatore ad una struttura DCB
    Private Declare Function GetCommState Lib "kernel32.dll" (ByVal hCommDev As Integer, ByRef lpDCB As DCB) As Boolean

    'Imposta il tempo massimo per la lettura/scrittura per il canale di comunicazione seriale
    Private Declare Function SetCommTimeouts Lib "kernel32.dll" (ByVal hFile As Integer, ByRef lpCommTimeouts As COMMTIMEOUTS) As Boolean

    'Ottiene il tempo massimo per la lettura/scrittura per il canale di comunicazione seriale
    Private Declare Function GetCommTimeouts Lib "kernel32.dll" (ByVal hFile As Integer, ByRef lpCommTimeouts As COMMTIMEOUTS) As Boolean

    'Converte la stringa definizione della struttura DCB in un struttura DCB
    Private Declare Auto Function BuildCommDCB Lib "kernel32.dll" (ByVal lpDef As String, ByRef lpDCB As DCB) As Boolean

    'Recupera informazioni sulle condizioni di errore di un dispositvo di comunicazione; gli errori inrodotti dal dispositivo di comunicazione vengono cancellati quando i vengono recuperati e la periferica di comunicazione viene ripristinata per eseguire in via automatica ulteriori operazioni I/O.
    ' hFile = file handle
    ' lpErrors = puntatore ad una variabile che riceverà la condizione errore; questo parametro può essere  NULL
    ' lpComStat = campo della struttura che riceverà lo stato corrente della periferica, questo campo può essere NULL
    Private Declare Function ClearCommError Lib "kernel32.dll" (ByVal hFile As Integer, ByRef lpErrors As UInteger, ByVal lpComStat As IntPtr) As Boolean

    'Interrompe tutte le operazioni di scrittura, lettura o entrambe su un percorso di comunicazione specificato e svuota il buffer di uscita, il buffer di input o entrambi
    ' hFile = handle del percorso di comunicazione
    ' dwFlags = specifica le operazioni che devono essere interrotte
    Private Declare Function PurgeComm Lib "kernel32.dll" (ByVal hFile As Integer, ByVal dwFlags As UInteger) As Boolean

    'Interrompe tutte le operazioni di I/O in corso per una periferica specificata
    Private Declare Function CancelIo Lib "kernel32.dll" (ByVal hFile As Integer) As Boolean

    'Describe Escape function for serial communicaiton
    Private Declare Function EscapeCommFunction Lib "kernel32.dll" (ByVal hFile As Integer, ByVal ifunc As Integer) As Boolean

    'Row emission windows api for evenet wait
    Private Declare Function WaitCommEvent Lib "kernel32.dll" (ByVal hFile As Integer, ByVal Mask As IntPtr, ByVal lpOverlap As IntPtr) As Boolean

    'Write data in addressed serial port
    Private Declare Function WriteFile Lib "kernel32.dll" (ByVal hFile As Integer, ByVal Buffer As Byte(), ByVal nNumberOfBytesToWrite As Integer, _
                             ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As IntPtr) As Boolean

    'Row emission windows api for reading data from a transport resource
    Private Declare Function ReadFile Lib "kernel32.dll" (ByVal hFile As Integer, ByVal Buffer() As Byte, ByVal nNumberOfBytesToRead As Integer, _
                             ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As IntPtr) As Boolean

    'Creates or opens an object and returns a handle that can be used to access the object ( a directory, file, device)
    Private Declare Auto Function CreateFile Lib "kernel32.dll" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As UInt32, _
                             ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As UInt32, ByVal dwFlagsAndAttributes As UInt32, _
                             ByVal hTemplateFile As IntPtr) As Integer

    'Chiude un ha ndle aperto (un handle aperto da una chiamata riuscita  alla funzione OpenFileById, OppenFile, CreateFile, or DuplicateHandle)
    Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal hObject As Integer) As Boolean

    'Recupera la corrente impostazione del segnale di controllo del modem
    Public Declare Function GetCommModemStatus Lib "kernel32.dll" (ByVal hFile As Integer, ByRef lpModemStatus As UInteger) As Boolean

    ''' <summary>
    ''' With bWait False it fails with ERROR_IO_INCOMPLETE while the operation is still running;
    ''' with True it blocks until the operation finishes.
    ''' </summary>
    Private Declare Function GetOverlappedResult Lib "kernel32.dll" (ByVal hFile As Integer, ByVal lpOverlapped As IntPtr, _
                            ByRef lpNumberOfBytesTransferred As Integer, ByVal bWait As Boolean) As Boolean

    ''' <summary>
    ''' WaitCommEvent reports only the event bits set here.
    ''' </summary>
    Private Declare Function SetCommMask Lib "kernel32.dll" (ByVal hFile As Integer, ByVal dwEvtMask As UInteger) As Boolean

    'Restituisce i byte da un buffer di input o interrompe gli sudi presenti in output
    Private Declare Function SetCommBreak Lib "kernel32.dll" (ByVal hFile As Integer) As Boolean
    Private Declare Function ClearCommBreak Lib "kernel32.dll" (ByVal hFile As Integer) As Boolean

#End Region

End Class
