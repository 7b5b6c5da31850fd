' Two classes run a request/reply exchange over a serial line. Each sends the frame set through
' FrameTx and waits for ByteToReceive bytes. Event handlers then judge the reply through VerifyCRC
' (and, in CRs232CommAsy, VerifyFrameRx), and the frame is resent until the reply passes or one
' kind of error count reaches its limit. CRs232CommAsy drives a System.IO.Ports.SerialPort
' directly and runs the whole retry loop synchronously inside StartTxRx. CTapiComm hands the I/O
' to a CCommCode object and moves the exchange forward from a System.Threading.Timer callback that
' acts on flags set by StartTxRx, by its own retry paths and by CCommCode's CommStatus event.
' Callers set FrameTx and ByteToReceive before StartTxRx, then read TxRxInProgress,
' ErrorCommunication and FrameRx; both setters are ignored while an exchange runs.
Imports System.IO.Ports
#Region "CRs232CommAsy_Class"
''' <summary>
''' Blocking send/receive with retries over a SerialPort owned by the instance; StartTxRx returns
''' only when the exchange has succeeded, been cancelled or hit an error limit.
''' </summary>
Public Class CRs232CommAsy
    Implements IDisposable

    ''' <summary>
    ''' Default for TimeOutRx in milliseconds; it becomes SerialPort.ReadTimeout, which the
    ''' SerialPort applies to each single ReadByte call, not to the whole frame.
    ''' </summary>
    Private Const TIME_OUT_RX As Integer = 3000
    ''' <summary>
    ''' Limits are tested with &gt;= before each attempt, so a value of 3 allows three failed
    ''' attempts of that kind and the fourth pass ends the exchange instead of sending again.
    ''' </summary>
    Private Const Max_ErrorTimeOut As Integer = 3
    Private Const Max_ErrorUart As Integer = 3
    Private Const Max_ErrorCRC As Integer = 3
    Private Const Max_ErrorFrameRx As Integer = 3

#Region "Event_Declaration"
    ''' <summary>
    ''' The handler receives the same array object as m_FrameRx, so it can change its contents but
    ''' not replace it; CRCOK starts True, so with no handler attached every frame passes.
    ''' </summary>
    Public Event VerifyCRC(ByRef CRCOK As Boolean, ByVal FrameRx() As Byte)
    ''' <summary>
    ''' Unlike VerifyCRC, the array is passed ByRef, so a handler may swap in a different array,
    ''' which then becomes what FrameRx returns.
    ''' </summary>
    Public Event VerifyFrameRx(ByRef FrameRxOK As Boolean, ByRef FrameRx() As Byte)
#End Region

#Region "Variable_Declaration"
    ''' <summary>
    ''' One SerialPort for the object's lifetime; OpenRs232 and Settings reconfigure it and Dispose
    ''' releases it.
    ''' </summary>
    Private m_rs232 As New System.IO.Ports.SerialPort
    Private m_PortName As String
    ''' <summary>
    ''' These three defaults are replaced only by a successful OpenRs232 and are what the shorter
    ''' Settings overloads fall back on.
    ''' </summary>
    Private m_BuadRateDefault As Integer = 9600
    Private m_ParityDefault As Parity = Parity.None
    Private m_StopBitsDefault As StopBits = MelroNex.StopBits.One
    Private m_ErrorCRC As Integer = 0
    Private m_ErrorUart As Integer = 0
    Private m_ErrorTimeOut As Integer = 0
    Private m_ErrorFrameRx As Integer = 0
    Private m_MaxErrorTimeOut As Integer = Max_ErrorTimeOut
    Private m_MaxErrorCRC As Integer = Max_ErrorCRC
    Private m_MaxErrorFrameRx As Integer = Max_ErrorFrameRx
    ''' <summary>
    ''' True from StartTxRx until success or SetSerialError; while True, the FrameTx and
    ''' ByteToReceive setters do nothing.
    ''' </summary>
    Private m_bTxRxInProgress As Boolean = False
    Private m_TimeOutRx As Integer = TIME_OUT_RX
    ''' <summary>
    ''' Checked only at the top of each loop pass, so a cancel takes effect after the current send
    ''' and read finish.
    ''' </summary>
    Private m_CancelTxRx As Boolean = False
    Private m_FrameTx() As Byte
    Private m_FrameRx() As Byte
    Private m_ByteToReceive As Integer = 0
    ''' <summary>
    ''' Reset to seNone by StartTxRx and changed only by SetSerialError, so it keeps seNone after a
    ''' successful exchange.
    ''' </summary>
    Private m_SerialError As eSerialError

    Private disposedValue As Boolean = False        ' Per rilevare chiamate ridondanti agli esempi di IDisposable
