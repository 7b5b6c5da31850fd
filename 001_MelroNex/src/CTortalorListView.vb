''' <summary>
''' Wraps a WinForms ListView as a single-selection, full-row details grid whose rows are identified
''' by an integer ID rather than by position. Columns are added first, each with either automatic
''' width or a percentage of the control width, recorded in a list parallel to Columns that the
''' resize handler uses to rescale them. AddRow then needs one text and one color per column, and
''' stores the ID both in the item key and in Tag; later lookups, edits and removals find rows by
''' that key. The control's selection, double-click and label-edit events are republished as this
''' class's own events.
''' </summary>
Public Class CTortalorListView

    ''' <summary>
    ''' Suffix appended to the ID to form each item's key, so ID 42 is stored and looked up under
    ''' the key "42=ID".
    ''' </summary>
    Private Const sKey As String = "=ID"
    Private WithEvents m_ListView As ListView
    ''' <summary>
    ''' Fore color of the first row's first cell, captured by AddRow and used wherever a caller
    ''' passes Color.Empty; it stays Empty until a row has been added.
    ''' </summary>
    Private m_DefaultForeColor As Color = Color.Empty

    Public Event DoubleClick()
    Public Event ChangedItem()

    ''' <summary>
    ''' Width percentage for each column, kept in the same order as Columns; -2 marks a column
    ''' created with automatic width, which the resize handler does not rescale.
    ''' </summary>
    Private m_WidthPerCento As New List(Of Integer)

    Public Sub New(ByVal lv As ListView, ByVal arrayBitmap() As Bitmap)
        InitClass(lv, arrayBitmap)
    End Sub
    Public Sub New(ByVal lv As ListView)
        InitClass(lv, Nothing)
    End Sub
    ''' <summary>
    ''' Both constructors end here; bitmaps are added in array order, so the indexBitmap given to
    ''' AddRow is a position in that array.
    ''' </summary>
    Private Sub InitClass(ByVal lv As ListView, ByVal arrayBitmap() As Bitmap)
        m_ListView = lv

        With m_ListView
            .HideSelection = False
            .View = View.Details
            .FullRowSelect = True
            .GridLines = False
            .MultiSelect = False

            ' Columns and items the control already held are discarded, so the wrapper and its
            ' width list start out in step.
            .Columns.Clear()
            .Items.Clear()
            If arrayBitmap IsNot Nothing Then
                .SmallImageList = New ImageList
                Dim bm As Bitmap
                For Each bm In arrayBitmap
                    .SmallImageList.Images.Add(bm)
                Next
            End If
        End With
    End Sub
    Public Sub AddColumn(ByVal Title As String)
        Call AddColumn(Title, HorizontalAlignment.Left)
    End Sub
    Public Sub AddColumn(ByVal Title As String, ByVal alignment As HorizontalAlignment)
        ' Width -2 asks the ListView to size the column automatically; the same -2 is recorded so
        ' Resize leaves the column alone.
        Dim ci As ColumnHeader = m_ListView.Columns.Add(Title, -2, alignment)
        m_WidthPerCento.Add(-2)
        ' A ListView always draws its first column left-aligned, so the requested alignment is
        ' applied only from the second column on.
        If ci.Index = 0 Then
            ci.TextAlign = HorizontalAlignment.Left
        Else
            ci.TextAlign = alignment
        End If
    End Sub
    Public Sub AddColumn(ByVal Title As String, ByVal widthPerCento As Integer)
        Call AddColumn(Title, widthPerCento, HorizontalAlignment.Left)
    End Sub
    Public Sub AddColumn(ByVal Title As String, ByVal widthPerCento As Integer, ByVal alignment As HorizontalAlignment)
        ' The percentage is converted with integer division from the current control width, so 25
        ' percent of a 400-pixel ListView gives 100 pixels; Resize repeats this calculation later.
        Dim ci As ColumnHeader = m_ListView.Columns.Add(Title, (m_ListView.Width * widthPerCento) \ 100, alignment)
        m_WidthPerCento.Add(widthPerCento)
        If ci.Index = 0 Then
            ci.TextAlign = HorizontalAlignment.Left
        Else
            ci.TextAlign = alignment
        End If
    End Sub

    Public Sub SetTitleColumn(ByVal indexCol As Integer, ByVal Title As String)
        With m_ListView.Columns(indexCol)
            .Text = Title
        End With
    End Sub
    Public Property HeaderStyle() As ColumnHeaderStyle
        Get
            Return m_ListView.HeaderStyle
        End Get
        Set(ByVal value As ColumnHeaderStyle)
            m_ListView.HeaderStyle = value
        End Set
    End Property
    Public Sub AddRow(ByVal columnText() As String, ByVal ID As Integer, ByVal indexBitmap As Integer)
        ' An all-Empty color array means the default color in every column.
        Dim vColumnColor() As Color = New Color(m_ListView.Columns.Count - 1) {}
        Dim i As Integer
        For i = 0 To m_ListView.Columns.Count - 1
            vColumnColor(i) = Color.Empty
        Next
        Call AddRow(columnText, vColumnColor, ID, indexBitmap)
    End Sub
    Public Sub AddRow(ByVal columnText() As String, ByVal columnColor() As Color, ByVal ID As Integer)
        Call AddRow(columnText, columnColor, ID, -1)
    End Sub
    Public Sub AddRow(ByVal columnText() As String, ByVal ID As Integer)
        Dim vColumnColor() As Color = New Color(m_ListView.Columns.Count - 1) {}
        Dim i As Integer
        For i = 0 To m_ListView.Columns.Count - 1
            vColumnColor(i) = Color.Empty
        Next
        Call AddRow(columnText, vColumnColor, ID, -1)
    End Sub
    Public Sub AddRow(ByVal columnText() As String, ByVal columnColor() As Color, ByVal ID As Integer, ByVal indexBitmap As Integer)
        ' Both arrays must have exactly one entry per column, or an ArgumentException is thrown
        ' before anything is added.
        If m_ListView.Columns.Count <> columnText.Count Or m_ListView.Columns.Count <> columnColor.Count Then Throw New ArgumentException("L'insieme dei testi o dei colori per ogni colonna non corrisponde al numero delle colonne.")

        ' The key drives every lookup by ID, while Tag is what SelectedID and GetListID read.
        ' Nothing here prevents a duplicate ID, and IndexOfKey then finds only the first such row.
        Dim lItem As ListViewItem = m_ListView.Items.Add((ID.ToString & sKey), columnText(0), indexBitmap)
        lItem.Tag = ID
        ' Without this, every sub-item would take the row's style and the per-column colors below
        ' would have no effect.
        lItem.UseItemStyleForSubItems = False
        If m_DefaultForeColor = Color.Empty Then m_DefaultForeColor = lItem.SubItems(0).ForeColor
        Dim i As Integer
        For i = 0 To m_ListView.Columns.Count - 1
            ' Empty entries are replaced in the caller's own array, so after the call it holds the
            ' colors actually used.
            If columnColor(i) = Color.Empty Then columnColor(i) = m_DefaultForeColor
        Next

        lItem.SubItems(0).ForeColor = columnColor(0)

        ' Column 0 is the item's own text; the other columns are appended as sub-items in order,
        ' giving each row one sub-item per column, which ModifyRow and GetRowText rely on.
        For i = 1 To m_ListView.Columns.Count - 1
            Dim subCol As ListViewItem.ListViewSubItem = lItem.SubItems.Add(columnText(i))
            subCol.ForeColor = columnColor(i)
        Next
    End Sub
    Public Sub SelectID(ByVal ID As Integer)
        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        ' Throws when the ID is unknown; with MultiSelect off, selecting this row replaces any
        ' previous selection.
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")

        m_ListView.Items(lItemIndex).Selected = True
    End Sub

    Public Property SelectedText() As String
        Get
            ' Reads or writes only the first column's text of the selected row, and throws when
            ' nothing is selected.
            If m_ListView.SelectedItems.Count = 0 Then
                Throw New Exception("Nessun elemento selezionato nella listview")
            End If

            Return m_ListView.SelectedItems(0).Text

        End Get
        Set(ByVal value As String)
            If m_ListView.SelectedItems.Count = 0 Then
                Throw New Exception("Nessun elemento selezionato nella listview")
            End If

            m_ListView.SelectedItems(0).Text = value
        End Set
    End Property
    Public ReadOnly Property SelectedID() As Integer
        Get
            If m_ListView.SelectedItems.Count = 0 Then
                Throw New Exception("Nessun elemento selezionato nella listview")
            End If

            ' The Tag set by AddRow holds the ID, so CInt recovers it directly.
            Return CInt(m_ListView.SelectedItems(0).Tag)

        End Get

    End Property
    Public ReadOnly Property TotalRow() As Integer
        Get
            Return m_ListView.Items.Count
        End Get
    End Property

    Public Property FullRowSelect() As Boolean
        Get
            Return m_ListView.FullRowSelect
        End Get
        Set(ByVal value As Boolean)
            m_ListView.FullRowSelect = value
        End Set
    End Property

    Public Sub ModifyRow(ByVal columnText() As String, ByVal ID As Integer)
        ' Only texts change; the row's colors and ID key stay as they were.
        If m_ListView.Columns.Count <> columnText.Count Then Throw New ArgumentException("L'insieme dei testi per ogni colonna non corrisponde al numero delle colonne.")
        Dim i As Integer
        Dim lItem As ListViewItem
        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")

        lItem = m_ListView.Items(lItemIndex)
        For i = 0 To m_ListView.Columns.Count - 1
            lItem.SubItems(i).Text = columnText(i)
        Next
    End Sub
    Public Function GetRowText(ByVal ID As Integer) As String()
        Dim vRet(m_ListView.Columns.Count - 1) As String
        Dim lItem As ListViewItem
        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")

        lItem = m_ListView.Items(lItemIndex)
        Dim i As Integer
        For i = 0 To m_ListView.Columns.Count - 1
            vRet(i) = lItem.SubItems(i).Text
        Next

        Return vRet
    End Function

    Public Sub ModifyRowColor(ByVal columnColor() As Color, ByVal ID As Integer)
        If m_ListView.Columns.Count <> columnColor.Count Then Throw New ArgumentException("L'insieme dei testi per ogni colonna non corrisponde al numero delle colonne.")

        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")
        Dim i As Integer
        ' As in AddRow, Color.Empty entries fall back to the default color and are overwritten in
        ' the caller's array.
        For i = 0 To m_ListView.Columns.Count - 1
            If columnColor(i) = Color.Empty Then columnColor(i) = m_DefaultForeColor
        Next

        Dim lItem As ListViewItem = m_ListView.Items(lItemIndex)
        For i = 0 To m_ListView.Columns.Count - 1
            lItem.SubItems(i).ForeColor = columnColor(i)
        Next
    End Sub
    Public Function GetRowColor(ByVal ID As Integer) As Color()
        Dim vRet(m_ListView.Columns.Count - 1) As Color
        Dim lItem As ListViewItem
        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")

        lItem = m_ListView.Items(lItemIndex)
        Dim i As Integer
        For i = 0 To m_ListView.Columns.Count - 1
            vRet(i) = lItem.SubItems(i).ForeColor
        Next

        Return vRet
    End Function


    Public Function GetListID() As Integer()
        ' IDs come back in the ListView's current item order; with no rows the array is empty,
        ' since its upper bound is -1.
        Dim vRet(m_ListView.Items.Count - 1) As Integer
        Dim index As Integer = 0
        For Each lItem As ListViewItem In m_ListView.Items
            vRet(index) = CInt(lItem.Tag)
            index += 1
        Next

        Return vRet
    End Function
    Public Sub RemoveRowSelected()
        ' Throws through SelectedID when nothing is selected.
        Call RemoveRow(SelectedID)
    End Sub

    Public Sub RemoveRow(ByVal ID As Integer)

        Dim lItemIndex As Integer = m_ListView.Items.IndexOfKey(ID.ToString & sKey)
        If lItemIndex = -1 Then Throw New Exception("Nessun elemento corrisponde all'ID indicato")

        ' Whether the removed row was selected must be known before removal, because SelectedID
        ' throws once nothing is selected.
        Dim root As Boolean = m_ListView.SelectedItems.Count > 0 AndAlso ID = Me.SelectedID

        m_ListView.Items.RemoveAt(lItemIndex)

        ' The selection moves to the row that slid into the removed row's position, or else to the
        ' new last row: removing the selected fifth of five rows selects the new fourth.
        If root And Me.m_ListView.Items.Count > 0 Then
            If Me.m_ListView.Items.Count > lItemIndex Then
                Me.m_ListView.Items(lItemIndex).Selected = True
            Else
                Me.m_ListView.Items(Me.m_ListView.Items.Count - 1).Selected = True
            End If
        End If
    End Sub
    Public Sub RemoveAllRows()
        ' Keeps the columns and their widths; only the rows go.
        Me.m_ListView.Items.Clear()
    End Sub
    Public Sub Clear()
        ' ListView.Clear drops columns as well as rows, so the width list is emptied too, keeping
        ' it aligned with Columns.
        Me.m_ListView.Clear()
        m_WidthPerCento.Clear()
    End Sub
    Private Sub m_ListView_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles m_ListView.AfterLabelEdit
        ' The ListView is passed on as sender, so handlers see the control, not this wrapper.
        RaiseEvent AfterLabelEdit(sender, e)
    End Sub

    Private Sub m_ListView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ListView.DoubleClick
        RaiseEvent DoubleClick()
    End Sub
    Public Event AfterLabelEdit(ByVal sender As Object, ByVal e As LabelEditEventArgs)

    Private Sub m_ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles m_ListView.ItemSelectionChanged
        ' ChangedItem is raised only when an item becomes selected; a deselection raises nothing,
        ' so moving from one row to another produces a single event.
        If e.IsSelected Then
            RaiseEvent ChangedItem()
        Else
            If Me.TotalRow = 1 Then
                'altrimenti stacca l'evento anche quando vado sull'unicio elemento
            End If
        End If
    End Sub

    Private Sub m_ListView_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles m_ListView.Resize
        Dim i As Integer
        ' Each percentage column is recomputed from the new width, e.g. 30 percent of 600 pixels
        ' gives 180. The loop stops at the first automatic column, so columns after it keep their
        ' widths even if they have percentages.
        For i = 0 To m_ListView.Columns.Count - 1
            Dim cl As ColumnHeader = m_ListView.Columns(i)
            'per escludere -2 (ottimizzazione automatica)
            If m_WidthPerCento(i) < 0 Then
                Exit For
            End If
            cl.Width = (m_ListView.Width * m_WidthPerCento(i)) \ 100
        Next
    End Sub


End Class
