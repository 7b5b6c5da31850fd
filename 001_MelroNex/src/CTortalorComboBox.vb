' Wraps a drop-down-only ComboBox whose entries are CListControlItem objects, shown by ItemText
' and addressed by ItemID. Items are added from resources, in ranges or one at a time, inserted
' next to a reference ID or removed by ID, with lookups done by IndexOf on a probe item.
' SelectedItem reads and sets the selection by ID, and the combo's selection and validation events
' are passed on as ChangedItem, Validating and Validated unless StopRaiseEvent is set.
Imports System.ComponentModel
Imports System.Windows.Forms

''' <summary>
''' Implementa funzionalita' di gestione dei controls List/Combo-Box
''' </summary>
''' <remarks></remarks>
Public Class CTortalorComboBox
    Private m_ComboBox As ComboBox
    Private m_StopRaiseEvent As Boolean = False
    ''' <summary>
    ''' When True, assigning the ID that is already selected raises nothing; when False it raises
    ''' ChangedItem anyway.
    ''' </summary>
    Private m_NoChangedNoEvent As Boolean = True

    Public Event ChangedItem()
    Public Event Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
    Public Event Validated(ByVal sender As Object, ByVal e As EventArgs)

    '========================================================================================
    '   Costruttore
    '========================================================================================
    Public Sub New(ByVal cb As ComboBox)
        ' DropDownList stops free typing, so the shown text always belongs to a listed item.
        cb.DropDownStyle = ComboBoxStyle.DropDownList
        cb.DisplayMember = "ItemText"
        cb.ValueMember = "ItemID"
        AddHandler cb.SelectedIndexChanged, AddressOf EventSelectedIndexChanged
        AddHandler cb.Validating, AddressOf EventValidating
        AddHandler cb.Validated, AddressOf EventValidated
        m_ComboBox = cb
    End Sub

    '========================================================================================
    '   Controllo di natività
    '========================================================================================
    Public ReadOnly Property ctrl() As ComboBox
        Get
            Return m_ComboBox
        End Get
    End Property

    '========================================================================================
    '   Pulisce tutto il contenuto del controllo
    '========================================================================================
    Public Sub Clear()
        With m_ComboBox
            .DataSource = Nothing
            .Items.Clear()
        End With
    End Sub

    Public Sub AddRange(ByVal baseResourceName As String, ByVal startResNum As Integer, ByVal endResNum As Integer)
        m_ComboBox.Items.AddRange(CWelneRelGlobal.ResourcesToControlItem(baseResourceName, startResNum, endResNum))
    End Sub

    Public Sub AddRange(ByVal baseResourceName As String, ByVal startResNum As Integer, ByVal endResNum As Integer, ByVal initialItem As Integer)
        m_ComboBox.Items.AddRange(CWelneRelGlobal.ResourcesToControlItem(baseResourceName, startResNum, endResNum))
        ' The initial selection is made with events held back and the caller's flag restored
        ' afterwards. An ID not in the list selects the first entry: with IDs 10, 11 and 12 and
        ' initialItem 99, index 0 is chosen.
        Dim previousStopRaiseEvent As Boolean = m_StopRaiseEvent
        m_StopRaiseEvent = True
        Me.SelectedItem = initialItem
        m_StopRaiseEvent = previousStopRaiseEvent
    End Sub

    Public Function AddItem(ByVal itemResourceName As String) As Boolean
        '   Se esiste faccio solo una ricerca
        Dim index As Integer = m_ComboBox.Items.IndexOf(CWelneRelGlobal.ResourcesToControlItem(itemResourceName))
        If index <> -1 Then Return False

        '   Non trovato: lo aggiungo
        m_ComboBox.Items.Add(CWelneRelGlobal.ResourcesToControlItem(itemResourceName))
        Return True
    End Function

    '========================================================================================
    '   Insersice un riferimento dopo o prima dell'ID di riferimento
    '========================================================================================
    Public Function InsertItem(ByVal itemResourceName As String, _
                               ByVal itemIDRef As Integer, _
                               ByVal bAfter As Boolean) As Boolean
        '   Se esiste faccio solo una ricerca
        Dim index As Integer = m_ComboBox.Items.IndexOf(CWelneRelGlobal.ResourcesToControlItem(itemResourceName))
        ' The reference is then looked up with a probe that carries only its ID and empty text; if
        ' absent, nothing is inserted and False is returned.
        If index <> -1 Then Return False

        '   Cerco il riferimento
        index = m_ComboBox.Items.IndexOf(New CListControlItem("", itemIDRef))

        '   Non trovato: esco
        If index = -1 Then Return False

        '   Trovato: lo posizione 
        If bAfter Then index = index + 1

        '   Aggiungo il controllo
        m_ComboBox.Items.Insert(index, CWelneRelGlobal.ResourcesToControlItem(itemResourceName))
        Return True
    End Function

    '========================================================================================
    '   Elimina un Item con l'ID ricercato
    '   Se si tratta dell'item selezionato seleziona il primo
    '========================================================================================
    Public Function RemoveItem(ByVal ItemId As Integer) As Boolean
        '   Se esiste faccio solo una ricerca
        Dim index As Integer = m_ComboBox.Items.IndexOf(New CListControlItem("", ItemId))

        '   Non esistente...
        If index = -1 Then Return False

        '   Ricerco quello selezionato al momento tortalor cancellazione
        Dim SelectedCurrentIndex As Integer = m_ComboBox.SelectedIndex

        '   Cancello il controllo
        m_ComboBox.Items.RemoveAt(index)

        '   Se era quello selezionato seleziono il primo
        If SelectedCurrentIndex = index AndAlso m_ComboBox.Items.Count > 0 Then m_ComboBox.SelectedIndex = 0

        '   Ok
        Return True

    End Function

    '========================================================================================
    '   Item selezionato
    '========================================================================================
    Public Property SelectedItem() As Integer
        Get
            ' Needs a selection: with none, SelectedItem is Nothing and reading ItemID fails.
            Return DirectCast(m_ComboBox.SelectedItem, CListControlItem).ItemID
        End Get
        Set(ByVal value As Integer)
            Dim index As Integer = m_ComboBox.Items.IndexOf(New CListControlItem("", value))
            ' An ID not in the list falls back to the first entry.
            If index = -1 Then index = 0
            ' Assigning the current index raises no SelectedIndexChanged, so ChangedItem is raised
            ' here directly, only when events are not stopped and NoChangedNoEvent is False;
            ' otherwise setting SelectedIndex reaches EventSelectedIndexChanged.
            If index = m_ComboBox.SelectedIndex Then
                If m_StopRaiseEvent Then Return
                If m_NoChangedNoEvent Then Return
                RaiseEvent ChangedItem()
            Else
                m_ComboBox.SelectedIndex = index
            End If
        End Set
    End Property

    '========================================================================================
    '   Testo dello selezionato
    '========================================================================================
    Public Property SelectedText() As String
        Get
            Return DirectCast(m_ComboBox.SelectedItem, CListControlItem).ItemText
        End Get
        Set(ByVal value As String)
            ' Changes the text on the selected item object itself and has the same selection
            ' precondition as the getter.
            DirectCast(m_ComboBox.SelectedItem, CListControlItem).ItemText = value
        End Set
    End Property

    Public Property StopRaiseEvent() As Boolean
        Get
            Return m_StopRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            m_StopRaiseEvent = value
        End Set
    End Property

    Public Property NoChangedNoEvent() As Boolean
        Get
            Return m_NoChangedNoEvent
        End Get
        Set(ByVal value As Boolean)
            m_NoChangedNoEvent = value
        End Set
    End Property

    Private Sub EventSelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_StopRaiseEvent Then Return
        RaiseEvent ChangedItem()
    End Sub

    '========================================================================================
    '   Eventi di Validating e Validated
    '========================================================================================
    Private Sub EventValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If m_StopRaiseEvent Then Return
        ' The same CancelEventArgs is passed on, so a handler that sets Cancel cancels the combo's
        ' own validation; the sender becomes this wrapper.
        RaiseEvent Validating(Me, e)
    End Sub
    Private Sub EventValidated(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_StopRaiseEvent Then Return
        RaiseEvent Validated(Me, e)
    End Sub

End Class
