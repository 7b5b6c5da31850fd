' Builds Modbus request frames for a device at a given network address and wraps them either for
' serial RTU or for TCP, then unwraps the device's reply. Each request method fills m_RequestFrame
' with address, function code and fields, then calls PrepareSendingFrame, which builds
' SendingFrame and the byte counts to send and to expect back. After the exchange the caller
' assigns the raw reply to ReceivedFrame, which strips the CRC or the six-byte header into
' ResponseFrame. Every new request clears the previous reply, so one instance holds one exchange
' at a time.
Option Explicit On

Public Class CFrameModbus

#Region "Private Variable"
    ''' <summary>
    ''' Fixed at construction; Rs232 selects RTU framing with a CRC, and any other value selects the
    ''' six-byte header.
    ''' </summary>
    Private m_CommType As CommType
    Private m_RequestFrame() As Byte
    Private m_SendingFrame() As Byte
    Private m_ReceivedFrame() As Byte
    Private m_ResponseFrame() As Byte
    Private m_BytesToSend As Integer
    ''' <summary>
    ''' Expected reply length including CRC or header, derived from the count each request method
    ''' passes to PrepareSendingFrame.
    ''' </summary>
    Private m_BytesToReceive As Integer
#End Region 'Private Variable

#Region "Public Member"
    Public Sub New(ByVal communicationType As CommType)
        m_CommType = communicationType
        ' Zero-length arrays rather than Nothing, so the properties can be read and measured
        ' before any request.
        ReDim m_RequestFrame(-1)
        ReDim m_SendingFrame(-1)
        ReDim m_ReceivedFrame(-1)
        ReDim m_ResponseFrame(-1)
    End Sub


    ''' <summary>
    ''' Expected reply is unit, function, byte count and nWord*2 data bytes, hence nWord*2+3; e.g.
    ''' nWord=4 expects 11 bytes before framing. Uses function code 4, where ReadWord uses 3.
    ''' </summary>
    Public Sub ReadMultipleWord(ByVal networkAdd As Short, ByVal Addr As Short, ByVal nWord As Short)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 4
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(nWord)
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(nWord)

        PrepareSendingFrame(CShort(((nWord * 2S) + 3S)))
    End Sub

    ''' <summary>
    ''' Single-register read with a fixed count of 1; the reply is unit, function, byte count and
    ''' two data bytes, so 5 bytes before framing.
    ''' </summary>
    Public Sub ReadWord(ByVal networkAdd As Short, ByVal Addr As Short)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 3
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = 0
        m_RequestFrame(5) = 1

        PrepareSendingFrame(5)
    End Sub
    ''' <summary>
    ''' Same frame as the Short overload, taking the address as UInt16.
    ''' </summary>
    Public Sub ReadWord(ByVal networkAdd As Short, ByVal Addr As UInt16)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 3
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = 0
        m_RequestFrame(5) = 1

        PrepareSendingFrame(5)
    End Sub

    ''' <summary>
    ''' The request is 7 header bytes plus nWord*2 data bytes taken from the start of ab, which must
    ''' hold at least that many; e.g. nWord=3 gives bound 12, so 13 bytes with data at 7..12. The
    ''' reply echoes unit, function, address and count, so 6 bytes are expected.
    ''' </summary>
    Public Sub WriteMultipleWord(ByVal networkAdd As Short, ByVal Addr As Short, ByVal nWord As Short, ByRef ab() As Byte)
        'creazione del frame
        ReDim m_RequestFrame(nWord * 2 + 6)

        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 16  ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(nWord) ' n°registri che voglio leggere
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(nWord)
        m_RequestFrame(6) = CWelneRelGlobal.LoByte(nWord * 2) ' num bytes dei dati
        Array.Copy(ab, 0, m_RequestFrame, 7, (nWord * 2))
        'preparazione del frame
        PrepareSendingFrame(6)
    End Sub
    Public Sub WriteMultipleWord(ByVal networkAdd As Short, ByVal Addr As UInt16, ByVal nWord As Short, ByRef ab() As Byte)
        'creazione del frame
        ReDim m_RequestFrame(nWord * 2 + 6)

        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 16  ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(nWord) ' n°registri che voglio leggere
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(nWord)
        m_RequestFrame(6) = CWelneRelGlobal.LoByte(nWord * 2) ' num bytes dei dati
        Array.Copy(ab, 0, m_RequestFrame, 7, (nWord * 2))
        'preparazione del frame
        PrepareSendingFrame(6)
    End Sub

    ''' <summary>
    ''' The device echoes the six request bytes, hence 6 expected. The four overloads differ only in
    ''' whether Addr and value are Short or UInt16.
    ''' </summary>
    Public Sub WriteWord(ByVal networkAdd As Short, ByVal Addr As Short, ByVal value As Short)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 6 ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(value) ' valore
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(value) ' valore

        PrepareSendingFrame(6)
    End Sub
    Public Sub WriteWord(ByVal networkAdd As Short, ByVal Addr As Short, ByVal value As UInt16)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 6 ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(value) ' valore
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(value) ' valore

        PrepareSendingFrame(6)
    End Sub

    Public Sub WriteWord(ByVal networkAdd As Short, ByVal Addr As UInt16, ByVal value As Short)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 6 ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(value) ' valore
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(value) ' valore

        PrepareSendingFrame(6)
    End Sub

    Public Sub WriteWord(ByVal networkAdd As Short, ByVal Addr As UInt16, ByVal value As UInt16)
        ReDim m_RequestFrame(5)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 6 ' Codice funzione
        m_RequestFrame(2) = CWelneRelGlobal.HiByte(Addr)
        m_RequestFrame(3) = CWelneRelGlobal.LoByte(Addr)
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(value) ' valore
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(value) ' valore

        PrepareSendingFrame(6)
    End Sub

    ''' <summary>
    ''' One sub-request: byte 2 is its byte count (7) and byte 3 the reference type (6), followed by
    ''' file, record and word count. The reply has unit, function, two length bytes and the
    ''' reference type before the data, giving 5 plus 2 per word.
    ''' </summary>
    Public Sub ReadRecordFile(ByVal networkAdd As Short, ByVal FileNum As Short, _
                              ByVal RecNum As Short, ByVal NumWordPerRecord As Short)
        ReDim m_RequestFrame(9)
        m_RequestFrame(0) = CWelneRelGlobal.LoByte(networkAdd)
        m_RequestFrame(1) = 20
        m_RequestFrame(2) = 7
        m_RequestFrame(3) = 6
        m_RequestFrame(4) = CWelneRelGlobal.HiByte(FileNum)
        m_RequestFrame(5) = CWelneRelGlobal.LoByte(FileNum)
        m_RequestFrame(6) = CWelneRelGlobal.HiByte(RecNum)
        m_RequestFrame(7) = CWelneRelGlobal.LoByte(RecNum)
        m_RequestFrame(8) = CWelneRelGlobal.HiByte(NumWordPerRecord)
        m_RequestFrame(9) = CWelneRelGlobal.LoByte(NumWordPerRecord)

        PrepareSendingFrame(CShort(5S + (NumWordPerRecord * 2S)))
    End Sub

    ''' <summary>
    ''' RequestFrame must be the bare frame starting with the unit address, with no CRC or header;
    ''' nBytesToReceive likewise excludes them. The bytes are copied, so later changes to the
    ''' caller's array do not alter the frame.
    ''' </summary>
    Public Sub DirectRequestFrame(ByVal RequestFrame() As Byte, ByVal nBytesToReceive As Short)
        ReDim m_RequestFrame(RequestFrame.Length - 1)
        Array.Copy(RequestFrame, m_RequestFrame, RequestFrame.Length)

        PrepareSendingFrame(nBytesToReceive)
    End Sub


