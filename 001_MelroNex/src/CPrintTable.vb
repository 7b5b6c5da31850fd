' Lays out a list of tables of styled cells across printed pages, with an optional image band, a
' document header, page numbers and a footnote. CreateDocument hands in the styles and values.
' PrintDocument and PreviewDocument first run a layout without drawing to count pages, and the
' PrintPage handler then lays out each page through EseguiStampa. Fields carry position between
' pages: m_CurrentPage, m_StartTable and m_StartRecord say where the next page resumes, and
' m_PrintPoint moves down as bands are placed. Counting and drawing share one path and differ only
' in whether anything is drawn, so both advance by the same amounts.
Option Explicit On

Partial Public Class CPrintTable

#Region "Enum"

    ''' <summary>
    ''' Order in which data values fill a row of side-by-side blocks; DrawDettaglioDocumento reads
    ''' it from m_drm.DataFillMode.
    ''' </summary>
    Enum DataProgressMode

        ''' <summary>
        ''' Rows filled horizontally
        ''' </summary>
        ''' <remarks></remarks>
        Horizontal

        ''' <summary>
        ''' Rows filled vertically
        ''' </summary>
        ''' <remarks></remarks>
        Vertical
        
    End Enum

#End Region

#Region "Constants"

    Private Const HeightSheetHeader As Integer = 157
    Private Const HeightFootNote As Integer = 30
    Private Const HeightPageNumber As Integer = 20

#End Region

#Region "Private Variables"

    'Print variables
    Private WithEvents m_PrintPreviewDialog As PrintPreviewDialog
    Private WithEvents m_PrintDialogue As PrintDialog
    Private WithEvents m_PrintDocument As Printing.PrintDocument
    Private WithEvents m_PageSetup As PageSetupDialog
    'Rectangle preset rects 
    Private m_RectSheetHeader As Rectangle
    Private m_RectFootNote As Rectangle
    Private m_RectPageNumber As Rectangle
    Private m_PrintAreaNoMargini As Size
    Private m_StartPrintPoint As Point
    ''' <summary>
    ''' Running top-left of the next band on the page, reset to m_StartPrintPoint at the start of
    ''' each page.
    ''' </summary>
    Private m_PrintPoint As Point
    'Stile e Testi stampabili
    Private m_HeaderDoc As CCellStyle
    Private m_FieldHeaderDoc As List(Of CCellStyle)
    ''' <summary>
    ''' Per table: index 0 styles the title, 1..Columns style the column headers, and
    ''' Columns+1..2*Columns style the data cells.
    ''' </summary>
    Private m_GridTableStyle As List(Of List(Of CCellStyle))
    ''' <summary>
    ''' Per table: index 0 is the title, 1..Columns are the header texts, and the rest are the data
    ''' values in fill order.
    ''' </summary>
    Private m_TableDataValue As List(Of List(Of String))

    ''' <summary>
    ''' Where the next page resumes: the table index (-1 for the first table) and the index of its
    ''' next data value (-1 to start that table's data from the beginning).
    ''' </summary>
    Private m_StartTable As Integer
    Private m_StartRecord As Integer

    ''' <summary>
    ''' Pages laid out so far; before EseguiStampa increments it, it serves as the 0-based index
    ''' compared with m_StartPage and m_EndPage.
    ''' </summary>
    Private m_TotalPageDoc As Integer
    Private m_CurrentPage As Integer
    Private m_StartPage As Integer
    Private m_EndPage As Integer

    Private m_drm As CDataRowManager


    Private m_PathImageHeader As String

    Private m_EnableHeader As Boolean
    Private m_EnablePageNumber As Boolean
    Private m_EnableFootNote As Boolean
    Private m_TestoFootNotePrimaRiga As String
    Private m_TestoFootNoteSecondaRiga As String

    Private m_DrawPageAndMarginLimit As Boolean

#End Region

