''' <summary>
''' Dialog for security level
''' </summary>
Public Class FPassword

    ''' <summary>
    ''' Stays 0 until OK is pressed, so a cancelled or closed dialog leaves the last confirmed
    ''' level, or 0 if none was ever confirmed.
    ''' </summary>
    Private m_PasswordValue As Short = 0

    Private Sub FPassword_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' Each child control gets the help handler when it is added, so pressing F1 on any of them
        ' opens this form's topic; ControlRemoved detaches it again so the two stay paired.
        AddHandler e.Control.HelpRequested, AddressOf ManageHelpRequested
    End Sub

    Private Sub FPassword_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved
        RemoveHandler e.Control.HelpRequested, AddressOf ManageHelpRequested
    End Sub

    Private Sub ManageHelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        ' Help opens only if a help file path is set and the file exists; the topic is the form's
        ' Name plus ".htm", so a form named X opens "X.htm".
        If My.Application.HelpFilePath <> "" Then
            If My.Computer.FileSystem.FileExists(My.Application.HelpFilePath) Then
                Help.ShowHelp(Me, My.Application.HelpFilePath, HelpNavigator.Topic, Me.Name & ".htm")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Initialize dialog, manage text of dialog
    ''' </summary>
    Private Sub FPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ResourcesString("FPassword.Caption")
        Me.Icon = My.Resources.AutomaticDownload
        LoadControlCaption(Me)
        ' The button captions are set after LoadControlCaption, so these resource strings are what
        ' the buttons show.
        Me.cmdOk.Text = ResourcesString("tfOKButton")
        Me.cmdCancel.Text = ResourcesString("tfCancelButton")
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The level is copied from the control only here, so Password reflects a confirmed choice
        ' and never an edited but cancelled one.
        m_PasswordValue = m_Password.Value
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Return selected level
    ''' </summary>
    Public ReadOnly Property Password() As Short
        Get
            Return m_PasswordValue
        End Get
    End Property
End Class
