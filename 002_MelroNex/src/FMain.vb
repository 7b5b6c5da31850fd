' Main window of the program: it lists the stored instrument programs, keeps the selected one in
' m_CurrentIDProgramma and runs the operations on it through modal wizards and dialogs. On load
' the list is filled from the Programmi table, and the communication, network and print options
' are read. Create and edit build a CWizardTabs from the CGestioneProgrammi pages. Send,
' receive-edit-send and variable view build a communication wizard whose pages are skipped or set
' up by the wizComm handlers. The record with IDProgramma 2 is a reserved scratch area: a
' configuration read from the instrument is saved there, edited and written back, and is archived
' under a new ID only if the user agrees.
Imports System.Configuration
Imports System.Data.OleDb
Imports System.IO
Public Class FMain

#Region "Principale dichiarazioni"

    'Definizioni dei lavori
    Const FolderImportExport = "\UDM"
    Const FileImportExportExtension = "UDM"
    ''' <summary>
    ''' Built from the extension so both stay in step; tsExport_Click appends it when the chosen
    ''' name has none, e.g. "Linea1" becomes "Linea1.UDM".
    ''' </summary>
    Const FileImportExportExtensionDot = "." & FileImportExportExtension

    ''' <summary>
    ''' Reserved IDProgramma: EditNewProgramma in RxEditTx mode and tsRxTxProg_Click load and save
    ''' the instrument's current configuration here. tsDelProg_Click asserts that it is never
    ''' deleted, and a list item carrying this ID is never added to the list.
    ''' </summary>
    Const IDProgrammaEditSetupInstrument = 2 'Programma riservato per WizardEditSetupInstrument

    ''' <summary>
    ''' Declared WithEvents so that the ChangedItem and DoubleClick handlers below receive the
    ''' list's events.
    ''' </summary>
    Private WithEvents m_ListProgrammi As CTortalorListView 'Gestione della lista degli impianti

    ''' <summary>
    ''' Starts at -1 before anything is selected. Besides the ChangedItem handler, it is set by the
    ''' create, import and archive paths, so it follows each record they have just saved.
    ''' </summary>
    Private m_CurrentIDProgramma As Integer = -1 'Indice all'attuale programma selezionato
    ''' <summary>
    ''' Shared by every communication wizard: loaded and saved with the "Manual" key. Its
    ''' InterfaceType picks the pages shown and the dialog class used to talk to the instrument.
    ''' </summary>
    Private m_CommConfig As New CCommConfig 'Gestore della comunicazione
    ''' <summary>
    ''' Network and message setup shared by the communication wizards. It is loaded and saved with
    ''' the same "Manual" key as m_CommConfig, and tsRxTxProg_Click changes its SelNetworkAdd before
    ''' writing.
    ''' </summary>
    Private m_NetworkAddMsgSetup As New CNetworkAddMsgSetup
    ''' <summary>
    ''' Print options, loaded and saved with an empty key and edited through FOption in
    ''' tsPrintOption_Click.
    ''' </summary>
    Private m_Option As New COption

    ''' <summary>
    ''' Chooses how EditNewProgramma loads its data, which caption and icon it uses, and where it
    ''' saves on OK.
    ''' </summary>
    Private Enum ModeProgramma
        Create 'Creazione di una nuovo programma
        Edit   'Modifica di un programma esistente
        RxEditTx 'Modifica di un programma esistente
    End Enum

#End Region