#Region "Shared Function"
    ''' <summary>
    ''' Treats the last two bytes as the received CRC and compares them with the CRC of everything
    ''' before; the buffer needs at least two bytes.
    ''' </summary>
    Public Shared Function Verifico_CRC(ByVal buffer() As Byte) As Boolean
        Dim CRCDL As UInt16
        CRCDL = CWelneRelGlobal.MakeUShort(buffer(buffer.Length - 2), buffer(buffer.Length - 1))
        Dim CRCCalc As UInt16 = Calcolo_CRC(buffer, buffer.Length - 2)
        Return CRCDL = CRCCalc
    End Function


    '+**************************************+
    ' FUNZIONE Calcolo_CRC
    ' Funzione che calcola il CRC
    '+**************************************+
    Public Shared Function Calcolo_CRC(ByVal buffer() As Byte, ByVal NBytes As Integer) As UInt16
        Dim Carry_Flag As Boolean
        Dim CtrBit As Integer
        Dim DataInProcess As UInt16
        Dim PolinomioCRC As UInt16
        Dim Reg_CRC As UInt16
        Dim CtrBuffer As Integer

        ' Inizializzo le variabili
        PolinomioCRC = &HA001
        Reg_CRC = &HFFFF

        ' Processo tutti i bytes del pacchetto
        ' Non si considerano i due bytes di CRC

        For CtrBuffer = 0 To NBytes - 1
            DataInProcess = buffer(CtrBuffer)
            Reg_CRC = Reg_CRC Xor DataInProcess
            For CtrBit = 0 To 7
                Carry_Flag = ((Reg_CRC And 1UI) = 1)
                Reg_CRC = Reg_CRC >> 1
                If Carry_Flag Then Reg_CRC = Reg_CRC Xor PolinomioCRC
            Next
        Next

        Return Reg_CRC

    End Function

