''' <summary>
''' Class for manage prints
''' </summary>
Public Class FPrintPrototype


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' These captions are set after InitializeComponent, so the resource strings replace
        ' whatever the designer put in the labels.
        Label2.Text = CWelneRelGlobal.ResourcesString(680)
        Label4.Text = CWelneRelGlobal.ResourcesString(681)
    End Sub
    ''' <summary>
    ''' HeaderDoc takes its layout, fill and frame from the panel, and one style per child control
    ''' is appended to the caller's FieldHeaderDoc list in the panel's control order.
    ''' </summary>
    Public Sub CreateHeaderDoc(ByVal HeaderDoc As CCellStyle, ByVal FieldHeaderDoc As List(Of CCellStyle))
        SetCellProperty(HeaderDoc, panHeaderDoc)

        HeaderDoc.Size = panHeaderDoc.Size
        HeaderDoc.FillColor = panHeaderDoc.BackColor
        ' The frame reuses the panel's ForeColor, and its width comes from the panel's Tag, which
        ' must convert to Integer.
        HeaderDoc.FrameColor = panHeaderDoc.ForeColor
        HeaderDoc.FrameSize = CType(panHeaderDoc.Tag, Integer)
        HeaderDoc.DrawCellFrame = CCellStyle.CellFrameMode.All

        Dim lCcontrol As Control
        Dim lCCellStyle As CCellStyle
        For Each lCcontrol In panHeaderDoc.Controls
            lCCellStyle = New CCellStyle

            SetCellProperty(lCCellStyle, lCcontrol)
            ' This overrides the All frame that SetCellProperty gives labels, so header fields are
            ' drawn without borders.
            lCCellStyle.DrawCellFrame = CCellStyle.CellFrameMode.None
            FieldHeaderDoc.Add(lCCellStyle)
        Next

    End Sub


    ''' <summary>
    ''' Appends five styles in fixed order: table title, two identical column titles from the same
    ''' label, parameter name, then parameter value.
    ''' </summary>
    Public Sub CreateTableStyle(ByVal TableStyle As List(Of CCellStyle))

        Dim lCCellStyle As New CCellStyle
        SetCellProperty(lCCellStyle, lblTitoloTabella)
        TableStyle.Add(lCCellStyle)

        For lInd As Integer = 0 To 1
            lCCellStyle = New CCellStyle
            SetCellProperty(lCCellStyle, lblTitoloColonna)
            TableStyle.Add(lCCellStyle)
        Next

        lCCellStyle = New CCellStyle
        SetCellProperty(lCCellStyle, lblNomeParametro)
        TableStyle.Add(lCCellStyle)
        lCCellStyle = New CCellStyle
        SetCellProperty(lCCellStyle, lblValoreParametro)
        TableStyle.Add(lCCellStyle)

    End Sub

    Private Sub SetCellProperty(ByVal c As CCellStyle, ByVal ctrl As Control)
        c.Point = ctrl.Location
        c.Size = ctrl.Size
        c.FillColor = ctrl.BackColor
        c.FontName = ctrl.Font.Name
        c.FontSize = ctrl.Font.Size
        c.FontStyle = ctrl.Font.Style
        c.FontColor = ctrl.ForeColor
        c.Tag = ctrl.Tag
        ' The full type name must match exactly, so a class derived from Label gets no text,
        ' alignment or frame and keeps CCellStyle's own defaults.
        If ctrl.GetType.FullName = "System.Windows.Forms.Label" Then
            Dim llbl As Label
            llbl = CType(ctrl, Label)
            c.TextAlign = llbl.TextAlign
            c.MultiLine = True
            c.Trimming = StringTrimming.None

            c.Text = ctrl.Text

            c.DrawCellFrame = CCellStyle.CellFrameMode.All
        End If

    End Sub

End Class