#End Region

    Public Function OpenRs232(ByVal nCom As Integer, ByVal nBaudRate As Integer, ByVal nParity As Parity) As Boolean
        ' Uses one stop bit.
        Return OpenRs232(nCom, nBaudRate, nParity, MelroNex.StopBits.One)
    End Function

    Public Function OpenRs232(ByVal portNum As Integer, ByVal baudRate As Integer, ByVal parity As Parity, ByVal stopBit As StopBits) As Boolean
        ' The "##0" format gives "COM3" for 3 and "COM12" for 12; 0 becomes "COM0" because the
        ' last placeholder is a zero.
        Dim portName As String = String.Format("COM{0:##0}", portNum)
        Return OpenRs232(portName, baudRate, parity, stopBit)
    End Function

    Public Function OpenRs232(ByVal portName As String, ByVal baudRate As Integer, ByVal parity As Parity, ByVal stopBit As StopBits) As Boolean

        Try
            ' SerialPort does not allow PortName to change while the port is open, so an open port
            ' is closed before reconfiguring.
            If m_rs232.IsOpen Then
                m_rs232.Close()
            End If

            m_rs232.PortName = portName
            m_rs232.BaudRate = baudRate
            m_rs232.Parity = ConvertParity(parity)
            m_rs232.StopBits = ConvertStopBits(stopBit)
            m_rs232.Handshake = System.IO.Ports.Handshake.None
            ' A failure here (busy or unknown port) goes to the Catch and returns False with the
            ' port closed; the defaults below are not updated.
            m_rs232.Open()
            Me.m_BuadRateDefault = baudRate
            Me.m_ParityDefault = parity
            Me.m_StopBitsDefault = stopBit

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reapplies the values from the last successful OpenRs232; no Settings overload updates those
    ''' defaults, so Settings(19200) followed by Settings() restores the opened baud rate.
    ''' </summary>
    Public Sub Settings()
        Me.Settings(Me.m_BuadRateDefault, Me.m_ParityDefault, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal BuadRate As Integer)
        Me.Settings(BuadRate, Me.m_ParityDefault, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal buadRate As Integer, ByVal parity As Parity)
        Me.Settings(buadRate, parity, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal BuadRate As Integer, ByVal Parity As Parity, ByVal StopBits As StopBits)
        ' Changes the live port without reopening it; there is no Try, so any exception from
        ' SerialPort reaches the caller.
        m_rs232.BaudRate = BuadRate
        m_rs232.Parity = ConvertParity(Parity)
        m_rs232.StopBits = ConvertStopBits(StopBits)

    End Sub

    ''' <summary>
    ''' Maps the project's Parity values onto System.IO.Ports.Parity; an unknown value becomes None.
    ''' </summary>
    Private Function ConvertParity(ByVal Parity As Parity) As System.IO.Ports.Parity
        Select Case Parity
            Case MelroNex.Parity.None
                Return System.IO.Ports.Parity.None
            Case MelroNex.Parity.Odd
                Return System.IO.Ports.Parity.Odd
            Case MelroNex.Parity.Even
                Return System.IO.Ports.Parity.Even
            Case MelroNex.Parity.Mark
                Return System.IO.Ports.Parity.Mark
            Case MelroNex.Parity.Space
                Return System.IO.Ports.Parity.Space
            Case Else
                Return System.IO.Ports.Parity.None
        End Select
    End Function

    ''' <summary>
    ''' An unknown value becomes System.IO.Ports.StopBits.None, which SerialPort rejects, so
    ''' OpenRs232 then returns False and Settings throws.
    ''' </summary>
    Private Function ConvertStopBits(ByVal StopBits As StopBits) As System.IO.Ports.StopBits
        Select Case StopBits
            Case MelroNex.StopBits.One
                Return System.IO.Ports.StopBits.One
            Case MelroNex.StopBits.OnePointFive
                Return System.IO.Ports.StopBits.OnePointFive
            Case MelroNex.StopBits.Two
                Return System.IO.Ports.StopBits.Two
            Case Else
                Return System.IO.Ports.StopBits.None
        End Select

    End Function

    ''' <summary>
    ''' Returns True also when the port was already closed; False only if Close throws.
    ''' </summary>
    Public Function CloseCommunication() As Boolean
        Try
            If m_rs232.IsOpen Then
                m_rs232.Close()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' All four counters are reset here, so limits apply per exchange; the caller's thread stays
    ''' inside TxRx until the loop ends.
    ''' </summary>
    Public Sub StartTxRx()
        Me.m_ErrorUart = 0
        Me.m_ErrorTimeOut = 0
        Me.m_ErrorCRC = 0
        Me.m_ErrorFrameRx = 0
        Me.m_SerialError = eSerialError.seNone
        Me.m_CancelTxRx = False
        Me.m_bTxRxInProgress = True
        TxRx()
    End Sub

    ''' <summary>
    ''' One attempt per pass. The checks run in the order cancel, UART, timeout, CRC, frame.
    ''' Example: with MaxErrorTimeOut set to 0, the first pass ends with seTimeOut before anything
    ''' is sent.
    ''' </summary>
    Private Sub TxRx()
        Do While m_bTxRxInProgress

            ' Cancel
            If m_CancelTxRx Then
                SetSerialError(eSerialError.seCancel)
                Exit Do
            End If

            ' Controllo in caso di tanti errori mvisti di UART.
            If m_ErrorUart >= Max_ErrorUart Then
                SetSerialError(eSerialError.seUart)
                Exit Do
            End If

            'Controllo in caso di ecessio di time out disciplina
            If m_ErrorTimeOut >= m_MaxErrorTimeOut Then
                SetSerialError(eSerialError.seTimeOut)
                Exit Do
            End If

            'Controllo in caso di eccessivi errori di CRC
            If m_ErrorCRC >= m_MaxErrorCRC Then
                SetSerialError(eSerialError.seCRC)
                Exit Do
            End If

            ' m_MaxErrorFrameRx has no public property, so this limit stays at Max_ErrorFrameRx.
            If m_ErrorFrameRx >= m_MaxErrorFrameRx Then
                SetSerialError(eSerialError.seFrameRx)
                Exit Do
            End If

            ' Dropping buffered bytes before every send keeps a late reply to an earlier attempt
            ' from being read as the start of this one.
            m_rs232.DiscardInBuffer()
            m_rs232.DiscardOutBuffer()

            ' Only with a debugger attached: pauses if bytes are still waiting right after the
            ' discard.
            If m_rs232.BytesToRead <> 0 AndAlso Debugger.IsAttached Then
                Debugger.Break()
            End If

            ' spedisco il frame
            If StartSendFrame() Then
                ' spedito corretamente
                If StartReadFrame() Then
                    ' Letto correttamente
                    Dim bCRCOK As Boolean = True
                    ' Each failed step raises its own counter: send fails -> UART, short read ->
                    ' timeout, CRC rejected -> CRC, frame rejected -> frame. The counters are
                    ' independent, so two timeouts followed by two CRC failures still lead to a
                    ' fifth attempt.
                    Dim bFrameRxOK As Boolean = True

                    ' Verico checksum del frame ricevuto
                    RaiseEvent VerifyCRC(bCRCOK, Me.m_FrameRx)
                    If (Not bCRCOK) Then
                        Me.m_ErrorCRC = Me.m_ErrorCRC + 1
                    Else
                        ' Raised only after the CRC check has passed, so a frame counts against
                        ' only one of the two counters.
                        RaiseEvent VerifyFrameRx(bFrameRxOK, Me.m_FrameRx)
                        If (Not bFrameRxOK) Then
                            Me.m_ErrorFrameRx = Me.m_ErrorFrameRx + 1
                        Else
                            ' Clearing the flag ends the loop with m_SerialError left at seNone,
                            ' which marks success.
                            m_bTxRxInProgress = False
                        End If
                    End If
                Else
                    Me.m_ErrorTimeOut = Me.m_ErrorTimeOut + 1
                End If
            Else
                Me.m_ErrorUart = Me.m_ErrorUart + 1
            End If
        Loop
    End Sub

    Private Function StartSendFrame() As Boolean
        Try
            ' Fixed 500 ms write timeout, separate from TimeOutRx. If FrameTx was never set,
            ' m_FrameTx is Nothing, the Length access throws, and the attempt counts as a UART
            ' error.
            Me.m_rs232.WriteTimeout = 500
            Me.m_rs232.Write(Me.m_FrameTx, 0, Me.m_FrameTx.Length)
            ' Empties the previous reply, so FrameRx never mixes data from two attempts.
            Array.Resize(Me.m_FrameRx, 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function StartReadFrame() As Boolean
        Dim BuffSize As Integer = 0
        Dim ReadBytes As Integer = 0

        Try
            ' Sized to the expected length and zeroed. With ByteToReceive 0, the loop below is
            ' skipped and the read succeeds with an empty frame.
            Array.Resize(Me.m_FrameRx, m_ByteToReceive)
            Array.Clear(Me.m_FrameRx, 0, m_ByteToReceive)

            ' Read from the property on each attempt, so a new TimeOutRx applies from the next
            ' attempt. Because the timeout is per byte, 10 bytes arriving 2 s apart each succeed
            ' under 3000 ms after about 20 s.
            m_rs232.ReadTimeout = TimeOutRx

            Dim i As Integer
            For i = 0 To m_ByteToReceive - 1
                Me.m_FrameRx(i) = CByte(m_rs232.ReadByte)
                ReadBytes = ReadBytes + 1
            Next i
            Return True

        Catch ex As TimeoutException

            ' CASO NUMERO DI BYTES INFERIORI 
            If (ReadBytes = 0) Then
                ' Truncated to the bytes that arrived, so after a timeout FrameRx shows the
                ' partial reply: expecting 8 bytes with 5 received leaves a 5-byte array.
                Array.Resize(Me.m_FrameRx, 0)
            Else
                Array.Resize(Me.m_FrameRx, ReadBytes)
            End If

            Return False

        Catch ex As Exception
            ' Other exceptions keep the full-length array, zero-filled past the bytes read; TxRx
            ' counts this as a timeout, like any False from this method.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Single exit for every failure: clearing the flag ends the exchange and records which
    ''' condition stopped it.
    ''' </summary>
    Private Sub SetSerialError(ByVal se As eSerialError)
        m_bTxRxInProgress = False
        m_SerialError = se
    End Sub

#Region "CRM32Comm_Function"

    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return m_rs232.IsOpen
        End Get
    End Property

    Public ReadOnly Property ErrorCommunication() As eSerialError
        Get
            Return m_SerialError
        End Get
    End Property

    ''' <summary>
    ''' Only sets a flag; because StartTxRx blocks its caller, this must come from another thread. A
    ''' cancel made before StartTxRx is lost, since StartTxRx resets the flag.
    ''' </summary>
    Public Sub CancelTxRx()
        Me.m_CancelTxRx = True
    End Sub

    Public WriteOnly Property FrameTx() As Byte()
        Set(ByVal Value() As Byte)
            ' Silently ignored during an exchange. The value is copied, so later changes to the
            ' caller's array do not affect retries; Nothing throws NullReferenceException here.
            If m_bTxRxInProgress Then Return
            Array.Resize(Me.m_FrameTx, Value.Length)
            Array.Copy(Value, Me.m_FrameTx, Value.Length)
        End Set
    End Property

    Public ReadOnly Property FrameRx() As Byte()
        Get
            ' Returns the stored array itself; a VerifyFrameRx handler may have replaced it.
            Return Me.m_FrameRx
        End Get
    End Property

    Public Property ByteToReceive() As Integer
        Get
            Return m_ByteToReceive
        End Get
        Set(ByVal Value As Integer)
            ' Ignored during an exchange, like FrameTx.
            If m_bTxRxInProgress Then Return
            Me.m_ByteToReceive = Value
        End Set
    End Property

    Public ReadOnly Property TxRxInProgress() As Boolean
        Get
            Return Me.m_bTxRxInProgress
        End Get
    End Property

    Public Property TimeOutRx() As Integer
        Get
            Return m_TimeOutRx
        End Get
        Set(ByVal value As Integer)
            ' Not range-checked; used as the per-byte ReadTimeout from the next attempt.
            Me.m_TimeOutRx = value
        End Set
    End Property

    Public Property MaxErrorTimeOut() As Integer
        Get
            Return Me.m_MaxErrorTimeOut
        End Get
        Set(ByVal Value As Integer)
            ' Compared with >=, so 0 ends an exchange before the first send.
            Me.m_MaxErrorTimeOut = Value
        End Set
    End Property

    Public Property MaxErrorCRC() As Integer
        Get
            Return Me.m_MaxErrorCRC
        End Get
        Set(ByVal Value As Integer)
            Me.m_MaxErrorCRC = Value
        End Set
    End Property

#End Region

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False nothing is released, but the object is still marked disposed.
        If Not Me.disposedValue Then
            If disposing Then m_rs232.Dispose()
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Questo codice è aggiunto da Visual Basic per implementare in modo corretto il modello Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non apportare modifiche a questo codice. Inserire il codice di pulitura in Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
#End Region

#Region "CTapiComm_Class"

''' <summary>
''' Non-blocking variant: StartTxRx returns at once, and the exchange is driven by a 25 ms timer
''' callback and by CCommCode's CommStatus event; callers poll TxRxInProgress.
''' </summary>
Public Class CTapiComm
    Implements IDisposable

    ''' <summary>
    ''' Given to CCommCode.Timeout in the constructor; TimeOutRx reads and writes it there.
    ''' </summary>
    Private Const DefaultTimeOut As Integer = 3000
    Private Const Max_ErrorTimeOut As Integer = 3
    Private Const Max_ErrorUart As Integer = 3
    Private Const Max_ErrorCRC As Integer = 3
    ''' <summary>
    ''' Due time and period, in milliseconds, of the polling timer that carries out pending work.
    ''' </summary>
    Private Const ThreadTxRxTimer As Integer = 25

#Region "Event_Declaration"
    Public Event UARTError()
    Public Event TimeOutError()
    Public Event CRCError()
    Public Event VerifyCRC(ByRef CRCOK As Boolean, ByVal FrameRx() As Byte)
    Public Event VerifyFrameRx(ByRef FrameRxOK As Boolean, ByVal FrameRx() As Byte)
#End Region
#Region "Variable_Declaration"
    Private m_CommunicationType As eCommunicationType = eCommunicationType.ctRs232
    Private m_BuadRateDefault As Integer = 9600
    ''' <summary>
    ''' Default parity here is Even, unlike None in CRs232CommAsy.
    ''' </summary>
    Private m_ParityDefault As Parity = Parity.Even
    Private m_StopBitsDefault As StopBits = MelroNex.StopBits.One
    Private m_ErrorCRC As Integer = 0
    Private m_ErrorUart As Integer = 0
    Private m_ErrorTimeOut As Integer = 0
    Private m_MaxErrorTimeOut As Integer = Max_ErrorTimeOut
    Private m_MaxErrorCRC As Integer = Max_ErrorCRC
    ''' <summary>
    ''' Work requests consumed by the timer callback: m_bReadRx is set by CommStatus when data is
    ''' ready, m_bTxRx by StartTxRx and every retry path.
    ''' </summary>
    Private m_bReadRx As Boolean = False
    Private m_bTxRx As Boolean = False
    Private m_bTxRxInProgress As Boolean = False
    Private m_CancelTxRx As Boolean = False
    ''' <summary>
    ''' WithEvents so m_CommCode_CommStatus receives its CommStatus events.
    ''' </summary>
    Private WithEvents m_CommCode As CCommCode
    Private m_FrameTx() As Byte
    Private m_FrameRx() As Byte
    Private m_ByteToReceive As Integer
    Private m_SerialError As eSerialError

    Private m_Rs232ManagerTxRx As System.Threading.Timer
    Private disposedValue As Boolean = False        ' Per rilevare chiamate ridondanti agli esempi di IDisposable
#End Region
    Public Sub New()
        MyBase.New()
        m_CommCode = New CCommCode
        m_CommCode.Timeout = DefaultTimeOut
        ' Created with an Infinite due time, so the callback never runs before StartTxRx arms it.
        m_Rs232ManagerTxRx = New System.Threading.Timer(AddressOf Rs232ManagerTxRx, Nothing, System.Threading.Timeout.Infinite, ThreadTxRxTimer)
    End Sub

#Region "COM_Function"
    Public Function OpenRs232(ByVal nCom As Integer, ByVal nBaudRate As Integer, ByVal nParity As Parity) As Boolean
        ' Uses one stop bit.
        Return OpenRs232(nCom, nBaudRate, nParity, StopBits.One)
    End Function

    Public Function OpenRs232(ByVal nCom As Integer, ByVal nBaudRate As Integer, ByVal nParity As Parity, ByVal nStopBits As StopBits) As Boolean
        Try
            m_CommunicationType = eCommunicationType.ctRs232

            ' When CCommCode.Open fails, False is returned and the stored defaults are kept.
            If Not m_CommCode.Open(nCom, nBaudRate, nParity, nStopBits) Then Return False
            Me.m_BuadRateDefault = nBaudRate
            Me.m_ParityDefault = nParity
            Me.m_StopBitsDefault = nStopBits
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The Catch only rethrows, so exceptions from Close reach the caller unchanged.
    ''' </summary>
    Public Sub CloseCommunication()
        Try
            m_CommCode.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub Settings()
        Me.Settings(Me.m_BuadRateDefault, Me.m_ParityDefault, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal BuadRate As Integer)
        Me.Settings(BuadRate, Me.m_ParityDefault, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal BuadRate As Integer, ByVal Parity As Parity)
        Me.Settings(BuadRate, Parity, Me.m_StopBitsDefault)
    End Sub

    Public Sub Settings(ByVal BuadRate As Integer, ByVal Parity As Parity, ByVal StopBits As StopBits)
        ' The project's Parity and StopBits values go to CCommCode as they are, with no
        ' conversion.
        Me.m_CommCode.BaudRate = BuadRate
        Me.m_CommCode.Parity = Parity
        Me.m_CommCode.StopBits = StopBits
    End Sub

    Public Sub SplitWriteCommFrame(ByVal nBlockSize As Integer, ByVal nTimeIntraBlockTx As Integer)
        Me.m_CommCode.SplitWriteCommFrame(nBlockSize, nTimeIntraBlockTx)
    End Sub
