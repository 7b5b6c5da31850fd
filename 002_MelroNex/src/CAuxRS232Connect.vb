' Opens a serial auxiliary-port session and runs CAuxPortCommand exchanges through a CCommThread.
' The port comes from a private copy of CCommConfig and always opens at 9600 baud, no parity, one
' stop bit, with DTR and RTS raised. StartCMDRequest loads the frame's bytes and expected reply
' length into the thread and pumps window messages until the exchange stops. It returns true only
' when no error was raised and the frame accepts the reply. Call OpenConnection before any
' request. After a cancel, the port is closed and must be reopened.
Imports System
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic

Public Class CAuxRS232Connect
    '
    ' Variabili per eseguire il callBack dell'avanzamento delle operazioni
    Private m_OperationTotalStepCallBack As OperationTotalStepCallBack = Nothing
    Private m_OperationCurrentStepCallBack As OperationCurrentStepCallBack = Nothing
    '
    Private WithEvents m_Rs232 As CCommThread = Nothing
    Private m_FrameAuxCMD As New CAuxPortCommand
    Private m_CommConfig As CCommConfig = Nothing
    Private m_NetworkAdd As Short
    Public Sub New(ByRef pcc As CCommConfig)
        MyBase.New()
        InitClass(pcc)
    End Sub
    '
    ' Initialize le strutture dati
    Private Sub InitClass(ByRef pcc As CCommConfig)
        ' A null configuration is rejected here, before any port object is created.
        If (pcc Is Nothing) Then
            Throw New System.ArgumentException("Parametro non valido !!!", "CCommConfig")
        End If
        '
        m_Rs232 = New CCommThread(CommType.SerialPort)
        m_Rs232.MaxErrorTimeOut = 1
        '
        m_CommConfig = New CCommConfig
        ' The settings are copied, so later changes to the caller's object do not affect this
        ' connection.
        pcc.CopyTo(m_CommConfig)
    End Sub
    Public Sub SetOperationCallBack(ByVal OperationTotalStep As OperationTotalStepCallBack, ByVal OperationCurrentStep As OperationCurrentStepCallBack)
        m_OperationTotalStepCallBack = OperationTotalStep
        m_OperationCurrentStepCallBack = OperationCurrentStep
    End Sub
    Public Sub SetSplitFrameSerialWrite(ByVal nBlockSize As Integer, ByVal nTimeIntraBlockTx As Integer)
        m_Rs232.SetSplitFrameSerialWrite(nBlockSize, nTimeIntraBlockTx)
    End Sub
    ' 
    ' I metodi successivi gestiscono la comunicazione
    Private Function HandleCommunicationError() As Boolean
        ' Any error counts as a failure. Only a cancel also closes the port, so the next request
        ' needs OpenConnection again.
        If (m_Rs232.ErrorCommunication <> eSerialError.NoError) Then
            If (m_Rs232.ErrorCommunication = eSerialError.CancelTxRx) Then
                'in questo caso, devo annullare l'operazione di accesso. Provoco successivamente il lancio dell'eccezione per essere catturata dal programma chiamante
                m_Rs232.CloseCommunication()
            End If
            Return True
        End If
        Return False
    End Function
    Public Function StartCMDRequest(ByVal Frame As CAuxPortCommand) As Boolean
        ' This is set back to 1 on every request, whatever was set before.
        m_Rs232.MaxErrorTimeOut = 1
        m_Rs232.FrameTx = Frame.SendingFrame
        m_Rs232.ByteToReceive = Frame.BytesToReceive
        m_Rs232.StartTxRx()
        ' 
        Do Until m_Rs232.TxRxInProgress = False
            Application.DoEvents()
        Loop
        '
        If (HandleCommunicationError()) Then
            Return False
        End If
        '
        If (Frame.SetResponseFrame(m_Rs232.FrameRx)) Then
            Return True
        End If
        Return False
    End Function
    '
    ' Apre la connessione RS232 a 9600bps e abilita DTR e RTS
    Public Function OpenConnection() As ConnectStatus
        ' The stored port number is offset by one before it reaches OpenRs232: a stored 0 is
        ' passed as 1.
        If (m_Rs232.OpenRs232(m_CommConfig.ComPort + 1, 9600, Parity.None, StopBits.One) = False) Then
            Return ConnectStatus.ComPortNotPresentOrBusy
        End If
        m_Rs232.DTREnable = True
        m_Rs232.RTSEnable = True
        Return ConnectStatus.OK
    End Function
    Public Function CloseConnection() As Boolean
        ' The result is always True, whatever state the port is in.
        m_Rs232.CloseCommunication()
        Return True
    End Function
    Public Sub SetTimeOutRX(ByVal mSec As Integer)
        m_Rs232.TimeOutRx = mSec
    End Sub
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
    Public Sub CancelTxRx()
        Trace.WriteLine("Cancellata TxRx")
        If (m_Rs232 IsNot Nothing) Then
            m_Rs232.CancelTxRx()
        End If
    End Sub
    Private Sub m_Rs232_VerifyFrameRx(ByRef FrameRxOK As Boolean, ByRef FrameRx() As Byte, ByVal CommType As CommType) Handles m_Rs232.VerifyFrameRx
    End Sub
End Class
