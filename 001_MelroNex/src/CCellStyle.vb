' Holds the look of one rectangular table cell (position, size, frame, fill, font and text
' alignment) and draws it onto a Graphics. Every Draw overload ends in DrawCell. DrawCell clones
' the style and lets ParsingText apply settings written in a '#...#' prefix of the text to that
' clone only. It then fills the cell, draws the chosen sides and lays out the text word by word.
' Alignment, wrapping and trimming live in one StringFormat that TextAlign, MultiLine and Trimming
' read and write, and Clone gives each copy its own StringFormat.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D


Public Class CCellStyle
Implements ICloneable

#Region "Private Property"

    Private m_Point As New Point
    Private m_Size As New Size

    ''' <summary>
    ''' Frame defaults to one-unit black lines; FrameSize also sets how far DrawCell insets the text
    ''' area once it reaches 2.
    ''' </summary>
    Private m_FrameColor As Color = Color.Black
    Private m_FrameSize As Integer = 1
    ''' <summary>
    ''' Color.Empty is fully transparent, so by default the fill leaves the background showing.
    ''' </summary>
    Private m_FillColor As Color = Color.Empty

    ''' <summary>
    ''' Flags telling which sides get a line; the default All draws all four sides.
    ''' </summary>
    Private m_DrawCellFrame As CCellStyle.CellFrameMode = CCellStyle.CellFrameMode.All

    Private m_FontName As String = System.Drawing.FontFamily.GenericSansSerif.Name
    Private m_FontSize As Single = 10
    Private m_FontStyle As FontStyle = FontStyle.Regular
    Private m_FontColor As Color = Color.Black

    ''' <summary>
    ''' One StringFormat backs TextAlign, MultiLine and Trimming; DrawCell places text by its
    ''' Alignment and LineAlignment.
    ''' </summary>
    Private m_TextFormat As New System.Drawing.StringFormat
    Private m_Text As String = ""

    Private m_Tag As Object

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Writes Near to both alignments of the fresh StringFormat, so a new style starts top-left.
    ''' </summary>
    Public Sub New()
        TextAlign = ContentAlignment.TopLeft
    End Sub

#End Region

#Region "Properties"

    Public Property Point() As Point
        Get
            Return m_Point
        End Get
        Set(ByVal Value As Point)
            m_Point = Value
        End Set
    End Property

    Public Property Size() As Size
        Get
            Return m_Size
        End Get
        Set(ByVal Value As Size)
            m_Size = Value
        End Set
    End Property


    Public Property FrameColor() As Color
        Get
            Return m_FrameColor
        End Get
        Set(ByVal Value As Color)
            m_FrameColor = Value
        End Set
    End Property

    Public Property FrameSize() As Integer
        Get
            Return m_FrameSize
        End Get
        Set(ByVal Value As Integer)
            m_FrameSize = Value
        End Set
    End Property

    Public Property FillColor() As Color
        Get
            Return m_FillColor
        End Get
        Set(ByVal Value As Color)
            m_FillColor = Value
        End Set
    End Property


    Public Property DrawCellFrame() As CCellStyle.CellFrameMode
        Get
            Return m_DrawCellFrame
        End Get
        Set(ByVal Value As CCellStyle.CellFrameMode)
            m_DrawCellFrame = Value
        End Set
    End Property

    Public Property FontName() As String
        Get
            Return m_FontName
        End Get
        Set(ByVal Value As String)
            m_FontName = Value
        End Set
    End Property


    Public Property FontSize() As Single
        Get
            Return m_FontSize
        End Get
        Set(ByVal Value As Single)
            m_FontSize = Value
        End Set
    End Property

    Public Property FontStyle() As FontStyle
        Get
            Return m_FontStyle
        End Get
        Set(ByVal Value As FontStyle)
            m_FontStyle = Value
        End Set
    End Property

    Public Property FontColor() As Color
        Get
            Return m_FontColor
        End Get
        Set(ByVal Value As Color)
            m_FontColor = Value
        End Set
    End Property

    Public ReadOnly Property TextFormat() As StringFormat
        Get
            Return m_TextFormat
        End Get
    End Property

    ''' <summary>
    ''' The getter picks the left-hand member of the row from LineAlignment, then shifts it one bit
    ''' per column to the right, since ContentAlignment doubles across a row. For Center and Far: y
    ''' = MiddleLeft (16), x = 3, and 16 &lt;&lt; 2 = 64, which is MiddleRight.
    ''' </summary>
    Public Property TextAlign() As ContentAlignment
        Get
            Dim x, y As Integer
            Select Case m_TextFormat.LineAlignment
                Case StringAlignment.Near
                    y = ContentAlignment.TopLeft
                Case StringAlignment.Center
                    y = ContentAlignment.MiddleLeft
                Case StringAlignment.Far
                    y = ContentAlignment.BottomLeft
                Case Else
                    y = 0
            End Select
            Select Case m_TextFormat.Alignment
                Case StringAlignment.Near
                    x = 1
                Case StringAlignment.Center
                    x = 2
                Case StringAlignment.Far
                    x = 3
                Case Else
                    x = 1
            End Select
            Return CType(y << (x - 1), ContentAlignment)
        End Get
        Set(ByVal Value As ContentAlignment)
            ' Row and column are set separately; a value that is none of the nine named alignments
            ' changes neither.
            Select Case Value
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                    m_TextFormat.LineAlignment = StringAlignment.Near
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    m_TextFormat.LineAlignment = StringAlignment.Center
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    m_TextFormat.LineAlignment = StringAlignment.Far
            End Select
            Select Case Value
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft
                    m_TextFormat.Alignment = StringAlignment.Near
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    m_TextFormat.Alignment = StringAlignment.Center
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    m_TextFormat.Alignment = StringAlignment.Far
            End Select
        End Set
    End Property

    Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property

    ''' <summary>
    ''' True exactly when NoWrap is clear; the setter clears or sets only that flag and keeps the
    ''' other format flags.
    ''' </summary>
    Public Property MultiLine() As Boolean
        Get
            Return (m_TextFormat.FormatFlags And StringFormatFlags.NoWrap) <> StringFormatFlags.NoWrap
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                m_TextFormat.FormatFlags = m_TextFormat.FormatFlags And Not StringFormatFlags.NoWrap
            Else
                m_TextFormat.FormatFlags = m_TextFormat.FormatFlags Or StringFormatFlags.NoWrap
            End If
        End Set
    End Property

    Public Property Trimming() As StringTrimming
        Get
            Return m_TextFormat.Trimming
        End Get
        Set(ByVal Value As StringTrimming)
            m_TextFormat.Trimming = Value
        End Set
    End Property

    Public Property Tag() As Object
        Get
            Return m_Tag
        End Get
        Set(ByVal Value As Object)
            m_Tag = Value
        End Set
    End Property