#Region "Inizializzazione form"


    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' The list wrapper is built on lvProgram with one untitled column and no header, so each
        ' row shows only the program name and carries the IDProgramma as its item ID.
        Icon = My.Resources.AutomaticDownload

        ' Add any initialization after the InitializeComponent() call.
        m_ListProgrammi = New CTortalorListView(lvProgram)
        m_ListProgrammi.Clear()

        m_ListProgrammi.AddColumn("")
        m_ListProgrammi.HeaderStyle = ColumnHeaderStyle.None

    End Sub

    Private Sub FGestioneProgrammi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim aRow As InstrProgramDataSet.ProgrammiRow
        Dim aControlItem As CListControlItem

        Trace.WriteLine("Start FMain_Load()")

        'Setto le varie stringhe
        LoadTextCurrentCulture()

        ' The table must be filled before the loop, since the rows are read straight from
        ' My.DataBase.DBInstrConfig.Programmi.
        My.DataBase.DBInstrConfig.FillTableProgrammi()
        For Each aRow In My.DataBase.DBInstrConfig.Programmi()
            aControlItem = New CListControlItem(aRow.m_NomeProgramma, aRow.IDProgramma)
            ' CListControlItem pairs the displayed name with the IDProgramma, so later selections
            ' can be mapped back to database records.
            m_ListProgrammi.AddRow(New String() {aControlItem.ItemText}, aControlItem.ItemID)

        Next

        ' With an empty table nothing is selected and m_CurrentIDProgramma stays -1; the commands
        ' that need a program are then disabled by the next call.
        If m_ListProgrammi.TotalRow <> 0 Then
            ' The first row of the table, not the first row of the list, is selected by ID; both
            ' are the same here because rows are added in table order.
            m_ListProgrammi.SelectID(My.DataBase.DBInstrConfig.Programmi(0).IDProgramma)
        End If
        AttivaDisattivaComandiGestioneProgrammi()

        'Caricamento delle informazioni su tipo di configurazione ed altro

        m_CommConfig.LoadData("Manual")
        m_NetworkAddMsgSetup.LoadData("Manual")
        m_Option.LoadData("")

        Trace.WriteLine("End FMain_Load()")
    End Sub

    ''' <summary>Caricamento delle relative stringhe nella linga corrente</summary>
    Private Sub LoadTextCurrentCulture()
        ' Called again from tsbAbout_Click after the About box closes, so every visible caption is
        ' set here and nowhere else.
        Me.Text = ResourcesString("FAboutBox.Label1.Text")

        lblTitle.Text = ResourcesString("tmTitleColNomeProgramma")
        cmdClose.Text = ResourcesString("tfCloseButton")
        tsReadVar.Text = ResourcesString("tmViewInstrData")
        tsImport.Text = ResourcesString("tmImportProgramma")
        tsExport.Text = ResourcesString("tmExportProgramma")
        tsNewProg.Text = ResourcesString("tmAddProgramma")
        tsEditProg.Text = ResourcesString("tmEditProgramma")
        tsDelProg.Text = ResourcesString("tmDelProgramma")
        tsSendProg.Text = ResourcesString("tmSendProgramma")
        tsRxTxProg.Text = ResourcesString("tmRxEditTxProgramma")
        tsReset.Text = ResourcesString("tmResetAllCounter")
        tsPrintProg.Text = ResourcesString("tmPrintProgramma")
        tsPrintOption.Text = ResourcesString("tmPrintOption")
        tsbAbout.Text = ResourcesString("tmViewAbout")
        tsHelp.Text = ResourcesString("tmViewHelp")
    End Sub

#End Region

#Region "Gestione della selezione programma"

    ''' <summary>
    ''' Recomputed after every add or remove. Commands that act on the selected program (export,
    ''' edit, delete, send, print) are enabled only while the list has at least one row; the others
    ''' are always enabled.
    ''' </summary>
    Private Sub AttivaDisattivaComandiGestioneProgrammi()
        Dim ret As Boolean = (m_ListProgrammi.TotalRow > 0)

        tsReadVar.Enabled = True
        tsImport.Enabled = True
        tsExport.Enabled = ret
        tsNewProg.Enabled = True
        tsEditProg.Enabled = ret
        tsDelProg.Enabled = ret
        tsSendProg.Enabled = ret
        tsRxTxProg.Enabled = True
        tsReset.Enabled = True
        tsPrintProg.Enabled = ret
        tsPrintOption.Enabled = True
        tsbAbout.Enabled = True
        tsHelp.Enabled = True
    End Sub

    ''' <summary>
    ''' The only handler that follows the user's selection; every command that acts on "the current
    ''' program" reads m_CurrentIDProgramma, not the list.
    ''' </summary>
    Private Sub m_ListProgrammi_ChangedItem() Handles m_ListProgrammi.ChangedItem
        m_CurrentIDProgramma = m_ListProgrammi.SelectedID
        Trace.WriteLine("Selezionato il programma:" & m_ListProgrammi.SelectedText & " " & m_ListProgrammi.SelectedID)
    End Sub

#End Region

