Imports System.Text.RegularExpressions


Partial Public Class RegExTextBox
  Private m_RegularExpression As String = ""

  Public Property RegularExpression() As String
    Get
      Return m_RegularExpression
    End Get
    Set(ByVal value As String)
      m_RegularExpression = value
    End Set
  End Property

  ''' <summary>
  ''' Valid only if one match covers the whole text from index 0. An empty pattern accepts anything;
  ''' an invalid pattern rejects everything.
  ''' </summary>
  Private Function IsValid(ByVal Contents As String) As Boolean
    Try
      If RegularExpression = "" Then Return True
      Dim Regex As New System.Text.RegularExpressions.Regex(RegularExpression)
      Dim RexMatch As System.Text.RegularExpressions.Match
      RexMatch = Regex.Match(Contents)
      If RexMatch.Success AndAlso RexMatch.Index = 0 AndAlso _
         RexMatch.Length = Contents.Length Then
        Return True
      Else
        Return False
      End If
    Catch
      Return False
    End Try
  End Function
  Public ReadOnly Property Valid() As Boolean
    Get
      Return IsValid(Me.Text)
    End Get
  End Property

  Private Sub RegExTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    ' Control keys such as BackSpace are always allowed
    If Char.IsControl(e.KeyChar) Then Exit Sub
    ' The key is tested as if it replaced the selection at the caret position. It is refused only
    ' when the text without the selection is valid, so a pattern that needs more characters (such
    ' as four digits) can be typed one key at a time; Valid tells when the entry is complete.
    Dim TextWithoutSelection As String = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength)
    Dim NewText As String = TextWithoutSelection.Insert(Me.SelectionStart, e.KeyChar.ToString())
    e.Handled = Not IsValid(NewText) AndAlso IsValid(TextWithoutSelection)
  End Sub


End Class
