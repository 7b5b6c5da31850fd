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
