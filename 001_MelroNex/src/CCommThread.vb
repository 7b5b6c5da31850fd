' Runs one request/reply exchange over either a serial port or a TCP socket on a BackgroundWorker.
' The caller opens the link with OpenRs232 or OpenTcpIp, sets FrameTx and optionally
' ByteToReceive, then calls StartTxRx. On each pass, DoWork flushes stale input, sends the frame,
' reads the reply and raises VerifyCRC (serial only) and VerifyFrameRx. Timeouts, disconnects, CRC
' failures and bad frames each have their own counter, and the exchange is retried until one
' counter reaches its limit. The helpers report through the shared m_SerialError field, which
' DoWork reads to choose between retrying and stopping. The outcome is left in ErrorCommunication
' and FrameRx, and TxRxInProgress turns False when the worker completes.
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.ComponentModel

Public Class CCommThread
    Implements IDisposable

    'Eventi verifica Crc e splitting del buffer di ricezione nei vari frames
    Public Event VerifyCRC(ByRef CRCOK As Boolean, ByVal FrameRx() As Byte)
    ''' <summary>
    ''' FrameRx is ByRef and receives the m_FrameRx field itself, so a handler can trim or replace
    ''' the received frame that FrameRx later returns. Setting FrameRxOK to False counts a frame
    ''' error and retries.
    ''' </summary>
    Public Event VerifyFrameRx(ByRef FrameRxOK As Boolean, ByRef FrameRx() As Byte, ByVal CommType As CommType)


    ''' <summary>
    ''' TIME_OUT_RX is the default receive timeout in milliseconds. Max_SizeFrameRx is the receive
    ''' buffer size used when ByteToReceive is 0.
    ''' </summary>
    Private Const TIME_OUT_RX As Integer = 3000, _
                  Max_ErrorTimeOut As Integer = 3, _
                  Max_ErrorHostDisconnect As Integer = 3, _
                  Max_ErrorCRC As Integer = 3, _
                  Max_ErrorFrameRx As Integer = 3, _
                  Max_SizeFrameRx As Integer = 3072
    'Variabili per la comunicazione Rs232
    Private m_CommType As CommType

    ''' <summary>
    ''' The constructor creates only one of m_rs232 or m_Socket, according to m_CommType.
    ''' </summary>
    Private m_rs232 As SerialPort = Nothing
    'Variabili per la comunicazione TCP-IP
    Private m_Socket As Socket = Nothing
    ''' <summary>
    ''' Set only after a successful OpenTcpIp and cleared by CloseCommunication. ReOpenTcpIp
    ''' reconnects to this endpoint after a host disconnect.
    ''' </summary>
    Private m_HostIPAddress As IPEndPoint = Nothing

    'E' usato il pattern standard DoWork,ProgressChanged e RunWorkerCompleted
    Private WithEvents m_AsyComm As New BackgroundWorker

    Private m_PortName As String
    ''' <summary>
    ''' These defaults are updated by OpenRs232 and by the Settings overloads, so the shorter
    ''' Settings overloads reapply the last values used.
    ''' </summary>
    Private m_BuadRateDefault As Integer = 9600
    Private m_ParityDefault As Parity = Parity.None
    Private m_StopBitsDefault As StopBits = StopBits.One

    'Errori Cumulati. Reset nello StartTxRx
    Private m_ErrorCRC As Integer = 0
    ''' <summary>
    ''' The counters are reset by StartTxRx, and some of them again after a successful reconnect.
    ''' Each one is compared with its m_Max* limit at the top of every DoWork pass.
    ''' </summary>
    Private m_ErrorHostDisconnect As Integer = 0
    Private m_ErrorTimeOut As Integer = 0
    Private m_ErrorFrameRx As Integer = 0
    ''' <summary>
    ''' Each limit is the number of failed attempts of its kind allowed. With a limit of 3, three
    ''' timeouts leave the counter at 3, and the next pass stops with seTimeOut.
    ''' </summary>
    Private m_MaxErrorTimeOut As Integer = Max_ErrorTimeOut
    Private m_MaxErrorCRC As Integer = Max_ErrorCRC
    Private m_MaxErrorFrameRx As Integer = Max_ErrorFrameRx


    'Serve per bloccare l'invio tramite SerialWriter al di sopra di una certa dimensione
    Private m_SerialWriteBlockSize As Integer = Integer.MaxValue
    ''' <summary>
    ''' Milliseconds to sleep after each serial block. While this is 0, the frame is written in a
    ''' single call whatever the block size.
    ''' </summary>
    Private m_SerialWriteWaitTimeIntraBlock As Integer = 0
    Private m_MaxErrorHostDisconnect As Integer = Max_ErrorHostDisconnect
    ''' <summary>
    ''' True from StartTxRx until RunWorkerCompleted. While it is True, the FrameTx and
    ''' ByteToReceive setters silently ignore new values.
    ''' </summary>
    Private m_bTxRxInProgress As Boolean = False
    Private m_TimeOutRx As Integer = TIME_OUT_RX
    Private m_FrameTx() As Byte
    Private m_FrameRx() As Byte
    ''' <summary>
    ''' 0 selects variable-length replies: read into a Max_SizeFrameRx buffer until the timeout,
    ''' then trim the buffer. A positive value demands exactly that many bytes.
    ''' </summary>
    Private m_ByteToReceive As Integer = 0
    ''' <summary>
    ''' The outcome of the last step, written only through SetSerialError. PrepareTxRx resets it on
    ''' each pass, and ErrorCommunication exposes it.
    ''' </summary>
    Private m_SerialError As eSerialError


    ''' <summary>
    ''' The socket created here is replaced by OpenTcpIp, so this one is never connected directly.
    ''' </summary>
    Public Sub New(ByVal commType As CommType)
        m_CommType = commType
        If commType = commType.Rs232 Then
            m_rs232 = New SerialPort
            m_Socket = Nothing
        Else
            m_rs232 = Nothing
            m_Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        End If

    End Sub
    ''' <summary>
    ''' Wraps the address and port in an endpoint and delegates to the endpoint overload.
    ''' </summary>
    Public Function OpenTcpIp(ByVal hostAddress As IPAddress, ByVal conPort As Integer) As Boolean

        Dim iepHost As New IPEndPoint(hostAddress, conPort)
        OpenTcpIp = OpenTcpIp(iepHost)

    End Function
    ''' <summary>
    ''' Any exception, including calling this on an Rs232 instance, yields False rather than
    ''' propagating. m_HostIPAddress is set only after the connection succeeds, so a failed open
    ''' leaves it Nothing.
    ''' </summary>
    Public Function OpenTcpIp(ByVal hostEndPoint As IPEndPoint) As Boolean

        Try
            If m_CommType = CommType.Rs232 Then Throw New ApplicationException("Operazione non valida per una comunicazione Rs232")
            m_HostIPAddress = Nothing
            If m_Socket IsNot Nothing Then m_Socket.Close()
            ' A fresh socket is created on every call because a closed Socket instance cannot be
            ' connected again.
            m_Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            m_Socket.Connect(hostEndPoint)
            If m_Socket.Connected = False Then Return False
            ' Cancellation support is switched on only when an open succeeds, so CancelTxRx does
            ' nothing before then.
            m_AsyComm.WorkerReportsProgress = True
            m_AsyComm.WorkerSupportsCancellation = True
            m_HostIPAddress = hostEndPoint
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Called only from DoWork after a host disconnect. It rebuilds the socket and reconnects to
    ''' the stored endpoint, returning False on any failure so that the caller counts another
    ''' disconnect.
    ''' </summary>
    Private Function ReOpenTcpIp() As Boolean

        Try
            If m_CommType = CommType.Rs232 Then Throw New ApplicationException("Operazione non valida per una comunicazione Rs232")
            If m_Socket IsNot Nothing Then m_Socket.Close()
            m_Socket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            m_Socket.Connect(m_HostIPAddress)
            If m_Socket.Connected = False Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function OpenRs232(ByVal nCom As Integer, ByVal nBaudRate As Integer, ByVal nParity As Parity) As Boolean
        ' Fills the stop bits with the MelroNex.StopBits member whose value is 0.
        Return OpenRs232(nCom, nBaudRate, nParity, CType(0, StopBits))
    End Function
    Public Function OpenRs232(ByVal portNum As Integer, ByVal baudRate As Integer, ByVal parity As Parity, ByVal stopBit As StopBits) As Boolean

        ' The format turns 3 into "COM3" and 12 into "COM12".
        Dim portName As String = String.Format("COM{0:##0}", portNum)

        Return OpenRs232(portName, baudRate, parity, stopBit)

    End Function
    ''' <summary>
    ''' Any exception, including calling this on a TCP instance, returns False. The defaults are
    ''' stored only after Open succeeds, so a failed open keeps the previous ones.
    ''' </summary>
    Public Function OpenRs232(ByVal portName As String, ByVal baudRate As Integer, ByVal parity As Parity, ByVal stopBit As StopBits) As Boolean

        Try

            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            ' The port is closed first so that an already open port can be reopened with the new
            ' name and line settings.
            If m_rs232.IsOpen Then m_rs232.Close()
            m_rs232.PortName = portName
            m_rs232.BaudRate = baudRate
            m_rs232.Parity = ConvertParity(parity)
            m_rs232.StopBits = ConvertStopBits(stopBit)
            m_rs232.Handshake = Ports.Handshake.None
            m_rs232.Open()
            m_BuadRateDefault = baudRate
            m_ParityDefault = parity
            m_StopBitsDefault = stopBit

            m_AsyComm.WorkerReportsProgress = True
            m_AsyComm.WorkerSupportsCancellation = True
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reapplies the remembered baud rate, parity and stop bits to the port.
    ''' </summary>
    Public Sub Settings()

        Settings(m_BuadRateDefault, m_ParityDefault, m_StopBitsDefault)

    End Sub
    Public Sub Settings(ByVal BuadRate As Integer)

        Settings(BuadRate, m_ParityDefault, m_StopBitsDefault)

    End Sub
    Public Sub Settings(ByVal BuadRate As Integer, ByVal Parity As Parity)

        Settings(BuadRate, Parity, m_StopBitsDefault)

    End Sub
    ''' <summary>
    ''' Unlike OpenRs232, this overload lets the TCP exception propagate to the caller. It changes
    ''' the live port settings and records them as the new defaults.
    ''' </summary>
    Public Sub Settings(ByVal BuadRate As Integer, ByVal Parity As Parity, ByVal StopBits As StopBits)

        If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
        m_rs232.BaudRate = BuadRate
        m_rs232.Parity = ConvertParity(Parity)
        m_rs232.StopBits = ConvertStopBits(StopBits)

        m_BuadRateDefault = BuadRate
        m_ParityDefault = Parity
        m_StopBitsDefault = StopBits

    End Sub
    ''' <summary>
    ''' Maps each library parity member to the SerialPort member of the same name.
    ''' </summary>
    Private Function ConvertParity(ByVal Parity As MelroNex.Parity) As Ports.Parity

        Select Case Parity

            Case MelroNex.Parity.None : Return IO.Ports.Parity.None

            Case MelroNex.Parity.Odd : Return IO.Ports.Parity.Odd

            Case MelroNex.Parity.Even : Return IO.Ports.Parity.Even

            Case MelroNex.Parity.Mark : Return IO.Ports.Parity.Mark

            Case MelroNex.Parity.Space : Return IO.Ports.Parity.Space

        End Select

    End Function
    ''' <summary>
    ''' Maps each library stop-bits member to the SerialPort member of the same name.
    ''' </summary>
    Private Function ConvertStopBits(ByVal StopBits As MelroNex.StopBits) As Ports.StopBits

        Select Case StopBits

            Case MelroNex.StopBits.One : Return IO.Ports.StopBits.One

            Case MelroNex.StopBits.OnePointFive : Return IO.Ports.StopBits.OnePointFive

            Case MelroNex.StopBits.Two : Return IO.Ports.StopBits.Two

        End Select

    End Function

    ''' <summary>
    ''' The serial line properties below throw on a TCP instance and otherwise pass straight through
    ''' to the SerialPort.
    ''' </summary>
    Public Property DTREnable() As Boolean
        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_rs232.DtrEnable
        End Get

        Set(ByVal Value As Boolean)
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            m_rs232.DtrEnable = Value

        End Set
    End Property
    Public Property RTSEnable() As Boolean

        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_rs232.RtsEnable

        End Get
        Set(ByVal Value As Boolean)
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            m_rs232.RtsEnable = Value

        End Set
    End Property
    Public ReadOnly Property DSRStatus() As Boolean

        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_rs232.DsrHolding
        End Get

    End Property
    Public ReadOnly Property CTSStatus() As Boolean
        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_rs232.CtsHolding
        End Get
    End Property
    Public ReadOnly Property CDStatus() As Boolean

        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_rs232.CDHolding
        End Get

    End Property
    ''' <summary>
    ''' StartSendFrame uses these values only when TimeIntervalIntraBlock is not 0 and the frame is
    ''' longer than ByteBlockSize.
    ''' </summary>
    Public Sub SetSplitFrameSerialWrite(ByVal ByteBlockSize As Integer, ByVal TimeIntervalIntraBlock As Integer)

        If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")

        m_SerialWriteBlockSize = ByteBlockSize
        m_SerialWriteWaitTimeIntraBlock = TimeIntervalIntraBlock
    End Sub
    Public ReadOnly Property SerialWriteBlockSize() As Integer

        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_SerialWriteBlockSize
        End Get

    End Property
    Public ReadOnly Property SerialWriteWaitTimeIntraBlock() As Integer

        Get
            If m_CommType = CommType.TcpIp Then Throw New ApplicationException("Operazione non valida per una comunicazione TCP/IP")
            Return m_SerialWriteWaitTimeIntraBlock
        End Get

    End Property
    ''' <summary>
    ''' For TCP, the socket is disconnected and closed and the endpoint is cleared. IsOpen then
    ''' reports False, and StartTxRx throws until OpenTcpIp is called again.
    ''' </summary>
    Public Function CloseCommunication() As Boolean

        Try

            Select Case m_CommType
                Case CommType.Rs232
                    If m_rs232.IsOpen Then
                        m_rs232.Close()
                    End If
                    Return True

                Case CommType.TcpIp
                    If m_Socket.Connected Then
                        m_Socket.Disconnect(True)
                        m_Socket.Close()
                    End If
                    m_HostIPAddress = Nothing
                    Return True

            End Select


        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Requires an open port or connected socket and throws otherwise. It resets all error counters
    ''' and the error state, marks the exchange in progress and starts the worker.
    ''' </summary>
    Public Sub StartTxRx()


        If m_CommType = CommType.Rs232 Then
            If Not m_rs232.IsOpen Then Throw New ApplicationException("Prima di iniziare una Tx Rx è necessario aprire la comunicazione seriale")
        End If

        If m_CommType = CommType.TcpIp Then
            If Not m_Socket.Connected Then Throw New ApplicationException("Prima di iniziare una Tx Rx è necessario aprire la comunicazione TCP-IP")

        End If

        m_ErrorHostDisconnect = 0
        m_ErrorTimeOut = 0
        m_ErrorCRC = 0
        m_ErrorFrameRx = 0
        SetSerialError(eSerialError.seNone)
        m_bTxRxInProgress = True

        ' The argument is the pending-cancel flag read before the worker starts. DoWork treats
        ' True as an immediate cancel.
        m_AsyComm.RunWorkerAsync(m_AsyComm.CancellationPending)


    End Sub

    ''' <summary>
    ''' Each pass of the loop is one complete attempt. Continue Do retries the attempt, while Exit
    ''' Do ends the exchange with m_SerialError as the outcome.
    ''' </summary>
    Private Sub m_AsyComm_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_AsyComm.DoWork


        Dim Cancel As Boolean = CBool(e.Argument)


        Do    'Do per la cancellazione assincrona

            ' Cancellation is tested before the limits, so a cancel request takes precedence over
            ' any error count.
            If m_AsyComm.CancellationPending Or Cancel Then

                SetSerialError(eSerialError.seCancel)
                e.Cancel = True
                Exit Do
            End If

            If (m_ErrorHostDisconnect >= m_MaxErrorHostDisconnect) Then
                SetSerialError(eSerialError.seHostDisconnect)
                Exit Do
            End If

            If (m_ErrorTimeOut >= m_MaxErrorTimeOut) Then
                SetSerialError(eSerialError.seTimeOut)
                Exit Do
            End If

            If (m_ErrorCRC >= m_MaxErrorCRC) Then
                SetSerialError(eSerialError.seCRC)
                Exit Do
            End If


            If (m_ErrorFrameRx >= m_MaxErrorFrameRx) Then
                SetSerialError(eSerialError.seFrameRx)
                Exit Do
            End If


            ' m_SerialError still holds seHostDisconnect from the previous pass, because
            ' PrepareTxRx has not yet reset it. This lets the link reconnect before the frame is
            ' resent. m_ErrorFrameRx is not reset on reconnect.
            If (m_CommType = CommType.TcpIp) AndAlso (m_SerialError = eSerialError.seHostDisconnect) Then

                If ReOpenTcpIp() Then
                    m_ErrorHostDisconnect = 0
                    m_ErrorTimeOut = 0
                    m_ErrorCRC = 0
                Else
                    m_ErrorHostDisconnect += 1
                    Continue Do
                End If
            End If



            ' Clears the error state and discards leftover bytes, so that a stale reply from an
            ' earlier attempt is not read as the new one.
            PrepareTxRx()

            If StartSendFrame() Then

                If StartReadFrame() Then

                    Dim CRCOk As Boolean = True
                    Dim FrameRxOK As Boolean = True

                    If m_CommType = CommType.Rs232 Then
                        RaiseEvent VerifyCRC(CRCOk, m_FrameRx)

                        If CRCOk = False Then
                            m_ErrorCRC += 1
                            Continue Do
                        End If
                    End If


                    RaiseEvent VerifyFrameRx(FrameRxOK, m_FrameRx, m_CommType)
                    If FrameRxOK = False Then
                        m_ErrorFrameRx += 1
                        Continue Do
                    End If


                    ' Reaching this point means the send, the read and both checks passed, which
                    ' makes e.Result True.
                    SetSerialError(eSerialError.seNone)
                    Exit Do
                Else
                    'Se il Cancel if false errore di Rx
                    If Not (m_AsyComm.CancellationPending) Then
                        ' A read error with no cancel pending chooses the next step. A timeout or
                        ' disconnect is counted and retried, a UART or unhandled socket error ends
                        ' the loop at once, and any other value simply repeats the pass. With a
                        ' cancel pending, nothing is counted and the next pass's first check exits
                        ' with seCancel.
                        System.Threading.Thread.Sleep(1)
                        Select Case m_SerialError

                            Case eSerialError.seTimeOut

                                m_ErrorTimeOut += 1
                                Continue Do

                            Case eSerialError.seUart
                                Exit Do

                            Case eSerialError.seHostDisconnect

                                m_ErrorHostDisconnect += 1
                                Continue Do

                            Case eSerialError.seSocketErrorNonGestito
                                Exit Do

                            Case eSerialError.seCancel

                            Case eSerialError.seCRC

                            Case eSerialError.seFrameRx

                        End Select
                    Else

                    End If
                End If
            Else

                ' Applies the same error handling as the read branch, but to a failed send.
                If Not (m_AsyComm.CancellationPending) Then
                    System.Threading.Thread.Sleep(1)
                    Select Case m_SerialError

                        Case eSerialError.seTimeOut

                            m_ErrorTimeOut += 1
                            Continue Do

                        Case eSerialError.seHostDisconnect

                            m_ErrorHostDisconnect += 1
                            Continue Do

                        Case eSerialError.seUart
                            Exit Do

                        Case eSerialError.seSocketErrorNonGestito
                            Exit Do


                        Case eSerialError.seCancel

                        Case eSerialError.seCRC

                        Case eSerialError.seFrameRx

                    End Select
                Else

                End If


            End If
        Loop


        ' e.Result is True only when the final state is seNone.
        e.Result = (m_SerialError = eSerialError.seNone)


    End Sub
    ''' <summary>
    ''' Flushes both serial buffers, or for TCP drains every byte the socket already holds, until
    ''' Available reaches 0.
    ''' </summary>
    Private Sub PrepareTxRx()

        SetSerialError(eSerialError.seNone)
        Select Case m_CommType

            Case CommType.Rs232

                m_rs232.DiscardInBuffer()
                m_rs232.DiscardOutBuffer()

            Case CommType.TcpIp

                Do While m_Socket.Available <> 0

                    ' Each buffer is sized to the bytes available at that moment, and its contents
                    ' are discarded.
                    Dim Buffer(0 To m_Socket.Available - 1) As Byte
                    m_Socket.Receive(Buffer, m_Socket.Available, SocketFlags.None)
                Loop
        End Select

    End Sub
    Private Function StartSendFrame() As Boolean

        Try

            Select Case m_CommType

                Case CommType.Rs232

                    Dim SizeTot, Index, SizeWrite As Integer

                    ' A serial write timeout throws a TimeoutException, which the generic Catch
                    ' turns into seUart. DoWork does not retry that error.
                    m_rs232.WriteTimeout = 500

                    ' Example: with a 4-byte block and a 10-byte frame, the block branch runs.
                    ' With a 16-byte block, or with no delay set, one Write sends the whole frame.
                    If (m_SerialWriteWaitTimeIntraBlock = 0) OrElse ((m_SerialWriteWaitTimeIntraBlock <> 0) And (m_SerialWriteBlockSize >= m_FrameTx.Length)) Then
                        m_rs232.Write(m_FrameTx, 0, m_FrameTx.Length)
                    Else

                        ' Tracing 10 bytes in 4-byte blocks: write 4 bytes at offset 0 and 4 at
                        ' offset 4. SizeTot is then 2, so SizeWrite shrinks to 2, and 2 bytes are
                        ' written at offset 8. The sleep also follows the last block.
                        SizeTot = m_FrameTx.Length
                        Index = 0
                        SizeWrite = m_SerialWriteBlockSize
                        Do
                            'SerialPort.Write
                            m_rs232.Write(m_FrameTx, Index, SizeWrite)

                            System.Threading.Thread.Sleep(m_SerialWriteWaitTimeIntraBlock)
                            Index += SizeWrite
                            SizeTot -= SizeWrite
                            If SizeTot < SizeWrite Then SizeWrite = SizeTot
                        Loop While SizeTot > 0
                    End If

                Case CommType.TcpIp
                    ' A send timeout surfaces as a SocketException with TimedOut, which is mapped
                    ' to seTimeOut below and retried.
                    m_Socket.SendTimeout = 1000
                    'Serve per dare la possibilità alla cancellazione asincrona di funzionare.
                    If (m_AsyComm.CancellationPending) Then
                        Return False
                    Else
                        System.Threading.Thread.Sleep(1)
                        Dim ByteSend As Integer = m_Socket.Send(m_FrameTx, 0, m_FrameTx.Length, SocketFlags.None)
                    End If

            End Select

            Return True

        Catch ex As SocketException

            ' TimedOut is retried as a timeout, and ConnectionAborted leads to a reconnect on the
            ' next pass. Any other socket error ends the exchange.
            Select Case ex.SocketErrorCode
                Case SocketError.TimedOut
                    SetSerialError(eSerialError.seTimeOut)
                Case SocketError.ConnectionAborted
                    SetSerialError(eSerialError.seHostDisconnect)

                Case Else
                    SetSerialError(eSerialError.seSocketErrorNonGestito)

            End Select
            Return False

        Catch ex As Exception
            SetSerialError(eSerialError.seUart)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Fills m_FrameRx with the reply and returns False when the read fails or is cancelled,
    ''' leaving the cause in m_SerialError. A cancellation leaves the state at seNone.
    ''' </summary>
    Private Function StartReadFrame() As Boolean

        Dim ByteRx As Integer = 0, SizeRx As Integer


        SizeRx = m_ByteToReceive

        ' For example, ByteToReceive 0 gives a 3072-byte buffer, and ByteToReceive 8 gives an
        ' 8-byte buffer that must be filled completely.
        If m_ByteToReceive = 0 Then SizeRx = Max_SizeFrameRx

        Array.Resize(m_FrameRx, SizeRx)
        ' Array.Resize keeps the old contents, so the buffer is cleared to stop bytes from the
        ' previous reply from surviving.
        Array.Clear(m_FrameRx, 0, SizeRx)

        Select Case m_CommType

            Case CommType.Rs232
                ' SerialPort.ReadTimeout applies to each ReadByte call, so the serial wait
                ' restarts after every byte. A reply that keeps arriving can take longer than
                ' m_TimeOutRx in total.
                m_rs232.ReadTimeout = m_TimeOutRx
                Dim Index As Integer

                Try
                    System.Threading.Thread.Sleep(1)
                    For Index = 0 To SizeRx - 1

                        ' Cancellation is checked only between bytes. A blocked ReadByte still
                        ' waits for a byte or for its timeout.
                        If m_AsyComm.CancellationPending Then Return False
                        m_FrameRx(Index) = CByte(m_rs232.ReadByte)
                        ByteRx = ByteRx + 1

                    Next Index

                Catch ex As TimeoutException

                    ' A timeout is a failure in fixed-length mode, or in variable-length mode when
                    ' nothing arrived. Example: ByteToReceive 8 with 5 bytes received gives a
                    ' 5-byte frame and False. ByteToReceive 0 with 20 bytes received gives a
                    ' 20-byte frame, and the method falls through to return True.
                    If (m_ByteToReceive > 0) Or (((m_ByteToReceive = 0) And (ByteRx = 0))) Then
                        SetSerialError(eSerialError.seTimeOut)
                        If ByteRx = 0 Then
                            Array.Resize(m_FrameRx, 0)
                        Else
                            Array.Resize(m_FrameRx, ByteRx)
                        End If

                        Return False
                    Else
                        Array.Resize(m_FrameRx, ByteRx)
                    End If

                Catch ex As Exception
                    ' Any other serial failure, such as a port that is no longer open, becomes
                    ' seUart, which DoWork does not retry.
                    SetSerialError(eSerialError.seUart)
                    Return False

                End Try

            Case CommType.TcpIp


                Dim TickCount As Integer
                ' The deadline is computed once, so for TCP m_TimeOutRx bounds the whole reply,
                ' unlike the per-byte serial timeout.
                TickCount = My.Computer.Clock.TickCount + m_TimeOutRx

                ' With ByteToReceive 0 the loop reads until the timeout or a full buffer, and the
                ' reply is trimmed to the bytes read.
                Do

                    Try

                        If My.Computer.Clock.TickCount > TickCount Then
                            ' The code 10060 is the socket timed-out code, so this throw lands in
                            ' the TimedOut case below.
                            Throw New SocketException(10060) 'simula il time out
                        End If
                        System.Threading.Thread.Sleep(1)
                        ' Bytes are read one Receive call at a time and reading stops at SizeRx.
                        ' Any extra bytes stay in the socket until the next PrepareTxRx drains
                        ' them.
                        Do While m_Socket.Available > 0 AndAlso ByteRx < SizeRx
                            If m_AsyComm.CancellationPending Then Return False
                            ByteRx += m_Socket.Receive(m_FrameRx, ByteRx, 1, SocketFlags.None)
                        Loop

                    Catch ex As SocketException

                        Select Case ex.SocketErrorCode
                            Case SocketError.TimedOut
                                ' In variable-length mode, reaching the deadline after some data
                                ' arrived counts as success, with the frame trimmed to the bytes
                                ' read.
                                If (m_ByteToReceive = 0) AndAlso (ByteRx > 0) Then
                                    Array.Resize(m_FrameRx, ByteRx)
                                    Return True
                                End If
                                SetSerialError(eSerialError.seTimeOut)
                                If ByteRx = 0 Then
                                    Array.Resize(m_FrameRx, 0)
                                Else
                                    Array.Resize(m_FrameRx, ByteRx)
                                End If

                            Case SocketError.ConnectionAborted
                                SetSerialError(eSerialError.seHostDisconnect)
                            Case Else
                                SetSerialError(eSerialError.seSocketErrorNonGestito)


                        End Select
                        Return False
                    Catch ex As Exception
                        ' Non-socket exceptions here are reported like an unhandled socket error,
                        ' which ends the exchange.
                        SetSerialError(eSerialError.seSocketErrorNonGestito)
                        Return False
                    End Try

                Loop Until ByteRx >= SizeRx

        End Select

        ' Reached when a fixed-length buffer is full, or after a serial variable-length read has
        ' been trimmed.
        Return True

    End Function
    ''' <summary>
    ''' The single write point for m_SerialError, which DoWork uses to decide whether to retry.
    ''' </summary>
    Private Sub SetSerialError(ByVal se As eSerialError)

        m_SerialError = se

    End Sub
    Private Sub m_AsyComm_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles m_AsyComm.ProgressChanged


    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this after DoWork returns. Until then, TxRxInProgress stays True and
    ''' FrameTx and ByteToReceive ignore new values.
    ''' </summary>
    Private Sub m_AsyComm_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles m_AsyComm.RunWorkerCompleted

        m_bTxRxInProgress = False

    End Sub
    Public ReadOnly Property CommunicationType() As CommType
        Get
            Return m_CommType
        End Get
    End Property
    Public ReadOnly Property IsOpen() As Boolean
        Get

            Select Case m_CommType
                Case CommType.Rs232
                    Return m_rs232.IsOpen
                Case CommType.TcpIp
                    Return m_Socket.Connected
            End Select

        End Get
    End Property
    ''' <summary>
    ''' Meaningful once TxRxInProgress is False: seNone after a successful exchange, otherwise the
    ''' error that ended it.
    ''' </summary>
    Public ReadOnly Property ErrorCommunication() As eSerialError
        Get
            Return m_SerialError
        End Get
    End Property


    ''' <summary>
    ''' Only requests cancellation. The worker notices it at the top of the loop, before a TCP send,
    ''' and between received bytes. CancelAsync would throw if cancellation were unsupported, which
    ''' is the case until an open succeeds.
    ''' </summary>
    Public Sub CancelTxRx()

        If m_AsyComm Is Nothing Then Exit Sub
        If (m_AsyComm.WorkerSupportsCancellation) Then m_AsyComm.CancelAsync()

    End Sub
    ''' <summary>
    ''' The value is copied into the class's own buffer, so later changes to the caller's array do
    ''' not affect the frame sent. Writes made during an exchange are dropped without any error.
    ''' </summary>
    Public WriteOnly Property FrameTx() As Byte()

        Set(ByVal value() As Byte)
            If m_bTxRxInProgress Then Exit Property
            Array.Resize(m_FrameTx, value.Length)
            Array.Copy(value, m_FrameTx, value.Length)

        End Set
    End Property
    ''' <summary>
    ''' Returns the internal array itself, not a copy. After the exchange, its length is the trimmed
    ''' byte count or the full buffer size.
    ''' </summary>
    Public ReadOnly Property FrameRx() As Byte()
        Get
            FrameRx = m_FrameRx

        End Get
    End Property
    ''' <summary>
    ''' Ignored while an exchange is running. 0 selects variable-length replies, and a positive
    ''' value sets the exact reply size.
    ''' </summary>
    Public Property ByteToReceive() As Integer

        Get
            ByteToReceive = m_ByteToReceive

        End Get
        Set(ByVal Value As Integer)
            If m_bTxRxInProgress Then Exit Property
            m_ByteToReceive = Value

        End Set

    End Property
    Public ReadOnly Property TxRxInProgress() As Boolean

        Get
            Return m_bTxRxInProgress
        End Get

    End Property
    ''' <summary>
    ''' Can be changed at any time. StartReadFrame reads it at the start of each read attempt.
    ''' </summary>
    Public Property TimeOutRx() As Integer

        Get
            TimeOutRx = m_TimeOutRx
        End Get

        Set(ByVal Value As Integer)

            m_TimeOutRx = Value

        End Set

    End Property

    ''' <summary>
    ''' The limits are read on every DoWork pass. A limit of 0 ends the first pass with that error
    ''' before anything is sent.
    ''' </summary>
    Public Property MaxErrorTimeOut() As Integer

        Get
            Return m_MaxErrorTimeOut
        End Get
        Set(ByVal Value As Integer)
            m_MaxErrorTimeOut = Value

        End Set

    End Property
    Public Property MaxErrorCRC() As Integer

        Get
            Return m_MaxErrorCRC
        End Get
        Set(ByVal Value As Integer)
            m_MaxErrorCRC = Value

        End Set

    End Property
    Public Property MaxErrorHostDisconnect() As Integer
        Get
            Return m_MaxErrorHostDisconnect
        End Get
        Set(ByVal Value As Integer)
            m_MaxErrorHostDisconnect = Value
        End Set
    End Property

#Region "IDisposable Support"
    ''' <summary>
    ''' Guards Dispose so that the port or socket is released only once.
    ''' </summary>
    Private disposedValue As Boolean = False        ' Per rilevare chiamate ridondanti

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Disposes only whichever of the serial port or the socket this instance created.
        If Not Me.disposedValue Then
            If disposing Then
                If m_rs232 IsNot Nothing Then m_rs232.Dispose()
                If m_Socket IsNot Nothing Then m_Socket.Close()
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Questo codice è aggiunto da Visual Basic per implementare in modo corretto il modello Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non modificare questo codice. Inserire il codice di pulitura in Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
