' Stores profile values in an XML file whose root element must be named RootName. Entry elements
' sit inside section elements, and when WithMainSection is set, sections sit inside the
' mainSection element picked by MainSectionName. The first SetValue on a missing file writes it
' straight to disk with an XmlTextWriter. After that, every read and edit goes through one
' XmlDocument, which GetXMLDocument loads on first use and caches. Edits to that cached document
' reach the disk only when Dispose is called, so callers must dispose the object to keep them.
' Lookups use XPath built from the names by GetMainSectionsPath, GetSectionsPath and
' GetEntriesPath.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath

Public Class CXmlSectionEntryFile
    Inherits Profile
    Implements IDisposable

    ''' <summary>
    ''' Compared with the root element only when the document is first loaded, so changing it after
    ''' the document is cached has no effect on that check.
    ''' </summary>
    Private m_RootName As String = "Profile"
    ''' <summary>
    ''' The document shared by every method; it stays Nothing until the file is first loaded, and
    ''' Dispose saves it back to Name.
    ''' </summary>
    Private m_Doc As XmlDocument = Nothing

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal nomeFile As String)
        MyBase.New(nomeFile)
    End Sub

    Public Sub New(ByVal withMainSection As Boolean)
        MyBase.New(withMainSection)
    End Sub

    Public Sub New(ByVal name As String, ByVal withMainSection As Boolean)
        MyBase.New(name, withMainSection)
    End Sub

#Region " Proprietà "
    Public Property RootName() As String
        Get
            Return m_RootName
        End Get
        Set(ByVal Value As String)
            ' The value is stored trimmed, so " Settings " and "Settings" count as the same root
            ' name.
            If (m_RootName = Value.Trim()) Then
                Return
            Else
                m_RootName = Value.Trim()
            End If
        End Set
    End Property

