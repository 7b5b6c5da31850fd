''' <summary>
''' A base form for wizard pages and simple dialogs. On load it localizes the button captions,
''' applies the form type and places the window. On show it resets the result, fills the controls
''' and enables the navigation buttons. Every button click goes through one handler: it records the
''' pressed button in ButtonRet, validates and reads the controls back for every button except
''' Cancel, then closes the form. The help file path, screen position and shortcut-to-end flag are
''' Shared, so they hold across all instances. F1 help handlers are wired to each control subtree
''' added to the form.
''' </summary>
Public Class FWizardBase

    ''' <summary>
    ''' Reset to Cancel again in OnShown, so closing the window without a button reports Cancel.
    ''' </summary>
    Private m_ButtonRet As EButtonRet = EButtonRet.ButtonCancel
    ''' <summary>
    ''' The first/last tab flags are read only by SetWizardButtons, which runs at Shown, so they
    ''' must be set before the form is shown.
    ''' </summary>
    Private m_bFirstTab As Boolean = False
    Private m_bLastTab As Boolean = False
    Private m_FormType As EFormType = EFormType.ftWizard
    Private m_LocalData As CDataWizardBase = Nothing
    ''' <summary>
    ''' Shared, so a value set through one page's ShortCutToEnd carries over to every later wizard
    ''' page.
    ''' </summary>
    Private Shared m_ShortCutToEnd As Boolean
    ''' <summary>
    ''' True only while SetControlData runs in the Shown handler, so ShortCutToEnd writes made while
    ''' the controls are being filled are ignored.
    ''' </summary>
    Private Shared m_LockSetPropertyShortCutToEnd As Boolean
    Private Shared m_HelpFilePath As String
    ''' <summary>
    ''' Treated as the window's bottom-left corner. Point(100, 700) with Height 400 gives
    ''' DesktopLocation (100, 300). A value of -1 in either coordinate leaves the default position.
    ''' </summary>
    Private Shared m_PointDesktopLocation As Point

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub

    Public Sub New(ByVal ft As EFormType)
        Me.New()
        m_FormType = ft
    End Sub

    Private Sub FWizardBase_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        ' ControlAdded reports only the direct child, so AddHandlerHelpRequested walks that
        ' child's subtree itself.
        AddHandlerHelpRequested(e.Control)
    End Sub

    Private Sub FWizardBase_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved
        RemoveHandlerHelpRequested(e.Control)
    End Sub

    ''' <summary>
    ''' Recurses depth-first, attaching the handler to every control in the subtree, containers
    ''' after their children.
    ''' </summary>
    Private Sub AddHandlerHelpRequested(ByVal ctrls As System.Windows.Forms.Control)
        Dim ctrl As System.Windows.Forms.Control
        If ctrls.Controls.Count = 0 Then
            AddHandler ctrls.HelpRequested, AddressOf Me.ManageHelpRequested
        Else
            For Each ctrl In ctrls.Controls
                AddHandlerHelpRequested(ctrl)
            Next
            AddHandler ctrls.HelpRequested, AddressOf Me.ManageHelpRequested
        End If
    End Sub

    ''' <summary>
    ''' Mirrors AddHandlerHelpRequested, so a removed subtree no longer holds delegates to this
    ''' form.
    ''' </summary>
    Private Sub RemoveHandlerHelpRequested(ByVal ctrls As System.Windows.Forms.Control)
        Dim ctrl As System.Windows.Forms.Control
        If ctrls.Controls.Count = 0 Then
            RemoveHandler ctrls.HelpRequested, AddressOf Me.ManageHelpRequested
        Else
            For Each ctrl In ctrls.Controls
                RemoveHandlerHelpRequested(ctrl)
            Next
            RemoveHandler ctrls.HelpRequested, AddressOf Me.ManageHelpRequested
        End If
    End Sub

    Private Sub FWizardBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        cmdEnd.Text = CWelneRelGlobal.ResourcesString("tfEndButton")
        cmdNext.Text = CWelneRelGlobal.ResourcesString("tfNextButton")
        cmdBack.Text = CWelneRelGlobal.ResourcesString("tfBackButton")
        cmdCancel.Text = CWelneRelGlobal.ResourcesString("tfCancelButton")
        cmdDialogCancel.Text = CWelneRelGlobal.ResourcesString("tfCancelButton")
        cmdDialogOK.Text = CWelneRelGlobal.ResourcesString("tfOKButton")

        ' Runs after the fixed button captions are set, so it can replace them.
        CWelneRelGlobal.LoadControlCaption(Me)
        OnLoad(sender, e)
    End Sub

    ''' <summary>
    ''' Overloads hides Form.OnLoad rather than overriding it, so it runs only through the explicit
    ''' call in the Load handler. It reapplies FormType so the button layout matches the value
    ''' passed to the constructor.
    ''' </summary>
    Protected Overloads Sub OnLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        FormType = m_FormType
        If m_PointDesktopLocation.X <> -1 And m_PointDesktopLocation.Y <> -1 Then
            DesktopLocation = New Point(m_PointDesktopLocation.X, m_PointDesktopLocation.Y - Me.Height)
        End If
    End Sub

    Private Sub FWizardBase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        OnShown(sender, e)
        m_LockSetPropertyShortCutToEnd = True
        ' The lock surrounds only SetControlData. SetWizardButtons runs afterwards, so
        ' EnableNextOkEnd sees the filled controls.
        SetControlData()
        m_LockSetPropertyShortCutToEnd = False
        SetWizardButtons()
    End Sub

    Protected Overloads Sub OnShown(ByVal sender As Object, ByVal e As System.EventArgs)
        m_ButtonRet = EButtonRet.ButtonCancel
    End Sub

    Private Sub ManageHelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        ' Exits when no help path is set or the event is already handled, so one request opens
        ' help at most once.
        If m_HelpFilePath = "" Or hlpevent.Handled = True Then Exit Sub
        If My.Computer.FileSystem.FileExists(m_HelpFilePath) Then
            ' A non-empty Tag on the control names its own topic. Otherwise the form-level key
            ' from KeyForHelp is used.
            If Not CType(sender, System.Windows.Forms.Control).Tag Is Nothing AndAlso CType(sender, System.Windows.Forms.Control).Tag.ToString() <> "" Then
                Help.ShowHelp(Me, m_HelpFilePath, HelpNavigator.Topic, CType(sender, System.Windows.Forms.Control).Tag)
                hlpevent.Handled = True
            ElseIf KeyForHelp() <> "" Then
                Help.ShowHelp(Me, m_HelpFilePath, HelpNavigator.Topic, KeyForHelp())
                hlpevent.Handled = True
            End If
        End If
    End Sub

    Protected Overridable Sub SetLocalData(ByVal value As CDataWizardBase)
    End Sub
    Public Overridable Sub GetControlData()
    End Sub
    Public Overridable Sub SetControlData()
    End Sub
    Protected Overridable Function KeyForHelp() As String
        ' A form named FCustomer yields "FCustomer.htm". Overrides can return "" to disable the
        ' form-level fallback.
        KeyForHelp = String.Format("{0}.htm", Me.Name)
    End Function

    Public Shared Property PointDesktopLocation() As Point
        Get
            PointDesktopLocation = m_PointDesktopLocation
        End Get
        Set(ByVal value As Point)
            m_PointDesktopLocation = value
        End Set
    End Property

    Public Shared Property HelpFilePath() As String
        Get
            HelpFilePath = m_HelpFilePath
        End Get
        Set(ByVal value As String)
            m_HelpFilePath = value
        End Set
    End Property

    Public Property LocalData() As CDataWizardBase
        Get
            LocalData = m_LocalData
        End Get
        Set(ByVal value As CDataWizardBase)
            m_LocalData = value
            ' Pushes every assignment, including Nothing, to the derived form's hook.
            SetLocalData(m_LocalData)
        End Set
    End Property

    Private Sub SetWizardButtons()
        ' Outside the last tab, End is enabled only with the shortcut on. If FirstTab and LastTab
        ' are both set, the first-tab branch wins.
        cmdEnd.Enabled = m_ShortCutToEnd And EnableNextOkEnd()
        If m_bFirstTab Then
            cmdBack.Enabled = False
            cmdNext.Enabled = EnableNextOkEnd()
        Else
            If m_bLastTab Then
                ' On the last tab, End ignores the shortcut and follows only EnableNextOkEnd.
                cmdEnd.Enabled = EnableNextOkEnd()
                cmdBack.Enabled = True
                cmdNext.Enabled = False
            Else
                cmdBack.Enabled = True
                cmdNext.Enabled = EnableNextOkEnd()
            End If
        End If
    End Sub

    Public Property FormType() As EFormType
        Get
            FormType = m_FormType
        End Get
        Set(ByVal value As EFormType)
            m_FormType = value
            ' Dialog mode hides pbCommand and maps Enter/Esc to OK/Cancel. Wizard mode maps Enter
            ' to Next.
            If value = EFormType.ftDialog Then
                pbCommand.Visible = False
                cmdDialogOK.Visible = True
                cmdDialogCancel.Visible = True
                AcceptButton = cmdDialogOK
                CancelButton = cmdDialogCancel
            Else
                cmdDialogOK.Visible = False
                cmdDialogCancel.Visible = False
                pbCommand.Visible = True
                CancelButton = cmdCancel
                AcceptButton = cmdNext
            End If
        End Set
    End Property

    Public Property FirstTab() As Boolean
        Get
            FirstTab = m_bFirstTab
        End Get
        Set(ByVal value As Boolean)
            m_bFirstTab = value
        End Set
    End Property

    Public Property LastTab() As Boolean
        Get
            LastTab = m_bLastTab
        End Get
        Set(ByVal value As Boolean)
            m_bLastTab = value
        End Set
    End Property

    Public ReadOnly Property ButtonRet() As EButtonRet
        Get
            ButtonRet = m_ButtonRet
        End Get
    End Property

    Public Property ShortCutToEnd() As Boolean
        Get
            ShortCutToEnd = m_ShortCutToEnd
        End Get
        Set(ByVal value As Boolean)
            ' Writes are dropped while the lock is set. Otherwise the shared flag changes and the
            ' buttons refresh at once.
            If Not m_LockSetPropertyShortCutToEnd Then
                m_ShortCutToEnd = value
                SetWizardButtons()
            End If
        End Set
    End Property

    Private Sub cmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click, cmdEnd.Click, cmdNext.Click, cmdBack.Click, cmdDialogOK.Click, cmdDialogCancel.Click
        OnCmdClick(sender, e)
    End Sub

    Protected Overridable Sub OnCmdClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmd As Control = CType(sender, Control)
        ' Buttons are matched by control Name, so renaming a button in the designer changes what
        ' it returns. Cancel closes without validating or reading the controls back.
        If cmd.Name = "cmdCancel" Or cmd.Name = "cmdDialogCancel" Then
            m_ButtonRet = EButtonRet.ButtonCancel
        Else
            Select Case cmd.Name
                Case "cmdEnd", "cmdDialogOK"
                    m_ButtonRet = EButtonRet.ButtonOk
                Case "cmdNext"
                    m_ButtonRet = EButtonRet.ButtonNext
                Case "cmdBack"
                    m_ButtonRet = EButtonRet.ButtonBack
            End Select
            ' Every button except Cancel validates first. On failure the form stays open and
            ' m_ButtonRet goes back to Cancel.
            If Not ValidateData() Then
                m_ButtonRet = EButtonRet.ButtonCancel
                Exit Sub
            End If
            ' Controls are read back only after validation passes, just before Close.
            GetControlData()
        End If
        Me.Close()
    End Sub

    Protected Overridable Function ValidateData() As Boolean
        ' The default accepts all data. Overrides return False to keep the form open.
        ValidateData = True
    End Function

    Protected Overridable Function EnableNextOkEnd() As Boolean
        ' The default keeps Next/End always enabled when the tab position allows them.
        EnableNextOkEnd = True
    End Function

End Class
