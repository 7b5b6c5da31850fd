' Defines the shared profile API of sections and entries, which the INI and XML subclasses
' implement. It also keeps the file name and the main-section settings that both subclasses use.
' Each constructor checks an existing file against WithMainSection before the object can be used,
' and the subclasses trim names through VerifyAndAdjustSection and VerifyAndAdjustEntry before
' touching the file. The typed GetValue overloads call the untyped one and return the given
' default when the value is missing or will not convert. HasSection and HasEntry are built on the
' subclasses' name-listing methods.
Imports System.IO
Public MustInherit Class Profile
    Private m_WithMainSection As Boolean    ' Indicatore che specifica se è prevista la mainSection
    ''' <summary>
    ''' Chooses which mainSection element the XML subclass reads and writes; it is trimmed when set
    ''' through the property.
    ''' </summary>
    Private m_MainSectionName As String
    Public MustOverride ReadOnly Property DefaultName() As String

    ''' <summary>
    ''' Every constructor ends with VerifyCompatibility and throws a plain Exception when the file's
    ''' layout does not match WithMainSection.
    ''' </summary>
    Protected Sub New(ByVal name As String)
        m_WithMainSection = False
        m_Name = name
        If (Not VerifyCompatibility()) Then Throw New Exception()
    End Sub

    Protected Sub New()
        m_WithMainSection = False
        ' DefaultName is overridden by the subclass, so here it gives that subclass's name, for
        ' example App.ini or App.xml for assembly App.
        m_Name = DefaultName
        If (Not VerifyCompatibility()) Then Throw New Exception()
    End Sub

    ''' <summary>
    ''' Copies the file name and main-section settings from another profile of either subclass, then
    ''' checks the file again against the copied flag.
    ''' </summary>
    Protected Sub New(ByVal profile As Profile)
        m_WithMainSection = False
        m_Name = profile.Name
        Me.m_WithMainSection = profile.WithMainSection
        m_MainSectionName = profile.MainSectionName
        If (Not VerifyCompatibility()) Then Throw New Exception()
    End Sub

    Protected Sub New(ByVal withMainSection As Boolean)
        m_WithMainSection = False
        m_Name = DefaultName
        m_WithMainSection = withMainSection
        If (Not VerifyCompatibility()) Then Throw New Exception()
    End Sub
    Protected Sub New(ByVal name As String, ByVal withMainSection As Boolean)
        m_WithMainSection = False
        m_Name = name
        m_WithMainSection = withMainSection
        If (Not VerifyCompatibility()) Then Throw New Exception()
    End Sub

    Public MustOverride Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)

    Public MustOverride Overloads Function GetValue(ByVal section As String, ByVal entry As String) As Object

    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As String) As String
        ' A missing value gives defaultValue; otherwise the stored object is returned as text.
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                Return o.ToString()
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Short) As Short
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                ' Text outside the Int16 range, such as 40000, throws OverflowException, which is
                ' caught here, so defaultValue is returned.
                Return Convert.ToInt16(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Integer) As Integer
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                ' Example: stored text 12 gives 12, while abc throws FormatException and
                ' defaultValue is returned.
                Return Convert.ToInt32(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Long) As Long
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                Return Convert.ToInt64(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Boolean) As Boolean
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                ' Convert.ToBoolean parses only True or False text, in any letter case, so a
                ' stored 1 or yes falls back to defaultValue.
                Return Convert.ToBoolean(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function

    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Double) As Double
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                ' The text is parsed with the current culture, so the decimal separator in the
                ' file must match that culture.
                Return Convert.ToDouble(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public Overridable Overloads Function GetValue(ByVal section As String, ByVal entry As String, ByVal defaultValue As Single) As Single
        Dim o As Object = GetValue(section, entry)
        If (o Is Nothing) Then
            Return defaultValue
        Else
            Try
                Return Convert.ToSingle(o)
            Catch
                Return defaultValue
            End Try
        End If
    End Function
    Public MustOverride Sub RemoveEntry(ByVal section As String, ByVal entry As String)
    Public MustOverride Sub RemoveSection(ByVal section As String)
    Public MustOverride Sub RemoveMainSection(ByVal mainSection As String)

    Public MustOverride Function GetEntryNames(ByVal section As String) As String()
    Public MustOverride Function GetSectionNames() As String()

    Public MustOverride Function GetMainSectionNames() As String()

    Public Overridable Function HasMainSection(ByVal mainSection As String) As Boolean
        ' Main sections exist only in the nested layout, so this call is refused when it is off.
        If (Not WithMainSection) Then Throw New ApplicationException("Metodo HasMainSection(...) non valido con WithMainSection = False")
        If (mainSection Is Nothing OrElse mainSection = "") Then
            Return False
        Else
            Dim sections() As String = GetMainSectionNames()
            ' Array.IndexOf uses string equality, so the match is exact and case-sensitive.
            Return Array.IndexOf(sections, mainSection) >= 0
        End If
    End Function

    Public Overridable Function HasSection(ByVal section As String) As Boolean
        If (section Is Nothing OrElse section = "") Then
            Return False
        Else
            ' Trims only this method's copy, so " Db " is looked up as "Db".
            VerifyAndAdjustSection(section)
            Dim sections() As String = GetSectionNames()
            Return Array.IndexOf(sections, section) >= 0
        End If
    End Function

    Public Overridable Function HasEntry(ByVal section As String, ByVal entry As String) As Boolean
        If (section Is Nothing OrElse section = "") Then
            Return False
        End If
        If (entry Is Nothing OrElse entry = "") Then
            Return False
        End If
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)
        ' Each call lists all entries of the section again; the INI subclass's GetValue and
        ' RemoveEntry depend on this check.
        Dim entries() As String = GetEntryNames(section)
        Return Array.IndexOf(entries, entry) >= 0
    End Function

    Protected ReadOnly Property DefaultNameWithoutExtension() As String
        Get
            Try
                ' If the assembly name can't be read, the literal name Profile is used.
                Return My.Application.Info.AssemblyName
            Catch ex As Exception
                Return "Profile"
            End Try
        End Get
    End Property