#Region "Gestione dell'aggiunta, modifica o eliminazione di un programma"

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    'Aggiunta di un programma
    Private Sub tsNewProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsNewProg.Click
        Dim ControlItem As CListControlItem

        Trace.WriteLine("tsNewProg_Click")

        ' EditNewProgramma returns Nothing when the wizard is cancelled, so the list is only
        ' changed after a record has been saved.
        ControlItem = EditNewProgramma(ModeProgramma.Create)
        If Not (ControlItem Is Nothing) Then
            m_ListProgrammi.AddRow(New String() {ControlItem.ItemText}, ControlItem.ItemID)
            ' The new row is selected by its ID so that the following commands act on the program
            ' just created.
            m_ListProgrammi.SelectID(ControlItem.ItemID)
            AttivaDisattivaComandiGestioneProgrammi()
        End If
    End Sub

    Private Sub m_ListProgrammi_DoubleClick() Handles m_ListProgrammi.DoubleClick
        ' Double-clicking a row is the same as the Edit command; the sender and event arguments
        ' are not used by the handler.
        tsEditProg_Click(Nothing, Nothing)
    End Sub

    'Modifica di un programma
    Private Sub tsEditProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsEditProg.Click
        Dim ControlItem As CListControlItem

        Trace.WriteLine("tsEditProg_Click")
        ControlItem = EditNewProgramma(ModeProgramma.Edit)
        If Not (ControlItem Is Nothing) Then
            ' An edit keeps the IDProgramma, so only the text of the selected row is updated with
            ' the name returned from the wizard.
            m_ListProgrammi.SelectedText = ControlItem.ItemText
        End If

    End Sub

    Private Sub tsDelProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsDelProg.Click
        Trace.WriteLine("tsDelProg_Click")
        ' Choosing No leaves both the database and the list unchanged.
        If MsgBox(ResourcesString("tmConfirmDelProgramma"), MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub

        ' Record 2 is the reserved scratch area used by the receive-edit-send flow and must never
        ' be deleted from here.
        Trace.Assert(Not (m_CurrentIDProgramma = IDProgrammaEditSetupInstrument), "Impossibile eliminare il record riservato con IDProgramma=2")

        ' If deletion fails, the failure is only written to the trace and the row stays in the
        ' list, so list and table stay consistent.
        If Not (My.DataBase.DBInstrConfig.DeleteProgramma(m_CurrentIDProgramma)) Then
            Trace.WriteLine("Eliminazione del programma con IDProgramma=" & m_CurrentIDProgramma.ToString & " fallita !!!")
        Else
            m_ListProgrammi.RemoveRowSelected()
            AttivaDisattivaComandiGestioneProgrammi()
        End If

    End Sub


    ''' <summary>
    ''' Builds a wizard from the pages of a fresh CGestioneProgrammi, shows it in the mode given
    ''' and, on OK, saves the data. It returns the name and ID to show in the list. It returns
    ''' Nothing on cancel or failed password. In RxEditTx mode without archiving, it returns an item
    ''' with the reserved ID, which callers use to skip adding a row.
    ''' </summary>
    Private Function EditNewProgramma(ByVal cmdMode As ModeProgramma) As CListControlItem
        Trace.WriteLine("Inizio EditNewProgramma.")

        'Creo il gestore delle pagine wizard
        Dim MyModInstr As New CGestioneProgrammi
        Dim Wizard As New CWizardTabs
        ' CollCDataWizard and CollFWizard are read with the same key, so each wizard page is
        ' paired with the data object of the same name, in key order.
        For Each strName In MyModInstr.CollCDataWizard.Keys
            Wizard.Add(MyModInstr.CollFWizard(strName), MyModInstr.CollCDataWizard(strName))
        Next
        ' The handlers are added inside Try so the Finally detaches them on every exit: early
        ' return for password, Exit Function on OK, cancel or an exception.
        Try
            'Definisco le operazioni comune
            AddHandler Wizard.PreStartWizard, AddressOf MyModInstr.PreStartWizard
            AddHandler Wizard.PreShowNextTabs, AddressOf MyModInstr.PreShowNextTabs
            AddHandler Wizard.PreShowBackTabs, AddressOf MyModInstr.PreShowBackTabs

            Trace.WriteLine("Fine preparazione wizard.")

            If cmdMode = ModeProgramma.Edit Then
                'Richiesta della password
                If Not (VerifyPassword(m_CurrentIDProgramma)) Then Return Nothing

                ' Edit mode fills the wizard from the selected record before it is shown; Create
                ' mode starts from the pages' own defaults.
                Wizard.LoadDataFromDBInstr(m_CurrentIDProgramma)
                Wizard.Caption = String.Format(ResourcesString("tmCaptionEditInstrSetup"), m_ListProgrammi.SelectedText)
                Wizard.Icon = My.Resources.EditIco
            ElseIf cmdMode = ModeProgramma.Create Then
                'Setto la configurazione standard
                Wizard.Caption = ResourcesString("tmCaptionNewInstrSetup")
                Wizard.Icon = My.Resources.NewProgIco
            ElseIf cmdMode = ModeProgramma.RxEditTx Then
                'Carico la configurazione dal probe/concentratore
                Wizard.LoadDataFromDBInstr(IDProgrammaEditSetupInstrument)
                Wizard.Caption = ResourcesString("tmCaptionRxEditTxInstrSetup")
                Wizard.Icon = My.Resources.RxEditTxIco
            End If
            Trace.WriteLine("Fine caricamento configurazione.")

            Dim RetValue As EButtonRet = Wizard.Start

            If RetValue = EButtonRet.ButtonOk Then
                Trace.WriteLine("Uscito dal wizard con OK.")
                'Salvo i dati del modulo e restituisco un oggetto ControlItem
                If cmdMode = ModeProgramma.Create Then
                    ' A new ID is created only after OK, so a cancelled creation leaves no record
                    ' behind. The True flag is passed only together with a new ID, and False when
                    ' an existing record is overwritten.
                    m_CurrentIDProgramma = CreateNewIDProgramma()
                    Wizard.SaveDataToDBInstr(m_CurrentIDProgramma, True)

                    EditNewProgramma = New CListControlItem(MyModInstr.NomeProgramma, m_CurrentIDProgramma)
                    Exit Function

                ElseIf cmdMode = ModeProgramma.Edit Then
                    ' The existing record is saved under the same ID with False; the returned item
                    ' carries the name that may have been changed in the wizard.
                    Wizard.SaveDataToDBInstr(m_CurrentIDProgramma, False)

                    EditNewProgramma = New CListControlItem(MyModInstr.NomeProgramma, m_CurrentIDProgramma)
                    Exit Function

                ElseIf cmdMode = ModeProgramma.RxEditTx Then
                    ' The edited configuration is always written back to the reserved record
                    ' first, because tsRxTxProg_Click sends that record to the instrument
                    ' afterwards.
                    Wizard.SaveDataToDBInstr(IDProgrammaEditSetupInstrument, False)

                    If MsgBox(ResourcesString("tmSaveCurrentConfig"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Trace.WriteLine("Archivia configurazione corrente.")
                        ' On Yes the same wizard data is also archived as a new program, so the
                        ' caller receives an ID other than 2 and adds it to the list.
                        m_CurrentIDProgramma = CreateNewIDProgramma()
                        Wizard.SaveDataToDBInstr(m_CurrentIDProgramma, True)

                        EditNewProgramma = New CListControlItem(MyModInstr.NomeProgramma, m_CurrentIDProgramma)
                        Exit Function

                    Else
                        ' Returning the reserved ID, not Nothing, tells tsRxTxProg_Click to still
                        ' send the configuration while adding no row to the list.
                        EditNewProgramma = New CListControlItem("RX_EDIT_TX NO SAVE", IDProgrammaEditSetupInstrument)
                        Exit Function
                    End If

                End If
            Else
                Trace.WriteLine("Uscito dal wizard con Annulla.")
                ' Cancel returns Nothing, and no database write has taken place in any mode.
                EditNewProgramma = Nothing
            End If
        Finally
            RemoveHandler Wizard.PreStartWizard, AddressOf MyModInstr.PreStartWizard
            RemoveHandler Wizard.PreShowNextTabs, AddressOf MyModInstr.PreShowNextTabs
            RemoveHandler Wizard.PreShowBackTabs, AddressOf MyModInstr.PreShowBackTabs
        End Try
    End Function

    ''' <summary>
    ''' Gets a new IDProgramma by inserting a row into the counter table and reading back the
    ''' identity it was given.
    ''' </summary>
    Private Function CreateNewIDProgramma() As Integer
        Try
            Dim cmd As OleDbCommand
            With My.DataBase.DBInstrConfig.AdapterManager.CounterProgrammiTableAdapter
                ' The connection is opened here and not left to the table adapter, so Insert and
                ' SELECT @@IDENTITY run on the same open connection; @@IDENTITY is per connection
                ' and would not see an insert done on another one.
                .Connection.Open()
                .Insert(50)
                cmd = New OleDbCommand("SELECT @@IDENTITY", .Connection)
                Return CInt(cmd.ExecuteScalar())
            End With
        Finally
            ' Closed in Finally so that the connection is released even when Insert or the query
            ' throws.
            My.DataBase.DBInstrConfig.AdapterManager.CounterProgrammiTableAdapter.Connection.Close()
        End Try
    End Function

    Private Sub tsImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsImport.Click
        Dim frmProgParameter As FProgParameter

        Dim FolderName As String
        Dim FileName As String
        Dim FileNameFull As String
        Dim OldID As Integer

        Trace.WriteLine("tsImport_Click")

        ' The file name starts empty and is filled in by the open dialog.
        FileName = ""
        'selezione della cartella di esporta ed il nome del file
        'Cerco di riaccedere all'ultima cartella di export
        FolderName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & FolderImportExport
        ' The last folder used for import or export is stored in the settings and takes
        ' precedence; the default folder is created only when no folder has been saved yet.
        If My.Settings.m_PathImportExport <> "" Then
            FolderName = My.Settings.m_PathImportExport
        Else
            Directory.CreateDirectory(FolderName)
        End If
        If Not SelectFolderAndFileName(FolderName, FileName, True) Then Exit Sub
        ' The chosen folder is saved only after the user confirms a file, so a cancelled dialog
        ' keeps the previous folder.
        My.Settings.m_PathImportExport = FolderName
        FileNameFull = Path.Combine(FolderName, FileName)

        'Visto che l'import inserisce subito un record, creo subito il nuovo IDProgramma
        OldID = m_CurrentIDProgramma
        ' The previous selection is kept in OldID so it can be restored if the import is
        ' cancelled.
        m_CurrentIDProgramma = CreateNewIDProgramma()

        ' FProgParameter in ImportConfig mode reads the file into the record with the new ID.
        frmProgParameter = New FProgParameter(EnumVarie.eAction.ImportConfig, m_CurrentIDProgramma, FileNameFull)
        frmProgParameter.ShowDialog()

        If frmProgParameter.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim item As CListControlItem
            Dim la As New CModInstr
            Trace.WriteLine("Importato un nuova configurazione; aggiornamento lista configurazioni")

            ' The name shown in the list is read back from the record just imported, since it
            ' comes from the file and not from the user.
            la.LoadDataFromDBInstr(m_CurrentIDProgramma)
            item = New CListControlItem(la.NomeProgramma, m_CurrentIDProgramma)
            m_ListProgrammi.AddRow(New String() {item.ItemText}, item.ItemID)
            m_ListProgrammi.SelectID(item.ItemID)
            AttivaDisattivaComandiGestioneProgrammi()

        Else
            Trace.WriteLine("Annullata importazione nuovo impianto")
            'Visto che non ho ancora eseguito un salvataggio con OK
            'non ho nessun problema ad uscire.
            My.DataBase.DBInstrConfig.DeleteProgramma(m_CurrentIDProgramma)
            m_CurrentIDProgramma = OldID

        End If

    End Sub


    Private Sub tsExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsExport.Click
        Dim frmProgParameter As FProgParameter
        Dim FolderName As String
        Dim FileName As String
        Dim FileNameFull As String

        Trace.WriteLine("tsExport_Click")

        ' The selected program's name is offered as the default file name for the save dialog.
        FileName = m_ListProgrammi.SelectedText
        'Cerco di riaccedere all'ultima cartella di export
        FolderName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & FolderImportExport
        If My.Settings.m_PathImportExport <> "" Then
            FolderName = My.Settings.m_PathImportExport
        Else
            Directory.CreateDirectory(FolderName)
        End If
        If Not SelectFolderAndFileName(FolderName, FileName, False) Then Exit Sub

        My.Settings.m_PathImportExport = FolderName
        ' Only a name with no extension gets ".UDM"; a name that already has an extension keeps
        ' it.
        If Path.GetExtension(FileName) = "" Then FileName = FileName & FileImportExportExtensionDot

        FileNameFull = Path.Combine(FolderName, FileName)
        ' Any existing file with that name is deleted before the export writes it.
        If File.Exists(FileNameFull) Then
            File.Delete(FileNameFull)
        End If

        ' FProgParameter in ExportConfig mode writes the current record to FileNameFull.
        frmProgParameter = New FProgParameter(EnumVarie.eAction.ExportConfig, m_CurrentIDProgramma, FileNameFull)
        frmProgParameter.ShowDialog()

    End Sub

    ''' <summary>
    ''' Returns True with folderName and fileName set through ByRef to the chosen file's folder and
    ''' bare name. It returns False, leaving both unchanged, when the dialog is cancelled or returns
    ''' an empty name. importMode picks an open dialog instead of a save dialog.
    ''' </summary>
    Private Function SelectFolderAndFileName(ByRef folderName As String, ByRef fileName As String, ByVal importMode As Boolean) As Boolean
        'Restituisco un nome di file e di una cartella.
        If Debugger.IsAttached Then
            Trace.WriteLine("Imposto come cartella quella di DEBUG")
            folderName = My.Application.Info.DirectoryPath
            Trace.WriteLine("Invento un nome di file di esporta/importa")
            fileName = "TestFile.UDM"
            Return True
        Else
            ' Declared as the common FileDialog base so one ShowDialog and one result check serve
            ' both the open and the save dialog.
            Dim dlgInit As FileDialog
            If importMode Then
                Dim dlg As New OpenFileDialog
                dlg.Filter = ResourcesString("resFilterFileImpExp")
                dlg.Title = ResourcesString("tmImportProgramma") 'Titolo del form
                dlg.DefaultExt = FileImportExportExtension
                dlg.CheckPathExists = True
                dlg.AddExtension = True
                dlg.InitialDirectory = folderName
                dlg.ValidateNames = True
                dlgInit = dlg

            Else
                Dim dlg As New SaveFileDialog
                dlg.Filter = ResourcesString("resFilterFileImpExp")
                dlg.Title = ResourcesString("tmExportProgramma") 'Titolo del form
                dlg.CheckFileExists = False
                dlg.DefaultExt = FileImportExportExtension 'Estensione di default
                dlg.CheckPathExists = True 'Path esistente?
                dlg.AddExtension = True 'Controlla l'estensione
                dlg.InitialDirectory = folderName 'Path della directory Attuale.
                dlg.ValidateNames = True
                dlgInit = dlg
            End If

            If dlgInit.ShowDialog = Windows.Forms.DialogResult.OK Then
                If dlgInit.FileName <> "" Then
                    Trace.WriteLine("Percorso selezionato=" & dlgInit.FileName)

                    ' The full path is split so that the caller can save the folder in the
                    ' settings and join the name again with Path.Combine.
                    folderName = Path.GetDirectoryName(dlgInit.FileName)
                    fileName = Path.GetFileName(dlgInit.FileName)
                    dlgInit.Dispose()
                    Return True
                End If
            End If
            ' Reached on cancel or empty name; the dialog is disposed here, or before the return
            ' above on success.
            dlgInit.Dispose()
        End If

        Return False
    End Function

#End Region

#Region "Comunicazione con lo strumento"

    ''' <summary>
    ''' Sends the selected program to the instrument: a wizard asks for the communication and
    ''' network settings, then a dialog chosen by InterfaceType writes the record
    ''' m_CurrentIDProgramma.
    ''' </summary>
    Private Sub tsSendProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSendProg.Click
        Dim frmProgParameter As Form

        Trace.WriteLine("tsSendProg_Click")
        Dim Wizard As New CWizardTabs
        Try
            ' The wizComm handlers skip or prepare pages according to the interface type chosen on
            ' the CCommConfig page; they are removed in Finally.
            AddHandler Wizard.PreStartWizard, AddressOf wizComm_PreStartWizard
            AddHandler Wizard.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
            AddHandler Wizard.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs
            Dim WizCommConfig As New FWCommConfig
            WizCommConfig.Action = EnumVarie.eAction.WriteConfig
            Dim WizNetAddMsgSetup As New FWNetworkAddMsgSetup
            WizNetAddMsgSetup.Action = EnumVarie.eAction.WriteConfig
            Dim WizEndMessage As New FWFinalSetupMessage
            Wizard.Caption = ResourcesString("tmCaptionInstrSetup")
            Wizard.Icon = My.Resources.SendIco

            Wizard.Add(WizCommConfig, m_CommConfig)
            Wizard.Add(WizNetAddMsgSetup, m_NetworkAddMsgSetup)    'Valangano i dati di configurazione memorizzati
            ' The final message page gets a plain CDataWizardBase with the name CFinalMessage,
            ' which the wizComm handlers do not handle.
            Wizard.Add(WizEndMessage, New CDataWizardBase("CFinalMessage"))    'Valangano i dati di configurazione memorizzati

            If Wizard.Start = EButtonRet.ButtonOk Then
                ' Settings are saved before talking to the instrument so that the next wizard
                ' starts from them even if the transfer fails.
                m_CommConfig.SaveData("Manual")
                m_NetworkAddMsgSetup.SaveData("Manual")
                'Memorizzo nella variabile m_CommConfig la configurazione corrente, in modo tale che se
                'vado in LoadData trovo l'ultima configurazione di comunicazione utilizzata per eseguire la
                'ricerca
                If m_CommConfig.InterfaceType = 0 Then
                    frmProgParameter = New FAuxProgParameter(EnumVarie.eAction.WriteConfig, m_CurrentIDProgramma, m_CommConfig, 0)
                    frmProgParameter.ShowDialog()
                Else
                    frmProgParameter = New FProgParameter(EnumVarie.eAction.WriteConfig, m_CurrentIDProgramma, m_CommConfig, m_NetworkAddMsgSetup)
                    frmProgParameter.ShowDialog()
                End If
            End If
        Finally
            RemoveHandler Wizard.PreStartWizard, AddressOf wizComm_PreStartWizard
            RemoveHandler Wizard.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
            RemoveHandler Wizard.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs
        End Try
    End Sub


    ''' <summary>
    ''' Receive-edit-send: reads the instrument's configuration into reserved record 2 and opens it
    ''' in the edit wizard. It writes the result back with SelNetworkAdd set to 1. It adds a list
    ''' row only when the user archived it under a new ID.
    ''' </summary>
    Private Sub tsRxTxProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRxTxProg.Click
        Dim frmProgParameter As Form
        Dim ControlItem As CListControlItem

        Trace.WriteLine("tsRxTxProg_Click")
        Dim Wizard As New CWizardTabs
        Try
            AddHandler Wizard.PreStartWizard, AddressOf wizComm_PreStartWizard
            AddHandler Wizard.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
            AddHandler Wizard.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs
            Dim WizCommConfig As New FWCommConfig
            WizCommConfig.Action = EnumVarie.eAction.ReadConfig
            ' The CModInstr page is shown only for interface type 0; its CodificaModuliCustom
            ' value is passed to FAuxProgParameter when reading.
            Dim WizModInstr As New FWModInstr
            WizModInstr.Action = EnumVarie.eAction.ReadConfig
            Dim ModInstr As New CModInstr
            Dim WizNetAddMsgSetup As New FWNetworkAddMsgSetup
            WizNetAddMsgSetup.Action = EnumVarie.eAction.ReadConfig
            Dim WizEndMessage As New FWFinalSetupMessage
            Wizard.Caption = ResourcesString("tmCaptionRxEditTxInstrSetup")
            Wizard.Icon = My.Resources.RxEditTxIco

            Wizard.Add(WizCommConfig, m_CommConfig)
            Wizard.Add(WizModInstr, ModInstr)    'Valangano i dati di configurazione memorizzati
            Wizard.Add(WizNetAddMsgSetup, m_NetworkAddMsgSetup)    'Valangano i dati di configurazione memorizzati
            Wizard.Add(WizEndMessage, New CDataWizardBase("CFinalMessage"))    'Valangano i dati di configurazione memorizzati

            If Wizard.Start = EButtonRet.ButtonOk Then
                m_CommConfig.SaveData("Manual")
                m_NetworkAddMsgSetup.SaveData("Manual")
                'Memorizzo nella variabile m_CommConfig la configurazione corrente, in modo tale che se
                'vado in LoadData trovo l'ultima configurazione di comunicazione utilizzata per eseguire la
                'ricerca
                If m_CommConfig.InterfaceType = 0 Then
                    ' The read always targets the reserved record, never the selected program, so
                    ' stored programs are not overwritten by a read.
                    frmProgParameter = New FAuxProgParameter(EnumVarie.eAction.ReadConfig, IDProgrammaEditSetupInstrument, m_CommConfig, ModInstr.CodificaModuliCustom)
                Else
                    frmProgParameter = New FProgParameter(EnumVarie.eAction.ReadConfig, IDProgrammaEditSetupInstrument, m_CommConfig, m_NetworkAddMsgSetup)
                End If
                ' The edit wizard opens only if the read ended with OK; otherwise record 2 may not
                ' hold the instrument's configuration.
                If frmProgParameter.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    'Adesso devo aprire (come fosse un modifica di un programma esistente un wizard con la
                    'configurazione attuale dell'impianto).
                    'Poi memorizzo la configurazione su file
                    Trace.WriteLine("Modifica dell'attuale configurazione dello strumento.")
                    ControlItem = EditNewProgramma(ModeProgramma.RxEditTx)
                    ' A cancelled edit stops here, before anything is written to the instrument.
                    If ControlItem Is Nothing Then Trace.WriteLine("Annullata la modifica dell'attuale configurazione dello strumento.") : Exit Sub
                    'Setto la configurazione della modalita' LAN dello strumento con la lista indirizzi uguale ad 1
                    m_NetworkAddMsgSetup.SelNetworkAdd = 1
                    If m_CommConfig.InterfaceType = 0 Then
                        frmProgParameter = New FAuxProgParameter(EnumVarie.eAction.WriteConfig, IDProgrammaEditSetupInstrument, m_CommConfig, 0)
                    Else
                        frmProgParameter = New FProgParameter(EnumVarie.eAction.WriteConfig, IDProgrammaEditSetupInstrument, m_CommConfig, m_NetworkAddMsgSetup)
                    End If
                    If frmProgParameter.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Trace.WriteLine("Modifica dell'attuale configurazione dello strumento eseguita.")
                    End If
                    'Visualizzo la configurazione memorizzata restituita dalla procedure di modifica
                    If ControlItem.ItemID <> IDProgrammaEditSetupInstrument Then
                        m_ListProgrammi.AddRow(New String() {ControlItem.ItemText}, ControlItem.ItemID)
                        m_ListProgrammi.SelectID(ControlItem.ItemID)
                        AttivaDisattivaComandiGestioneProgrammi()
                    End If

                End If
            End If
        Finally
            RemoveHandler Wizard.PreStartWizard, AddressOf wizComm_PreStartWizard
            RemoveHandler Wizard.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
            RemoveHandler Wizard.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs
        End Try
    End Sub

    Private Sub tsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsReset.Click
        Trace.WriteLine("tsReset_Click")
    End Sub

#End Region

#Region "Stampa"

    Private Sub tsPrintProg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPrintProg.Click
        Dim GestioneProg As CGestioneProgrammi

        'Richiesta della password
        If Not (VerifyPassword(m_CurrentIDProgramma)) Then Exit Sub

        ' Printing uses the selected record after the same password check as edit.
        GestioneProg = New CGestioneProgrammi
        GestioneProg.PrintProgramma(m_CurrentIDProgramma)

    End Sub

#End Region

#Region "Supporto"

    Private Sub tsHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHelp.Click
        Dim HelpFileName As String

        Trace.WriteLine("tsHelp_Click")
        HelpFileName = My.Application.HelpFilePath

        ' With no help path set, or a file that does not exist, the command does nothing, with no
        ' message.
        If HelpFileName = "" Then Exit Sub

        If My.Computer.FileSystem.FileExists(HelpFileName) Then
            ' Opens the help file at the FMain.htm topic.
            Help.ShowHelp(Me, HelpFileName, HelpNavigator.Topic, "FMain.htm")
        End If

    End Sub

#End Region

#Region "Gestione dell'interfaccia"
    ''' <summary>
    ''' Attached to every communication wizard; it only writes a trace line.
    ''' </summary>
    Private Sub wizComm_PreStartWizard(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Trace.WriteLine("wizComm_PreStartWizard")

    End Sub

    ''' <summary>
    ''' Runs before the wizard moves forward to a page and reads the interface type from the
    ''' CCommConfig page already filled in. Type 0 shows CModInstr and skips the network page. Any
    ''' other type skips CModInstr and shows the network page. With type 2 the network page has
    ''' ModeConfig 1, with other types 0.
    ''' </summary>
    Private Sub wizComm_PreShowNextTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Dim interfaceType As Integer
        Trace.WriteLine("wizComm_PreShowNextTabs ClassName=" & e.ClassName)
        interfaceType = DirectCast(e.CollCDataWizard("CCommConfig"), CCommConfig).InterfaceType
        Select Case e.ClassName
            Case "CModInstr"
                e.SkipTab = (interfaceType <> 0)
            Case "CNetworkAddMsgSetup"   'Pagina descrizione dell'impianto
                ' The network data gets the current interface type each time its page is about to
                ' show, so a type changed on the first page is always applied.
                DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).InterfaceType = interfaceType
                DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).ModeConfig = 0   'Scansione
                If interfaceType = 2 Then DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).ModeConfig = 1   'Diretta
                e.SkipTab = (interfaceType = 0)
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as wizComm_PreShowNextTabs, so moving back skips exactly the pages skipped moving
    ''' forward. For example, with type 2 the back step from the final page lands on the network
    ''' page with ModeConfig 1.
    ''' </summary>
    Private Sub wizComm_PreShowBackTabs(ByVal sender As CWizardTabs, ByVal e As CWizardTabsEventArgs)
        Dim interfaceType As Integer

        Trace.WriteLine("wizComm_PreShowBackTabs ClassName=" & e.ClassName)
        interfaceType = DirectCast(e.CollCDataWizard("CCommConfig"), CCommConfig).InterfaceType
        Select Case e.ClassName
            Case "CModInstr"
                e.SkipTab = (interfaceType <> 0)
            Case "CNetworkAddMsgSetup"   'Pagina descrizione dell'impianto
                DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).InterfaceType = interfaceType
                DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).ModeConfig = 0   'Scansione
                If interfaceType = 2 Then DirectCast(e.CollCDataWizard("CNetworkAddMsgSetup"), CNetworkAddMsgSetup).ModeConfig = 1   'Diretta
                e.SkipTab = (interfaceType = 0)
        End Select
    End Sub


    Private Sub tsPrintOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsPrintOption.Click
        Dim frmOption As New FOption(EFormType.ftDialog)
        ' FOption edits m_Option through LocalData; only OK saves it, with the same empty key used
        ' by LoadData in the load handler.
        frmOption.LocalData = m_Option
        frmOption.ShowDialog()

        If frmOption.ButtonRet = EButtonRet.ButtonOk Then
            m_Option.SaveData("")
        End If


    End Sub

#End Region

#Region "Gestione della password"
    ''' <summary>
    ''' Called before edit and print with the program's ID; a False result stops both operations. It
    ''' currently returns True for every ID.
    ''' </summary>
    Private Function VerifyPassword(ByVal IDProgramma As Integer) As Boolean
        'Non è ancora implementato il meccanismo delle password
        Return True
    End Function
#End Region

#Region "Visualizzazione About"
    Private Sub tsbAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAbout.Click
        Dim frmAbout As FAboutBox

        ' Writes the user, product and path information to the trace before the About box opens.
        Trace.WriteLine("UserName: " & System.Environment.UserName)
        Trace.WriteLine("CompanyName: " & System.Windows.Forms.Application.CompanyName)
        Trace.WriteLine("ProductName: " & System.Windows.Forms.Application.ProductName)
        Trace.WriteLine("ProductVersion: " & System.Windows.Forms.Application.ProductVersion)
        Trace.WriteLine("User.Name: " & My.User.Name)
        Trace.WriteLine("LocalUserAppDataPath: " & System.Windows.Forms.Application.LocalUserAppDataPath)
        Trace.WriteLine("UserAppDataPath: " & System.Windows.Forms.Application.UserAppDataPath)
        Trace.WriteLine("CommonAppDataPath: " & System.Windows.Forms.Application.CommonAppDataPath)
        Trace.WriteLine("UserConfigFilePath: " & UserConfigFilePath())
        Trace.WriteLine("UserDocuments: " & My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        Trace.WriteLine("Help file path: " & My.Application.HelpFilePath)
        Trace.WriteLine("Application path: " & My.Application.Info.DirectoryPath)
        Trace.WriteLine("CurrentCulture è " & System.Globalization.CultureInfo.CurrentUICulture.Name)

        frmAbout = New FAboutBox()
        frmAbout.ShowDialog()

        ' After the About box closes, the help path is copied to the wizard base and all captions
        ' are reloaded from the resources.
        FWizardBase.HelpFilePath = My.Application.HelpFilePath

        LoadTextCurrentCulture()
    End Sub

    ''' <summary>
    ''' Returns the path of the per-user roaming-and-local configuration file, used only for the
    ''' trace line above.
    ''' </summary>
    Private Function UserConfigFilePath() As String

        Dim appConfig As Configuration

        appConfig = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)

        UserConfigFilePath = appConfig.FilePath

    End Function

#End Region

    ''' <summary>
    ''' Opens a communication wizard and then FViewInstrData with the settings confirmed, to view
    ''' the instrument's variables. Nothing is read or written for the selected program.
    ''' </summary>
    Private Sub tsReadVar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsReadVar.Click
        Dim WizData As CWizardTabs
        Dim FormCalibr As FViewInstrData

        Trace.WriteLine("tsReadVar_Click")
        'Attivo il wizard
        WizData = New CWizardTabs
        ' Here the handlers are added before the Try; the Finally still removes them on every
        ' exit, including a rethrown exception.
        AddHandler WizData.PreStartWizard, AddressOf wizComm_PreStartWizard
        AddHandler WizData.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
        AddHandler WizData.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs

        Try
            Dim WizCommConfig As New FWCommConfig
            WizCommConfig.Action = EnumVarie.eAction.ViewVariable
            Dim WizNetAddMsgSetup As New FWNetworkAddMsgSetup
            WizNetAddMsgSetup.Action = EnumVarie.eAction.ViewVariable
            Dim WizEndMessage As New FWFinalSetupMessage
            WizData.Caption = ResourcesString("tmCaptionViewInstrVar")
            WizData.Icon = My.Resources.ReadVarIco

            WizData.Add(WizCommConfig, m_CommConfig)
            WizData.Add(WizNetAddMsgSetup, m_NetworkAddMsgSetup)

            WizData.Add(WizEndMessage, New CDataWizardBase("CFinalMessage"))

            If WizData.Start = EButtonRet.ButtonOk Then
                ' As in the other communication commands, the settings are saved with the "Manual"
                ' key before connecting, so the next wizard starts from them.
                m_CommConfig.SaveData("Manual")
                m_NetworkAddMsgSetup.SaveData("Manual")
                FormCalibr = New FViewInstrData
                FormCalibr.Create(m_CommConfig, m_NetworkAddMsgSetup)
                FormCalibr.ShowDialog()
            End If

        Catch ex As Exception
            ' The exception's message and stack trace are written to the trace before it is thrown
            ' again to the caller.
            Trace.WriteLine(ex.Message)
            Trace.WriteLine(ex.StackTrace)
            Throw (ex)

        Finally
            RemoveHandler WizData.PreStartWizard, AddressOf wizComm_PreStartWizard
            RemoveHandler WizData.PreShowNextTabs, AddressOf wizComm_PreShowNextTabs
            RemoveHandler WizData.PreShowBackTabs, AddressOf wizComm_PreShowBackTabs
        End Try


    End Sub
End Class
