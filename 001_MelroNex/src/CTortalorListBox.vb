''' <summary>
''' Wraps a WinForms ListBox whose items are CListControlItem objects, exposing the selected entry
''' by ItemID and ItemText. The list's selection and double-click events are republished as the
''' parameterless ChangedItem and DoubleClick events. Both forwarding handlers share the
''' StopRaiseEvent flag, which silences them; RemoveSelectedItem sets that flag while it removes and
''' reselects, then raises ChangedItem once itself.
''' </summary>
Public Class CTortalorListBox


    Private m_ListBox As ListBox
    Private m_StopRaiseEvent As Boolean = False

    Public Event ChangedItem()
    Public Event DoubleClick()

    Public Sub New(ByVal lb As ListBox)
        lb.DisplayMember = "ItemText"
        lb.ValueMember = "ItemID"

        AddHandler lb.SelectedIndexChanged, AddressOf EventSelectedIndexChanged
        AddHandler lb.DoubleClick, AddressOf EventDoubleClick
        m_ListBox = lb
    End Sub
    Public ReadOnly Property ctrl() As ListBox
        Get
            Return m_ListBox
        End Get
    End Property
    Public Sub Clear()
        With m_ListBox
            ' The data source is detached first because Items cannot be cleared while a DataSource
            ' is bound.
            .DataSource = Nothing
            .Items.Clear()
        End With
    End Sub

    Public Property SelectedItem() As Integer
        Get
            ' With nothing selected, SelectedItem is Nothing and reading ItemID throws.
            With DirectCast(m_ListBox.SelectedItem, CListControlItem)
                Return .ItemID
            End With
        End Get
        Set(ByVal value As Integer)
            ' Looks up the entry with a probe item that carries the wanted ID, so the match
            ' depends on how CListControlItem compares for equality.
            m_ListBox.SelectedIndex = m_ListBox.Items.IndexOf(New CListControlItem("", value))
            If m_ListBox.SelectedIndex = -1 Then m_ListBox.SelectedIndex = 0
        End Set
    End Property
    Public Property SelectedText() As String
        Get
            With DirectCast(m_ListBox.SelectedItem, CListControlItem)
                Return .ItemText
            End With
        End Get
        Set(ByVal value As String)
            With DirectCast(m_ListBox.SelectedItem, CListControlItem)
                .ItemText = value
            End With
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


    Public Sub RemoveSelectedItem()
        ' Example: with three items and index 2 selected, removal leaves two, 2 is not below 2, so
        ' index 1 is selected; removing the only item leaves SelectedIndex at -1.
        Dim OldIndex As Integer = m_ListBox.SelectedIndex
        Dim vStopRaiseEvent As Boolean = m_StopRaiseEvent

        m_StopRaiseEvent = True
        Try
            m_ListBox.Items.RemoveAt(m_ListBox.SelectedIndex)
            If m_ListBox.Items.Count > 0 AndAlso OldIndex < m_ListBox.Items.Count Then
                m_ListBox.SelectedIndex = OldIndex
            Else
                m_ListBox.SelectedIndex = m_ListBox.Items.Count - 1
            End If
        Finally
            m_StopRaiseEvent = vStopRaiseEvent
        End Try
        Call EventSelectedIndexChanged(Me, Nothing)
    End Sub

    Private Sub EventSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If m_StopRaiseEvent Then Return
        RaiseEvent ChangedItem()
    End Sub
    Private Sub EventDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        If m_StopRaiseEvent Then Return
        RaiseEvent DoubleClick()
    End Sub
End Class
