Imports System.Windows.Forms

''' <summary>
''' Plays the user of the program's wizards: while a page is shown it hands the page to Act, which may
''' change its controls and returns the button to press (cmdNext, cmdBack, cmdEnd, cmdCancel or
''' cmdDialogOK). Message boxes are closed and their texts kept.
''' </summary>
Public Class WizardDriver
    Implements IDisposable

    Private WithEvents m_Timer As New Timer With {.Interval = 150}
    Private ReadOnly m_Act As Func(Of Form, String)
    Private m_Last As Form
    Private m_LastMessageCount As Integer
    Public ReadOnly Pages As New List(Of String)
    Public ReadOnly Messages As New MessageBoxCloser

    Public Sub New(ByVal act As Func(Of Form, String))
        m_Act = act
        m_Timer.Start()
    End Sub

    Public Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        If Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name.Contains("MessageBox")) Then Return
        Dim page As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) TypeOf f Is FWizardBase AndAlso f.Visible)
        If page Is Nothing Then Return
        ' A page is acted on once each time it is shown, and again after a message box it raised.
        If page Is m_Last AndAlso Messages.Texts.Count = m_LastMessageCount Then Return
        m_Last = page
        m_LastMessageCount = Messages.Texts.Count
        Pages.Add(PageName(page))
        ' A page refused over and over ends the wizard instead of hanging the test.
        Dim button As String = If(Pages.Count > 60, "cmdCancel", m_Act(page))
        Find(Of Button)(page, button).PerformClick()
    End Sub

    ''' <summary>The page's form and its title, e.g. FWInOutScale:Input / display scale channel F.</summary>
    Public Shared Function PageName(ByVal page As Form) As String
        Dim titles As Control() = page.Controls.Find("lblTitle", True)
        Return page.GetType().Name & ":" & If(titles.Length > 0, titles(0).Text, "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Dispose()
        Messages.Dispose()
    End Sub
End Class
