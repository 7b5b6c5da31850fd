' Stand-in for the instrument (a device). It answers on a serial line (here one end of a pseudo-terminal
' pair) as the program expects the instrument to:
'   modbus: Modbus RTU functions 3, 4, 6 and 16 on one table of 65536 registers per unit; 3 and 4 read the
'           table that 6 and 16 write. Silent for other units and for frames with a bad CRC.
'   aux:    the aux-port ASCII protocol: READ lists the stored setup lines, WRITE clears them and answers
'           with its sign, each command line is stored and answered OK (or NO when it starts with a
'           rejected prefix), END closes the write.
' Usage: Instrument.exe modbus|aux PORT [--units 1,2] [--set [UNIT:]ADDR=VALUE]... [--stop-after UNIT=FRAMES]
'                       [--reject PREFIX] [--seed FILE]
'   --set writes a register in every unit, or in UNIT alone (addresses and values decimal or 0x hex), e.g.
'   --set 0x000B=0x1A for the model code; --stop-after lets UNIT answer FRAMES frames, then stay silent;
'   --seed gives the aux store its first lines (a MemoryWriteAux.mem dump will do).
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Text

Module Instrument

    Private m_Port As FileStream
    Private ReadOnly m_Received As New BlockingCollection(Of Byte)
    Private ReadOnly m_Units As New Dictionary(Of Byte, UShort())
    Private ReadOnly m_Store As New List(Of String)
    Private m_RejectPrefix As String = Nothing
    Private ReadOnly m_AnswersLeft As New Dictionary(Of Byte, Integer)

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 OrElse (args(0) <> "modbus" AndAlso args(0) <> "aux") Then
            Console.Error.WriteLine("usage: Instrument.exe modbus|aux PORT [--units 1,2] [--set [UNIT:]ADDR=VALUE]... [--stop-after UNIT=FRAMES] [--reject PREFIX] [--seed FILE]")
            Return 2
        End If
        Dim unitIds As New List(Of Byte) From {1}
        Dim presets As New List(Of Tuple(Of Integer, Integer, Integer))
        Dim i As Integer = 2
        While i < args.Length - 1
            Select Case args(i)
                Case "--units"
                    unitIds = args(i + 1).Split(","c).Select(Function(u) CByte(u)).ToList()
                Case "--set"
                    Dim unitAndPair As String() = args(i + 1).Split(":"c)
                    Dim pair As String() = unitAndPair.Last().Split("="c)
                    presets.Add(Tuple.Create(If(unitAndPair.Length > 1, CInt(unitAndPair(0)), -1), ParseNumber(pair(0)), ParseNumber(pair(1))))
                Case "--stop-after"
                    Dim pair As String() = args(i + 1).Split("="c)
                    m_AnswersLeft(CByte(pair(0))) = CInt(pair(1))
                Case "--reject"
                    m_RejectPrefix = args(i + 1)
                Case "--seed"
                    m_Store.AddRange(File.ReadAllLines(args(i + 1)).Where(Function(l) l <> "NoSend" AndAlso Not l.StartsWith("m_ModInstr.")))
            End Select
            i += 2
        End While
        For Each unit As Byte In unitIds
            Dim table(65535) As UShort
            For Each preset In presets.Where(Function(p) p.Item1 < 0 OrElse p.Item1 = unit)
                table(preset.Item2) = CUShort(preset.Item3 And &HFFFF)
            Next
            m_Units(unit) = table
        Next

        m_Port = New FileStream(args(1), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim reader As New Threading.Thread(AddressOf ReadPort) With {.IsBackground = True}
        reader.Start()
        Console.WriteLine("instrument ({0}) on {1}", args(0), args(1))
        If args(0) = "modbus" Then
            Do
                AnswerModbus(NextFrame())
            Loop
        Else
            Do
                AnswerAux(NextLine())
            Loop
        End If
    End Function

    Private Function ParseNumber(ByVal text As String) As Integer
        If text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(text.Substring(2), 16)
        Return Integer.Parse(text)
    End Function

    Private Sub ReadPort()
        Dim buffer(255) As Byte
        Do
            Dim count As Integer = m_Port.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Threading.Thread.Sleep(10) : Continue Do
            For n As Integer = 0 To count - 1
                m_Received.Add(buffer(n))
            Next
        Loop
    End Sub

    Private Sub Send(ByVal bytes As Byte())
        m_Port.Write(bytes, 0, bytes.Length)
        m_Port.Flush()
    End Sub

#Region "Modbus RTU"

    ''' <summary>A frame ends with a silence of 20 ms (more than 3.5 characters at the baud rates used).</summary>
    Private Function NextFrame() As List(Of Byte)
        Dim frame As New List(Of Byte) From {m_Received.Take()}
        Dim b As Byte
        While m_Received.TryTake(b, 20)
            frame.Add(b)
        End While
        Return frame
    End Function

    Public Function Crc16(ByVal data As IList(Of Byte), ByVal count As Integer) As UShort
        Dim crc As Integer = &HFFFF
        For n As Integer = 0 To count - 1
            crc = crc Xor data(n)
            For bit As Integer = 1 To 8
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return CUShort(crc)
    End Function

    Private Sub AnswerModbus(ByVal frame As List(Of Byte))
        If frame.Count < 8 Then Return
        Dim crc As UShort = Crc16(frame, frame.Count - 2)
        If frame(frame.Count - 2) <> (crc And &HFF) OrElse frame(frame.Count - 1) <> (crc >> 8) Then Return
        Dim table As UShort() = Nothing
        If Not m_Units.TryGetValue(frame(0), table) Then Return
        If m_AnswersLeft.ContainsKey(frame(0)) Then
            If m_AnswersLeft(frame(0)) = 0 Then Return
            m_AnswersLeft(frame(0)) -= 1
        End If
        Dim address As Integer = (CInt(frame(2)) << 8) Or frame(3)
        Dim word As Integer = (CInt(frame(4)) << 8) Or frame(5)
        Dim reply As New List(Of Byte) From {frame(0), frame(1)}
        Select Case frame(1)
            Case 3, 4
                reply.Add(CByte(word * 2))
                For n As Integer = 0 To word - 1
                    Dim value As UShort = table((address + n) And &HFFFF)
                    reply.Add(CByte(value >> 8))
                    reply.Add(CByte(value And &HFF))
                Next
            Case 6
                table(address) = CUShort(word)
                reply.AddRange(frame.GetRange(2, 4))
            Case 16
                For n As Integer = 0 To word - 1
                    table((address + n) And &HFFFF) = CUShort((CInt(frame(7 + 2 * n)) << 8) Or frame(8 + 2 * n))
                Next
                reply.AddRange(frame.GetRange(2, 4))
            Case Else
                Return
        End Select
        Dim replyCrc As UShort = Crc16(reply, reply.Count)
        reply.Add(CByte(replyCrc And &HFF))
        reply.Add(CByte(replyCrc >> 8))
        Send(reply.ToArray())
        Console.WriteLine("unit {0} fc {1} @{2:X4} x{3}", frame(0), frame(1), address, word)
    End Sub

#End Region

#Region "Aux port"

    ''' <summary>A command line ends at CR; line feeds are ignored.</summary>
    Private Function NextLine() As String
        Dim line As New StringBuilder
        Do
            Dim b As Byte = m_Received.Take()
            If b = 13 Then Return line.ToString()
            If b <> 10 Then line.Append(ChrW(b))
        Loop
    End Function

    Private Sub AnswerAux(ByVal line As String)
        Console.WriteLine("aux: " & line)
        Select Case line
            Case "READ"
                Send(Encoding.ASCII.GetBytes(String.Concat(m_Store.Select(Function(l) l & vbCr))))
            Case "WRITE"
                m_Store.Clear()
                Send(New Byte() {87, 82, 73, 84, 69, 13, 10, &HAF, &H3F, 13, 10})
            Case "END"
                Send(Encoding.ASCII.GetBytes("END" & vbCrLf & "EX" & vbCrLf))
            Case Else
                Dim rejected As Boolean = m_RejectPrefix IsNot Nothing AndAlso line.StartsWith(m_RejectPrefix)
                If Not rejected Then m_Store.Add(line)
                Send(Encoding.ASCII.GetBytes(line & vbCrLf & If(rejected, "NO", "OK") & vbCrLf))
        End Select
    End Sub

#End Region

End Module