#End Region

#Region "Enumerated"

    ''' <summary>
    ''' Sides combine by Or: UpFrame Or DownFrame = 5 draws only the top and bottom lines, and All
    ''' (15) draws every side.
    ''' </summary>
    <Flags()> _
    Public Enum CellFrameMode
        None = 0
        UpFrame = 1
        LeftFrame = 2
        DownFrame = 4
        RightFrame = 8
        All = 15
    End Enum

#End Region

#Region "Public Routine"

    ''' <summary>
    ''' Overloads without a point draw at Point; those taking a point draw there and leave Point as
    ''' it is.
    ''' </summary>
    Public Sub Draw(ByVal g As Graphics)
        DrawCell(g, m_Point)
    End Sub

    ''' <summary>
    ''' Text passed here is stored in Text and stays after the call, so a later Draw(g) draws it
    ''' again.
    ''' </summary>
    Public Sub Draw(ByVal g As Graphics, ByVal text As String)
        Me.Text = text
        DrawCell(g, m_Point)
    End Sub

    Public Sub Draw(ByVal g As Graphics, ByVal point As Point)
        DrawCell(g, point)
    End Sub

    Public Sub Draw(ByVal g As Graphics, ByVal point As Point, ByVal text As String)
        Me.Text = text
        DrawCell(g, point)
    End Sub

#End Region