#Region " Proprietà "
    Public ReadOnly Property WithMainSection() As Boolean
        Get
            Return m_WithMainSection
        End Get
    End Property
    Public Property MainSectionName() As String
        Get
            Return m_MainSectionName
        End Get
        Set(ByVal value As String)
            m_MainSectionName = value
            ' Trims the stored field in place through the ByRef parameter.
            VerifyAndAdjustSection(m_MainSectionName)
        End Set
    End Property

    Public Property Name() As String
        Set(ByVal value As String)
            ' The name is stored trimmed; changing it here does not run VerifyCompatibility again,
            ' because only the constructors call it.
            If (m_Name = value.Trim()) Then
                Return
            Else
                m_Name = value.Trim()
            End If
        End Set
        Get
            Return m_Name
        End Get
    End Property
    Private m_Name As String
#End Region

#Region " Private Methods "
    Private Function VerifyCompatibility() As Boolean

        'verifica che il file è compatibile
        'per semplicità verifichiamo solo che ci sia la stringa mainSection
        If (Not File.Exists(Name)) Then Return True
        ' Example: with WithMainSection False and a file containing the text mainSection anywhere,
        ' CheckFileType gives True, so this returns False and the constructor throws.
        If (Not CheckFileType(Name)) Then
            Return Not m_WithMainSection
        End If
        Return m_WithMainSection
    End Function
#End Region

#Region " Protected & Friend Methods "
    Protected Friend Overridable Sub VerifyNomeFile()
        ' Guards every operation that needs a path to read or write.
        If (Me.Name Is Nothing) OrElse (Me.Name = "") Then
            Throw New InvalidOperationException("Operazione non permessa perchè la proprietà NomeFile è nothing o vuota")
        End If
    End Sub

    Protected Overridable Sub VerifyAndAdjustSection(ByRef section As String)
        If (section Is Nothing) Then
            Throw New ArgumentNullException("section")
        Else
            section = section.Trim()
        End If
    End Sub
    Protected Overridable Sub VerifyAndAdjustEntry(ByRef entry As String)
        If (entry Is Nothing) Then
            Throw New ArgumentNullException("entry")
        Else
            entry = entry.Trim()
        End If
    End Sub

    Private Function CheckFileType(ByVal path As String) As Boolean
        Dim fileContent As String
        ' Reads the whole file as text, so the check looks for the word anywhere, values included,
        ' not only at element names.
        Using sr As StreamReader = New StreamReader(path)
            fileContent = sr.ReadToEnd
        End Using
        ' InStr returns the 1-based position of the match, or 0 when there is none, and any
        ' non-zero position converts to True.
        If InStr(fileContent, "mainSection") Then
            Return True
        Else
            Return False
        End If

    End Function
#End Region
End Class
''' <summary>
''' Thrown by the XML subclass when a loaded file's root element name differs from RootName.
''' </summary>
Public Class FileProfileNotCompatibleException
    Inherits ApplicationException
    Public Sub New()
        MyBase.New("Il rootnode del file profile non corrisponde a quello indicato.")
    End Sub
End Class