#End Region

#Region "Rs232ManagerTxRx"
    ''' <summary>
    ''' Resets the counters and error, then arms the timer; the first tick runs TxRx on a timer
    ''' thread and the caller continues at once.
    ''' </summary>
    Public Sub StartTxRx()
        Me.m_ErrorUart = 0
        Me.m_ErrorTimeOut = 0
        Me.m_ErrorCRC = 0
        Me.m_SerialError = eSerialError.seNone
        Me.m_CancelTxRx = False
        Me.m_bTxRxInProgress = True
        Me.m_bTxRx = True
        Me.m_Rs232ManagerTxRx.Change(ThreadTxRxTimer, ThreadTxRxTimer)
    End Sub

    ''' <summary>
    ''' Each flag is cleared before its work runs, so a request is acted on once. If both are set,
    ''' TxRx runs before ReadRx. Any exception ends the exchange with seUart.
    ''' </summary>
    Private Sub Rs232ManagerTxRx(ByVal state As Object)
        Try
            If Me.m_bTxRx Then
                Me.m_bTxRx = False
                TxRx()
            End If
            If Me.m_bReadRx Then
                Me.m_bReadRx = False
                ReadRx()
            End If
        Catch ex As Exception
            SetSerialError(eSerialError.seUart)
        End Try
    End Sub

    Private Sub TxRx()
        ' Stops the ticks while this attempt is checked and sent; they resume only at the end of a
        ' successful send.
        m_Rs232ManagerTxRx.Change(System.Threading.Timeout.Infinite, ThreadTxRxTimer)

        ' Cancel
        If Me.m_CancelTxRx Then
            m_bTxRxInProgress = False
            SetSerialError(eSerialError.seCancel)
            Exit Sub
        End If

        ' Controllo in caso di tanti errori mvisti di UART.
        If Me.m_ErrorUart >= Max_ErrorUart Then
            m_bTxRxInProgress = False
            SetSerialError(eSerialError.seUart)
            Exit Sub
        End If

        'Controllo in caso di ecessio di time out disciplina
        If Me.m_ErrorTimeOut >= Me.m_MaxErrorTimeOut Then
            ' With MaxErrorTimeOut 3, the third timeout from CommStatus schedules a fourth pass,
            ' which stops here with seTimeOut instead of sending.
            m_bTxRxInProgress = False
            SetSerialError(eSerialError.seTimeOut)
            Exit Sub
        End If

        'Controllo in caso di eccessivi errori di CRC
        If Me.m_ErrorCRC >= Me.m_MaxErrorCRC Then
            m_bTxRxInProgress = False
            SetSerialError(eSerialError.seCRC)
            Exit Sub
        End If

        ' The expected reply length is handed to CCommCode before the frame goes out, so the reply
        ' can be counted from its first byte.
        If Not m_CommCode.SetNumberOfBytesToRead(m_ByteToReceive) Then
            Exit Sub
        End If

        If Not m_CommCode.WriteCommFrame(Me.m_FrameTx, Me.m_FrameTx.Length) Then
            Exit Sub
        End If

        ' Ticks resume so that the next flag set by CommStatus (data ready, timeout or UART error)
        ' is acted on.
        m_Rs232ManagerTxRx.Change(ThreadTxRxTimer, ThreadTxRxTimer)
    End Sub

    Private Sub SetSerialError(ByVal se As eSerialError)
        m_bTxRxInProgress = False
        m_SerialError = se
    End Sub


    ''' <summary>
    ''' Reads the reply that CCommCode reported ready and lets VerifyCRC judge it. A rejection
    ''' counts a CRC error and requests another send. Acceptance ends the exchange with the timer
    ''' left stopped and m_SerialError still seNone.
    ''' </summary>
    Private Sub ReadRx()
        Dim CRCok As Boolean = True
        m_Rs232ManagerTxRx.Change(System.Threading.Timeout.Infinite, ThreadTxRxTimer)

        Me.m_FrameRx = Me.m_CommCode.ReadFrame
        ' CRCok starts True, so with no handler attached every frame is accepted.
        RaiseEvent VerifyCRC(CRCok, Me.m_FrameRx)
        If Not CRCok Then
            Me.m_ErrorCRC = Me.m_ErrorCRC + 1
            Me.m_bTxRx = True
            m_Rs232ManagerTxRx.Change(ThreadTxRxTimer, ThreadTxRxTimer)
            Exit Sub
        End If

        Me.m_bTxRxInProgress = False
    End Sub

#End Region
#Region "Rs232Manager: State Machine"
    ''' <summary>
    ''' Turns CCommCode status reports into counters and work flags. The timer is stopped while they
    ''' change and re-armed afterwards, so the next tick performs the retry or read. DirectCast
    ''' throws if the EventArgs is of another type.
    ''' </summary>
    Private Sub m_CommCode_CommStatus(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_CommCode.CommStatus
        Me.m_Rs232ManagerTxRx.Change(System.Threading.Timeout.Infinite, ThreadTxRxTimer)

        Select Case DirectCast(e, CCommStatusEventArgs).CommStatus
            Case eCommStatus.csReadDataReady
                ' Only flags the read; ReadRx runs on the next tick.
                Me.m_bReadRx = True

            Case eCommStatus.csReadDataTimeoutError
                ' Acts only during an exchange. The partial reply is kept in FrameRx, the timeout
                ' counter rises, and another send is requested; TxRx checks the limit first.
                If Me.m_bTxRxInProgress Then
                    Me.m_FrameRx = Me.m_CommCode.ReadFrame
                    Me.m_ErrorTimeOut = Me.m_ErrorTimeOut + 1
                    Me.m_bTxRx = True

                End If

            Case eCommStatus.csCommUartError
                ' Counts the UART error and requests another send; TxRx stops at Max_ErrorUart,
                ' which cannot be changed from outside.
                If Me.m_bTxRxInProgress Then
                    Me.m_ErrorUart = Me.m_ErrorUart + 1
                    Me.m_bTxRx = True
                End If

            ' Other statuses change nothing, though the timer is still re-armed below.
            Case Else
        End Select

        Me.m_Rs232ManagerTxRx.Change(ThreadTxRxTimer, ThreadTxRxTimer)
    End Sub

#End Region

#Region "CRM32Comm_Function"
    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return Me.m_CommCode.IsOpen
        End Get
    End Property


    Public ReadOnly Property ErrorCommunication() As eSerialError
        Get
            Return m_SerialError
        End Get
    End Property


    Public Sub CancelTxRx()
        Me.m_CancelTxRx = True
    End Sub

    Public WriteOnly Property DTR() As Boolean
        Set(value As Boolean)
            Me.m_CommCode.DTR = value
        End Set
    End Property

    Public WriteOnly Property RTS() As Boolean
        Set(value As Boolean)
            Me.m_CommCode.RTS = value
        End Set
    End Property

    Public Property InBufferSize() As Integer
        Get
            Return Me.m_CommCode.BufferSize
        End Get
        Set(value As Integer)
            Me.m_CommCode.BufferSize = value
        End Set
    End Property

    Public ReadOnly Property CD() As Boolean
        Get
            Return Me.m_CommCode.CD
        End Get
    End Property

    Public ReadOnly Property DSR() As Boolean
        Get
            Return Me.m_CommCode.DSR
        End Get
    End Property

    Public ReadOnly Property CTS() As Boolean
        Get
            Return Me.m_CommCode.CTS
        End Get
    End Property

    ''' <summary>
    ''' Returns the array last taken from CCommCode.ReadFrame, including a partial one after a
    ''' timeout.
    ''' </summary>
    Public Overridable ReadOnly Property FrameRx() As Byte()

        Get
            Return Me.m_FrameRx
        End Get
    End Property

    Public WriteOnly Property FrameTx() As Byte()
        Set(ByVal Value() As Byte)
            If m_bTxRxInProgress Then Return
            ' Stores the caller's array itself, not a copy, so changing that array later changes
            ' what retries send.
            Me.m_FrameTx = Value
        End Set
    End Property

    Public Property ByteToReceive() As Integer
        Get
            Return m_ByteToReceive
        End Get
        Set(ByVal Value As Integer)
            If m_bTxRxInProgress Then Return
            Me.m_ByteToReceive = Value
        End Set
    End Property

    Public ReadOnly Property TxRxInProgress() As Boolean
        Get
            Return Me.m_bTxRxInProgress
        End Get
    End Property

    Public Property TimeOutRx() As Integer
        Get
            ' Stored in CCommCode rather than in this class; it starts at DefaultTimeOut.
            Return m_CommCode.Timeout
        End Get

        Set(value As Integer)
            m_CommCode.Timeout = value
        End Set

    End Property


    Public Property MaxErrorTimeOut() As Integer
        Get
            Return Me.m_MaxErrorTimeOut
        End Get
        Set(ByVal Value As Integer)
            ' Same >= rule as in CRs232CommAsy: 0 ends the next exchange before anything is sent.
            Me.m_MaxErrorTimeOut = Value
        End Set
    End Property

    Public Property MaxErrorCRC() As Integer
        Get
            Return Me.m_MaxErrorCRC
        End Get
        Set(ByVal Value As Integer)
            Me.m_MaxErrorCRC = Value
        End Set
    End Property

#End Region


#Region " IDisposable Support "
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The timer and m_CommCode are disposed only on the first call.
        If Not Me.disposedValue Then
            ' Both are released whatever the value of disposing.
            Me.m_Rs232ManagerTxRx.Dispose()
            Me.m_CommCode.Dispose()
        End If

        Me.disposedValue = True
    End Sub

#End Region


#Region " IDisposable Support "
    ' Questo codice è aggiunto da Visual Basic per implementare in modo corretto il modello Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Non apportare modifiche a questo codice. Inserire il codice di pulitura in Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
#End Region
