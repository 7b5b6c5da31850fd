''' <summary>
''' Shows the about dialog: on load it sets the icon, fills the captions for the current UI culture
''' and shows two logos with their backgrounds made transparent. Clicking the pbLogoCalmeto image
''' steps the UI culture to the next supported one, wrapping at the end, and refills every caption
''' through the same text loader.
''' </summary>
Public NotInheritable Class FAboutBox

    Private m_Culture() As String = {"it", "de", "en", "fr", "es"}

    Private Sub FAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bmp As Bitmap
        Me.Icon = My.Resources.AutomaticDownload

        Call LoadTextCurrentCulture()

        bmp = My.Resources.LogoApp
        ' Every pixel with the same colour as the top-left pixel becomes transparent, so the
        ' logo's background must match that corner.
        bmp.MakeTransparent(bmp.GetPixel(0, 0))
        pbLogoApplication.Image = bmp

        bmp = My.Resources.ElleDor
        bmp.MakeTransparent(bmp.GetPixel(0, 0))
        pbLogoCalmeto.Image = bmp

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub pbLogoCalmeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLogoCalmeto.Click

        Dim Index As Integer
        Dim LCulture As String

        LCulture = ""
        ' The position found in m_Culture is used as a position in SupportedCulture. A result of
        ' -1 leaves LCulture empty, so nothing changes.
        Index = GetCurrentIndexCulture()

        If (Index >= 0) And (Index <= My.Application.SupportedCulture.GetUpperBound(0)) Then
            ' With an upper bound of 4, index 4 becomes 5 and wraps to 0, the first entry.
            Index = Index + 1
            If Index > My.Application.SupportedCulture.GetUpperBound(0) Then
                Index = 0
            End If

            LCulture = My.Application.SupportedCulture(Index)

        End If

        If LCulture <> "" Then

            My.Application.ChangeUICulture(LCulture)
            Trace.WriteLine(String.Format("La nuova cultura è {0}.", System.Globalization.CultureInfo.CurrentUICulture.Name))

            ' Load Screen String
            LoadTextCurrentCulture()

        End If

    End Sub

    Private Function GetCurrentIndexCulture() As Integer
        Dim SelectCulture As String
        Dim I As Integer

        SelectCulture = System.Globalization.CultureInfo.CurrentUICulture.Name

        For I = 0 To m_Culture.GetUpperBound(0)
            ' This is a substring match, so "de-CH" contains "de" and returns 1. The first code
            ' found in array order wins.
            If SelectCulture.IndexOf(m_Culture(I)) <> -1 Then
                Return I ' ritorna indice
            End If
        Next

        Return -1

    End Function

    Private Sub LoadTextCurrentCulture()

        Me.cmdOK.Text = CWelneRelGlobal.ResourcesString("tfOKButton")

        Call CWelneRelGlobal.LoadControlCaption(Me)

        ' The resource text is a format template whose {0} receives the full assembly version.
        Me.Label3.Text = String.Format(CWelneRelGlobal.ResourcesString("tmVersion"), My.Application.Info.Version.ToString)

    End Sub

End Class
