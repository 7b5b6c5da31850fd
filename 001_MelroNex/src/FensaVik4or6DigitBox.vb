Option Explicit On
Option Strict On
Imports System.Windows.Forms

Public Class FensaVik4or6DigitBox
    Inherits UpDownBase

    ' Static data
    Private Shared m_Scale4Digit As New CScale4or6Digit(4), m_Scale6Digit As New CScale4or6Digit(6)

    ' Instance data
    Private m_Scale As CScale4or6Digit = m_Scale4Digit
    ' Blocca la generazione dell'evento
    Private m_StopRaiseEvent As Boolean = False

    ' Events
    Public Event ChangingValue(ByVal oldValue As Integer, ByVal newValue As Integer)
    Public Event ChangedValue(ByVal oldValue As Integer, ByVal newValue As Integer)
    Public Event ChangedDPScale(ByVal oldValue As Integer, ByVal newValue As Integer)

    ' user interface
    Private m_tb As TextBox = Nothing
    Private m_ud As Control

    ' Required to maintain designer support
    Public Sub New()
        ' The rest of the class uses both inner controls without checks, so construction fails if
        ' either is not found.
        m_tb = GetPrivateField(Of TextBox)(Me, "upDownEdit")

        If m_tb Is Nothing Then Throw New ArgumentNullException(Me.GetType().FullName + ": Can't find internal TextBox field.")

        m_ud = GetPrivateField(Of Control)(Me, "upDownButtons")

        If m_ud Is Nothing Then Throw New ArgumentNullException(Me.GetType().FullName + ": Can't find internal UpDown buttons field.")

        CreaFormatoEditing()
        m_tt.SetToolTip(m_ud, m_Scale(m_DPScale).Testo)

    End Sub

    Protected Friend Shared Function GetPrivateField(Of T As Control) _
        (ByVal ctrl As FensaVik4or6DigitBox, ByVal fieldName As String) As T

        Dim fieldInfo As System.Reflection.FieldInfo = _
        GetType(UpDownBase).GetField(fieldName, _
            System.Reflection.BindingFlags.Instance Or _
            System.Reflection.BindingFlags.NonPublic Or _
            System.Reflection.BindingFlags.FlattenHierarchy)

        ' Mono's UpDownBase names the same parts txtView and spnSpinner.
        If fieldInfo Is Nothing Then fieldInfo = GetType(UpDownBase).GetField(If(fieldName = "upDownEdit", "txtView", "spnSpinner"), System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        ' Returns Nothing when the field does not exist or does not hold a T.
        If fieldInfo Is Nothing Then Return Nothing

        Return TryCast(fieldInfo.GetValue(ctrl), T)

    End Function

    ' user interface
    Private m_UI As String = ""
    ' Unità ingegneristica "° / Bar / etc..."
    Public Property UnitaIngegneristica() As String
        Get
            Return m_UI
        End Get
        Set(ByVal value As String)
            m_UI = value
            Me.ViewValue()
        End Set
    End Property

    ' Formattazione in tooltip Min:{0} Max:{1}
    Private m_MinMaxInfoToolTipFormat As String = "Min:{0} Max:{1}"
    Public WriteOnly Property MinMaxInfoToolTipFormat() As String
        Set(ByVal value As String)
            m_MinMaxInfoToolTipFormat = value
        End Set
    End Property

    Private m_NumDigit As Integer = 4
    Private m_DPScale As Integer = 5
    Private m_DPScaleMax As Integer = 17
    Private m_DPScaleMin As Integer = 2
    Private m_Value As Integer = 0
    Private m_ValueMin As Integer = -1000
    Private m_ValueMax As Integer = 1500
    Private m_FormatoEditing As String
    Private m_EditText As String = ""
    ''' <summary>
    ''' Only the first character of the culture decimal separator is matched against typed keys.
    ''' </summary>
    Private m_CharDecimalPoint As Char = My.Application.Culture.NumberFormat.NumberDecimalSeparator.Chars(0)
    Private m_ValidDigitInt As Integer = 0
    Private m_ValidDigitDecimal As Integer = 0
    Private m_ValueGotFocus As Integer


    ' VALUE Propery
    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal NewValue As Integer)
            If NewValue > m_ValueMax Then NewValue = m_ValueMax
            If NewValue < m_ValueMin Then NewValue = m_ValueMin
            ' Events fire before m_Value is stored, so handlers reading Value still see the old
            ' value. The text is refreshed even when the value is unchanged.
            If NewValue <> m_Value And Not m_StopRaiseEvent Then
                RaiseEvent ChangingValue(m_Value, NewValue)
                RaiseEvent ChangedValue(m_Value, NewValue)
            End If
            m_Value = NewValue
            UpdateEditText()
            ViewValue()
        End Set
    End Property

    Public Property Min() As Integer
        Get
            Return m_ValueMin
        End Get
        Set(ByVal minValue As Integer)
            m_ValueMin = minValue
            Me.SetTextTooTipMinMax()
            ' Clamping goes through Value so the change events fire.
            If m_Value < m_ValueMin Then Me.Value = m_ValueMin
        End Set
    End Property

    Public Property Max() As Integer
        Get
            Return m_ValueMax
        End Get
        Set(ByVal maxValue As Integer)
            m_ValueMax = maxValue
            Me.SetTextTooTipMinMax()
            ' The number of characters in Max widens the integer part of the edit format.
            CreaFormatoEditing()
            If m_Value > m_ValueMax Then Me.Value = m_ValueMax
        End Set
    End Property

    Public Property Digit4or6() As Integer
        Get
            Return m_NumDigit
        End Get
        Set(ByVal newNumDigit As Integer)

            ' Switching swaps the shared scale table but keeps the DPScale index.
            If newNumDigit <> 4 And newNumDigit <> 6 Then Throw New ArgumentOutOfRangeException("value=" + newNumDigit.ToString(), "Sono ammessi solo i valori 4 o 6")

            If m_NumDigit <> newNumDigit Then

                m_NumDigit = newNumDigit

                If newNumDigit = 4 Then
                    m_Scale = m_Scale4Digit
                Else
                    m_Scale = m_Scale6Digit
                End If

                CreaFormatoEditing()

                Me.ViewValue()

                m_tt.SetToolTip(m_ud, m_Scale(m_DPScale).Testo)

            End If

        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property DPScaleFixed() As Integer
        Set(ByVal newDPScale As Integer)
            ' With maximum, minimum and scale equal, the up/down buttons are hidden and the user
            ' cannot change the scale.
            DPScaleMax = newDPScale
            DPScaleMin = newDPScale
            DPScale = newDPScale
        End Set
    End Property

    Public Property DPScale() As Integer
        Get
            Return m_DPScale
        End Get
        Set(ByVal newDPScale As Integer)

            If newDPScale < m_DPScaleMin Then newDPScale = m_DPScaleMin
            If newDPScale > m_DPScaleMax Then newDPScale = m_DPScaleMax

            If newDPScale <> m_DPScale Then

                If Not m_StopRaiseEvent Then
                    ' Raised before m_DPScale changes, so handlers reading DPScale see the old
                    ' scale.
                    RaiseEvent ChangedDPScale(m_DPScale, newDPScale)
                End If

                m_DPScale = newDPScale
                ' The raw integer is kept and only the multiplier changes, so the same value is
                ' shown at another scale. The format must be rebuilt before ViewValue uses it.
                CreaFormatoEditing()
                Me.ViewValue()

                m_tt.SetToolTip(m_ud, m_Scale(m_DPScale).Testo)

                SetTextTooTipMinMax()

            End If

        End Set
    End Property

    Public Property DPScaleMax() As Integer
        Get
            Return m_DPScaleMax
        End Get
        Set(ByVal newDPScale As Integer)
            If newDPScale < 0 Or newDPScale > 17 Then Throw New ArgumentOutOfRangeException("DPScaleMax=" + newDPScale.ToString(), "Il valore deve essere compreso tra 2 e 17.")
            m_DPScaleMax = newDPScale
            UpdateUpDownButtonsVisibility()
            ' Lowering the maximum below the current scale pulls DPScale down with it, raising
            ' ChangedDPScale.
            If m_DPScale > newDPScale Then DPScale = newDPScale
        End Set
    End Property

    Public Property DPScaleMin() As Integer
        Get
            Return m_DPScaleMin
        End Get
        Set(ByVal newDPScale As Integer)
            If newDPScale < 0 Or newDPScale > 17 Then Throw New ArgumentOutOfRangeException("DPScaleMin=" + newDPScale.ToString(), "Il valore deve essere compreso tra 2 e 17.")
            m_DPScaleMin = newDPScale
            UpdateUpDownButtonsVisibility()
            If m_DPScale < newDPScale Then DPScale = newDPScale
        End Set
    End Property

    Public Property ValueSingle() As Single
        Get
            Return m_Value * m_Scale(m_DPScale).MoltiplicatoreTotale
        End Get
        Set(ByVal newValue As Single)
            Dim FTS As CFloatToShortDPScale
            ' With a fixed scale the conversion is forced to it; otherwise the converter picks
            ' one. DPScale is set before Value so the integer is stored against the chosen scale.
            If m_DPScaleMax = m_DPScaleMin Then
                FTS = New CFloatToShortDPScale(newValue, CShort(m_DPScaleMax))
            Else
                FTS = New CFloatToShortDPScale(newValue)
            End If
            DPScale = FTS.DPScale
            Me.Value = FTS.ShortValue
        End Set
    End Property

    ' Blocca la generazione dell'evento sui cambio del valore e della scala.
    <System.ComponentModel.Browsable(False)> _
    Public Property [StopRaiseEvent]() As Boolean
        Get
            Return m_StopRaiseEvent
        End Get
        Set(ByVal newValue As Boolean)
            m_StopRaiseEvent = newValue
        End Set
    End Property

    ''' <summary>
    ''' The setter ignores assignments, so the text changes only through ViewValue writing to the
    ''' inner TextBox.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property CurrentDigitScale() As CScale4or6Digit
        Get
            Return m_Scale
        End Get
    End Property

    ' Aggiorna la visibilità dei pulsanti di Up e Down che hanno sullo stesso oggetto.
    Public Sub UpdateUpDownButtonsVisibility()
        ' Up/Down only changes the scale, so the buttons are hidden when just one scale is
        ' allowed.
        If m_DPScaleMin <> m_DPScaleMax Then
            m_tb.Width = Me.ClientRectangle.Width - m_ud.Width
            m_ud.Visible = True
        Else
            m_tb.Width = Me.ClientRectangle.Width
            m_ud.Visible = False
        End If
        OnTextBoxResize(m_tb, System.EventArgs.Empty)
        Me.Invalidate()
    End Sub

    ' Corretta ricalcolo internamente della classe
    Protected Overrides Sub OnTextBoxResize(ByVal source As Object, ByVal e As System.EventArgs)
        ' Mono's UpDownBase lays out its own text box and buttons: resizing them here again never settles.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Return

        ' Returns while the inner TextBox has not been assigned yet.
        If m_tb Is Nothing Then Return

        ' True when right-to-left layout or left-aligned buttons apply, but not both.
        Dim alignRight As Boolean = (RightToLeft = System.Windows.Forms.RightToLeft.Yes) Xor _
            (UpDownAlign = LeftRightAlignment.Left)

        If m_ud.Visible Then
            m_tb.Width = ClientSize.Width - m_tb.Left - m_ud.Width - 2

            If alignRight Then
                m_tb.Location = New System.Drawing.Point(16, m_tb.Location.Y)
            End If

        Else
            If alignRight Then
                m_tb.Location = New System.Drawing.Point(2, m_tb.Location.Y)
            End If
            m_tb.Width = ClientSize.Width - m_tb.Left - 2
        End If

    End Sub

    'Restituisce il valore numerico inserito dall'utente ed il testo definito in m_EditText
    Private Sub FensaVik4or6DigitBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        ' Only the text before the first space is parsed. Incomplete entries such as "", "-" or
        ' "-." count as 0. The value is stored unclamped and only ChangingValue fires; clamping
        ' and ChangedValue wait for LostFocus.
        Dim newValue As Integer = 0
        'Assegna a sEdit il valore ed il testo inserito dall'operatore.
        m_EditText = m_tb.Text.Remove(m_tb.Text.IndexOf(" "c))
        'Se m_EditText è vuota allora non consente di aggiornare il valore, il cambio del valore avviene quando l'utente ha finito di inserire il 'nuovo dato e
        'rientrante nell'intervallo di valori previsto, con il perdita del focus
        If Not (m_EditText = "" Or m_EditText = m_CharDecimalPoint Or m_EditText = "-" Or m_EditText = "+" Or m_EditText = "-" & m_CharDecimalPoint Or m_EditText = "+" & m_CharDecimalPoint) Then
            ' Typed text is in scaled units, so dividing by Moltiplicatore gives back the raw
            ' integer. CInt rounds ties to the nearest even number.
            newValue = CInt(CSng(m_EditText) / m_Scale(m_DPScale).Moltiplicatore)
        End If
        If newValue <> m_Value Then
            If Not m_StopRaiseEvent Then RaiseEvent ChangingValue(m_Value, newValue)
            m_Value = newValue
        End If
    End Sub

    Private Sub FensaVik4or6DigitBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Backspace and Delete are judged here because KeyPress lets Backspace through unchecked
        ' and Delete raises no KeyPress. "B" and "D" are markers; typed letters never reach
        ' VerifyNewValue because KeyPress drops them first.
        If e.KeyCode = Keys.Back Then e.SuppressKeyPress = Not VerifyNewValue("B"c)
        If e.KeyCode = Keys.Delete Then e.SuppressKeyPress = Not VerifyNewValue("D"c)
    End Sub

    Private Sub FensaVik4or6DigitBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Recalculate_SelectionStart_SelectionLenght()
    End Sub

    'Verifica i caratteri che possono essere inseriti nella casella di testo,
    Private Sub FensaVik4or6DigitBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'Esamina e converte il carattere immesso-
        e.Handled = True
        If e.KeyChar = "-"c Or e.KeyChar = "+"c Then
            e.Handled = Not SignIsOk(e.KeyChar)
        ElseIf e.KeyChar = m_CharDecimalPoint Then
            e.Handled = Not DecimalPointIsOk()
        ElseIf e.KeyChar >= "0"c And e.KeyChar <= "9"c Then
            e.Handled() = False
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            ' Backspace passes unchecked because KeyDown has already judged it. Any other key not
            ' listed stays Handled and is dropped.
            e.Handled() = False
            Exit Sub
        End If
        If e.Handled Then Exit Sub
        'Prima di continuare verifica che non si stia aggiungendo una cifra oltre il massimo consentito
        If Not e.Handled And m_tb.SelectionLength = 0 Then
            Dim digit As Integer = m_EditText.Length
            'Toglie 1 solo se conte anche il carattere - o + (solo se consentito), altrimenti prende in considerazione solo le cifre consentite (passate in funzione di m_tb.Text.Length())
            If m_EditText.IndexOf("-"c) <> -1 Or m_EditText.IndexOf("+"c) <> -1 Then digit = digit - 1
            e.Handled = (digit >= m_FormatoEditing.Length)
        End If
        'Nota, se e.handled = true allora il carattere non viene aggiunto al testo. Esce quindi inserendo il nuovo carattere nel testo.
        e.Handled = Not VerifyNewValue(e.KeyChar)
    End Sub

    Private Function SignIsOk(ByVal sign As Char) As Boolean
        Try
            ' With no selection, SelectedText is empty, IndexOf returns 0 and Remove takes nothing
            ' out, so the whole edit text is checked. Any exception here refuses the key.
            Dim tmpString As String = m_EditText.Remove(m_EditText.IndexOf(m_tb.SelectedText), m_tb.SelectedText.Length)
            ' A sign is allowed only at the first position, only when Min or Max is negative, and
            ' only if no sign remains once the selection is replaced.
            Return ConsentiSegno() AndAlso m_tb.SelectionStart = 0 AndAlso (tmpString.IndexOf("-"c) = -1 AndAlso tmpString.IndexOf("+"c) = -1)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function DecimalPointIsOk() As Boolean
        Try
            Dim tmpString As String = m_EditText.Remove(m_EditText.IndexOf(m_tb.SelectedText), m_tb.SelectedText.Length)
            ' The format always uses "." as its placeholder whatever the culture, while typed text
            ' uses the culture separator. A format without "." allows no decimals.
            Return m_FormatoEditing.IndexOf("."c) <> -1 And tmpString.IndexOf(m_CharDecimalPoint) = -1
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function VerifyNewValue(ByVal KeyChar As Char) As Boolean
        Dim digitBefore As Integer
        Dim digitAfter As Integer
        Dim tmpString As String = ""
        ' Mono does not pass the inner text box's MouseUp and KeyUp on, so the caret is brought back
        ' onto the number here as well.
        Recalculate_SelectionStart_SelectionLenght()
        'Il carattere può passare se (in base alla lunghezza della selezione)
        'oppure se otteniamo un numero che sta nel range di valori consentiti.        
        If m_tb.SelectionLength = 0 Then
            If KeyChar = "D"c Then
                ' Delete at the end or Backspace at the start would remove nothing, so the key is
                ' refused.
                If m_tb.SelectionStart = m_EditText.Length Then Return False 'Siamo all'ultima posizione del testo non è possibile cancellare
                tmpString = m_EditText.Remove(m_tb.SelectionStart, 1)
            ElseIf KeyChar = "B"c Then
                If m_tb.SelectionStart = 0 Then Return False 'Siamo alla prima posizione, non è possibile cancellare
                tmpString = m_EditText.Remove(m_tb.SelectionStart - 1, 1)
            Else
                tmpString = m_EditText.Insert(m_tb.SelectionStart, KeyChar)
            End If
        Else
            If KeyChar = "D"c Or KeyChar = "B"c Then
                ' With a selection, Backspace and Delete both remove exactly the selection.
                tmpString = m_EditText.Remove(m_tb.SelectionStart, m_tb.SelectionLength)
            Else
                tmpString = m_EditText.Remove(m_tb.SelectionStart, m_tb.SelectionLength).Insert(m_tb.SelectionStart, KeyChar)
            End If
        End If

        digitBefore = 0
        digitAfter = 0

        Dim AfterIsFind As Boolean = False

        For Each c As Char In tmpString
            If c = m_CharDecimalPoint Then
                AfterIsFind = True
            End If
            If Char.IsDigit(c) Then
                If AfterIsFind Then
                    digitAfter = digitAfter + 1
                Else
                    digitBefore = digitBefore + 1
                End If
            End If
        Next

        ' And and AndAlso share precedence here, so the range check runs only when both digit
        ' counts fit.
        Return (digitAfter <= m_ValidDigitDecimal And digitBefore <= m_ValidDigitInt AndAlso VerifyRangeValue(tmpString))

    End Function

    Private Sub FensaVik4or6DigitBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Baseline for ChangedValue: however many edits happen during one focus, LostFocus raises
        ' at most one ChangedValue against this value.
        Me.m_ValueGotFocus = m_Value
        ViewValue()
        ' Selezione la lunghezza del testo ed indica che il puntamento della posizione della stringa di testo sia all'inizio.
        m_tb.SelectionStart = 0
        ' Selects the whole text including the unit; the next MouseUp or KeyUp trims the selection
        ' back to the number.
        m_tb.SelectionLength = m_tb.Text.Length
    End Sub

    Private Sub FensaVik4or6DigitBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Dim newvalue As Integer, ex As Exception
        Dim objScale As ScaleType
        Try
            Dim v As Single = CSng(m_EditText)
            objScale = m_Scale(m_DPScale)
            newvalue = CInt(v / objScale.Moltiplicatore)
        Catch ex
            ' Unparsable text, including an empty or sign-only entry, becomes 0 and is then
            ' clamped to Min or Max.
            newvalue = 0
        End Try
        ' Nel caso in cui venisse rilevato un valore al di fuori del range di valori consentito allora dovremmo generare l'evento di variazione del valore!
        If newvalue < Me.m_ValueMin Then
            ' The event reports the typed out-of-range value as old and the limit as new, and
            ' m_Value is forced to the limit.
            If Not Me.m_StopRaiseEvent Then
                RaiseEvent ChangingValue(newvalue, Me.m_ValueMin)
            End If
            newvalue = Me.m_ValueMin
            m_Value = m_ValueMin
        End If
        If newvalue > Me.m_ValueMax Then
            If Not Me.m_StopRaiseEvent Then
                RaiseEvent ChangingValue(newvalue, Me.m_ValueMax)
            End If
            newvalue = Me.m_ValueMax
            m_Value = m_ValueMax
        End If
        ViewValue()
        If newvalue <> m_ValueGotFocus Then
            If Not Me.m_StopRaiseEvent Then
                RaiseEvent ChangedValue(m_ValueGotFocus, newvalue)
            End If
        End If

    End Sub

    'Aggiorna la SEdit con il testo da editare
    Protected Overrides Sub UpdateEditText()
        m_EditText = (m_Value * m_Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
    End Sub

    'Visualizza il valore seguito dall'unità di misura e dall'unità ingegneristica
    Private Sub ViewValue()
        Dim s As String
        s = (m_Value * m_Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
        ' The single space after the number is the boundary that TextChanged and the caret logic
        ' search for. Unit and engineering text follow it and are never parsed.
        m_tb.Text = String.Format("{0} {1}{2}", s, m_Scale(m_DPScale).UnitaMisura, m_UI)
    End Sub


    ' Per quando il cursore posizionato dopo la visualizzazione dell'unità ingegneristica, allora viene riposizionato prima del testo "UI" e selezionato il carattere.
    Private Sub FensaVik4or6DigitBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        Recalculate_SelectionStart_SelectionLenght()
    End Sub

    Private Sub Recalculate_SelectionStart_SelectionLenght()

        ' Keeps the caret and selection on the number: a caret past the space moves to just before
        ' it, and a selection is cut there.
        Dim position As Integer = m_tb.Text.IndexOf(" "c)

        ' Calcola come deve essere la posizione del cursore in modo da posizionarlo subito prima dell'unità di misura.
        If m_tb.SelectionStart <= position Then

            ' Se la selezione viene estesa oltre allora ricalcola la lunghezza che deve terminare subito prima della visualizzazione dell'unità di misura.
            If (m_tb.SelectionStart + m_tb.SelectionLength) > position Then
                ' Select sets the start again: Mono keeps the anchor of a selection made backwards
                ' after the unit, and a new length alone would then select the unit.
                m_tb.Select(m_tb.SelectionStart, position - m_tb.SelectionStart)
            End If

        Else

            m_tb.SelectionStart = position
            m_tb.SelectionLength = 0

        End If

    End Sub


    Private Function VerifyRangeValue(ByVal newTextValue As String) As Boolean
        Dim newvalue As Integer
        ' Verifica se l'utente ha cancellato tutto il testo!
        If newTextValue = "" Or newTextValue = m_CharDecimalPoint Or newTextValue = "-" Or newTextValue = "+" Or newTextValue = "-" & m_CharDecimalPoint Or newTextValue = "+" & m_CharDecimalPoint Then
            Return True
        Else
            Try
                newvalue = CInt(CSng(newTextValue) / m_Scale(m_DPScale).Moltiplicatore)
            Catch ex As Exception
                Return False
            End Try
        End If
        ' Only one bound is checked while typing: the upper one when Max is not negative,
        ' otherwise the lower one. So with Min 100, typing "1" on the way to "150" is accepted,
        ' and LostFocus enforces the other bound.
        If m_ValueMax >= 0 Then
            Return (newvalue <= m_ValueMax)
        Else
            Return (newvalue >= m_ValueMin)
        End If
    End Function

    Private m_tt As ToolTip = New ToolTip()
    Private Sub SetTextTooTipMinMax()
        ' An empty format leaves the limits tooltip unchanged. The limits are shown scaled with
        ' the edit format.
        If m_MinMaxInfoToolTipFormat = "" Then Exit Sub
        Dim ValMin As String, ValMax As String
        ValMin = (m_ValueMin * m_Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
        ValMax = (m_ValueMax * m_Scale(m_DPScale).Moltiplicatore).ToString(m_FormatoEditing)
        m_tt.SetToolTip(m_tb, String.Format(m_MinMaxInfoToolTipFormat, ValMin, ValMax))
    End Sub

    'Crea il formato per editare la stringa di imput, in base al valore massimo che l'utente decide di dare come limite.
    Private Sub CreaFormatoEditing()
        m_FormatoEditing = m_Scale(m_DPScale).Formato
        ' Estende il range dei valori consentiti.
        Dim numchar As Integer = Me.m_ValueMax.ToString().Length
        If numchar > 4 Then
            For i As Integer = 4 To numchar - 1
                ' Each character of Max beyond four adds a "#" in front. For example, Max 123456
                ' has 6 characters and adds two. A minus sign counts as a character.
                m_FormatoEditing = "#" + m_FormatoEditing
            Next
        End If
        'Controlla tramite il formato editing il numero di cifre digitabili, dopo e prima del separatore decimale.
        Dim AfterIsFind As Boolean = False
        m_ValidDigitDecimal = 0
        m_ValidDigitInt = 0

        ' Counts "0" and "#" before and after "." to get the digits allowed while typing. For
        ' example, "##0.00" allows 3 integer and 2 decimal digits.
        For Each c As Char In m_FormatoEditing
            If c = "."c Then AfterIsFind = True
            If c = "0"c Or c = "#"c Then
                If AfterIsFind Then
                    m_ValidDigitDecimal = m_ValidDigitDecimal + 1
                Else
                    m_ValidDigitInt = m_ValidDigitInt + 1
                End If
            End If
        Next
        UpdateEditText()
    End Sub

    Private Function ConsentiSegno() As Boolean
        Return m_ValueMin < 0 Or m_ValueMax < 0
    End Function

    Public Overrides Sub DownButton()
        Dim tmp As Integer = Me.DPScale
        Try
            tmp = tmp - 1
            ' Wraps around. For example, with scales 2 to 5, Down from 2 gives 5.
            If tmp < Me.DPScaleMin Then tmp = Me.DPScaleMax
        Catch ex As System.OverflowException
            tmp = Me.DPScaleMax
        End Try
        Me.DPScale = tmp
    End Sub

    Public Overrides Sub UpButton()
        Dim tmp As Integer = Me.DPScale
        Try
            tmp = tmp + 1
            ' Wraps around: going above DPScaleMax restarts at DPScaleMin.
            If tmp > Me.DPScaleMax Then tmp = Me.DPScaleMin
        Catch ex As System.OverflowException
            tmp = Me.DPScaleMin
        End Try
        Me.DPScale = tmp
    End Sub

End Class
