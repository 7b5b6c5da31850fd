Option Explicit On

Partial Public Class CPrintTable

    Public Sub New()
        m_PrintDocument = New Printing.PrintDocument
        ' Half-inch margins leave room for the 7.08 inch wide document header and tables on A4 and
        ' Letter paper.
        m_PrintDocument.DefaultPageSettings.Margins = New Printing.Margins(50, 50, 50, 50)
        m_PrintDialogue = New PrintDialog
        m_PrintDialogue.Document = m_PrintDocument
        m_PrintPreviewDialog = New PrintPreviewDialog
        m_PrintPreviewDialog.Document = m_PrintDocument
        m_PageSetup = New PageSetupDialog
        m_PageSetup.Document = m_PrintDocument
        ' Every page is drawn until PrintDocument narrows the range from the dialog.
        m_StartPage = 0
        m_EndPage = Integer.MaxValue
    End Sub

    ''' <summary>
    ''' Resets the layout to the first table and computes the page bands from the document's page
    ''' settings: the sheet header on top, then page number and foot notes at the bottom, each only
    ''' when enabled. The page range (m_StartPage/m_EndPage) is left as it is.
    ''' </summary>
    Private Sub PreparaNuovaStampa()
        m_StartTable = -1
        m_StartRecord = -1
        m_CurrentPage = 0

        With m_PrintDocument.DefaultPageSettings
            Dim width As Integer = .Bounds.Width - .Margins.Left - .Margins.Right
            Dim top As Integer = .Margins.Top
            Dim bottom As Integer = .Bounds.Height - .Margins.Bottom

            m_RectSheetHeader = New Rectangle(.Margins.Left, top, width, HeightSheetHeader)
            If m_EnableHeader Then top += HeightSheetHeader

            m_RectFootNote = New Rectangle(.Margins.Left, bottom - HeightFootNote, width, HeightFootNote)
            If m_EnableFootNote Then bottom -= HeightFootNote

            m_RectPageNumber = New Rectangle(.Margins.Left, bottom - HeightPageNumber, width, HeightPageNumber)
            If m_EnablePageNumber Then bottom -= HeightPageNumber

            m_StartPrintPoint = New Point(.Margins.Left, top)
            m_PrintAreaNoMargini = New Size(width, bottom - top)
        End With
    End Sub

End Class