#Region "Properties"

    '=========================================================================================
    ' Properties
    '=========================================================================================

    Public Property PathImageHeader() As String
        Get
            Return m_PathImageHeader
        End Get
        Set(ByVal value As String)
            m_PathImageHeader = value
        End Set
    End Property

    Public Property EnableHeader() As Boolean
        Get
            Return m_EnableHeader
        End Get
        Set(ByVal value As Boolean)
            m_EnableHeader = value
        End Set
    End Property

    Public Property EnablePageNumber() As Boolean
        Get
            Return m_EnablePageNumber
        End Get
        Set(ByVal value As Boolean)
            m_EnablePageNumber = value
        End Set
    End Property

    Public Property EnableFootNote() As Boolean
        Get
            Return m_EnableFootNote
        End Get
        Set(ByVal value As Boolean)
            m_EnableFootNote = value
        End Set
    End Property

    Public Property TestoFootNotePrimaRiga() As String
        Get
            Return m_TestoFootNotePrimaRiga
        End Get
        Set(ByVal value As String)
            m_TestoFootNotePrimaRiga = value
        End Set
    End Property

    Public Property TestoFootNoteSecondaRiga() As String
        Get
            Return m_TestoFootNoteSecondaRiga
        End Get
        Set(ByVal value As String)
            m_TestoFootNoteSecondaRiga = value
        End Set
    End Property

    Public Property DrawPageAndMarginLimit() As Boolean
        Get
            Return m_DrawPageAndMarginLimit
        End Get
        Set(ByVal value As Boolean)
            m_DrawPageAndMarginLimit = value
        End Set
    End Property

#End Region

