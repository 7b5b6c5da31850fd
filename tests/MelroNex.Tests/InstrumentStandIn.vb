Imports System.IO
Imports System.Threading

''' <summary>
''' Runs stubs/instrument (built by stubs/instrument/build.sh) on a pseudo-terminal pair whose other end is
''' linked as the serial port name the program opens in the current folder.
''' </summary>
Public Class InstrumentStandIn
    Implements IDisposable

    Private ReadOnly m_Processes As New List(Of Process)
    Private ReadOnly m_Link As String

    Public Sub New(ByVal mode As String, ByVal port As String, ByVal ParamArray options As String())
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/instrument/bin"))
        m_Link = Path.Combine(Directory.GetCurrentDirectory(), port)
        File.Delete(m_Link & ".instrument")
        m_Processes.Add(Process.Start("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={0}.instrument", m_Link)))
        For wait As Integer = 1 To 50
            If File.Exists(m_Link & ".instrument") Then Exit For
            Thread.Sleep(100)
        Next
        Dim info As New ProcessStartInfo("mono", String.Format("{0}/Instrument.exe {1} {2}.instrument {3}", stubs, mode, m_Link, String.Join(" ", options))) With {.UseShellExecute = False}
        m_Processes.Add(Process.Start(info))
        Thread.Sleep(1000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In m_Processes
            Try
                p.Kill()
            Catch ex As ComponentModel.Win32Exception
                ' It had already ended.
            Catch ex As InvalidOperationException
            End Try
            p.WaitForExit()
        Next
    End Sub
End Class

''' <summary>Answers the message boxes and print dialogs shown while it runs and keeps their texts.</summary>
Public Class MessageBoxCloser
    Implements IDisposable

    Private WithEvents m_Timer As New Windows.Forms.Timer With {.Interval = 200}
    Public ReadOnly Texts As New List(Of String)

    Public Sub New()
        m_Timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToList()
            If f.GetType().Name.Contains("MessageBox") OrElse f.GetType().Name = "DialogForm" Then
                Texts.Add(String.Join(" ", AllTexts(f)))
                If Prepare IsNot Nothing Then Prepare.Invoke(AllControls(f))
                Dim button As Windows.Forms.Button = AllControls(f).OfType(Of Windows.Forms.Button).FirstOrDefault(Function(b) b.Text = Answer OrElse b.Text = "OK")
                If button IsNot Nothing Then button.PerformClick() Else f.Close()
            End If
        Next
    End Sub

    ''' <summary>Called with a dialog's controls before its button is pressed.</summary>
    Public Property Prepare As Action(Of IEnumerable(Of Windows.Forms.Control))

    ''' <summary>The button pressed where a message box asks; OK is pressed where there is no such button.</summary>
    Public Property Answer As String = "Yes"

    Private Function AllControls(ByVal c As Windows.Forms.Control) As IEnumerable(Of Windows.Forms.Control)
        Return {c}.Concat(c.Controls.Cast(Of Windows.Forms.Control).SelectMany(Function(x) AllControls(x)))
    End Function

    ' Mono's message box paints its text, which it keeps in a field of the form.
    Private Function AllTexts(ByVal c As Windows.Forms.Control) As IEnumerable(Of String)
        Dim fields = c.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String))
        Return AllControls(c).Select(Function(x) x.Text).Concat(fields.Select(Function(f) CStr(f.GetValue(c))))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Timer.Dispose()
    End Sub
End Class
