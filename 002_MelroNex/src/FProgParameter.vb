Imports System.Threading
Imports System.IO

''' <summary>
''' Dialog that imports a program from a .UDM file or exports one to it, and that writes a stored
''' program to the instrument or reads the instrument setup into the database over Modbus RTU
''' (interface types 1 and 2). The serial work runs on a CTortalorWorker.
''' </summary>
Friend Class FProgParameter

    'ms di delay da mettere dopo un passo
    Const MSecDelayStep As Integer = 50

    Private WithEvents m_Connect As CModbusConnect = Nothing
    Private m_CommConfig As CCommConfig = Nothing
    Private m_NetworkAddMsgSetup As CNetworkAddMsgSetup = Nothing
    Private m_InstrInfo As CInstrInfo

    Private m_FileName As String = ""
    Private m_IDProgramma As Integer = -1
    Private m_Gestione As New CGestioneProgrammi
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ReadDBInfo
    Private m_ModBusWorker As CTortalorWorker = Nothing
    Private m_PendingFormClosing As Boolean = False

    ''' <summary>
    ''' ImportConfig reads fileName into the program ID (a new record). ExportConfig writes program
    ''' ID to fileName.
    ''' </summary>
    Sub New(ByVal action As EnumVarie.eAction, ByVal ID As Integer, ByVal fileName As String)
        InitializeComponent()
        m_Action = action
        m_IDProgramma = ID
        m_FileName = fileName
    End Sub

    ''' <summary>
    ''' WriteConfig sends program ID, ReadConfig reads the instrument into program ID. The settings
    ''' found while connecting are copied back into cc and nam.
    ''' </summary>
    Sub New(ByVal action As EnumVarie.eAction, ByVal ID As Integer, ByVal cc As CCommConfig, ByVal nam As CNetworkAddMsgSetup)
        InitializeComponent()
        m_Action = action
        m_IDProgramma = ID
        m_CommConfig = cc
        m_NetworkAddMsgSetup = nam
        m_Connect = New CModbusConnect(cc, nam)
    End Sub

    Private Sub FProgParameter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case m_Action
            Case EnumVarie.eAction.ReadConfig
                Me.Text = ResourcesString("tmCaptionRxEditTxInstrSetup")
            Case EnumVarie.eAction.WriteConfig
                Me.Text = ResourcesString("tmCaptionInstrSetup")
            Case EnumVarie.eAction.ImportConfig
                Me.Text = ResourcesString("tmImportProgramma")
            Case EnumVarie.eAction.ExportConfig
                Me.Text = ResourcesString("tmExportProgramma")
        End Select

        Me.Icon = My.Resources.AutomaticDownload
        Me.lblInstrInfo.Text = ""
        Me.lblMain.Text = ""
        Me.cmdCancel.Text = ResourcesString("tfCancelButton")

    End Sub

    Private Sub FProgParameter_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim done As Boolean = False
        Try
            Select Case m_Action
                Case EnumVarie.eAction.ReadConfig
                    done = RunOnInstrument(AddressOf WorkerReadConfigurationInstr)
                Case EnumVarie.eAction.WriteConfig
                    m_Gestione.LoadDataFromDBInstr(m_IDProgramma)
                    done = RunOnInstrument(AddressOf WorkerWriteConfigurationInstr)
                Case EnumVarie.eAction.ImportConfig
                    done = ImportConfig()
                Case EnumVarie.eAction.ExportConfig
                    done = ExportConfig()
            End Select

        Catch ex As Exception
            Trace.WriteLine(ex.Message)
            Trace.WriteLine(ex.StackTrace)
            MsgBox(ResourcesString("tmManagedExceptionSendDBG"), MsgBoxStyle.Exclamation)
        Finally
            ' The flag must be set before the result closes the dialog, or FormClosing would cancel
            ' the close. OK on success, Abort on failure or cancel.
            m_PendingFormClosing = True
            Me.DialogResult = If(done, Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Abort)
        End Try

    End Sub

#Region "Importa / esporta"

    Private Function ExportConfig() As Boolean
        Me.lblMain.Text = m_FileName
        m_Gestione.LoadDataFromDBInstr(m_IDProgramma)
        ' Dispose writes the file.
        Using profile As New CXmlSectionEntryFile(m_FileName)
            For Each data As CDataWizardBase In m_Gestione.CollCDataWizard.Values
                data.SaveData(profile)
            Next
        End Using
        Trace.WriteLine("Esportato il programma " & m_IDProgramma.ToString & " in " & m_FileName)
        Return True
    End Function

    ''' <summary>
    ''' A file that cannot be read as a profile, or that holds no program page, is refused with a
    ''' message and nothing is saved.
    ''' </summary>
    Private Function ImportConfig() As Boolean
        Me.lblMain.Text = m_FileName
        Try
            Using profile As New CXmlSectionEntryFile(m_FileName)
                If Not profile.HasSection(m_Gestione.ModInstr.ClassName) Then
                    MsgBox(ResourcesString("tmErrorImportFile"), MsgBoxStyle.Exclamation)
                    Return False
                End If
                For Each data As CDataWizardBase In m_Gestione.CollCDataWizard.Values
                    data.LoadData(profile)
                Next
            End Using
        Catch ex As Exception
            Trace.WriteLine(ex.Message)
            MsgBox(ResourcesString("tmErrorImportFile"), MsgBoxStyle.Exclamation)
            Return False
        End Try
        m_Gestione.SaveDataToDBInstr(m_IDProgramma, True)
        Trace.WriteLine("Importato il programma " & m_FileName & " con ID " & m_IDProgramma.ToString)
        Return True
    End Function

#End Region

#Region "Comunicazione Modbus"

    Private Function RunOnInstrument(ByVal work As System.ComponentModel.DoWorkEventHandler) As Boolean
        Try
            If Me.ActivateConnection() = False Then Return False

            m_ModBusWorker = New CTortalorWorker(work)
            AddHandler m_ModBusWorker.DoUserInterfaceUpdate, AddressOf UserInterfaceUpdate
            AddHandler m_ModBusWorker.ProgressChanged, AddressOf WorkerOperationProgressBar
            m_ModBusWorker.RunTortalorWorkerAsync()
            ' Pumping messages keeps the dialog live while the worker runs.
            Do While m_ModBusWorker.IsBusy
                Application.DoEvents()
            Loop
            Return m_ModBusWorker.Result
        Finally
            m_Connect.CloseConnection()
            ' The settings found by the connection are handed back to the caller.
            m_Connect.CommConfig.CopyTo(m_CommConfig)
            m_Connect.NetworkAddMsg.CopyTo(m_NetworkAddMsgSetup)
        End Try
    End Function

    Private Function ActivateConnection() As Boolean
        Try
            m_Connect.SetOperationCallBack(AddressOf OperationTotalStep, AddressOf OperationCurrentStep)
            Dim ret As ConnectStatus = m_Connect.OpenConnection()
            If ret = ConnectStatus.Cancel Then
                Trace.WriteLine("Operazione annullata !!!")
                Return False
            ElseIf ret = ConnectStatus.ComPortNotPresentOrBusy Then
                MsgBox(ResourcesString("tmErrorOpenRs232"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
                Return False
            ElseIf ret = ConnectStatus.Fail Then
                MsgBox(ResourcesString("tmErrorAutoDetect"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
                Return False
            End If
            Return True
        Finally
            m_Connect.SetOperationCallBack(Nothing, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' One address, or in group mode StartNetworkAddGroup and the TotalInstrGroupNetwork - 1 that
    ''' follow.
    ''' </summary>
    Private Function NetworkAddresses() As List(Of Short)
        Dim list As New List(Of Short)
        With m_Connect.NetworkAddMsg
            If .OperationMode = CTortalorRadioButtonsGroup.eOperationMode.ChangeDeviceSelGroup Then
                For i As Integer = 0 To .TotalInstrGroupNetwork - 1
                    list.Add(CShort(.StartNetworkAddGroup + i))
                Next
            Else
                list.Add(CShort(.NetworkAdd))
            End If
        End With
        Return list
    End Function

    ''' <summary>
    ''' Reads the model code, then the module coding and the TF function, as FViewInstrData does.
    ''' </summary>
    Private Function ReadInstrInfo(ByVal NetworkAdd As Short) As Boolean
        m_InstrInfo = New CInstrInfo(NetworkAdd, m_Connect.CommConfig.InterfaceType)
        Dim lstMemoryMap As New List(Of CMemoryMap)
        m_InstrInfo.Add(lstMemoryMap, Nothing, MemoryMapReadWrite.Read)
        If Not ReadMaps(NetworkAdd, lstMemoryMap) Then Return False
        m_InstrInfo.GetMap()
        m_InstrInfo.Add(lstMemoryMap, m_InstrInfo, MemoryMapReadWrite.Read)
        If Not ReadMaps(NetworkAdd, lstMemoryMap) Then Return False
        m_InstrInfo.GetMap()
        m_ModBusWorker.UserInterfaceUpdate(2, String.Format(ResourcesString("tfAddrNetwork"), m_InstrInfo.ToString, NetworkAdd))
        Return True
    End Function

    Private Function ReadMaps(ByVal NetworkAdd As Short, ByVal lstMemoryMap As List(Of CMemoryMap)) As Boolean
        For Each CMem As CMemoryMap In lstMemoryMap
            If m_PendingFormClosing Then Return False
            If m_Connect.ReadMemory(NetworkAdd, CMem.Address, CMem.NumWord, CMem.MemoryMap) = False Then
                HandleCommError()
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub WorkerReadConfigurationInstr(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        e.Result = False
        Dim NetworkAdd As Short = NetworkAddresses()(0)
        m_ModBusWorker.ReportProgress(-1, New Object() {0, m_Gestione.ListIMemoryMap.Count + 1, ResourcesString("tmReadSetupMemory")})
        If Not ReadInstrInfo(NetworkAdd) Then Exit Sub
        UpdateProgressBar(1)
        ' The pages take the module coding and TF function read from the instrument.
        m_Gestione.InitializeForSerialReadConfig(m_InstrInfo)
        Dim StepCount As Integer = 1
        For Each mmElement As IMemoryMap In m_Gestione.ListIMemoryMap
            Dim lstMemoryMap As New List(Of CMemoryMap)
            mmElement.Add(lstMemoryMap, m_InstrInfo, MemoryMapReadWrite.Read)
            If Not ReadMaps(NetworkAdd, lstMemoryMap) Then Exit Sub
            mmElement.GetMap()
            StepCount += 1
            UpdateProgressBar(StepCount)
        Next
        ' The database is written only after every page has been read.
        m_Gestione.SaveDataToDBInstr(m_IDProgramma, False)
        Trace.WriteLine("Letta configurazione strumento via Modbus, indirizzo " & NetworkAdd.ToString)
        e.Result = True
    End Sub

    Private Sub WorkerWriteConfigurationInstr(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        e.Result = False
        For Each NetworkAdd As Short In NetworkAddresses()
            m_ModBusWorker.ReportProgress(-1, New Object() {0, m_Gestione.ListIMemoryMap.Count + 1, ResourcesString("tmWriteSetupMemoryInstr")})
            If Not ReadInstrInfo(NetworkAdd) Then Exit Sub
            UpdateProgressBar(1)
            ' Only the bits under &HFC00 are compared, as on the auxiliary port.
            If (m_Gestione.ModInstr.CodificaModuliCustom And &HFC00) <> (m_InstrInfo.CodificaModuliCustom And &HFC00) Then
                Trace.WriteLine(String.Format("CodificaModuliAttesa=&h{0} CodificaModuliReale=&h{1}", Hex(m_Gestione.ModInstr.CodificaModuliCustom), Hex(m_InstrInfo.CodificaModuliCustom)))
                m_ModBusWorker.UserInterfaceUpdate(1, ResourcesString("tmModuleSlotAError"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
                Exit Sub
            End If
            Dim StepCount As Integer = 1
            For Each mmElement As IMemoryMap In m_Gestione.ListIMemoryMap
                Dim lstMemoryMap As New List(Of CMemoryMap)
                mmElement.Add(lstMemoryMap, m_InstrInfo, MemoryMapReadWrite.Write)
                mmElement.FillMap()
                For Each CMem As CMemoryMap In lstMemoryMap
                    If m_PendingFormClosing Then Exit Sub
                    If m_Connect.WriteMemory(NetworkAdd, CMem.Address, CMem.NumWord, CMem.MemoryMap) = False Then
                        HandleCommError()
                        Exit Sub
                    End If
                Next
                StepCount += 1
                UpdateProgressBar(StepCount)
            Next
            Trace.WriteLine("Eseguita programmazione strumento via Modbus, indirizzo " & NetworkAdd.ToString)
        Next
        e.Result = True
    End Sub

    ''' <summary>
    ''' Shows the message for the serial status; a cancel closes quietly.
    ''' </summary>
    Private Sub HandleCommError()
        Select Case m_Connect.CommunicationStatus
            Case eSerialError.TimeOut
                m_ModBusWorker.UserInterfaceUpdate(1, ResourcesString("tmErrorTimeOut"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
            Case eSerialError.UARTOverrun
                m_ModBusWorker.UserInterfaceUpdate(1, ResourcesString("tmErrorUart"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
            Case eSerialError.CRCError
                m_ModBusWorker.UserInterfaceUpdate(1, ResourcesString("tmErroreCRC"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
        End Select
    End Sub

#End Region

#Region "Interfaccia utente"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        m_PendingFormClosing = True
        If Not m_Connect Is Nothing Then m_Connect.CancelTxRx()
    End Sub

    Private Sub FProgParameter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The first close request only raises the flag; the running job stops and the Finally in
        ' Shown then closes the form for real.
        If m_PendingFormClosing = False Then
            m_PendingFormClosing = True
            e.Cancel = True
        ElseIf Not m_Connect Is Nothing Then
            m_Connect.CancelTxRx()
        End If
    End Sub

    Private Sub OperationTotalStep(ByVal StartStep As Integer, ByVal EndStep As Integer, ByVal MainMsg As String)
        Me.pbTransfer.Minimum = StartStep
        Me.pbTransfer.Maximum = EndStep
        Me.pbTransfer.Value = StartStep
        Me.lblMain.Text = MainMsg
        Me.lblDetail.Text = ""
        Me.Refresh()
    End Sub

    Private Sub OperationCurrentStep(ByVal CurrentStep As Integer, ByVal StepMsg As String)
        Me.pbTransfer.Value = Math.Max(Me.pbTransfer.Minimum, Math.Min(CurrentStep, Me.pbTransfer.Maximum))
        Me.lblDetail.Text = StepMsg
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Percentage -1 carries Object() {minimum, maximum, caption}; any other is the step number.
    ''' </summary>
    Private Sub WorkerOperationProgressBar(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        If e.ProgressPercentage = -1 Then
            Dim UserStateObj() As Object = CType(e.UserState, Object())
            Me.OperationTotalStep(CInt(UserStateObj(0)), CInt(UserStateObj(1)), CStr(UserStateObj(2)))
        Else
            Me.OperationCurrentStep(e.ProgressPercentage, CStr(e.UserState))
        End If
    End Sub

    Private Sub UpdateProgressBar(ByVal stepCount As Integer)
        m_ModBusWorker.ReportProgress(stepCount, "")
        Thread.Sleep(MSecDelayStep)
    End Sub

    ''' <summary>
    ''' Selector 1 shows a message box (UserState {MsgBoxStyle, title}); 2 sets the instrument label.
    ''' </summary>
    Private Sub UserInterfaceUpdate(ByVal sender As Object, ByVal e As UserInterfaceUpdateEventArgs)
        Select Case e.Selector
            Case 1
                Dim objPar() As Object = CType(e.UserState, Object())
                MsgBox(e.Msg, CType(objPar(0), MsgBoxStyle), CStr(objPar(1)))
            Case 2
                Me.lblInstrInfo.Text = CStr(e.UserState)
        End Select
    End Sub

#End Region

End Class
