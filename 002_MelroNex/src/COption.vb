' Holds the printing options: whether to print a cover page and its file path, two footer note
' lines with their on/off flag, and page numbering. All six appear in a property grid under one
' category. CopyTo copies them into another COption. LoadData and SaveData exchange them with
' My.Settings under fixed keys, so the file name argument only reaches the base class.
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.ComponentModel

'*************************************************************************
' Class COption
'*************************************************************************
Public Class COption : Inherits CDataWizardBase
    ''' <summary>
    ''' The flags start off, and the three strings stay Nothing until LoadData or a setter fills
    ''' them.
    ''' </summary>
    Private m_PrintHeaderPage As Boolean = False
    Private m_HeaderPagePath As String
    Private m_PrintNotePiePagina As Boolean = False
    Private m_NotePiePagina1 As String
    Private m_NotePiePagina2 As String
    Private m_PrintPageNumber As Boolean = False

    Public Sub New()
        MyBase.New("COption")
        InitClass()
    End Sub

    Public Sub New(ByVal className As String)
        MyBase.New(className)
        InitClass()
    End Sub

    Private Sub InitClass()
    End Sub

    <Category("Print Options"), _
    Description("Print Page Cover"), _
    [ReadOnly](False)> _
    Public Property PrintHeaderPage() As Boolean
        Get
            Return m_PrintHeaderPage
        End Get
        Set(ByVal Value As Boolean)
            m_PrintHeaderPage = Value
        End Set
    End Property

    <Category("Print Options"), _
       Description("Path First Page Print"), _
       [ReadOnly](True)> _
       Public Property HeaderPagePath() As String
        Get
            Return m_HeaderPagePath
        End Get
        Set(ByVal Value As String)
            m_HeaderPagePath = Value
        End Set
    End Property

    <Category("Print Options"), _
    Description("If true print note on pie pagin of the print"), _
    [ReadOnly](False)> _
   Public Property PrintNotePiePagina() As Boolean
        Get
            Return m_PrintNotePiePagina
        End Get
        Set(ByVal Value As Boolean)
            m_PrintNotePiePagina = Value
        End Set
    End Property

    <Category("Print Options"), _
    Description("Note on pie pagina"), _
    [ReadOnly](False)> _
   Public Property NotePiePagina1() As String
        Get
            Return m_NotePiePagina1
        End Get
        Set(ByVal Value As String)
            m_NotePiePagina1 = Value
        End Set
    End Property

    <Category("Print Options"), _
   Description("Note on pie pagina"), _
   [ReadOnly](False)> _
  Public Property NotePiePagina2() As String
        Get
            Return m_NotePiePagina2
        End Get
        Set(ByVal Value As String)
            m_NotePiePagina2 = Value
        End Set
    End Property

    <Category("Print Options"), _
    Description("Print Page Number"), _
    [ReadOnly](False)> _
    Public Property PrintPageNumber() As Boolean
        Get
            Return m_PrintPageNumber
        End Get
        Set(ByVal Value As Boolean)
            m_PrintPageNumber = Value
        End Set
    End Property

    '*************************************************************************
    ' Overridable CopyTo class method
    '*************************************************************************
    Public Overrides Sub CopyTo(ByVal obj As CDataWizardBase)
        Dim Temp As COption

        'Invoca il metodo ereditato
        MyBase.CopyTo(obj)

        ' The base fields are already copied by this point. CType throws InvalidCastException if
        ' obj is not a COption.
        Temp = CType(obj, COption)

        With Temp
            .PrintHeaderPage = PrintHeaderPage
            .HeaderPagePath = HeaderPagePath
            .PrintNotePiePagina = PrintNotePiePagina
            .NotePiePagina1 = NotePiePagina1
            .NotePiePagina2 = NotePiePagina2
            .PrintPageNumber = PrintPageNumber
        End With
    End Sub

    ''' <summary>
    ''' Uses the same keys for every NomeFile, so saving under any name overwrites the single stored
    ''' set. Values are only assigned in memory until My.Settings is saved.
    ''' </summary>
    Public Overrides Sub SaveData(ByVal NomeFile As String)
        'Invoca il metodo ereditato
        MyBase.SaveData(NomeFile)

        With My.Settings
            .m_PrintHeaderPage = m_PrintHeaderPage
            .m_HeaderPagePath = m_HeaderPagePath
            .m_PrintNotePiePagina = m_PrintNotePiePagina
            .m_NotePiePagina1 = m_NotePiePagina1
            .m_NotePiePagina2 = m_NotePiePagina2
            .m_PrintPageNumber = m_PrintPageNumber
        End With

    End Sub

    ''' <summary>
    ''' Every name loads the same stored set, field for field the same as SaveData writes.
    ''' </summary>
    Public Overrides Sub LoadData(ByVal NomeFile As String)
        MyBase.LoadData(NomeFile)

        With My.Settings
            m_PrintHeaderPage = .m_PrintHeaderPage
            m_HeaderPagePath = .m_HeaderPagePath
            m_PrintNotePiePagina = .m_PrintNotePiePagina
            m_NotePiePagina1 = .m_NotePiePagina1
            m_NotePiePagina2 = .m_NotePiePagina2
            m_PrintPageNumber = .m_PrintPageNumber
        End With
    End Sub
End Class