#Region "Private Routine"

    ''' <summary>
    ''' Draws at point with the clone's Size: fill first, then each chosen side, then the text.
    ''' </summary>
    Private Sub DrawCell(ByVal g As Graphics, ByVal point As Point)

        Dim pen As Pen, rect As Rectangle, cs As CCellStyle

        'Lavora su un clone, per non modificare dati originali
        cs = CType(Me.Clone, CCellStyle)

        'effettua il parsing del testo e modifica le proprieta del clone
        ParsingText(cs)

        With cs
            ' The pen width follows FrameSize and is centred on the cell edges, so thick frames
            ' reach half outside the rectangle.
            pen = New Pen(.FrameColor, CType(.FrameSize, Single))
            rect = New Rectangle(point, .Size)

            ' Square caps extend each line by half the pen width, so the corners where two sides
            ' meet are filled.
            pen.StartCap = LineCap.Square
            pen.EndCap = LineCap.Square

            g.FillRectangle(New SolidBrush(.FillColor), rect)
            ' Sides are tested one bit at a time and drawn clockwise from the top.
            If (CInt(.DrawCellFrame) And CCellStyle.CellFrameMode.UpFrame) > 0 Then
                g.DrawLine(pen, rect.Left, rect.Top, rect.Right, rect.Top)
            End If
            If (CInt(.DrawCellFrame) And CCellStyle.CellFrameMode.RightFrame) > 0 Then
                g.DrawLine(pen, rect.Right, rect.Top, rect.Right, rect.Bottom)
            End If
            If (CInt(.DrawCellFrame) And CCellStyle.CellFrameMode.DownFrame) > 0 Then
                g.DrawLine(pen, rect.Right, rect.Bottom, rect.Left, rect.Bottom)
            End If
            If (CInt(.DrawCellFrame) And CCellStyle.CellFrameMode.LeftFrame) > 0 Then
                g.DrawLine(pen, rect.Left, rect.Bottom, rect.Left, rect.Top)
            End If

            ' Insets the text area by half the frame on each side so text keeps off the lines.
            ' FrameSize 4 moves it by 2,2 and shrinks it by 4,4. FrameSize 3 moves it by 1,1 and
            ' shrinks it by 3,3, because of integer division.
            If .FrameSize >= 2 Then
                rect.Location += New Size(.FrameSize \ 2, .FrameSize \ 2)
                rect.Size -= New Size(.FrameSize, .FrameSize)
            End If

            ' Mono drops text on a printer page when it is laid out in a rectangle, places and
            ' measures it in points while the page unit is 1/100 inch, and ignores line breaks. So
            ' each line is wrapped at the rectangle's width, aligned in it here and drawn from its
            ' top-left point, measures taken back to page units.
            Dim font As New Font(.FontName, CSng(.FontSize), .FontStyle)
            Dim toPoints As Single = 1
            ' On Mono, with a display page unit and a device above 100 dpi, measures are divided
            ' by 0.72 into page units and positions are multiplied back before drawing; elsewhere
            ' the factor stays 1.
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso g.PageUnit = GraphicsUnit.Display AndAlso g.DpiX > 100 Then toPoints = 0.72F
            Dim widthOf As Func(Of String, Single) = Function(t) g.MeasureString(t, font).Width / toPoints
            Dim lines As New List(Of String)
            ' Lines split on CRLF or LF; empty text still gives one empty line, and an empty
            ' source line stays as a blank line.
            For Each textLine As String In .Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                Dim wrapped As String = ""
                For Each word As String In textLine.Split(" "c)
                    ' Greedy wrap: a word joins the current line while the line stays within the
                    ' rectangle's width; otherwise the line is closed and the word starts the next
                    ' one. A single word wider than the cell is never broken; it takes a line
                    ' alone and overflows.
                    If wrapped <> "" AndAlso widthOf(wrapped & " " & word) > rect.Width Then lines.Add(wrapped) : wrapped = word Else wrapped = If(wrapped = "", word, wrapped & " " & word)
                Next
                lines.Add(wrapped)
            Next
            ' Every line gets the height of one "X", so the block height is lineHeight times the
            ' line count.
            Dim lineHeight As Single = g.MeasureString("X", font).Height / toPoints
            Dim top As Single = rect.Top
            ' Places the whole block vertically. In a 40-high cell with two 15-high lines, Center
            ' starts 5 below the top and Far starts 10 below. A block taller than the cell gets a
            ' negative offset and runs above the top.
            If .TextFormat.LineAlignment = StringAlignment.Center Then top += (rect.Height - lineHeight * lines.Count) / 2
            If .TextFormat.LineAlignment = StringAlignment.Far Then top += rect.Height - lineHeight * lines.Count
            For Each line As String In lines
                Dim left As Single = rect.Left
                Dim lineWidth As Single = widthOf(line)
                If .TextFormat.Alignment = StringAlignment.Center Then left += (rect.Width - lineWidth) / 2
                If .TextFormat.Alignment = StringAlignment.Far Then left += rect.Width - lineWidth
                g.DrawString(line, font, New SolidBrush(.FontColor), left * toPoints, top * toPoints)
                top += lineHeight
            Next

        End With

        cs = Nothing

    End Sub

    ''' <summary>
    ''' Reads a prefix such as #;FS=12;TA=MiddleCenter;FC=Red;BC=Yellow;# from the clone's Text,
    ''' strips it off, and applies each setting found to the clone. Text with no second '#' is left
    ''' whole and unchanged.
    ''' </summary>
    Private Sub ParsingText(ByVal c As CCellStyle)
        Dim r As String, a As String
        Dim idxApice As Integer

        With c

            If Microsoft.VisualBasic.Left(.Text, 1) = "#" Then
                If InStr(2, .Text, "#") <> 0 Then
                    ' InStr is 1-based, so idxApice is both the position of the closing '#' and
                    ' the prefix length; Right keeps what follows it.
                    idxApice = InStr(2, .Text, "#")
                    a = Microsoft.VisualBasic.Left(.Text, idxApice)
                    .Text = Microsoft.VisualBasic.Right(.Text, Len(.Text) - idxApice)

                    'FontSize
                    r = TrovaCmd(a, ";FS=")
                    ' CInt rounds to even, so FS=10.5 gives 10 and FS=11.5 gives 12; a non-numeric
                    ' value makes CInt throw.
                    If r <> "" Then .FontSize = CInt(r)

                    r = TrovaCmd(a, ";TA=")
                    ' The value is parsed by Enum.Parse as a ContentAlignment, e.g.
                    ' TA=BottomRight; an unknown name throws.
                    If r <> "" Then .TextAlign = CType([Enum].Parse(.TextAlign.GetType, r), ContentAlignment)

                    r = TrovaCmd(a, ";FC=")
                    If r <> "" Then .FontColor = Color.FromName(r)

                    r = TrovaCmd(a, ";BC=")
                    If r <> "" Then .FillColor = Color.FromName(r)

                End If
            End If
        End With

    End Sub


    ''' <summary>
    ''' Returns the text between cmd and the next ';'. With s = "#;FS=12;FC=Red;#" and cmd ";FS=",
    ''' the value starts at index 5 and ends before the ';' at 7, giving "12". Each command begins
    ''' with ';', so the ';' that closes one value also opens the next, and the last value needs its
    ''' own ';' before the closing '#'.
    ''' </summary>
    Private Function TrovaCmd(ByVal s As String, ByVal cmd As String) As String
        Dim idxApice As Integer, idxPuntoEvirgola As Integer

        idxApice = s.IndexOf(cmd, 0)
        If idxApice < 0 Then Return ""

        idxApice += cmd.Length
        idxPuntoEvirgola = s.IndexOf(";", idxApice)

        ' A missing command, a value with no ';' after it and an empty value all return "", which
        ' ParsingText takes as not set.
        If idxPuntoEvirgola < 0 Then Return ""

        Return s.Substring(idxApice, idxPuntoEvirgola - idxApice)

    End Function

#End Region

#Region "ICloneable Members"

    ''' <summary>
    ''' Shallow copy with its own StringFormat, so TextAlign, MultiLine and Trimming changed on a
    ''' clone leave the original as it is.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' MemberwiseClone also copies the Tag reference, so the clone and the original share one
        ' Tag object.
        Dim copy As CCellStyle = CType(Me.MemberwiseClone, CCellStyle)
        copy.m_TextFormat = CType(m_TextFormat.Clone, StringFormat)
        Return copy
    End Function

#End Region

End Class
