''' <summary>
''' Edits a scaled number: the stored Integer Value is shown multiplied by the multiplier of the
''' decimal-point scale DPScale, followed by a space, the scale's unit prefix and
''' UnitaIngegneristica. The up/down buttons step DPScale, not Value, and wrap between DPScaleMin
''' and DPScaleMax. Typing is filtered key by key against the digit counts built by
''' CreaFormatoEditing and against the range, and TextChanged turns the number back into Value.
''' GotFocus records the value and LostFocus clamps it to Min..Max and raises ChangedValue once per
''' focus cycle. Setting StopRaiseEvent silences all three events.
''' </summary>
Public Class TortalorNumericBoxDPScale
  Inherits UpDownBase

  ' Fields
  Private m_StopRaiseEvent As Boolean = False
  ''' <summary>
  ''' Raised by the Value setter, by each accepted edit in TextChanged, and by LostFocus when it
  ''' clamps an out-of-range entry.
  ''' </summary>
  Public Event ChangingValue(ByVal oldValue As Integer, ByVal newValue As Integer)
  ''' <summary>
  ''' Raised by the Value setter and by LostFocus, where oldValue is the value held when focus
  ''' arrived.
  ''' </summary>
  Public Event ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer)
  ''' <summary>
  ''' Raised before the new scale is stored, so a handler that reads DPScale still sees the old
  ''' scale.
  ''' </summary>
  Public Event ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer)

  ''' <summary>
  ''' The base class's edit box and button control, taken by reflection in the constructor; every
  ''' text and selection rule works on m_tb directly.
  ''' </summary>
  Private m_tb As TextBox = Nothing
  Private m_ud As Control
  Private m_UI As String = ""
  Private m_MinMaxInfoToolTipFormat As String = "Min:{0} Max:{1}"
  ''' <summary>
  ''' Index passed to CScale.Scale; the setters keep it within m_DPScaleMin..m_DPScaleMax, and those
  ''' two stay within 2..17.
  ''' </summary>
  Private m_DPScale As Integer = 5
  Private m_DPScaleMax As Integer = 17
  Private m_DPScaleMin As Integer = 2
  Private m_Value As Integer = 0
  Private m_ValueMin As Integer = -1000
  Private m_ValueMax As Integer = 1500
  ''' <summary>
  ''' Numeric format string for the scaled value, rebuilt by CreaFormatoEditing whenever the scale
  ''' or Max changes.
  ''' </summary>
  Private m_FormatoEditing As String
  ''' <summary>
  ''' The number part of the box text, everything before the first space; key checks build the
  ''' candidate text from it.
  ''' </summary>
  Private m_EditText As String = ""
  ''' <summary>
  ''' Only the first character of the culture's separator is used, so a multi-character separator is
  ''' never matched in full.
  ''' </summary>
  Private m_CharDecimalPoint As Char = My.Application.Culture.NumberFormat.NumberDecimalSeparator(0)
  ''' <summary>
  ''' Digit counts before and after the point that the format allows; VerifyNewValue refuses text
  ''' with more digits than these.
  ''' </summary>
  Private m_ValidDigitInt As Integer = 0
  Private m_ValidDigitDecimal As Integer = 0
  ''' <summary>
  ''' Snapshot taken in GotFocus, so LostFocus raises ChangedValue only when the value differs from
  ''' the one the user started from.
  ''' </summary>
  Private m_ValueGotFocus As Integer
  Private m_tt As New System.Windows.Forms.ToolTip


  ''' <summary>
  ''' Both reflected parts must exist, because almost every member reads m_tb and m_ud without a
  ''' Nothing check.
  ''' </summary>
  Public Sub New()
    m_tb = GetPrivateField(Of TextBox)(Me, "upDownEdit")
    If m_tb Is Nothing Then
      Throw New ArgumentNullException(Me.GetType().FullName & _
        ": Can't find internal TextBox field.")
    End If

    m_ud = GetPrivateField(Of Control)(Me, "upDownButtons")
    If m_ud Is Nothing Then
      Throw New ArgumentNullException(Me.GetType().FullName & _
        ": Can't find internal UpDown buttons field.")
    End If
    CreaFormatoEditing()
    m_tt.SetToolTip(m_ud, CScale.Scale(m_DPScale).Testo)
  End Sub


  ' Helper that retrieves private field to access base class parts
  Protected Friend Shared Function GetPrivateField(Of T As Control) _
    (ByVal ctrl As TortalorNumericBoxDPScale, _
     ByVal fieldName As String) As T
    ' Get the field
    Dim fi As System.Reflection.FieldInfo = GetType(UpDownBase).GetField(fieldName, System.Reflection.BindingFlags.NonPublic Or _
    System.Reflection.BindingFlags.Instance Or _
    System.Reflection.BindingFlags.FlattenHierarchy)
    ' Mono's UpDownBase names the same parts txtView and spnSpinner.
    If fi Is Nothing Then fi = GetType(UpDownBase).GetField(If(fieldName = "upDownEdit", "txtView", "spnSpinner"), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
    ' Neither the .NET nor the Mono field name exists, so the constructor throws.
    If fi Is Nothing Then
      Return Nothing
    End If

    ' Return the requested info
    Return TryCast(fi.GetValue(ctrl), T)
  End Function

  ' Properties
  Public Property UnitaIngegneristica() As String
    Get
      Return m_UI
    End Get
    Set(ByVal value As String)
      m_UI = value
      ' Redraws at once so the unit suffix changes without touching Value.
      ViewValue()
    End Set
  End Property
  Public WriteOnly Property MinMaxInfoToolTipFormat() As String
    Set(ByVal value As String)
      m_MinMaxInfoToolTipFormat = value
    End Set
  End Property

  ''' <summary>
  ''' Clamps to Min..Max before comparing, so setting 2000 with Max 1500 stores 1500 and the events
  ''' report 1500.
  ''' </summary>
  Public Property Value() As Integer
    Get
      Return m_Value
    End Get
    Set(ByVal value As Integer)
      If value > m_ValueMax Then
        value = m_ValueMax
      End If
      If value < m_ValueMin Then
        value = m_ValueMin
      End If
      ' Both events fire together here, while typing raises only ChangingValue and leaves
      ' ChangedValue to LostFocus.
      If value <> m_Value And m_StopRaiseEvent = False Then
        RaiseEvent ChangingValue(m_Value, value)
        RaiseEvent ChangedValue(m_Value, value)
      End If
      ' UpdateEditText and ViewValue must run after the store, since both format m_Value.
      m_Value = value
      UpdateEditText()
      ViewValue()
    End Set
  End Property
  Public Property Min() As Integer
    Get
      Return m_ValueMin
    End Get
    Set(ByVal value As Integer)
      m_ValueMin = value
      SetTextTooTipMinMax()
      ' Only Value is pulled up to the new Min; Max is not checked against it.
      If m_Value < m_ValueMin Then
        Me.Value = m_ValueMin
      End If
    End Set
  End Property
  Public Property Max() As Integer
    Get
      Return m_ValueMax
    End Get
    Set(ByVal value As Integer)
      m_ValueMax = value
      SetTextTooTipMinMax()
      ' The format depends on how many digits Max has, so the allowed digit counts are rebuilt
      ' here.
      CreaFormatoEditing()
      If m_Value > m_ValueMax Then
        Me.Value = m_ValueMax
      End If
    End Set
  End Property

  <System.ComponentModel.Browsable(False)> _
  Public WriteOnly Property DPScaleFixed() As Integer
    Set(ByVal value As Integer)
      ' Max, then Min, then DPScale: after the first two, the DPScale setter clamps into a
      ' one-value range and the buttons are hidden.
      Me.DPScaleMax = value
      Me.DPScaleMin = value
      Me.DPScale = value
    End Set
  End Property

  Public Property DPScale() As Integer
    Get
      Return m_DPScale
    End Get
    Set(ByVal value As Integer)
      ' Clamped to Min first and then to Max, so if Min exceeds Max the result is Max.
      If value < m_DPScaleMin Then
        value = m_DPScaleMin
      End If
      If value > m_DPScaleMax Then
        value = m_DPScaleMax
      End If
      ' Value is not rescaled, so the shown number changes with the scale; each refresh below uses
      ' the new m_DPScale.
      If value <> m_DPScale Then
        If m_StopRaiseEvent = False Then
          RaiseEvent ChangedDPScale(m_DPScale, value)
        End If
        m_DPScale = value
        CreaFormatoEditing()
        ViewValue()
        m_tt.SetToolTip(m_ud, CScale.Scale(m_DPScale).Testo)
        SetTextTooTipMinMax()
      End If
    End Set
  End Property
  Public Property DPScaleMax() As Integer
    Get
      Return m_DPScaleMax
    End Get
    Set(ByVal value As Integer)
      ' Accepted scale indexes are 2 through 17 inclusive; anything else throws without changing
      ' the field.
      If value < 2 Or value > 17 Then
        Throw New System.ArgumentOutOfRangeException("DPScaleMax=" & value.ToString, "Il valore deve essere compreso tra 2 e 17.")
      End If
      m_DPScaleMax = value
      UpdateUpDownButtonsVisibility()
      If m_DPScale > value Then
        Me.DPScale = value
      End If
    End Set
  End Property
  Public Property DPScaleMin() As Integer
    Get
      Return m_DPScaleMin
    End Get
    Set(ByVal value As Integer)
      If value < 2 Or value > 17 Then
        Throw New System.ArgumentOutOfRangeException("DPScaleMin=" & value.ToString, "Il valore deve essere compreso tra 2 e 17.")
      End If
      m_DPScaleMin = value
      UpdateUpDownButtonsVisibility()
      If m_DPScale < value Then
        Me.DPScale = value
      End If
    End Set
  End Property
  Public Property ValueSingle() As Single
    Get
      ' Returns the stored integer times the scale's total multiplier, which can differ from the
      ' multiplier used for display.
      Return m_Value * CScale.Scale(m_DPScale).MoltiplicatoreTotale
    End Get
    Set(ByVal value As Single)
      Dim v As CFloatToShortDPScale
      ' With a fixed range the conversion is forced to that scale; otherwise CFloatToShortDPScale
      ' chooses one.
      If m_DPScaleMax = m_DPScaleMin Then
        v = New CFloatToShortDPScale(value, CShort(m_DPScaleMax))
      Else
        v = New CFloatToShortDPScale(value)
      End If
      ' The scale is set before Value, so the Value setter's refresh formats the new integer with
      ' the new scale.
      Me.DPScale = v.DPScale
      Me.Value = v.ShortValue
    End Set
  End Property
  <System.ComponentModel.Browsable(False)> _
  Public Property StopRaiseEvent() As Boolean
    Get
      Return m_StopRaiseEvent
    End Get
    Set(ByVal value As Boolean)
      m_StopRaiseEvent = value
    End Set
  End Property

  ''' <summary>
  ''' Writes to Text are ignored; the box text is only set through m_tb by ViewValue.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
   Public Overrides Property Text() As String
    Get
      Return MyBase.Text
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  ' Fix UpDown Buttons visibility
  Public Sub UpdateUpDownButtonsVisibility()
    ' The buttons are useful only when more than one scale can be chosen.
    Dim Flag As Boolean = m_DPScaleMin <> m_DPScaleMax
    ' Show UpDown buttons
    If Flag Then
      m_tb.Width = ClientRectangle.Width - m_ud.Width
    Else
      m_tb.Width = ClientRectangle.Width
    End If
    m_ud.Visible = Flag
    ' Reruns the layout so the text box left edge and width match the new button visibility.
    OnTextBoxResize(m_tb, EventArgs.Empty)
    Invalidate()
  End Sub

  ' Dock TextBox to fill available space
  Protected Overrides Sub OnTextBoxResize(ByVal source As Object, ByVal e As EventArgs)
    ' Mono's UpDownBase lays out its own text box and buttons: resizing them here again never settles.
    If Type.GetType("Mono.Runtime") IsNot Nothing Then Return
    ' Esci se non è ancora correttamente inizializzato
    If m_tb Is Nothing Then
      Return
    End If

    ' True when the buttons sit on the left, so the text box starts to their right.
    Dim alignRight As Boolean = (RightToLeft = RightToLeft.Yes) Xor (UpDownAlign = LeftRightAlignment.Left)

    ' The text box width leaves room for the buttons plus a 2-pixel margin.
    If m_ud.Visible Then
      'Sistema la TextBox 
      m_tb.Width = ClientSize.Width - m_tb.Left - m_ud.Width - 2
      'Sistema UPDown
      If alignRight Then
        m_tb.Location = New Point(16, m_tb.Location.Y)
      End If

    Else
      If alignRight Then
        m_tb.Location = New Point(2, m_tb.Location.Y)
      End If
      m_tb.Width = ClientSize.Width - m_tb.Left - 2
    End If
  End Sub

  Private Sub TortalorNumericBoxDPScale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
    ' Cuts the text at the first space that ViewValue puts between number and unit, e.g. "2.00 m"
    ' gives "2.00".
    m_EditText = m_tb.Text.Remove(m_tb.Text.IndexOf(" "c))
    Dim NewValue As Integer = 0

    ' Partial entries such as "-" or "." leave NewValue at 0, so clearing the box sets the value
    ' to 0.
    If m_EditText = "" Or _
       m_EditText = m_CharDecimalPoint Or _
       m_EditText = "-" Or _
       m_EditText = "+" Or _
       m_EditText = "-" & m_CharDecimalPoint Or _
       m_EditText = "+" & m_CharDecimalPoint Then
    Else
      ' Divides the typed number by the display multiplier and rounds with CInt, so typed extra
      ' precision is lost.
      NewValue = CInt(CSng(m_EditText) / CScale.Scale(m_DPScale).Moltiplicatore)
    End If
    ' Only ChangingValue is raised while typing; the range is checked on LostFocus.
    If NewValue <> m_Value Then
      If m_StopRaiseEvent = False Then
        RaiseEvent ChangingValue(m_Value, NewValue)
      End If
      m_Value = NewValue
    End If
  End Sub

  Private Sub TortalorNumericBoxDPScale_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    ' gestione tasto BackSpace e Canc
    If e.KeyCode = Keys.Back Then
      ' BackSpace and Delete are checked in KeyDown with the marker characters B and D, which
      ' KeyPress never passes to VerifyNewValue.
      e.SuppressKeyPress = Not VerifyNewValue("B"c)
    ElseIf e.KeyCode = Keys.Delete Then
      e.SuppressKeyPress = Not VerifyNewValue("D"c)
    End If
  End Sub

  Private Sub TortalorNumericBoxDPScale_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    Recalculate_SelectionStart_SelectionLenght()
  End Sub

  ''' <summary>
  ''' Accepts only a sign, the decimal separator, digits and BackSpace; any other character stays
  ''' discarded.
  ''' </summary>
  Private Sub TortalorNumericBoxDPScale_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    ' l'evento addetto a controllare il contenuto
    ' Per default il carattere è da scartare
    e.Handled = True

    ' gestione segno
    If e.KeyChar = "-" Or e.KeyChar = "+" Then
      ' A sign is allowed only at caret position 0, when the range allows negatives and no sign is
      ' present after removing the selection.
      e.Handled = Not SignIsOk(e.KeyChar)

      ' gestione Punto Decimale
    ElseIf e.KeyChar = m_CharDecimalPoint Then
      ' A separator is accepted only if the format has decimals and the text left after the
      ' selection has none.
      e.Handled = Not DecimalPointIsOk()

      ' gestione Cifre
    ElseIf e.KeyChar >= "0" And e.KeyChar <= "9" Then
      e.Handled = False

      ' gestione BackSpace
    ElseIf e.KeyChar = Chr(8) Then
      e.Handled = False
      Exit Sub
    End If
    If e.Handled = True Then Exit Sub


    ' verifica carattere finale
    If e.Handled = False And m_tb.SelectionLength = 0 Then
      Dim L As Integer = m_EditText.Length
      If m_EditText.IndexOf("-"c) <> -1 Or m_EditText.IndexOf("+"c) <> -1 Then
        L -= 1
      End If
      If L >= m_FormatoEditing.Length Then
        ' carattere NON ammesso
        e.Handled = True
      Else
        'carattere GIA' assegnato
      End If
    End If


    ' verifica se valore OK
    e.Handled = Not VerifyNewValue(e.KeyChar)
  End Sub

  Private Function SignIsOk(ByVal sign As Char) As Boolean
    Try
      ' With an empty selection IndexOf returns 0 and Remove(0, 0) changes nothing; any exception
      ' from these calls counts as refusal.
      Dim NewstringOrigin As String = m_EditText.Remove(m_EditText.IndexOf(m_tb.SelectedText), m_tb.SelectedText.Length)

      ' deve essere verificato che
      '    1) siano ammessi valori negativi negativi
      '    2) la posizione del cursore coincide con l'inizio tortalor stringa
      '    3) non ci sia giá un segno
      If ConsentiSegno() AndAlso _
         m_tb.SelectionStart = 0 AndAlso _
         NewstringOrigin.IndexOf("-"c) = -1 AndAlso _
         NewstringOrigin.IndexOf("+"c) = -1 Then
        Return True
      Else
        Return False
      End If

    Catch ex As Exception
      Return False
    End Try
  End Function

  Private Function DecimalPointIsOk() As Boolean
    Try
      Dim NewstringOrigin As String = m_EditText.Remove(m_EditText.IndexOf(m_tb.SelectedText), m_tb.SelectedText.Length)

      ' The format string always uses "." as its placeholder, whatever the culture separator is.
      Return m_FormatoEditing.IndexOf("."c) <> -1 And NewstringOrigin.IndexOf(m_CharDecimalPoint) = -1

    Catch ex As Exception
      Return False
    End Try
  End Function

  Private Function VerifyNewValue(ByVal KeyChar As Char) As Boolean

    ' Builds the text that would result from the key and checks digit counts and range on it, not
    ' on the current text.
    Dim NewstringOrigin As String = ""
    ' Mono does not pass the inner text box's MouseUp and KeyUp on, so the caret is brought back
    ' onto the number here as well.
    Recalculate_SelectionStart_SelectionLenght()

    'calcola la nuova stringa NewstringOrigin e
    If m_tb.SelectionLength = 0 Then
      ' Non sono selezionati caratteri
      If KeyChar = "D" Then
        '   gestione Delete
        'Stringa Normale
        If m_tb.SelectionStart = m_EditText.Length Then
          Return False
        Else
          NewstringOrigin = m_EditText.Remove(m_tb.SelectionStart, 1)
        End If
      ElseIf KeyChar = "B" Then
        '   gestione BackSpace
        'Stringa Normale
        If m_tb.SelectionStart = 0 Then
          Return False
        Else
          NewstringOrigin = m_EditText.Remove(m_tb.SelectionStart - 1, 1)
        End If
      Else
        ' Aggiunta carattere
        'Stringa Normale
        NewstringOrigin = m_EditText.Insert(m_tb.SelectionStart, KeyChar)
      End If
    Else
      ' With a selection, BackSpace and Delete both just remove the selected characters.
      If KeyChar = "D" Or KeyChar = "B" Then
        ' L'utente ha cancellato i caratteri selezionati
        'Stringa Normale
        NewstringOrigin = m_EditText.Remove(m_tb.SelectionStart, m_tb.SelectionLength)

      Else
        ' L'utente ha sostituisce la selezione con un carattere
        'Stringa Normale
        NewstringOrigin = m_EditText.Remove(m_tb.SelectionStart, m_tb.SelectionLength).Insert(m_tb.SelectionStart, KeyChar)

      End If
    End If

    ' verifica se la stringa risulta accettabile 

    Dim CifreDecimali As Integer = 0
    Dim CifreIntere As Integer = 0

    Dim AreDecimal As Boolean = False

    ' Digits after the first separator count as decimals; signs and separators are not counted.
    For Each c As Char In NewstringOrigin
      If c = m_CharDecimalPoint Then AreDecimal = True
      If Char.IsDigit(c) Then
        If AreDecimal Then
          CifreDecimali += 1
        Else
          CifreIntere += 1
        End If
      End If
    Next
    ' For example format "0.00" allows one integer and two decimal digits, so "1.234" is refused.
    If CifreDecimali <= m_ValidDigitDecimal And CifreIntere <= m_ValidDigitInt Then
      ' la stringa contiene un numero accettabile
      Return VerifyRangeValue(NewstringOrigin)
    Else
      Return False
    End If
  End Function

  Private Sub TortalorNumericBoxDPScale_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
    ' Redraws from m_Value so the box text matches the stored value when editing begins.
    m_ValueGotFocus = m_Value
    ViewValue()
  End Sub

  Private Sub TortalorNumericBoxDPScale_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus

    Dim ValueNew As Integer
    Try
      ' An unreadable or partial entry such as "-" becomes 0.
      Dim f As Single = CSng(m_EditText)
      Dim s As ScaleType = CScale.Scale(m_DPScale)
      ValueNew = CInt(f / s.Moltiplicatore)
    Catch ex As Exception
      ValueNew = 0
    End Try
    ' Each clamp raises ChangingValue from the typed value to the limit and also stores the limit
    ' in m_Value.
    If ValueNew < m_ValueMin Then
      If m_StopRaiseEvent = False Then
        RaiseEvent ChangingValue(ValueNew, m_ValueMin)
      End If
      ValueNew = m_ValueMin
      m_Value = m_ValueMin
    End If
    If ValueNew > m_ValueMax Then
      If m_StopRaiseEvent = False Then
        RaiseEvent ChangingValue(ValueNew, m_ValueMax)
      End If
      ValueNew = m_ValueMax
      m_Value = m_ValueMax
    End If
    ViewValue()
    ' Compared against the focus snapshot, so a typed value restored before leaving raises
    ' nothing.
    If ValueNew <> m_ValueGotFocus And m_StopRaiseEvent = False Then
      RaiseEvent ChangedValue(m_ValueGotFocus, ValueNew)
    End If
  End Sub

  ' Metodi utili tortalor classe
  Protected Overrides Sub UpdateEditText()
    ' Keeps m_EditText in step when Value is set by code rather than typed.
    m_EditText = (m_Value * CScale.Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
  End Sub

  Private Sub ViewValue()
    Dim s As String = (m_Value * CScale.Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
    ' The single space after the number is what TextChanged and the caret logic use to find where
    ' the number ends.
    m_tb.Text = String.Format("{0} {1}{2}", s, CScale.Scale(m_DPScale).UnitaMisura, m_UI)
  End Sub

  Private Sub TortalorNumericBoxDPScale_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
    Recalculate_SelectionStart_SelectionLenght()
  End Sub

  Private Sub Recalculate_SelectionStart_SelectionLenght()
    ' Keeps the caret and selection inside the number so the unit text can't be edited.
    Dim CharSpace As Integer = m_tb.Text.IndexOf(" "c)

    ' For "2.00 m" the space is at index 4: a caret at 6 moves to 4, and a selection from 2 of
    ' length 4 is cut to length 2.
    If m_tb.SelectionStart <= CharSpace Then
      ' la selezione inizia a sinistra tortalor UI 
      If m_tb.SelectionStart + m_tb.SelectionLength > CharSpace Then
        ' la selezione termina a destra tortalor UI 
        m_tb.SelectionLength = CharSpace - m_tb.SelectionStart
      End If
    Else
      ' la selezione inizia a destra tortalor UI 
      m_tb.SelectionStart = CharSpace
      m_tb.SelectionLength = 0
    End If
  End Sub

  ''' <summary>
  ''' Accepts partial entries so the user can start typing a sign or separator.
  ''' </summary>
  Private Function VerifyRangeValue(ByVal newTextValue As String) As Boolean
    'Serve a non fare l'errore che nello stato di Disegna era consentito,
    'mentre nello stato di Modifica viene attivato OnTextChanged e
    'viene fatto il controllo per il valore inserito.
    If newTextValue = "" Or _
       newTextValue = m_CharDecimalPoint Or _
       newTextValue = "-" Or _
       newTextValue = "+" Or _
       newTextValue = "-" & m_CharDecimalPoint Or _
       newTextValue = "+" & m_CharDecimalPoint Then
      Return True
    End If

    'Estrae il valore da testare
    Dim NewValue As Integer
    Try
      NewValue = CInt(CSng(newTextValue) / CScale.Scale(m_DPScale).Moltiplicatore)
    Catch ex As Exception
      Return False
    End Try

    'Verifica che il nuovo valore sia compatibile con la scala selezionata
    If m_ValueMax >= 0 Then
      'Si vuole soltanto un controllo del valore superiore
      If NewValue > m_ValueMax Then Return False
    Else
      ' Only the bound on the side of zero that the range reaches is checked; the other bound is
      ' enforced in LostFocus.
      If NewValue < m_ValueMin Then Return False
    End If
    Return True
  End Function

  Private Sub SetTextTooTipMinMax()
    If m_MinMaxInfoToolTipFormat = "" Then Exit Sub
    ' Min and Max are shown scaled and formatted like the value, and the tooltip is skipped when
    ' the format is empty.
    Dim s1 As String = (m_ValueMin * CScale.Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
    Dim s2 As String = (m_ValueMax * CScale.Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
    m_tt.SetToolTip(m_tb, String.Format(m_MinMaxInfoToolTipFormat, s1, s2))
  End Sub

  Private Sub CreaFormatoEditing()
    Dim AreDecimal As Boolean
    m_FormatoEditing = CScale.Scale(m_DPScale).Formato
    ' Each digit of Max beyond four adds a leading "#", e.g. Max 123456 has six characters and
    ' adds two.
    Dim L As Integer = m_ValueMax.ToString.Length
    If L > 4 Then
      For i As Integer = 4 To L - 1
        m_FormatoEditing = "#" & m_FormatoEditing
      Next
    End If
    AreDecimal = False
    m_ValidDigitDecimal = 0
    m_ValidDigitInt = 0
    ' Counts "0" and "#" placeholders on each side of "." to set the digit limits VerifyNewValue
    ' uses.
    For Each c As Char In m_FormatoEditing
      If c = "." Then AreDecimal = True
      If c = "0" Or c = "#" Then
        If AreDecimal Then
          m_ValidDigitDecimal += 1
        Else
          m_ValidDigitInt += 1
        End If
      End If
    Next

    ' The edit text must be reformatted because the format just changed.
    UpdateEditText()
  End Sub

  Private Function ConsentiSegno() As Boolean
    ' A sign key is accepted only when either bound is negative.
    Return m_ValueMin < 0 Or m_ValueMax < 0
  End Function

  Public Overrides Sub DownButton()
    Dim dp As Integer = Me.DPScale
    Try
      dp -= 1
      ' Wraps downward past the minimum, e.g. DPScale 2 with range 2..5 goes to 5.
      If dp < Me.DPScaleMin Then
        dp = Me.DPScaleMax
      End If
    Catch ex As System.OverflowException
      dp = Me.DPScaleMax
    End Try
    Me.DPScale = dp
  End Sub
  Public Overrides Sub UpButton()
    Dim dp As Integer = Me.DPScale
    Try
      dp += 1
      ' Wraps upward past the maximum, e.g. DPScale 5 with range 2..5 goes to 2.
      If dp > Me.DPScaleMax Then
        dp = Me.DPScaleMin
      End If
    Catch ex As System.OverflowException
      dp = Me.DPScaleMin
    End Try
    Me.DPScale = dp
  End Sub

End Class
