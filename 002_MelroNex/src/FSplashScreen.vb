' On load, fills the splash labels with localized text and clips both logo picture boxes to the
' paths that CWelneRelGlobal.Transparent returns for their images.
Imports System.Drawing.Drawing2D
Public NotInheritable Class FSplashScreen

    Private Sub FSplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            ' Most labels reuse the about box's resource keys, so both forms show the same text;
            ' only Label8 has a splash-specific key.
            .Label1.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label1.Text")
            .Label2.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label2.Text")
            .Label3.Text = String.Format(CWelneRelGlobal.ResourcesString("tmVersion"), My.Application.Info.Version.ToString)
            .Label4.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label4.Text")
            .Label6.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label6.Text")
            .Label5.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label5.Text")
            .Label7.Text = CWelneRelGlobal.ResourcesString("FAboutBox.Label7.Text")
            .Label8.Text = CWelneRelGlobal.ResourcesString("FSplashScreen.Label8.Text")
        End With

        ' Setting Region limits the control's drawing and mouse hit-testing to the inside of the
        ' path.
        Dim pth As GraphicsPath = CWelneRelGlobal.Transparent(pbLogoApplication.Image)
        pbLogoApplication.Region = New Region(pth)

        Dim pth2 As GraphicsPath = CWelneRelGlobal.Transparent(pbLogoCalmeto.Image)
        pbLogoCalmeto.Region = New Region(pth2)

    End Sub
End Class