#Region "Public Routine"

    ''' <summary>
    ''' Keeps references to the given lists, and printing sets Size and Point on the style objects
    ''' in them, so the caller's styles change. The table layout manager takes its width from
    ''' HeaderDoc. Print and preview read these fields, so this call comes first.
    ''' </summary>
    Public Sub CreateDocument(ByVal HeaderDoc As CCellStyle, _
                              ByVal FieldHeaderDoc As List(Of CCellStyle), _
                              ByVal GridTableStyle As List(Of List(Of CCellStyle)), _
                              ByVal TableDataValue As List(Of List(Of String)))

        m_HeaderDoc = HeaderDoc
        m_FieldHeaderDoc = FieldHeaderDoc
        m_GridTableStyle = GridTableStyle
        m_TableDataValue = TableDataValue
        m_drm = New CDataRowManager(HeaderDoc.Size.Width)


    End Sub

    Public Sub PrintDocument()

        Dim dr As DialogResult

        ' The page count from a layout without drawing sets the dialog's default range and the
        ' total shown in page numbers.
        m_TotalPageDoc = GetTotalPage()

        m_PrintDialogue.AllowSomePages = True
        m_PrintDialogue.PrinterSettings.FromPage = 1
        m_PrintDialogue.PrinterSettings.ToPage = m_TotalPageDoc

        dr = m_PrintDialogue.ShowDialog
        If dr <> DialogResult.OK Then Exit Sub

        ' Dialog pages are 1-based and become 0-based indexes: pages 3 to 5 give m_StartPage 2 and
        ' m_EndPage 4.
        If m_PrintDialogue.PrinterSettings.PrintRange = Printing.PrintRange.AllPages Then
            m_StartPage = 0
            m_EndPage = m_TotalPageDoc - 1
        End If

        If m_PrintDialogue.PrinterSettings.PrintRange = Printing.PrintRange.SomePages Then
            m_StartPage = m_PrintDialogue.PrinterSettings.FromPage - 1
            m_EndPage = m_PrintDialogue.PrinterSettings.ToPage - 1
        End If

        m_PrintDocument.Print()


    End Sub

    Public Sub PreviewDocument()

        m_TotalPageDoc = GetTotalPage()
        ' The preview shows every page, whatever range an earlier print chose.
        m_StartPage = 0
        m_EndPage = m_TotalPageDoc - 1
        m_PrintPreviewDialog.PrintPreviewControl.Zoom = 1
        m_PrintPreviewDialog.ShowDialog()

    End Sub

    Public Sub ImpostaPagina()

        ' The dialog edits the document's own DefaultPageSettings object, so changes confirmed
        ' with OK apply to later counts and prints.
        m_PageSetup.PageSettings = m_PrintDocument.DefaultPageSettings
        If m_PageSetup.ShowDialog() = DialogResult.OK Then

        End If

    End Sub

#End Region

#Region "Private Shared Routine"

    '=========================================================================================
    ' Private Shared Routine
    '=========================================================================================
    Private Function EseguiStampa(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        ' Lays out one page and returns whether more pages follow. When e is Nothing, as in
        ' GetTotalPage, or the page lies outside the chosen range, bDraw is false and positions
        ' still advance without drawing.
        Dim MorePages As Boolean = False

        Dim bDraw As Boolean

        ' m_CurrentPage is read before it is incremented, so here it is the 0-based index of the
        ' page being laid out.
        bDraw = (Not IsNothing(e)) And (m_CurrentPage >= m_StartPage) And (m_CurrentPage <= m_EndPage)

        ' Outlines for checking the layout: blue around the printable area, with width and height
        ' swapped in landscape, and red around the area inside the margins, starting from the
        ' first print line.
        If (bDraw And m_DrawPageAndMarginLimit) Then
            Dim cs As CCellStyle

            cs = New CCellStyle

            cs.FrameColor = Color.Blue
            cs.FillColor = Color.Empty

            If m_PrintDocument.DefaultPageSettings.Landscape Then
                cs.Size = New Size(m_PrintDocument.DefaultPageSettings.PrintableArea.Height, m_PrintDocument.DefaultPageSettings.PrintableArea.Width)
            Else
                cs.Size = New Size(m_PrintDocument.DefaultPageSettings.PrintableArea.Width, m_PrintDocument.DefaultPageSettings.PrintableArea.Height)
            End If
            cs.Point = New Point(0, 0)

            cs.Draw(e.Graphics, "")

            cs.FrameColor = Color.Red
            cs.FillColor = Color.Empty
            cs.Size = m_PrintAreaNoMargini
            cs.Point = New Point(m_PrintDocument.DefaultPageSettings.Margins.Left, m_StartPrintPoint.Y)
            cs.Draw(e.Graphics, "")
        End If

        m_PrintPoint = m_StartPrintPoint

        ' From here m_CurrentPage is 1-based: page 1 gets the document header, and DrawPageNumber
        ' prints this value.
        m_CurrentPage += 1

        DrawIntestazioneFoglio(bDraw, e)

        If m_CurrentPage = 1 Then
            DrawIntestazioneDocumento(bDraw, e)
            ' The header's height is taken from the first page's space for tables.
            MorePages = DrawDettaglioDocumento(m_PrintAreaNoMargini.Height - m_HeaderDoc.Size.Height, bDraw, e)
        Else
            MorePages = DrawDettaglioDocumento(m_PrintAreaNoMargini.Height, bDraw, e)
        End If

        DrawPageNumber(bDraw, e)
        DrawFootNote(bDraw, e)

        Return MorePages

    End Function

    ''' <summary>
    ''' Draws the image file at its own size, clipped to m_RectSheetHeader. The rectangle is shrunk
    ''' to the image, and the shrink stays in the field for later pages. The file is opened again on
    ''' every drawn page.
    ''' </summary>
    Private Sub DrawIntestazioneFoglio(ByVal bDraw As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        If Not m_EnableHeader Then
            Exit Sub
        End If

        If m_PathImageHeader <> "" Then
            If bDraw Then

                Dim iSheetHeader As Image = Image.FromFile(m_PathImageHeader)

                If m_RectSheetHeader.Width > iSheetHeader.Width Then
                    m_RectSheetHeader.Width = iSheetHeader.Width
                End If

                If m_RectSheetHeader.Height > iSheetHeader.Height Then
                    m_RectSheetHeader.Height = iSheetHeader.Height
                End If

                e.Graphics.DrawImageUnscaledAndClipped(iSheetHeader, m_RectSheetHeader)


            End If
        End If


    End Sub

    ''' <summary>
    ''' Each field header cell is placed with its own Point taken as an offset from the print point.
    ''' Y advances by the header height even when nothing is drawn, so counting and printing agree.
    ''' </summary>
    Private Sub DrawIntestazioneDocumento(ByVal bDraw As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim CS As CCellStyle

        If bDraw Then
            m_HeaderDoc.Draw(e.Graphics, m_PrintPoint)

            For Each CS In m_FieldHeaderDoc
                CS.Draw(e.Graphics, m_PrintPoint + New Size(CS.Point))
            Next
        End If

        m_PrintPoint.Y += m_HeaderDoc.Size.Height

    End Sub

    Private Sub DrawFootNote(ByVal bDraw As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        If (bDraw And m_EnableFootNote) Then
            Dim fn As CCellStyle

            fn = New CCellStyle
            fn.FontSize = 5
            fn.TextAlign = ContentAlignment.MiddleCenter
            fn.MultiLine = True
            fn.DrawCellFrame = CCellStyle.CellFrameMode.UpFrame


            fn.Point = m_RectFootNote.Location
            fn.Size = m_RectFootNote.Size

            ' The two lines are joined with CRLF, which DrawCell splits into two centred lines of
            ' 5-point text under a top rule.
            fn.Draw(e.Graphics, m_TestoFootNotePrimaRiga & vbCrLf & m_TestoFootNoteSecondaRiga)

        End If

    End Sub

    Private Sub DrawPageNumber(ByVal bDraw As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        If (bDraw And m_EnablePageNumber) Then
            Dim pg As CCellStyle

            pg = New CCellStyle
            pg.FontSize = 8
            pg.FontStyle = FontStyle.Bold
            pg.TextAlign = ContentAlignment.MiddleCenter
            pg.MultiLine = False
            pg.DrawCellFrame = CCellStyle.CellFrameMode.None

            pg.Point = m_RectPageNumber.Location
            pg.Size = m_RectPageNumber.Size

            ' Prints as current/total, e.g. 3/12, with the total taken from the latest page count.
            pg.Draw(e.Graphics, m_CurrentPage.ToString & "/" & m_TotalPageDoc.ToString)

        End If


    End Sub

    ''' <summary>
    ''' Lays out tables from m_StartTable on, using VPrintArea as the height left. Returns True when
    ''' the page is full, after saving where to resume, and False once every table is done.
    ''' </summary>
    Private Function DrawDettaglioDocumento(ByVal VPrintArea As Integer, ByVal bDraw As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim bMorePages As Boolean = False
        Dim cs As CCellStyle
        Dim GridTableStyle As List(Of CCellStyle)
        Dim i, j, NumRowsPerPage, TotRows, RecordStampati As Integer
        Dim idxT, idxLV, idxL As Integer

        If m_StartTable = -1 Then
            idxT = 0
        Else
            idxT = m_StartTable
        End If

        Do While idxT < m_TableDataValue.Count

            Dim TableDataValue As List(Of String)

            TableDataValue = m_TableDataValue(idxT)
            GridTableStyle = m_GridTableStyle(idxT)

            m_drm.SetNewTableStyle(GridTableStyle)

            'Verifico che ci sia spazio almeno per una riga dettaglio
            If VPrintArea - (m_drm.HeightRowTitleTable + m_drm.HeightRowTitleColumn + m_drm.HeightRowData) < 0 Then
                ' Not even the title, the headers and one data row fit, so the table restarts on
                ' the next page with its title and headers.
                m_StartTable = idxT
                m_StartRecord = -1
                Return True
            End If


            'Titolo Tabella
            cs = GridTableStyle(0)
            ' The title spans the full table width; its stored Size is changed in place.
            cs.Size = New Size(m_drm.WidthTable, cs.Size.Height)
            If bDraw Then cs.Draw(e.Graphics, m_PrintPoint, TableDataValue(0))

            'Dico: titolo stampato
            VPrintArea -= m_drm.HeightRowTitleTable

            'Sposto il punto di visualizzazione nella posizione delle colonne
            m_PrintPoint.Y += m_drm.HeightRowTitleTable

            'Ciclo la stampa delle testate dei campi (multicolonna)
            'Ciclo la stampa per multicolonna delle intestazioni
            For idxLV = 1 To m_drm.MultiColumns
                'ognuna delle intestazioni di colonna (singola colonna)
                For idxL = 1 To m_drm.Columns
                    ' Headers repeat in each of the MultiColumns side-by-side blocks, at offsets
                    ' given by m_drm.LeftPosCell.
                    cs = GridTableStyle(idxL)
                    cs.Size = New Size(m_drm.WidthCell(idxL), cs.Size.Height)
                    cs.Point = New Point(m_PrintPoint.X + m_drm.LeftPosCell(idxL, idxLV), m_PrintPoint.Y)
                    If bDraw Then cs.Draw(e.Graphics, TableDataValue(idxL))
                Next
            Next

            VPrintArea -= m_drm.HeightRowTitleColumn
            m_PrintPoint.Y += m_drm.HeightRowTitleColumn

            'Calcolo quanti record stampabili in pagina
            If m_StartRecord = -1 Then m_StartRecord = m_drm.Columns + 1
            ' The first data value follows the title and the header texts (index 4 with 3
            ' columns), so TotRows counts the values still to print.
            TotRows = TableDataValue.Count - m_StartRecord
            ' Ceiling of remaining values over values per row. For example, 20 values with 3
            ' columns and 2 blocks give 20\6=3, and the remainder makes it 4 rows. With no data
            ' values it is 0: the fit test is skipped and one row of empty cells is drawn.
            NumRowsPerPage = TotRows \ (m_drm.MultiColumns * m_drm.Columns)
            If TotRows Mod (m_drm.MultiColumns * m_drm.Columns) <> 0 Then NumRowsPerPage += 1

            'riscalo il calcolo se spazio insufficente 
            If NumRowsPerPage > 0 AndAlso m_drm.HeightRowData > (VPrintArea \ NumRowsPerPage) Then
                ' Fewer rows fit than are needed, so as many whole rows as the height allows print
                ' here and the rest continue on a later page. With 500 units left, rows 20 high
                ' and 40 rows needed, 500\40 = 12 < 20, so 25 rows print here.
                NumRowsPerPage = VPrintArea \ m_drm.HeightRowData
                bMorePages = True
            End If

            ' Values per block: in Vertical mode a block holds whole columns of the page,
            ' NumRowsPerPage × Columns values; in Horizontal mode each block holds just one row's
            ' Columns values.
            RecordStampati = NumRowsPerPage * m_drm.Columns
            If m_drm.DataFillMode = DataProgressMode.Horizontal Then RecordStampati = m_drm.Columns

            i = m_StartRecord
            Do
                'ciclo lo scorrimento per multicolonna
                For idxLV = 1 To m_drm.MultiColumns
                    ' Every block after the first starts RecordStampati values after the
                    ' previous one.
                    If idxLV <> 1 Then
                        i += RecordStampati
                    End If

                    For j = 1 To m_drm.Columns
                        cs = GridTableStyle(j + m_drm.Columns)
                        cs.Size = New Size(m_drm.WidthCell(j), cs.Size.Height)
                        cs.Point = New Point(m_PrintPoint.X + m_drm.LeftPosCell(j, idxLV), m_PrintPoint.Y)
                        If bDraw Then
                            ' Cells past the end of the values are drawn empty, so the grid stays
                            ' whole.
                            If i + j - 1 < TableDataValue.Count Then
                                cs.Draw(e.Graphics, TableDataValue(i + j - 1))
                            Else
                                cs.Draw(e.Graphics, "")
                            End If
                        End If
                    Next
                Next

                VPrintArea -= m_drm.HeightRowData
                m_PrintPoint.Y += m_drm.HeightRowData

                NumRowsPerPage -= 1
                ' Moves i to the next row's first block. Vertical, 3 columns, 2 blocks, 4 rows:
                ' RecordStampati is 12, the second block starts at i+12, and going back 9 lands on
                ' i+3. After the last row, adding 3 gives start+24, the first value not yet
                ' printed. Horizontal adds 3 per block and per row, so the rows start at start,
                ' start+6, start+12 and fill across.
                If m_drm.DataFillMode = DataProgressMode.Vertical Then
                    If NumRowsPerPage > 0 Then
                        i -= ((RecordStampati * (m_drm.MultiColumns - 1)) - m_drm.Columns)
                    Else
                        i += m_drm.Columns
                    End If
                Else
                    i += RecordStampati

                End If

            Loop Until NumRowsPerPage <= 0

            'Chiudo la tabella
            cs = cs.Clone
            ' A clone of the last data style draws a top-only line across the full width, closing
            ' the table without changing the shared style.
            cs.DrawCellFrame = CCellStyle.CellFrameMode.UpFrame
            cs.Size = New Size(m_drm.WidthTable, cs.Size.Height)
            cs.FillColor = Color.Empty
            If bDraw Then cs.Draw(e.Graphics, m_PrintPoint, "")

            If bMorePages Then
                ' i already points at the next unprinted value, so the next page resumes this
                ' table there, with title and headers drawn again.
                m_StartTable = idxT
                m_StartRecord = i

                Return True

            Else
                ' One data-row height is left empty before the next table.
                VPrintArea -= m_drm.HeightRowData
                m_PrintPoint.Y += m_drm.HeightRowData

                idxT += 1
                m_StartRecord = -1
            End If

        Loop

        Return False

    End Function

    ''' <summary>
    ''' Counts pages by laying out the whole document without drawing until EseguiStampa reports no
    ''' more; m_CurrentPage then holds the number of pages laid out.
    ''' </summary>
    Private Function GetTotalPage() As Integer

        PreparaNuovaStampa()

        Dim bMorePage As Boolean = False

        Do
            bMorePage = EseguiStampa(Nothing, Nothing)
        Loop Until Not bMorePage

        Return m_CurrentPage

    End Function

#End Region

#Region "Private Event Routine"

    '=========================================================================================
    ' Private Event Routine
    '=========================================================================================
    Private Sub Document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        ' Pages before the chosen range are laid out on the same sheet without drawing, and the last
        ' sheet is the range's last page, so only the chosen pages come out.
        Do
            e.HasMorePages = EseguiStampa(sender, e)
        Loop While e.HasMorePages AndAlso m_CurrentPage <= m_StartPage
        ' After the sheet whose page index is m_EndPage, HasMorePages goes false: for pages 3 to
        ' 5, the last sheet ends with m_CurrentPage 5, which is past 4.
        e.HasMorePages = e.HasMorePages AndAlso m_CurrentPage <= m_EndPage
    End Sub

    Private Sub Document_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles m_PrintDocument.BeginPrint
        ' Runs the same preparation as GetTotalPage before any page of a print or preview is laid
        ' out.
        PreparaNuovaStampa()
    End Sub

#End Region


End Class