#End Region

    Public Overrides Sub SetValue(ByVal section As String, ByVal entry As String, ByVal value As Object)
        VerifyNomeFile()
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)

        ' The name checks run before this test, so a null section or entry throws even when the
        ' value is Nothing.
        If (value Is Nothing) Then
            RemoveEntry(section, entry)
            Return
        End If
        Dim valueString As String = value.ToString()

        ' A missing file is created holding just this section and entry and is written to disk at
        ' once; m_Doc stays Nothing, so the next call loads the new file.
        If (Not File.Exists(Name)) Then
            Dim writer As XmlTextWriter = New XmlTextWriter(Name, Encoding.UTF8)
            writer.Formatting = Formatting.Indented
            writer.WriteStartDocument()
            writer.WriteStartElement(m_RootName)
            ' With a main section the tree is root, mainSection, section, entry, so the closes
            ' below end four elements instead of three.
            If (WithMainSection) Then
                writer.WriteStartElement("mainSection")
                writer.WriteAttributeString("name", Nothing, MainSectionName)
            End If
            writer.WriteStartElement("section")
            writer.WriteAttributeString("name", Nothing, section)

            writer.WriteStartElement("entry")
            writer.WriteAttributeString("name", Nothing, entry)
            writer.WriteString(valueString)
            writer.WriteEndElement()

            writer.WriteEndElement()
            writer.WriteEndElement()
            If (WithMainSection) Then
                writer.WriteEndElement()
            End If
            writer.Close()
            Return
        End If

        ' From here on the file exists, and edits change only the cached document until Dispose
        ' saves it.
        Dim doc As XmlDocument = GetXMLDocument

        Dim root As XmlElement = doc.DocumentElement

        ' 1 - Cerchiamo la mainSection
        Dim mainSectionNode As XmlNode = Nothing
        If (WithMainSection) Then
            ' Only main sections that are direct children of the root are searched, which is where
            ' they are created below.
            mainSectionNode = root.SelectSingleNode(GetMainSectionsPath(MainSectionName))
            If (mainSectionNode Is Nothing) Then
                ' di creare la mainSection se non c'è
                Dim mainSectionElement As XmlElement = doc.CreateElement("mainSection")
                Dim mainSectionNameAttribute As XmlAttribute = doc.CreateAttribute("name")
                mainSectionNameAttribute.Value = MainSectionName
                mainSectionElement.Attributes.Append(mainSectionNameAttribute)
                mainSectionNode = root.AppendChild(mainSectionElement)
            End If
        End If

        ' 1 - Cerchiamo la section
        Dim sectionNode As XmlNode = root.SelectSingleNode(GetSectionsPath(section))
        If (sectionNode Is Nothing) Then
            ' Se non esiste, la creiamo
            Dim sectionElement As XmlElement = doc.CreateElement("section")
            Dim sectionNameAttribute As XmlAttribute = doc.CreateAttribute("name")
            sectionNameAttribute.Value = section
            sectionElement.Attributes.Append(sectionNameAttribute)
            If (WithMainSection) Then
                ' When WithMainSection is True, mainSectionNode was found or created above, so a
                ' new section always goes under the current main section.
                sectionNode = mainSectionNode.AppendChild(sectionElement)
            Else
                sectionNode = root.AppendChild(sectionElement)    ' aggiunta alla root
            End If
        End If
        ' 2 - a questo punto la section c'è. Ci assicuriamo che l'entry esista
        Dim entryNode As XmlNode = sectionNode.SelectSingleNode(GetEntriesPath(entry))
        If (entryNode Is Nothing) Then
            Dim entryElement As XmlElement = doc.CreateElement("entry")
            Dim entryNameAttribute As XmlAttribute = doc.CreateAttribute("name")
            entryNameAttribute.Value = entry
            entryElement.Attributes.Append(entryNameAttribute)
            entryNode = sectionNode.AppendChild(entryElement)
        End If

        ' InnerText replaces any earlier value, so setting an existing entry overwrites it and
        ' does not add a second one.
        entryNode.InnerText = valueString
    End Sub

    Public Overrides Function GetValue(ByVal section As String, ByVal entry As String) As Object
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)
        ' A missing file gives a null document and a missing entry gives a null node; the
        ' exception that follows, like any other error here, is caught and turned into Nothing.
        Try
            Dim doc As XmlDocument = GetXMLDocument()
            Dim root As XmlElement = doc.DocumentElement
            Dim node As XmlNode = root.SelectSingleNode(GetSectionsPath(section) & "/" & GetEntriesPath(entry))
            Return node.InnerText
        Catch
            Return Nothing
        End Try
    End Function

    Public Overrides Sub RemoveEntry(ByVal section As String, ByVal entry As String)
        VerifyAndAdjustSection(section)
        VerifyAndAdjustEntry(entry)
        Dim doc As XmlDocument = GetXMLDocument()
        ' With no file there is nothing to remove.
        If (doc Is Nothing) Then Return
        Dim root As XmlElement = doc.DocumentElement
        Dim node As XmlNode = root.SelectSingleNode(GetSectionsPath(section) & "/" & GetEntriesPath(entry))
        If (node Is Nothing) Then Return
        Dim parent As XmlNode = node.ParentNode
        ' The entry is removed only from the cached document; Dispose writes the change to disk.
        parent.RemoveChild(node)
    End Sub

    Public Overrides Sub RemoveSection(ByVal section As String)
        VerifyAndAdjustSection(section)
        Dim doc As XmlDocument = GetXMLDocument()
        If (doc Is Nothing) Then Return
        Dim root As XmlElement = doc.DocumentElement
        If (root Is Nothing) Then Return
        Dim node As XmlNode = root.SelectSingleNode(GetSectionsPath(section))
        If (node Is Nothing) Then Return
        Dim parent As XmlNode = node.ParentNode
        parent.RemoveChild(node)
    End Sub

    Public Overrides Sub RemoveMainSection(ByVal mainSection As String)
        ' Main sections exist only in the nested layout, so this call is refused when it is off.
        If (Not WithMainSection) Then Throw New ApplicationException("Metodo RemoveMainSection(...) non valido con WithMainSection = False")
        Dim doc As XmlDocument = GetXMLDocument()
        If (doc Is Nothing) Then Return
        Dim root As XmlElement = doc.DocumentElement
        If (root Is Nothing) Then Return
        Dim node As XmlNode = root.SelectSingleNode(GetMainSectionsPath(mainSection))
        If (node Is Nothing) Then Return
        root.RemoveChild(node)
    End Sub

    Public Overrides Function GetEntryNames(ByVal section As String) As String()
        Dim xpath As String = GetSectionsPath(section) & "/entry[@name]"
        Dim names() As String = New String() {}
        If (Not HasSection(section)) Then Return names
        VerifyAndAdjustSection(section)
        Dim doc As XmlDocument = GetXMLDocument()
        Dim root As XmlElement = doc.DocumentElement
        ' Lists only entry elements that have a name attribute, in document order.
        Dim nodes As XmlNodeList = root.SelectNodes(xpath)
        If (nodes Is Nothing) Then Return names
        ' The array is sized to the match count, so no matches gives ReDim names(-1), an empty
        ' array.
        ReDim names(nodes.Count - 1)
        Dim n As Integer = 0
        For Each node As XmlNode In nodes
            names(n) = node.Attributes("name").Value
            n += 1
        Next
        Return names
    End Function

    Public Overrides Function GetSectionNames() As String()
        Dim names() As String = New String() {}
        Dim doc As XmlDocument = GetXMLDocument()
        If (doc Is Nothing) Then Return names
        Dim root As XmlElement = doc.DocumentElement
        If (root Is Nothing) Then Return names
        Dim nodes As XmlNodeList
        ' In the nested layout only the sections of the current main section are listed, not those
        ' under other main sections.
        If (WithMainSection) Then
            nodes = root.SelectNodes(GetMainSectionsPath(MainSectionName) & "/section[@name]")
        Else
            nodes = root.SelectNodes("section[@name]")
        End If
        If (nodes Is Nothing) Then Return names
        ReDim names(nodes.Count - 1)
        Dim n As Integer = 0
        For Each node As XmlNode In nodes
            names(n) = node.Attributes("name").Value
            n += 1
        Next
        Return names
    End Function
    Public Overrides Function GetMainSectionNames() As String()
        Dim names() As String = New String() {}
        Dim doc As XmlDocument = GetXMLDocument()
        If (doc Is Nothing) Then Return names
        Dim root As XmlElement = doc.DocumentElement
        If (root Is Nothing) Then Return names
        Dim nodes As XmlNodeList
        ' Only direct children of the root are listed, which is where SetValue creates main
        ' sections.
        nodes = root.SelectNodes("mainSection[@name]")
        If (nodes Is Nothing) Then Return names
        ReDim names(nodes.Count - 1)
        Dim n As Integer = 0
        For Each node As XmlNode In nodes
            names(n) = node.Attributes("name").Value
            n += 1
        Next
        Return names
    End Function
    Private Function GetMainSectionsPath(ByVal mainsection As String) As String
        Return String.Format("mainSection[@name=""{0}""]", mainsection)
    End Function
    Private Function GetSectionsPath(ByVal section As String) As String
        If (WithMainSection) Then
            ' Example: MainSectionName Db and section Conn give
            ' mainSection[@name="Db"]/section[@name="Conn"], which is evaluated from the root
            ' element.
            Return String.Format("mainSection[@name=""{0}""]/section[@name=""{1}""]", MainSectionName, section)
        Else
            Return String.Format("section[@name=""{0}""]", section)
        End If
    End Function

    Private Function GetEntriesPath(ByVal entry As String) As String
        Return String.Format("entry[@name=""{0}""]", entry)
    End Function

    Private Function GetXMLDocument() As XmlDocument

        ' The document is loaded once; later calls return the same instance even if the file
        ' changes on disk.
        If (m_Doc Is Nothing) Then
            If (Not File.Exists(Name)) Then Return Nothing
            Dim doc As XmlDocument = New XmlDocument
            ' With no resolver set, the loader does not fetch external resources such as DTDs
            ' named in the file.
            doc.XmlResolver = Nothing
            doc.Load(Name)

            'l'XMLDocument non si è lamentato ma controlliamo qualcos altro
            If (doc.DocumentElement.Name <> m_RootName) Then Throw New FileProfileNotCompatibleException
            m_Doc = doc
        End If
        Return m_Doc
    End Function

    Public Overrides ReadOnly Property DefaultName() As String
        Get
            Return DefaultNameWithoutExtension & ".xml"
        End Get
    End Property

    ''' <summary>
    ''' Makes sure the document is saved at most once.
    ''' </summary>
    Private disposedValue As Boolean = False        ' Per rilevare chiamate ridondanti
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If (Not Me.disposedValue) Then
            If disposing Then
                ' Only a loaded document is saved; a file that SetValue wrote directly is already
                ' on disk.
                If (m_Doc IsNot Nothing) Then m_Doc.Save(Name)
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
End Class
