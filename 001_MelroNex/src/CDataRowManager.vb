Imports System.Collections.Generic

''' <summary>
''' Holds the geometry of one printed table, taken from a list of cell styles and from the total
''' table width.
''' </summary>
Friend Class CDataRowManager
    Private Const ColumnsSeparatorWidth As Integer = 8     '   + Separatore
    Private m_HeightRowTitleTable As Integer = 0          '   H first row, of first column
    Private m_HeightRowTitleColumn As Integer = 0         '   H first line, of all columns
    Private m_HeightRowData As Integer = 0                '   H all the rows of the 
    Private m_WidthTable As Integer    '   Table Width (standard) of the body foglio
    Private m_MultiColumns As Integer    '   multicolumn suffix (Numcols x columns a multicolonna sx in dx)
    Private m_Columns As Integer      '   number columns before suffix (Numcols x columns)
    Private m_DataFillMode As CPrintTable.DataProgressMode   '   Data fill mode (horizontal / vertical)

    Public Sub New(ByVal WidthTable As Integer)
        m_WidthTable = WidthTable
        m_MultiColumns = 1
        m_Columns = 1
        m_DataFillMode = CPrintTable.DataProgressMode.Horizontal
    End Sub

    '----------------------------------------------------------------------
    '   Nuovo Stile
    '----------------------------------------------------------------------
    Public Sub SetNewTableStyle(ByVal TableStyle As List(Of CCellStyle))
        ' Style layout: index 0 is the table title, the next m_Columns entries are the column
        ' titles, the following ones are the data cells.
        m_HeightRowTitleTable = TableStyle(0).Size.Height
        m_HeightRowTitleColumn = TableStyle(1).Size.Height
        ' For example, 7 styles give (7 - 1) \ 2 = 3 columns. At least 3 styles are needed, or
        ' an index below goes out of range.
        m_Columns = (TableStyle.Count - 1) \ 2    '   Numero colonne per blocco
        If Not IsNothing(TableStyle(0).Tag) Then
            Dim strTag As String = CType(TableStyle(0).Tag, String)

            '   multicolumn suffix
            m_MultiColumns = 1
            ' Only the single character after the 13-character key "Multicolumns=" is read, so
            ' 1 to 9 blocks. A non-digit there throws on the conversion.
            Dim iPos As Integer = strTag.IndexOf("Multicolumns=", 0)
            If iPos >= 0 Then
                ' When Tag is Nothing, both the block count and the fill mode keep their
                ' previous values.
                m_MultiColumns = CType(strTag.Substring(iPos + 13, 1), Integer)
            End If

            m_DataFillMode = CPrintTable.DataProgressMode.Horizontal
            ' Any occurrence of "Vertical" anywhere in the tag switches the fill mode.
            Dim iPosD As Integer = strTag.IndexOf("Vertical", 0)
            If iPosD >= 0 Then
                m_DataFillMode = CPrintTable.DataProgressMode.Vertical
            End If
        End If
        ' This is the first data-cell style, just after the column titles. With 3 columns it
        ' is index 4.
        m_HeightRowData = TableStyle(m_Columns + 1).Size.Height
    End Sub

    '   H first row, of first column
    Public ReadOnly Property HeightRowTitleTable() As Integer
        Get
            Return m_HeightRowTitleTable
        End Get
    End Property

    '   H first line, of all columns
    Public ReadOnly Property HeightRowTitleColumn() As Integer
        Get
            Return m_HeightRowTitleColumn
        End Get
    End Property

    '   H all the rows of the 
    Public ReadOnly Property HeightRowData() As Integer
        Get
            Return m_HeightRowData
        End Get
    End Property

    '   Table Width (standard) of the body foglio
    Public ReadOnly Property WidthTable() As Integer
        Get
            Return m_WidthTable
        End Get
    End Property

    '   multicolumn suffix (Numcols x columns a multicolonna sx in dx)
    Public ReadOnly Property MultiColumns() As Integer
        Get
            Return m_MultiColumns
        End Get
    End Property

    '   number columns before suffix (Numcols x columns)
    Public ReadOnly Property Columns() As Integer
        Get
            Return m_Columns
        End Get
    End Property

    '   Data fill mode (horizontal / vertical)
    Public ReadOnly Property DataFillMode() As CPrintTable.DataProgressMode
        Get
            Return m_DataFillMode
        End Get
    End Property

    '----------------------------------------------------------------------
    '   Larghezza cella
    '----------------------------------------------------------------------
    Public ReadOnly Property WidthCell(ByVal Column As Integer) As Integer
        Get
            ' Width of one block is the table width minus the separators between blocks.
            ' Example: width 1000 with 3 blocks gives (1000 - 16) \ 3 = 328.
            Dim WCell As Integer = (m_WidthTable - (ColumnsSeparatorWidth * (m_MultiColumns - 1))) \ m_MultiColumns
            ' Columns are 1-based. The last column absorbs the rounding remainder: with 3
            ' columns it gets 328 - 109 * 2 = 110, so the block is filled exactly.
            If Column = m_Columns Then Return WCell - (WCell \ m_Columns) * (m_Columns - 1)

            Return WCell \ m_Columns
        End Get
    End Property

    '----------------------------------------------------------------------
    '   Calcolo dell'offset sx del multicolumn
    '----------------------------------------------------------------------
    Public Function LeftPosCell(ByVal Column As Integer, ByVal MultiColumns As Integer) As Integer
        Dim multicolumnOffset As Integer
        Dim WCell As Integer = (m_WidthTable - (ColumnsSeparatorWidth * (m_MultiColumns - 1))) \ m_MultiColumns
        ' Each earlier block adds its width plus one separator. With the numbers above, block
        ' 2 starts at 336.
        multicolumnOffset = (WCell + ColumnsSeparatorWidth) * (MultiColumns - 1)
        ' Column 3 of block 2 starts at 336 + 109 * 2 = 554.
        Dim iLeftPos As Integer = multicolumnOffset + ((WCell \ m_Columns) * (Column - 1))
        Return iLeftPos
    End Function
End Class
