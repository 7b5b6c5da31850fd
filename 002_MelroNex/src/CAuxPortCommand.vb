' Builds carriage-return-terminated ASCII command frames for an auxiliary serial port, records how
' many reply bytes to expect and which text marks success, then checks a received reply against
' that text. A caller runs one Send method, reads SendingFrame and BytesToReceive to drive the
' transfer, then hands the reply bytes to SetResponseFrame. The Send call must come first, because
' it sets the expected success text and clears ReceivedFrame.
Imports System
Imports System.Windows.Forms

Imports Microsoft.VisualBasic
' 
Public Class CAuxPortCommand
    '
    ' Variabili di stato ed utilizzo provvisorio
    Private m_RequestFrame() As Byte = New Byte() {}
    Private m_ReceivedFrame As String = ""
    Private m_SendingFrame() As Byte = New Byte() {}
    Private m_ResponseFrame() As Byte = New Byte() {}
    Private m_ResponseFrameOK As String
    '
    Private m_BytesToSend As Integer
    Private m_BytesToReceive As Integer
    '
    Public Sub SendReadCommand()
        Dim readCMD As String = "READ" & vbCr
        m_ResponseFrameOK = ""
        ReDim m_RequestFrame(-1)
        m_RequestFrame = System.Text.ASCIIEncoding.ASCII.GetBytes(readCMD)
        ' READ expects 0 bytes and sets no success text, so SetResponseFrame accepts any reply to
        ' it.
        PrepareSendingFrame(0)
    End Sub
    Public Sub SendWriteCommand()
        ' These two bytes are decoded with UTF7 into the text that a WRITE reply must contain.
        Dim abWriteSign() As Byte = {&HAF, &H3F}
        '
        SendGenericCommand("WRITE", System.Text.ASCIIEncoding.UTF7.GetString(abWriteSign))
    End Sub
    Public Sub SendEndWriteCommand()
        ' An END reply is accepted when "EX" appears anywhere in it.
        SendGenericCommand("END", "EX")
    End Sub
    Public Sub SendGenericCommand(ByVal cmd As String, ByVal cmdOK As String)
        Dim strCMD As String = cmd & vbCr
        m_ResponseFrameOK = cmdOK
        ReDim m_RequestFrame(-1)
        m_RequestFrame = System.Text.ASCIIEncoding.ASCII.GetBytes(strCMD)
        ' The expected reply length is the command length without the CR plus 6, so "END" expects
        ' 3 + 6 = 9 bytes.
        PrepareSendingFrame(cmd.Length + 6)
    End Sub
    Public Sub SendGenericCommand(ByVal cmd As String)
        ' This overload uses "OK" as the success text.
        SendGenericCommand(cmd, "OK")
    End Sub
    '
    Private Sub PrepareSendingFrame(ByVal nBytesReceive As Short)
        ' 
        m_ReceivedFrame = ""
        '
        ReDim m_SendingFrame((m_RequestFrame.Length - 1))
        ' SendingFrame is a separate array filled by copying, not the same object as RequestFrame.
        Array.Copy(m_RequestFrame, 0, m_SendingFrame, 0, m_RequestFrame.Length)
        m_BytesToSend = m_SendingFrame.Length
        m_BytesToReceive = nBytesReceive
    End Sub
    Public ReadOnly Property RequestFrame() As Byte()
        Get
            Return m_RequestFrame
        End Get
    End Property
    '
    Public ReadOnly Property SendingFrame() As Byte()
        Get
            Return m_SendingFrame
        End Get
    End Property
    ''' <summary>
    ''' Keeps a copy of the reply and decodes it with UTF7. A null array throws at ab.Length.
    ''' </summary>
    Public Function SetResponseFrame(ByVal ab() As Byte) As Boolean
        ReDim m_ResponseFrame((ab.Length - 1))
        Array.Copy(ab, m_ResponseFrame, ab.Length)
        m_ReceivedFrame = System.Text.ASCIIEncoding.UTF7.GetString(m_ResponseFrame)
        ' An empty success text accepts the reply whatever it contains. In VB, a Nothing string
        ' also equals "", so this holds before any Send call as well.
        If m_ResponseFrameOK = "" Then
            Return True
        End If
        '
        Return m_ReceivedFrame.IndexOf(m_ResponseFrameOK) <> -1
    End Function
    Public ReadOnly Property ReceivedFrame() As String
        Get
            Return m_ReceivedFrame
        End Get
    End Property
    Public ReadOnly Property ResponseFrame() As Byte()
        Get
            Return m_ResponseFrame
        End Get
    End Property
    Public ReadOnly Property BytesToSend() As Integer
        Get
            Return m_BytesToSend
        End Get
    End Property
    Public ReadOnly Property BytesToReceive() As Integer
        Get
            Return m_BytesToReceive
        End Get
    End Property
    Private Sub DumpMemory(ByVal s As String, ByRef ab As Byte(), ByVal indexStart As Integer, ByVal indexEnd As Integer)
        Trace.WriteLine(s)
        For i As Integer = indexStart To indexEnd
            Trace.Write(Chr(ab(i)))
        Next
    End Sub
End Class
