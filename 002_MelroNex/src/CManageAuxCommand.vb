''' <summary>
''' Shared helpers for text commands and numeric display formats. FindCommand looks up a command in
''' a list of strings and returns what follows it, and its Integer overload first resolves a
''' resource id to the command text. NoDP, CommaToDP and ConvDP convert decimal-point notation.
''' </summary>
Public Class CManageAuxCommand

    Public Shared Function FindCommand(ByVal cmd As String, ByVal lc As List(Of String)) As String

        'Tolgo il Tx e il punto, ad es. "cm11.S"
        cmd = cmd.Remove(cmd.Length - 3)

        ' By this point cmd has lost its last three characters, and a cmd shorter than three makes
        ' Remove throw. Entries equal to "NoSend" are skipped, and the first other entry
        ' containing cmd anywhere wins. The text after its first cmd.Length characters is
        ' returned: for example, "cm11abc" becomes "cm11" and entry "cm1199" yields "99".
        For Each s As String In lc
            If s = "NoSend" Then Continue For
            If s.Contains(cmd) Then
                Return s.Substring(cmd.Length)
            End If
        Next
        Trace.WriteLine("Non trovato comando " & cmd)

        ' When no entry matches, this sentinel string is returned rather than Nothing, so callers
        ' must compare against it.
        Return "CmdNotFound"
    End Function

    Public Shared Function FindCommand(ByVal cmdRes As Integer, ByVal lc As List(Of String)) As String
        Return FindCommand(ResourcesString(cmdRes), lc)
    End Function

    Public Shared Function NoDP(ByVal s As String) As String
        Return s.Replace(".", "")
    End Function

    Public Shared Function CommaToDP(ByVal s As String) As String
        Return s.Replace(",", ".")
    End Function


    ''' <summary>
    ''' Maps a 4- or 6-digit display mask to its number of digits after the point; for example,
    ''' "11.11" gives 2 and "1111" gives 0. Any other text yields -1.
    ''' </summary>
    Public Shared Function ConvDP(ByVal text As String) As Integer
        Select Case text
            Case "1111"
                Return 0
            Case "111.1"
                Return 1
            Case "11.11"
                Return 2
            Case "1.111"
                Return 3
            Case "111111"
                Return 0
            Case "11111.1"
                Return 1
            Case "1111.11"
                Return 2
            Case "111.111"
                Return 3
            Case "11.1111"
                Return 4
            Case "1.11111"
                Return 5
        End Select
        Trace.WriteLine("Valore di 'text' non previsto in ConvDP")
        Return -1
    End Function

End Class
