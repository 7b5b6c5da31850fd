''' <summary>
''' Print-options page of a wizard that copies a COption object's header-page, footer-note and
''' page-number settings into its controls and back. The base class hands over the data through
''' SetLocalData, which keeps it as a COption. SetControlData fills the controls from it, and
''' GetControlData writes them back, each after the base version runs. The browse button opens a
''' file dialog that starts in the folder of the stored header path, or in My Documents, and puts
''' the chosen full path into the text box only. The two check boxes enable or disable their panels.
''' </summary>
Public Class FOption
    Inherits FWizardBase

    Private m_Option As COption = Nothing

#Region "Init"
    Public Sub New()
        InitClass()
    End Sub

    Public Sub New(ByVal ft As EFormType)
        MyBase.new(ft)
        InitClass()
        ' InitializeComponent sets the designer's FormType: the caller's wins.
        FormType = ft
    End Sub

    Private Sub InitClass()
        ' Visual settings
        InitializeComponent()
        Me.Icon = My.Resources.PrintOptionIco
        Me.Text = ResourcesString("tmPrintOption")
    End Sub

    Protected Overrides Sub SetLocalData(ByVal value As CDataWizardBase)
        MyBase.SetLocalData(value)
        ' DirectCast throws if the data is not a COption. The other members read m_Option without
        ' a null check, so this must run before SetControlData, GetControlData or a browse click.
        m_Option = DirectCast(value, COption)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        tsPrintOption.TabPages(0).Text = ResourcesString("tmPrintOptionTab0")
        MyBase.OnLoad(e)
    End Sub

    Public Overrides Sub GetControlData()
        MyBase.GetControlData()
        With m_Option
            .PrintHeaderPage = chkIntestazione.Checked
            .HeaderPagePath = txtHeaderPagePath.Text
            .PrintNotePiePagina = chkNote.Checked
            .NotePiePagina1 = txtNota1.Text
            .NotePiePagina2 = txtNota2.Text
            .PrintPageNumber = chkNumPagine.Checked
        End With
    End Sub

    Public Overrides Sub SetControlData()
        MyBase.SetControlData()
        With m_Option
            chkIntestazione.Checked = .PrintHeaderPage
            txtHeaderPagePath.Text = .HeaderPagePath
            chkNote.Checked = .PrintNotePiePagina
            txtNota1.Text = .NotePiePagina1
            txtNota2.Text = .NotePiePagina2
            chkNumPagine.Checked = .PrintPageNumber
        End With
        ' CheckedChanged fires only when the value actually changes, so the panels are synced here
        ' explicitly for boxes that were already in the loaded state.
        pnlPercorsoIntestazione.Enabled = chkIntestazione.Checked
        pnlNote.Enabled = chkNote.Checked
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Trace.WriteLine("cmdBrowse_Click")
        Dim fileName As String = ""
        Dim initPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Reads the stored option, not the text box, so an unsaved edit of the path does not move
        ' the starting folder.
        If m_Option.HeaderPagePath <> "" Then
            initPath = IO.Path.GetDirectoryName(m_Option.HeaderPagePath)
        End If
        ' initPath is passed ByRef and comes back as the chosen file's folder, so the Combine
        ' below rebuilds the full path, e.g. C:\Img and logo.png give C:\Img\logo.png.
        Dim res As Boolean = SelectFolderAndFileName(initPath, fileName)
        If res = False Then Exit Sub
        txtHeaderPagePath.Text = IO.Path.Combine(initPath, fileName)
    End Sub

    Private Function SelectFolderAndFileName(ByRef folderName As String, ByRef fileName As String) As Boolean
        ' With a debugger attached, no dialog opens: the user is asked to type the image file name
        ' by hand, and False is returned.
        If Debugger.IsAttached Then
            MsgBox("Inserire manualmente il nome del file immagine")
            Return False
        End If

        Dim FileDialog As FileDialog
        FileDialog = New OpenFileDialog()
        FileDialog.Filter = ResourcesString("tfFilterHeaderPage")
        FileDialog.CheckPathExists = True
        FileDialog.AddExtension = True
        FileDialog.InitialDirectory = folderName
        FileDialog.ValidateNames = True

        Dim dres As DialogResult = FileDialog.ShowDialog()
        ' An OK with an empty file name is treated like a cancel, and the dialog is disposed on
        ' both paths.
        If dres = Windows.Forms.DialogResult.OK AndAlso FileDialog.FileName <> "" Then
            Trace.WriteLine("Percorso selezionato=" & FileDialog.FileName)
            folderName = IO.Path.GetDirectoryName(FileDialog.FileName)
            fileName = IO.Path.GetFileName(FileDialog.FileName)
            FileDialog.Dispose()
            Return True
        End If
        FileDialog.Dispose()
        Return False
    End Function

    Private Sub chkIntestazione_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntestazione.CheckedChanged
        pnlPercorsoIntestazione.Enabled = chkIntestazione.Checked
    End Sub

    Private Sub chkNote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNote.CheckedChanged
        pnlNote.Enabled = chkNote.Checked
    End Sub
#End Region
End Class
