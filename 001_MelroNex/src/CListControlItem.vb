Option Explicit On
Option Strict On

''' <summary>
''' Valore da mettere in un controllo list oppure in controllo combo
''' </summary>
Public Class CListControlItem

#Region "Private variable"
    Private m_ItemText As String
    Private m_ItemID As Integer
#End Region 'Private variable

#Region "Public member"
    Public Sub New(ByVal s As String, ByVal id As Integer)
        m_ItemText = s
        m_ItemID = id
    End Sub

    ''' <summary>
    ''' testo da visualizzare nel controllo
    ''' </summary>
    ''' <returns>testo della voce</returns>
    ''' <remarks>override function</remarks>
    Public Overrides Function ToString() As String
        ' List and combo controls display ToString, so this goes through the overridable GetText.
        Return GetText()
    End Function

    ''' <summary>
    ''' punto di accesso per la funzione int etichetta della voce
    ''' </summary>
    ''' <returns>testo della voce</returns>
    ''' <remarks>funzione virtual</remarks>
    Protected Overridable Function GetText() As String
        Return m_ItemText
    End Function
#End Region 'Public member

#Region "public property"
    Public Property ItemText() As String
        Get
            Return GetText()
        End Get
        Set(ByVal value As String)
            m_ItemText = value
        End Set
    End Property

    Public ReadOnly Property ItemTextNoID() As String
        Get
            ' Returns the stored text directly and skips any override of GetText.
            Return m_ItemText
        End Get

    End Property

    Public ReadOnly Property ItemID() As Integer
        Get
            Return m_ItemID
        End Get
    End Property
#End Region 'public property

#Region "Public function"
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' Only ItemID and the exact runtime type decide equality. Two items with the same ID but
        ' different text are equal, and a subclass instance never equals a base instance.
        If obj Is Nothing OrElse Not Me.GetType().Equals(obj.GetType()) Then
            Return False
        Else
            Dim i As CListControlItem = DirectCast(obj, CListControlItem)
            Return (Me.ItemID = i.ItemID)
        End If
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return m_ItemID.GetHashCode()
    End Function
#End Region 'Public function

End Class
