' Stores profile values in a Windows INI file through the kernel32 profile-string functions, which
' read and write the file on every call, so nothing is cached in memory. To list names, the Int32
' overloads pass 0 as a null section or key, and the API then returns every section or key name as
' one null-separated block. The readers start with a fixed buffer and double it until the result
' fits. Writes pass 0 as the value or key to delete an entry or a whole section.
Imports System.IO
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text
Public Class CINISectionEntry
    Inherits Profile
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal nomeFile As String)
        MyBase.New(nomeFile)
    End Sub
#Region " Dll Call "
    ' Returns from the INI file:
    '   • A String
    Private Declare Ansi Function GetPrivateProfileString _
        Lib "kernel32.dll" _
        Alias "GetPrivateProfileString" ( _
            ByVal section As String, _
            ByVal key As String, _
            ByVal defaultValue As String, _
            ByVal result As StringBuilder, _
            ByVal size As Int32, _
            ByVal fileName As String) As Int32

    '   • An Array of Strings
    Private Declare Ansi Function GetPrivateProfileString _
        Lib "kernel32.dll" _
        Alias "GetPrivateProfileString" ( _
            ByVal section As String, _
            ByVal key As Int32, _
            ByVal defaultValue As String, _
            <MarshalAs(UnmanagedType.LPArray)> ByVal result() As Byte, _
            ByVal size As Int32, _
            ByVal fileName As String) As Int32
    ''' <summary>
    ''' Passing 0 as section sends a null pointer, which makes the API return all section names in
    ''' the file.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString _
        Lib "kernel32.dll" _
        Alias "GetPrivateProfileString" ( _
            ByVal section As Int32, _
            ByVal key As String, _
            ByVal defaultValue As String, _
            <MarshalAs(UnmanagedType.LPArray)> ByVal result() As Byte, _
            ByVal size As Int32, _
            ByVal fileName As String) As Int32

    ' Writes strings to an INI file
    Private Declare Ansi Function WritePrivateProfileString _
        Lib "kernel32.dll" _
        Alias "WritePrivateProfileString" ( _
            ByVal section As String, _
            ByVal key As String, _
            ByVal value As String, _
            ByVal fileName As String) As Boolean

    ''' <summary>
    ''' Passing 0 as value sends a null pointer, which deletes the key; RemoveEntry relies on this.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString _
        Lib "kernel32.dll" _
        Alias "WritePrivateProfileString" ( _
            ByVal section As String, _
            ByVal key As String, _
            ByVal value As Int32, _
            ByVal fileName As String) As Boolean

    ''' <summary>
    ''' Passing 0 as key sends a null pointer, which deletes the whole section with its keys;
    ''' RemoveSection relies on this.
    ''' </summary>
    Private Declare Ansi Function WritePrivateProfileString _
        Lib "kernel32.dll" _
        Alias "WritePrivateProfileString" ( _
            ByVal section As String, _
            ByVal key As Int32, _
            ByVal value As String, _
            ByVal fileName As String) As Boolean


#End Region

#Region " Overrides "

    Public Overrides ReadOnly Property DefaultName() As String
        Get
            ' The base constructors read this when no file name is given, so a program whose
            ' assembly is App uses App.ini.
            Return DefaultNameWithoutExtension & ".ini"
        End Get
    End Property

    ''' <summary>
    ''' Passing 0 as the key asks the API for every key name in the section.
    ''' </summary>
    Public Overrides Function GetEntryNames(ByVal section As String) As String()
        Dim entryNames() As String = {}
        If (Not HasSection(section)) Then Return entryNames
        VerifyAndAdjustSection(section)
        Dim maxSize As Int32 = 500, _
            Count As Int32
        While True
            ' A VB array declared with maxSize has maxSize+1 bytes, one more than the size passed
            ' to the API.
            Dim stringBuilder(maxSize) As Byte
            Count = GetPrivateProfileString(section, 0, "", stringBuilder, maxSize, Name)
            ' When the name list is truncated the API returns size-2, so a smaller count means the
            ' list fit; otherwise the buffer doubles to 1000, 2000 and so on.
            If (Count < maxSize - 2) Then
                ' Drops the null after the last name: keys A and B fill the buffer with A\0B\0\0
                ' and the call returns 4, so the first 3 bytes give A\0B, which splits into {A,
                ' B}.
                If (Count > 0) Then Count -= 1
                Dim t As String = Encoding.Default.GetString(stringBuilder, 0, Count)
                If (t = "") Then
                    Exit While
                Else
                    entryNames = t.Split(ControlChars.NullChar)
                    Exit While
                End If
            End If
            maxSize *= 2
        End While
        Return entryNames
    End Function
    Public Overrides Function GetSectionNames() As String()
        Dim sectionNames() As String = {}
        ' A missing file has no sections, so the API is not called.
        If (Not System.IO.File.Exists(Name)) Then Return sectionNames
        Dim maxSize As Int32 = 500, _
            Count As Int32
        While True
            Dim stringBuilder(maxSize) As Byte
            Count = GetPrivateProfileString(0, "", "", stringBuilder, maxSize, Name)
            If (Count < maxSize - 2) Then
                If (Count > 0) Then Count -= 1
                Dim t As String = Encoding.Default.GetString(stringBuilder, 0, Count)
                If (t = "") Then
                    Exit While
                Else
                    sectionNames = t.Split(ControlChars.NullChar)
                    Exit While
                End If
            End If
            maxSize *= 2
        End While
        Return sectionNames
    End Function

    Public Overrides Function GetValue(ByVal section As String, ByVal entry As String) As Object
        VerifyNomeFile()
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)
        Dim maxSize As Int32 = 250, _
           Count As Int32
        While True
            Dim stringBuilder As StringBuilder = New StringBuilder(maxSize)
            Count = GetPrivateProfileString(section, entry, "", stringBuilder, maxSize, Name)
            ' A truncated value makes the API return size-1, so any smaller count means the whole
            ' value fit.
            If (Count < maxSize - 1) Then
                ' A count of 0 means either an empty value or a missing key; HasEntry separates
                ' the two, so a missing key gives Nothing and an empty value gives an empty
                ' string.
                If (Count = 0) AndAlso (Not HasEntry(section, entry)) Then
                    Return Nothing
                Else
                    Return stringBuilder.ToString()
                End If
            End If
            maxSize *= 2
        End While
        Return Nothing
    End Function

    Public Overrides Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)
        ' Nothing means delete, so SetValue(s, e, Nothing) does the same as RemoveEntry(s, e).
        If (value Is Nothing) Then
            RemoveEntry(section, entry)
            Return
        End If
        VerifyNomeFile()
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)
        ' The value is stored as its ToString() text and is converted back by the typed GetValue
        ' overloads of the base class.
        If (WritePrivateProfileString(section, entry, value.ToString(), Name) = False) Then
            Throw New Win32Exception()
        End If
    End Sub

    Public Overrides Sub RemoveEntry(ByVal section As String, ByVal entry As String)
        ' HasEntry returns False for null or empty names, so removing a missing entry does nothing
        ' instead of throwing.
        If (Not HasEntry(section, entry)) Then Return
        Me.VerifyNomeFile()
        Me.VerifyAndAdjustSection(section)
        Me.VerifyAndAdjustEntry(entry)
        If WritePrivateProfileString(section, entry, 0, Me.Name) = False Then Throw New Win32Exception
    End Sub

    Public Overrides Sub RemoveSection(ByVal section As String)
        If (Not HasSection(section)) Then Return
        VerifyNomeFile()
        VerifyAndAdjustSection(section)
        If (WritePrivateProfileString(section, 0, "", Name) = False) Then
            Throw New Win32Exception()
        End If
    End Sub
#End Region

    Public Overrides Function GetMainSectionNames() As String()

    End Function

    Public Overrides Sub RemoveMainSection(ByVal mainSection As String)

    End Sub
End Class
