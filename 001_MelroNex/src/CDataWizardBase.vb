''' <summary>
''' Every load and save method here does nothing. IsEqual returns True and GetTableToPrint returns
''' an empty list unless overridden.
''' </summary>
Public Class CDataWizardBase
  Implements System.ICloneable
  Private m_ClassName As String

#Region "Costruttori"
  Public Sub New()
    m_ClassName = "CDataWizardBase"
  End Sub
  Public Sub New(className As String)
    m_ClassName = className
  End Sub
#End Region

#Region "Proprietà"
  Public Property ClassName() As String
    Get
      Return m_ClassName
    End Get
    Set(value As String)
      m_ClassName = value
    End Set
  End Property

#End Region

#Region "Metodi di Input Output da DB"
  Public Overridable Sub SaveDataToDBInstr(IDProgramma As Integer, create As Boolean)

  End Sub
  Public Overridable Sub LoadDataFromDBInstr(IDProgramma As Integer)

  End Sub
#End Region

#Region "Metodi di Input Output da File"
  Public Overridable Sub LoadData(NomeFile As String)

  End Sub
  Public Overridable Sub SaveData(NomeFile As String)

  End Sub

  Public Overridable Sub LoadData(ProfileFile As Profile)

  End Sub
  Public Overridable Sub SaveData(ProfileFile As Profile)

  End Sub
#End Region

#Region "Metodi di CDataWizardBase"
  Public Overridable Sub CopyTo(obj As CDataWizardBase)

  End Sub
  Public Overridable Function GetTableToPrint() As List(Of String)
    Return New List(Of String)
  End Function

  ''' <summary>
  ''' The first three cells of a printed page table: its title and the two column titles. Name and
  ''' value pairs follow them.
  ''' </summary>
  Protected Shared Function PrintTableTitle(title As String) As String()
    Return New String() {title, ResourcesString("tmPrintColumnParameter"), ResourcesString("tmPrintColumnValue")}
  End Function

  ''' <summary>
  ''' The text that list baseName000 .. baseName(count-1) shows for the item with ID value.
  ''' </summary>
  Protected Shared Function PrintListItem(baseName As String, count As Integer, value As Integer) As String
    For Each item As CListControlItem In ResourcesToControlItem(baseName, 0, count - 1)
      If item.ItemID = value Then Return item.ItemText
    Next
    Return value.ToString
  End Function

  ''' <summary>
  ''' A stored value shown with the decimal point index dp, as the page's 4- or 6-digit boxes show
  ''' it, with the scale's prefix (e.g. "2.00 m").
  ''' </summary>
  Protected Shared Function PrintScaled(value As Integer, dp As Integer, Optional digit4or6 As Integer = 4) As String
    Dim fts As New CFloatToIntDPScale(digit4or6)
    fts.IntDPScale(value, dp)
    Return fts.Text.Trim
  End Function

  Public Overridable Function IsEqual(obj As CDataWizardBase) As Boolean
    Return True
  End Function

#End Region

  Public Function Clone() As CDataWizardBase
    ' MemberwiseClone is shallow: reference fields of a subclass are shared with the copy, and
    ' ClassName is copied.
    Return Me.MemberwiseClone()
  End Function

  Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
    Return Me.Clone
  End Function

End Class
