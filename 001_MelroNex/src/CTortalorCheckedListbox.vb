' Wraps a CheckedListBox whose entries are CListControlItem objects and keeps their check states
' as bit fields keyed by ItemID. IDs 0 to 63 live in m_Value, mirrored in m_Value128(0), and IDs
' 64 and up live in m_Value128(1) at ItemID minus 64. Setting Value or Value128 checks the
' matching rows with events held back and drops bits that have no row; a user click goes through
' EventItemCheck, where Checked and UnChecked handlers can veto it before the bit is toggled and
' ChangedValue is raised.
Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Implementa funzionalita' di gestione dei controls List/Combo-Box
''' </summary>
''' <remarks></remarks>
Public Class CTortalorCheckedListBox
    ''' <summary>
    ''' Kept equal to m_Value128(0); every writer of either one updates both.
    ''' </summary>
    Private m_Value As Long
    Private m_Value128(1) As Long
    Private m_CheckedListBox As CheckedListBox
    Private m_StopRaiseEvent As Boolean = False

    ''' <summary>
    ''' Raised before a row becomes checked; setting bConfirm to False keeps the row unchecked and
    ''' leaves the stored value unchanged.
    ''' </summary>
    Public Event Checked(ByVal iBitPos As Integer, ByVal index As Integer, ByRef bConfirm As Boolean)

    Public Event UnChecked(ByVal iBitPos As Integer, ByVal index As Integer, ByRef bConfirm As Boolean)

    Public Event ChangedValue()

    '========================================================================================
    '   Costruttore
    '========================================================================================
    Public Sub New(ByVal clb As CheckedListBox)
        clb.DisplayMember = "ItemText"
        clb.ValueMember = "ItemID"
        ' CheckOnClick makes one click toggle a row, and the ItemCheck handler carries each toggle
        ' into the bit fields.
        clb.CheckOnClick = True
        AddHandler clb.ItemCheck, AddressOf EventItemCheck
        m_CheckedListBox = clb
        m_Value = 0
        m_Value128(0) = 0
        m_Value128(1) = 0
    End Sub

    '========================================================================================
    '   Controllo di natività
    '========================================================================================
    Public ReadOnly Property ctrl() As CheckedListBox
        Get
            Return m_CheckedListBox
        End Get
    End Property

    '========================================================================================
    '   Numero di abilitazioni attive
    '========================================================================================
    Public ReadOnly Property ItemSelectedCount() As Integer
        Get
            Dim i As Integer
            Dim iTot As Integer = 0
            ' Counts set bits in the low word and then in the high word, so the total covers IDs 0
            ' to 63 and 64 to 127.
            For i = 0 To 63
                If CWelneRelGlobal.BitTest(m_Value, i) Then iTot = iTot + 1
            Next
            For i = 0 To 63
                If CWelneRelGlobal.BitTest(m_Value128(1), i) Then iTot = iTot + 1
            Next
            Return iTot
        End Get
    End Property

    '========================================================================================
    '   Proprietà
    '========================================================================================
    Public Property Value() As Long
        Get
            Return m_Value
        End Get
        Set(ByVal value As Long)
            If value = m_Value Then Return
            Dim SavedStopRaiseEvent As Boolean = m_StopRaiseEvent
            ' Events are held back while rows are set; SetItemChecked can raise ItemCheck, and
            ' EventItemCheck then toggles bits in m_Value, which the assignment below overwrites.
            ' The saved flag is restored afterwards, so an outer suppression stays in force.
            m_StopRaiseEvent = True

            Dim i As Integer
            Dim item As CListControlItem
            ' Every item with ItemID up to 63 clears its own bit, so the bits left set are positions with no item.
            ' Example: items 0 and 2 with value &B1111 store &B0101.
            Dim iSkippedBit As Long = &HFFFFFFFFFFFFFFFFL   '   Tutti 1
            ' Rows with ItemID 64 or more are left untouched here; only the low word changes.
            For i = 0 To m_CheckedListBox.Items.Count - 1
                item = DirectCast(m_CheckedListBox.Items(i), CListControlItem)
                If item.ItemID <= 63 Then
                    m_CheckedListBox.SetItemChecked(i, CWelneRelGlobal.BitTest(value, item.ItemID))
                    iSkippedBit = CWelneRelGlobal.BitClear(iSkippedBit, item.ItemID)
                End If
            Next

            ' Ripulisco il valore dai bit non validi
            For i = 0 To 63
                If CWelneRelGlobal.BitTest(iSkippedBit, i) Then
                    value = CWelneRelGlobal.BitClear(value, i)
                End If
            Next

            m_Value = value
            m_Value128(0) = value
            m_StopRaiseEvent = SavedStopRaiseEvent
            If m_StopRaiseEvent Then Exit Property
            ' Raised once for the whole assignment, not once per row.
            RaiseEvent ChangedValue()
        End Set
    End Property

    '========================================================================================
    '   Proprietà
    '========================================================================================
    Public Property Value128(ByVal index As Integer) As Long
        Get
            Return m_Value128(index)
        End Get
        Set(ByVal value As Long)
            ' index picks the word: 0 covers IDs 0 to 63 and 1 covers IDs 64 and up; any other
            ' index fails on the two-element array.
            If value = m_Value128(index) Then Return
            Dim SavedStopRaiseEvent As Boolean = m_StopRaiseEvent
            m_StopRaiseEvent = True

            Dim i As Integer
            Dim item As CListControlItem
            Dim iSkippedBit As Long = &HFFFFFFFFFFFFFFFFL   '   Tutti 1
            For i = 0 To m_CheckedListBox.Items.Count - 1
                item = DirectCast(m_CheckedListBox.Items(i), CListControlItem)
                If index = 0 Then
                    If item.ItemID <= 63 Then
                        m_CheckedListBox.SetItemChecked(i, CWelneRelGlobal.BitTest(value, item.ItemID))
                        iSkippedBit = CWelneRelGlobal.BitClear(iSkippedBit, item.ItemID)
                    End If
                Else
                    If item.ItemID >= 64 Then
                        ' High-word bits are offset by 64, so ID 66 is bit 2. Example: rows 64 and
                        ' 66 with value &B1111 check both rows and store &B0101.
                        m_CheckedListBox.SetItemChecked(i, CWelneRelGlobal.BitTest(value, item.ItemID - 64))
                        iSkippedBit = CWelneRelGlobal.BitClear(iSkippedBit, item.ItemID - 64)
                    End If
                End If
            Next

            ' Ripulisco il valore dai bit non validi
            For i = 0 To 63
                If CWelneRelGlobal.BitTest(iSkippedBit, i) Then
                    value = CWelneRelGlobal.BitClear(value, i)
                End If
            Next

            m_Value128(index) = value
            ' Only the low word is mirrored into m_Value, so Value never shows IDs of 64 or more.
            If index = 0 Then m_Value = value

            m_StopRaiseEvent = SavedStopRaiseEvent
            If m_StopRaiseEvent Then Exit Property
            RaiseEvent ChangedValue()
        End Set
    End Property

    '========================================================================================
    '   Pulisce tutto il contenuto del controllo
    '========================================================================================
    Public Sub ClearAll()
        ' The data source is cleared first because Items cannot be changed while a DataSource is
        ' bound. No ChangedValue is raised here.
        m_CheckedListBox.DataSource = Nothing
        m_CheckedListBox.Items.Clear()
        m_Value = 0
        m_Value128(0) = 0
        m_Value128(1) = 0
    End Sub

    '========================================================================================
    '   Proprietà
    '========================================================================================
    Public Property StopRaiseEvent() As Boolean
        Get
            Return m_StopRaiseEvent
        End Get
        Set(ByVal value As Boolean)
            m_StopRaiseEvent = value
        End Set
    End Property

    '========================================================================================
    '   Gestione degli eventi
    '========================================================================================
    Private Sub EventItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        ' ItemCheck fires before the row's state changes, so e.NewValue is the requested state and
        ' assigning e.CurrentValue back cancels it.
        Dim bConfirm As Boolean = True
        Dim iBitPos As Integer = DirectCast(m_CheckedListBox.Items(e.Index), CListControlItem).ItemID

        '   Check -------------------
        If Not m_StopRaiseEvent Then
            If e.NewValue = CheckState.Checked Then
                RaiseEvent Checked(iBitPos, e.Index, bConfirm)
                If Not bConfirm Then
                    e.NewValue = e.CurrentValue
                    Return
                End If
            End If
        End If

        '   UnCheck -------------------------
        If Not m_StopRaiseEvent Then
            If e.NewValue = CheckState.Unchecked Then
                RaiseEvent UnChecked(iBitPos, e.Index, bConfirm)
                If Not bConfirm Then
                    e.NewValue = e.CurrentValue
                    Return
                End If
            End If
        End If

        ' Toggling rather than setting relies on the stored bit matching the row's state before
        ' this change.
        If iBitPos <= 63 Then
            Dim value As Long = m_Value
            m_Value = CWelneRelGlobal.BitToggle(value, iBitPos)
            m_Value128(0) = m_Value
        Else
            Dim value As Long = m_Value128(1)
            m_Value128(1) = CWelneRelGlobal.BitToggle(value, iBitPos - 64)
        End If

        If m_StopRaiseEvent Then Exit Sub
        RaiseEvent ChangedValue()
    End Sub

End Class
