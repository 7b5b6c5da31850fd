''' <summary>
''' Runs a sequence of modal wizard forms, each paired by its data object's ClassName with that data
''' object and a working clone of it. Start walks the keys in array order, raising events before
''' each form is shown and when each button is pressed, so handlers can skip tabs, read the clones
''' or abort. Each form's returned button chooses the next step. Forms edit only the clones, which
''' are copied back into the originals only when Ok ends the wizard, and SaveDataToDBInstr persists
''' the originals. The key array is built by the first Start or LoadDataFromDBInstr, so every Add
''' must come before those calls.
''' </summary>
Public Class CWizardTabs

    '
    'Vettore associativo che contiene gli "Wizard" associati ai dati
    '
    Private m_CollFWizard As Dictionary(Of String, FWizardBase)
    '
    'Vettore associativo che contiene i dati associati all'oggetto "Wizard"
    '
    Private m_CollCDataWizard As Dictionary(Of String, CDataWizardBase)
    '
    'Vettore associativo che contiene una copia locale dei dati associati all'oggetto "Wizard"
    '
    Private m_CollLocalCDataWizard As Dictionary(Of String, CDataWizardBase)
    '
    'Array che contiene le chiavi dell'oggento "Wizard"
    '
    Private m_Keys As String()

    ''' <summary>
    ''' The three dictionaries always share the same keys because Add fills all of them together.
    ''' </summary>
    Public Sub New()
        m_CollFWizard = New Dictionary(Of String, FWizardBase)
        m_CollCDataWizard = New Dictionary(Of String, CDataWizardBase)
        m_CollLocalCDataWizard = New Dictionary(Of String, CDataWizardBase)
    End Sub
    '
    'Titolo dell'oggetto wizard
    '
    Private m_Caption As String
    Public Property Caption() As String
        Get
            Return m_Caption
        End Get
        Set(ByVal Value As String)
            m_Caption = Value
            ' Forms that are already added get the new title here; forms added later get it in
            ' Add.
            If Not m_CollFWizard Is Nothing Then
                For Each Wizard As KeyValuePair(Of String, FWizardBase) In m_CollFWizard
                    Wizard.Value.Text = Value
                Next
            End If
        End Set
    End Property
    '
    'Icona dell'applicazione
    '
    Private m_Icon As System.Drawing.Icon
    Public Property Icon() As System.Drawing.Icon
        Get
            Return m_Icon
        End Get
        Set(ByVal Value As System.Drawing.Icon)
            m_Icon = Value
        End Set
    End Property
    '
    'Consente di abilitare lo "Shortcut" per saltare all'ultimo tab.
    '
    Private m_ShortCutToEnd As Boolean
    Public Property ShortCutToEnd() As Boolean
        Get
            Return m_ShortCutToEnd
        End Get
        Set(ByVal Value As Boolean)
            m_ShortCutToEnd = Value
        End Set
    End Property
    '
    'In combinazione col il parametro FWizardBase.PointDesktopLocation, indica la posizione della Form
    '
    Private m_FormBottomLeft As Point
    '
    'Eventi
    '
    Public Event PreStartWizard(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event PreShowNextTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event PreShowBackTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event ButtonNextClick(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event ButtonBackClick(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event ButtonCancelClick(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
    Public Event ButtonOkClick(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)

    Public Sub Add(ByVal pWizard As FWizardBase, ByVal pData As CDataWizardBase)
        ' A manual start position lets the form's location be set in code instead of by Windows.
        pWizard.StartPosition = FormStartPosition.Manual
        pWizard.Text = m_Caption
        ' A duplicate ClassName throws on this first Add, so the three dictionaries stay
        ' unchanged.
        m_CollFWizard.Add(pData.ClassName, pWizard)
        m_CollCDataWizard.Add(pData.ClassName, pData)
        ' Forms work on this clone, so a cancelled wizard leaves pData untouched.
        m_CollLocalCDataWizard.Add(pData.ClassName, pData.Clone)
    End Sub

    Public Sub RemoveAll()
        ' ToList takes a snapshot, so entries can be removed while the loop runs.
        For Each Data As KeyValuePair(Of String, CDataWizardBase) In m_CollCDataWizard.ToList()
            m_CollFWizard.Remove(Data.Key)
            m_CollCDataWizard.Remove(Data.Key)
            m_CollLocalCDataWizard.Remove(Data.Key)
        Next
    End Sub

    Private Sub GetData()
        Dim I As Integer
        For I = 0 To m_Keys.GetUpperBound(0)
            ' Commits each clone into its original; Start calls this only on the Ok path.
            m_CollLocalCDataWizard(m_Keys(I)).CopyTo(m_CollCDataWizard(m_Keys(I)))
        Next I
    End Sub

    Private Sub SetData()
        Dim I As Integer
        For I = 0 To m_Keys.GetUpperBound(0)
            ' Each form gets its own clone, the same object handlers see through
            ' CWizardTabsEventArgs.CollCDataWizard.
            m_CollFWizard(m_Keys(I)).LocalData = m_CollLocalCDataWizard(m_Keys(I))
        Next I
    End Sub

    Private Sub SetIcon()
        ' With no icon set, each form keeps the icon it already has.
        If m_Icon Is Nothing Then Exit Sub
        Dim I As Integer
        For I = 0 To m_Keys.GetUpperBound(0)
            m_CollFWizard(m_Keys(I)).Icon = m_Icon
        Next I
    End Sub

    Public Sub LoadDataFromDBInstr(ByVal IDProgramma As Integer)
        If m_Keys Is Nothing Then
            ' The ReDim is replaced at once by ToArray; the key order taken from the clone
            ' dictionary becomes the tab order.
            ReDim m_Keys(m_CollCDataWizard.Count - 1)
            m_Keys = m_CollLocalCDataWizard.Keys.ToArray
        End If
        Dim I As Integer
        For I = 0 To m_Keys.GetUpperBound(0)
            ' Loads into the clones, so loaded values reach the forms through SetData and reach
            ' the originals only after Ok.
            m_CollLocalCDataWizard(m_Keys(I)).LoadDataFromDBInstr(IDProgramma)
        Next I
    End Sub

    Public Sub SaveDataToDBInstr(ByVal IDProgramma As Integer, ByVal create As Boolean)
        Dim I As Integer
        For I = 0 To m_Keys.GetUpperBound(0)
            ' Saves the originals, so edits from a cancelled run are not saved; m_Keys must
            ' already have been built by Start or LoadDataFromDBInstr.
            m_CollCDataWizard(m_Keys(I)).SaveDataToDBInstr(IDProgramma, create)
        Next I
    End Sub

    Private m_ButtonRet As EButtonRet
    Public Function Start() As EButtonRet
        '
        'Costruisce la collezione delle chiavi
        '
        If m_Keys Is Nothing Then
            ReDim m_Keys(m_CollCDataWizard.Count - 1)
            m_Keys = m_CollLocalCDataWizard.Keys.ToArray
        End If

        ' One argument object is reused for every event in the run, so flags that one handler sets
        ' are seen by later code.
        Dim pParam As New CWizardTabsEventArgs(m_CollLocalCDataWizard, "")
        ' Starts at -1 so the first pre-increment lands on index 0.
        Dim iPos As Integer = -1
        m_ButtonRet = EButtonRet.ButtonStart

        SetInitialPositionForms()
        SetData()
        SetIcon()
        '
        'Inizio
        '
        m_CollFWizard(m_Keys(0)).ShortCutToEnd = m_ShortCutToEnd
        ' Only the first form gets the shortcut flag and only the final key is marked as the last
        ' tab.
        m_CollFWizard(m_Keys.Last).LastTab = True

        pParam.SkipTab = False
        pParam.ClassName = "StartWizard"
        RaiseEvent PreStartWizard(Me, pParam)

        ' Each pass acts on the button the previous form returned, then shows the form at iPos.
        Do While (True)
            If (m_ButtonRet = EButtonRet.ButtonStart) Then
                '
                'Visualizzo la prima schermata 
                '
                Do
                    ' A handler that sets SkipTab moves on to the next key; for example, skipping
                    ' key 0 shows key 1 first.
                    iPos = iPos + 1
                    pParam.SkipTab = False
                    pParam.ClassName = m_Keys(iPos)
                    RaiseEvent PreShowNextTabs(Me, pParam)
                Loop While (pParam.SkipTab)
            ElseIf (m_ButtonRet = EButtonRet.ButtonNext) Then
                pParam.ClassName = m_Keys(iPos)
                RaiseEvent ButtonNextClick(Me, pParam)
                '
                'Visualizzo la nuova schermata 
                '
                Do
                    iPos = iPos + 1
                    pParam.SkipTab = False
                    pParam.ClassName = m_Keys(iPos)
                    RaiseEvent PreShowNextTabs(Me, pParam)
                Loop While (pParam.SkipTab)
            ElseIf (m_ButtonRet = EButtonRet.ButtonBack) Then
                pParam.ClassName = m_Keys(iPos)
                RaiseEvent ButtonBackClick(Me, pParam)
                '
                'Visualizzo la nuova schermata 
                '
                Do
                    ' Going back also honours SkipTab, so skipped tabs are passed over in both
                    ' directions.
                    iPos = iPos - 1
                    pParam.SkipTab = False
                    pParam.ClassName = m_Keys(iPos)
                    RaiseEvent PreShowBackTabs(Me, pParam)
                Loop While (pParam.SkipTab)
            ElseIf (m_ButtonRet = EButtonRet.ButtonCancel) Then
                pParam.ClassName = m_Keys(iPos)
                RaiseEvent ButtonCancelClick(Me, pParam)
                ' Cancel returns without calling GetData, so the originals keep their earlier
                ' values.
                Return EButtonRet.ButtonCancel
            ElseIf (m_ButtonRet = EButtonRet.ButtonOk) Then
                pParam.ClassName = m_Keys(iPos)
                RaiseEvent ButtonOkClick(Me, pParam)
                ' Only Ok leaves the loop normally and reaches GetData.
                Exit Do
            End If
            '
            'Controllo che nell'evento non sia stato richiesto l'annullamento del wizard
            '
            If (pParam.AbortWizard = True) Then
                m_ButtonRet = EButtonRet.ButtonCancel
            Else

                Dim pWizard As FWizardBase = m_CollFWizard(m_Keys(iPos))

                If m_ButtonRet = EButtonRet.ButtonStart Then
                    ' FirstTab is set only on the starting pass.
                    pWizard.FirstTab = True
                End If
                pWizard.ShowDialog()
                ' Records the form's bottom-left corner in the shared location; for example, a
                ' form at (100, 200) with height 300 gives (100, 500).
                FWizardBase.PointDesktopLocation = New Point(pWizard.DesktopLocation.X, pWizard.DesktopLocation.Y + pWizard.Height)
                ' The form's returned button drives the next loop pass.
                m_ButtonRet = pWizard.ButtonRet
            End If
        Loop

        GetData()

        Return EButtonRet.ButtonOk
    End Function

    ''' <summary>
    ''' Width comes from the last form and height from the tallest form; with a 1920x1080 screen,
    ''' width 600 and height 400, the point is (660, 740), the bottom-left corner of a centred form.
    ''' </summary>
    Private Sub SetInitialPositionForms()
        Dim FormHeight As Integer = 0
        Dim FormWidth As Integer = 0
        Dim I As Integer
        Dim pWizard As FWizardBase
        For I = 0 To m_Keys.GetUpperBound(0)
            pWizard = m_CollFWizard(m_Keys(I))
            FormWidth = pWizard.Width
            If FormHeight < pWizard.Height Then FormHeight = pWizard.Height
        Next I

        Dim Xpos As Integer = (My.Computer.Screen.Bounds.Width - FormWidth) \ 2
        Dim Ypos As Integer = (My.Computer.Screen.Bounds.Height - FormHeight) \ 2 + FormHeight

        FWizardBase.PointDesktopLocation = New Point(Xpos, Ypos)
    End Sub

    ''' <summary>
    ''' Aligns every form's bottom edge with newPoint.Y; for example, Y 740 and a form height of 300
    ''' put that form's top at 440.
    ''' </summary>
    Private Sub SetPositionForms(ByVal newPoint As Point)
        Dim I As Integer
        Dim pWizard As FWizardBase
        For I = 0 To m_Keys.GetUpperBound(0)
            pWizard = m_CollFWizard(m_Keys(I))
            pWizard.DesktopLocation = New Point(newPoint.X, newPoint.Y - pWizard.Height)
        Next I
    End Sub
End Class

''' <summary>
''' Carries the clone dictionary, the current key and the skip and abort flags to handlers.
''' </summary>
Public Class CWizardTabsEventArgs
    Inherits EventArgs

    Private m_SkipTab As Boolean = False
    Private m_AbortWizard As Boolean = False
    Private m_CollCDataWizard As Dictionary(Of String, CDataWizardBase)
    Private m_ClassName As String

    Public Sub New(ByVal CollCDataWizard As Dictionary(Of String, CDataWizardBase), ByVal ClassName As String)
        ' Keeps the caller's dictionary reference, so handlers that change its entries change the
        ' clones the forms show.
        m_CollCDataWizard = CollCDataWizard
        m_ClassName = ClassName
    End Sub

    Public ReadOnly Property CollCDataWizard() As Dictionary(Of String, CDataWizardBase)
        Get
            Return m_CollCDataWizard
        End Get
    End Property

    Public Property ClassName() As String
        Get
            Return m_ClassName
        End Get
        Set(ByVal Value As String)
            m_ClassName = Value
        End Set
    End Property

    Public Property SkipTab() As Boolean
        Get
            Return m_SkipTab
        End Get
        Set(ByVal Value As Boolean)
            m_SkipTab = Value
        End Set
    End Property
    '
    'Consente di annullare il funzionamento del Wizard
    '
    Public Property AbortWizard() As Boolean
        Get
            Return m_AbortWizard
        End Get
        Set(ByVal Value As Boolean)
            m_AbortWizard = Value
        End Set
    End Property

End Class