#End Region 'Shared Function

#End Region 'Public Member

#Region "Private Sub and Function"
    Private Sub PrepareSendingFrame(ByVal nBytesReceive As Short)
        ' Clearing the reply buffers keeps a reply from the previous exchange from being read as
        ' the answer to this one.
        ReDim m_ReceivedFrame(-1)
        ReDim m_ResponseFrame(-1)


        If m_CommType = CommType.Rs232 Then
            ' RTU: request plus two CRC bytes, low byte first. ReadWord sends 8 bytes and expects
            ' 5+2=7.
            ReDim m_SendingFrame(m_RequestFrame.Length + 1)
            Dim CRC As UInt16
            CRC = CFrameModbus.Calcolo_CRC(m_RequestFrame, m_RequestFrame.Length)
            Array.Copy(m_RequestFrame, m_SendingFrame, m_RequestFrame.Length)
            m_SendingFrame(m_SendingFrame.Length - 2) = CWelneRelGlobal.LoByte(CRC)
            m_SendingFrame(m_SendingFrame.Length - 1) = CWelneRelGlobal.HiByte(CRC)
            m_BytesToSend = m_SendingFrame.Length
            m_BytesToReceive = nBytesReceive + 2
        Else
            ' TCP: four zero bytes for the transaction and protocol identifiers, then the length
            ' of unit plus PDU, which is the whole request frame. ReadWord sends 12 bytes and
            ' expects 5+6=11.
            ReDim m_SendingFrame(m_RequestFrame.Length + 5)
            m_SendingFrame(0) = 0
            m_SendingFrame(1) = 0
            m_SendingFrame(2) = 0
            m_SendingFrame(3) = 0
            m_SendingFrame(4) = CWelneRelGlobal.HiByte(m_RequestFrame.Length)
            m_SendingFrame(5) = CWelneRelGlobal.LoByte(m_RequestFrame.Length)
            Array.Copy(m_RequestFrame, 0, m_SendingFrame, 6, m_RequestFrame.Length)
            m_BytesToSend = m_SendingFrame.Length
            m_BytesToReceive = nBytesReceive + 6
        End If
    End Sub
#End Region 'Private Sub and Function

#Region "Public Property"
    ReadOnly Property CommunicationType() As CommType
        Get
            Return m_CommType
        End Get
    End Property

    ReadOnly Property RequestFrame() As Byte()
        Get
            Return m_RequestFrame
        End Get
    End Property
    ReadOnly Property SendingFrame() As Byte()
        Get
            Return m_SendingFrame
        End Get
    End Property

    Property ReceivedFrame() As Byte()
        Get
            Return m_ReceivedFrame
        End Get
        Set(ByVal value As Byte())
            ' Nothing or empty clears only the received copy; ResponseFrame keeps its value, which
            ' is empty after a request.
            If value Is Nothing OrElse value.Length = 0 Then
                ReDim m_ReceivedFrame(-1)
            Else
                ReDim m_ReceivedFrame(value.Length - 1)
                Array.Copy(value, m_ReceivedFrame, value.Length)
                'devo togliere il CRC se slave è in RTU
                If m_CommType = CommType.Rs232 Then
                    ' RTU replies lose their last two CRC bytes without checking them here;
                    ' Verifico_CRC on ReceivedFrame does that. A 7-byte reply gives a 5-byte
                    ' ResponseFrame.
                    ReDim m_ResponseFrame(value.Length - 3)
                    Array.Copy(m_ReceivedFrame, m_ResponseFrame, value.Length - 2)
                Else
                    ' TCP replies lose the first six header bytes; an 11-byte reply gives 5 bytes.
                    ReDim m_ResponseFrame(value.Length - 7)
                    Array.Copy(m_ReceivedFrame, 6, m_ResponseFrame, 0, value.Length - 6)

                End If
            End If
        End Set
    End Property

    ReadOnly Property ResponseFrame() As Byte()
        Get
            Return m_ResponseFrame
        End Get
    End Property

    ReadOnly Property BytesToSend() As Integer
        Get
            Return m_BytesToSend
        End Get
    End Property

    ReadOnly Property BytesToReceive() As Integer
        Get
            Return m_BytesToReceive
        End Get
    End Property

#End Region 'Public Property

End Class
