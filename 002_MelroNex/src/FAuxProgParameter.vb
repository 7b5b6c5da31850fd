Imports System.Threading
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports


''' <summary>
''' Dialog that reads the instrument setup memory over the auxiliary port into the database, or
''' writes a stored configuration back. The serial work runs on a CTortalorWorker.
''' </summary>
Friend Class FAuxProgParameter

    'ms di delay da mettere dopo un invio seriale
    Const MSecDelayStep As Integer = 50
    Const MSecDelaySerialPortParam As Integer = 700
    'Delay tra byte da mettere nella trasmissione seriale (mintenuto dalla versione classic)
    Const MSecIntraChar As Integer = 15

    Private WithEvents m_Connect As CAuxRS232Connect

    Private m_AuxCommand As New CAuxPortCommand
    Private m_ModInstr As New CModInstr
    Private m_InstrInfo As CInstrInfo


    Dim m_NetworkAdd As Integer
    Dim m_FinalNetworkAdd As Integer
    Private m_IDProgramma As Integer = -1
    Private m_Gestione As New CGestioneProgrammi
    Private m_Action As EnumVarie.eAction = EnumVarie.eAction.ReadDBInfo
    Private m_AuxRS232Worker As CTortalorWorker = Nothing
    Private m_PendingFormClosing As Boolean = False

    ''' <summary>
    ''' ID selects the program record. CodificaModuli is the expected module coding that the read
    ''' checks against the instrument.
    ''' </summary>
    Sub New(ByVal action As EnumVarie.eAction, ByVal ID As Integer, ByVal cc As CCommConfig, ByVal CodificaModuli As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_Action = action
        m_IDProgramma = ID
        m_ModInstr.CodificaModuliCustom = CodificaModuli
        m_Connect = New CAuxRS232Connect(cc)

    End Sub

    Private Sub FProgParameter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case m_Action
            Case EnumVarie.eAction.ReadConfig
                Me.Text = ResourcesString("tmCaptionRxEditTxInstrSetup")
            Case EnumVarie.eAction.WriteConfig
                Me.Text = ResourcesString("tmCaptionInstrSetup")
        End Select

        Me.Icon = My.Resources.AutomaticDownload

        Me.cmdCancel.Text = ResourcesString("tfCancelButton")

    End Sub

    Private Sub FProgParameter_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Abort unless the job ends well, so that an early exit or an exception leaves Abort rather
        ' than OK. It is set only when the job is over: Mono closes a modal dialog whose result
        ' is set while the job still pumps messages.
        Dim result As DialogResult = Windows.Forms.DialogResult.None
        Try
            Select Case m_Action
                Case EnumVarie.eAction.ReadConfig

                    result = Windows.Forms.DialogResult.Abort
                    If ReadConfigurationInstr() = False Then
                        Exit Sub
                    End If
                    result = Windows.Forms.DialogResult.OK

                Case EnumVarie.eAction.WriteConfig

                    result = Windows.Forms.DialogResult.Abort
                    If WriteConfigurationInstr() = False Then
                        Exit Sub
                    End If
                    result = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            Trace.WriteLine(ex.Message)
            Trace.WriteLine(ex.StackTrace)
            ' The original exception is only traced. The caller receives a localized message, and
            ' the Finally still closes the form.
            Throw New ApplicationException(ResourcesString("tmManagedExceptionSendDBG"))
        Finally

            ' The flag must be set before Close, or FormClosing would cancel this close.
            m_PendingFormClosing = True
            ' A result closes the dialog by itself; Close would turn it into Cancel on Mono.
            Me.DialogResult = result
            If result = Windows.Forms.DialogResult.None Then Me.Close()
        End Try

    End Sub

    Private Function ActivateConnection() As Boolean

        Try
            ' Progress callbacks are active only while the connection opens. They are cleared in
            ' every case so the connection no longer calls into this form afterwards.
            m_Connect.SetOperationCallBack(AddressOf OperationTotalStep, AddressOf OperationCurrentStep)
            Dim ret As ConnectStatus = m_Connect.OpenConnection()
            ' A cancel by the operator returns quietly. Only a busy port or a failed baud-rate
            ' detection shows a message.
            If ret = ConnectStatus.Cancel Then
                Trace.WriteLine("Operazione annullata !!!")
                Return False
            ElseIf ret = ConnectStatus.ComPortNotPresentOrBusy Then
                Trace.WriteLine("Errore nell'apertura tortalor porta seriale")
                MsgBox(ResourcesString("tmErrorOpenRs232"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
                Return False
            ElseIf ret = ConnectStatus.Fail Then
                Trace.WriteLine("Errore nell'autorilevamento del baudrate")
                MsgBox(ResourcesString("tmErrorAutoDetect"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
                Return False
            Else
                Return True
            End If
        Finally

            m_Connect.SetOperationCallBack(Nothing, Nothing)
        End Try
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        m_PendingFormClosing = True
        If Not m_Connect Is Nothing Then
            m_Connect.CancelTxRx()
        End If
    End Sub

    Private Sub FWProgParameter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' The first close request is cancelled and only raises the flag. The running read or write
        ' checks the flag and stops, and the Finally in Shown then closes the form for real.
        If m_PendingFormClosing = False Then
            m_PendingFormClosing = True
            e.Cancel = True
        Else
            If Not m_Connect Is Nothing Then m_Connect.CancelTxRx()
        End If
    End Sub

    Private Sub OperationTotalStep(ByVal StartStep As Integer, ByVal EndStep As Integer, ByVal MainMsg As String)
        Trace.WriteLine(String.Format("Progressbar impostata da {0} a {1}", StartStep, EndStep))
        Me.pbTransfer.Minimum = StartStep
        Me.pbTransfer.Maximum = EndStep
        Me.pbTransfer.Value = StartStep
        Me.pbTransfer.Refresh()
        Me.lblMain.Text = MainMsg
        Me.lblMain.Refresh()
        Me.lblDetail.Text = ""
        Me.lblDetail.Refresh()
    End Sub

    Private Sub OperationCurrentStep(ByVal CurrentStep As Integer, ByVal StepMsg As String)

        ' ProgressBar.Value throws outside Minimum..Maximum, so steps are clamped. For example,
        ' step 150 on the 0..143 write bar shows as 143.
        If CurrentStep > Me.pbTransfer.Maximum Then
            CurrentStep = Me.pbTransfer.Maximum
        End If
        If CurrentStep < Me.pbTransfer.Minimum Then
            CurrentStep = Me.pbTransfer.Minimum
        End If
        Me.pbTransfer.Value = CurrentStep
        Me.pbTransfer.Refresh()

        Me.lblDetail.Text = StepMsg
        Me.lblDetail.Refresh()

    End Sub

    Private Sub WorkerOperationProgressBar(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

        ' Gestione evento ProgressChanged - Call Back funzione messagge finestra usata durante esecuzione thread BackGround_DoWork

        Dim UserStateStr As String
        Dim UserStateObj() As Object


        ' -1 is a marker. In that case UserState is Object() {minimum, maximum, caption} and
        ' resets the bar. Otherwise UserState is the step message and the percentage is the step
        ' number.
        If e.ProgressPercentage = -1 Then
            UserStateObj = CType(e.UserState, Object())

            Me.OperationTotalStep(CInt(UserStateObj(0)), CInt(UserStateObj(1)), CStr(UserStateObj(2)))

        Else
            UserStateStr = CType(e.UserState, String)

            Me.OperationCurrentStep(e.ProgressPercentage, CStr(UserStateStr))
        End If

    End Sub

#Region "Sequenze di lettura Strumento"

    Private Function ReadConfigurationInstr() As Boolean

        Try
            If Me.ActivateConnection() = False Then
                Return False
            End If

            m_AuxRS232Worker = New CTortalorWorker(AddressOf WorkerReadConfigurationInstr)
            AddHandler m_AuxRS232Worker.DoUserInterfaceUpdate, AddressOf UserInterfaceUpdate
            AddHandler m_AuxRS232Worker.ProgressChanged, AddressOf WorkerOperationProgressBar

            m_AuxRS232Worker.RunTortalorWorkerAsync()

            ' Pumping messages keeps the dialog live while the worker runs, so progress, message
            ' boxes and Cancel are handled. The Finally closes the connection whatever the
            ' outcome.
            Do While m_AuxRS232Worker.IsBusy
                Application.DoEvents()
            Loop

            Return m_AuxRS232Worker.Result


        Finally
            m_Connect.CloseConnection()
        End Try

    End Function

    Private Sub WorkerReadConfigurationInstr(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        m_AuxRS232Worker.UserInterfaceUpdate(2, ResourcesString("tfAuxCommunication"))
        'Lancio il thread di UI che fa comparire il Progress Bar modale

        m_AuxRS232Worker.ReportProgress(-1, New Object() {0, 4, ResourcesString("tmReadSetupMemory")})
        UpdateProgressBar(1, "", MSecDelayStep)

        'Svuoto la coda per shakeHand
        Thread.Sleep(3000)
        m_Connect.SetTimeOutRX(7000)

        If m_ModInstr.InstrBaseInfo.IsTF1 Or m_ModInstr.InstrBaseInfo.IsTF2 Then
            ' Only TF1 and TF2 instruments get split frame writes with a pause of MSecIntraChar
            ' ms.
            m_Connect.SetSplitFrameSerialWrite(1, MSecIntraChar)
        End If

        If ReadSetupMemoryInstr() Then
            UpdateProgressBar(4, "", MSecDelayStep)
            Trace.WriteLine("Letta configurazione strumento dalla porta ausiliaria")
            ' The database is written only after every memory map has parsed the frame without a
            ' cancel.
            m_Gestione.SaveDataToDBInstr(m_IDProgramma, False)
            e.Result = True
        Else
            e.Result = False
        End If


    End Sub

    Private Function ReadSetupMemoryInstr() As Boolean

        Dim RetryCount As Integer
        Dim myListString As List(Of String)

        RetryCount = 0

        'Provo a leggere la memoria per N volte 
        'eventualmente reinizializzando il puntatore di rispondenza, ritrasmettendo il comando

        Do While RetryCount < 3

            Try
                UpdateProgressBar(2, "", MSecDelayStep)

                m_AuxCommand.SendReadCommand()
                If m_Connect.StartCMDRequest(m_AuxCommand) = False Then
                    HandleCommError()
                    Return False
                Else
                    If m_PendingFormClosing Then
                        Trace.WriteLine("ReadSetupMemoryInstr() m_PendingFormClosing=True")
                        Return False
                    End If
                End If

                Trace.WriteLine("Frame ricevuto dallo strumento")

                UpdateProgressBar(3, "", MSecDelayStep)

                myListString = EstraiListaComandi(m_AuxCommand.ReceivedFrame)
                myListString.Add(String.Format("m_ModInstr.CodificaModuliCustom=&H{0}", Hex(m_ModInstr.CodificaModuliCustom)))
                ' The dump file in the program folder is overwritten on each attempt, including
                ' attempts that later fail.
                IO.File.WriteAllLines(My.Application.Info.DirectoryPath + "\MemoryReadAux.mem", myListString.ToArray)

                ' Drops the coding line that was appended only for the dump file, so it is not
                ' passed to ReadInstrInfo or GetMapAux.
                myListString.RemoveAt(myListString.Count - 1)
                ReadInstrInfo(myListString)
                ' Only the bits under &HFC00 are compared, so the low 10 bits may differ. For
                ' example, expected &H1234 and read &H13FF both mask to &H1000 and are accepted.
                If (m_ModInstr.CodificaModuliCustom And &HFC00) = (m_InstrInfo.CodificaModuliCustom And &HFC00) Then
                    'Se la codifica degli slot attesa è uguale a quella effettivamente montata, spacchetto la memoria
                    'e mi preparo a caricare i dati dell'istanziatore in quelli effettivi letti dalla memoria
                    m_Gestione.InitializeForSerialReadConfig(m_InstrInfo)

                    'Scompongo la stringona in record caricando in memoria con il successivo metodo di GetMapAux
                    For Each mmElement As IMemoryMap In m_Gestione.ListIMemoryMap
                        mmElement.GetMapAux(myListString)

                        If m_PendingFormClosing Then
                            Trace.WriteLine("ReadSetupMemoryInstr() m_PendingFormClosing=True")
                            Return False
                        End If
                    Next

                    Exit Do

                Else
                    Trace.WriteLine(String.Format("CodificaModuliAttesa=&h{0} CodificaModuliReale=&h{1}", Hex(m_ModInstr.CodificaModuliCustom), Hex(m_InstrInfo.CodificaModuliCustom)))
                    m_AuxRS232Worker.UserInterfaceUpdate(1, ResourcesString("tmModuleSlotAError"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})

                    Return False
                End If

            Catch ex As Exception
                ' Only an exception counts as a retry. A failed request or a module mismatch
                ' returns at once without retrying.
                RetryCount += 1
            End Try

        Loop


        ' RetryCount reaches 3 only after three exceptions. Exit Do always leaves it below 3.
        If RetryCount = 3 Then
            m_AuxRS232Worker.UserInterfaceUpdate(1, ResourcesString("tmErroreCRC"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
            Return False
        Else
            Return True
        End If
    End Function

    Private Function EstraiListaComandi(ByVal s As String) As List(Of String)
        Dim x As Char

        Trace.WriteLine("Estrazione dei comandi:")

        Dim aux As String

        'Svuoto la lista e metto la stringa auxiliare a "" in maniera di permettere l'accumulo dei caratteri
        Dim ListString As New List(Of String)

        aux = ""
        For Each x In s
            If x = vbCr Then
                Trace.WriteLine(aux)
                ListString.Add(aux)
                aux = ""
            End If
            ' A CR is below "-", so it is never added to a command. Characters outside "-" to "z"
            ' are dropped.
            If x >= "-"c And x <= "z"c And x <> " "c And x <> "!"c Then aux &= x
        Next

        ' Text after the last CR is not returned as a command. It is only traced.
        If aux <> "" Then
            Trace.WriteLine("Caratteri che non definiscono un comando:" & aux)
        End If

        Return ListString

    End Function

    Private Function ReadInstrInfo(ByVal ListCommand As List(Of String)) As Boolean

        'Legge le informazioni sullo strumento dai comandi letti in remoto nello shake hand

        Trace.WriteLine("Start ReadInstrInfo()")

        Dim IDSlot As Integer = 0

        ' SlotB value 1 maps to slot ID 2 and value 2 maps to ID 1. Any other value gives 0.
        If m_ModInstr.SlotB = 1 Then
            IDSlot = 2
        ElseIf m_ModInstr.SlotB = 2 Then
            IDSlot = 1
        Else
            IDSlot = 0
        End If
        m_InstrInfo = New CInstrInfo(1, IDSlot)

        ' These five lines are added to the same list that each IMemoryMap later parses, so the
        ' memory maps see them too.
        ListCommand.Add(String.Format("ModelloStrumento={0}", m_ModInstr.ModelloStrumento.ToString))
        ListCommand.Add(String.Format("SlotA={0}", m_ModInstr.SlotA.ToString))
        ListCommand.Add(String.Format("SlotB={0}", m_ModInstr.SlotB.ToString))
        ListCommand.Add(String.Format("SlotC={0}", m_ModInstr.SlotC.ToString))
        ListCommand.Add(String.Format("SlotD={0}", m_ModInstr.SlotD.ToString))

        m_InstrInfo.GetMapAux(ListCommand)

        Trace.WriteLine("End ReadInstrInfo()")

        Return True

    End Function

#End Region

#Region "Sequenze di scrittura Strumento"

    Private Function WriteConfigurationInstr() As Boolean
        Try
            If Me.ActivateConnection() = False Then Return False

            ' This replaces the CModInstr built in the constructor, so the coding passed to New is
            ' not used when writing.
            m_Gestione.LoadDataFromDBInstr(m_IDProgramma)
            m_ModInstr = m_Gestione.ModInstr

            m_AuxRS232Worker = New CTortalorWorker(AddressOf WorkerWriteConfigurationInstr)
            AddHandler m_AuxRS232Worker.DoUserInterfaceUpdate, AddressOf UserInterfaceUpdate
            AddHandler m_AuxRS232Worker.ProgressChanged, AddressOf WorkerOperationProgressBar
            m_AuxRS232Worker.RunTortalorWorkerAsync()
            Do While m_AuxRS232Worker.IsBusy
                Application.DoEvents()
            Loop
            Return m_AuxRS232Worker.Result
        Finally
            ' Una finally garantisce la corretta chiusura in ogni caso 
            m_Connect.CloseConnection()
        End Try

    End Function

    Private Sub WorkerWriteConfigurationInstr(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        m_AuxRS232Worker.UserInterfaceUpdate(2, ResourcesString("tfAuxCommunication"))
        'Lancio il thread di UI che fa comparire il Progress Bar modale

        m_AuxRS232Worker.ReportProgress(-1, New Object() {0, 3, ResourcesString("tmWriteSetupMemoryInstr")})
        UpdateProgressBar(1, "", MSecDelayStep)


        'Svuoto la coda per shakeHand
        Thread.Sleep(3000)
        m_Connect.SetTimeOutRX(5000)
        UpdateProgressBar(2, "", MSecDelayStep)

        If m_ModInstr.InstrBaseInfo.IsTF1 Or m_ModInstr.InstrBaseInfo.IsTF2 Then
            m_Connect.SetSplitFrameSerialWrite(1, MSecIntraChar)
        End If

        'Avvio la scrittura eventualmente partendo indietro di una posizione con la pendenza di 2 locazioni
        Dim writeOk As Boolean = False
        If StartWriteCommand() = True Then
            UpdateProgressBar(3, "", MSecDelayStep)
            If WriteSetupMemoryInstr() = True Then
                If EndWriteCommand() = True Then
                    Trace.WriteLine("Eseguita programmazione strumento su porta ausiliaria.")
                    writeOk = True
                End If
            End If
        End If
        'Restituisco esito di comunicazione al thread che ha lanciato il Worker per la gestione dei messaggi di errore

        If Not writeOk OrElse m_Connect.CommunicationStatus <> eSerialError.NoError Then
            e.Result = False
        Else
            e.Result = True
        End If


    End Sub

    Private Function WriteSetupMemoryInstr() As Boolean

        Dim myListString As New List(Of String)
        Dim StepCount As Integer

        '----------------------------MATERIALE INIZIALE 
        For slot As Integer = 0 To 143
            myListString.Add("NoSend")
        Next

        '--------------------------PREPARAZIONE DEL FRAME DA INVIARE IN BUFFER CIRCOLARE

        For Each mmElement As IMemoryMap In m_Gestione.ListIMemoryMap
            mmElement.FillMapAux(myListString)
        Next

        myListString.Add(String.Format("m_ModInstr.CodificaModuliCustom=&H{0}", Hex(m_ModInstr.CodificaModuliCustom)))

        'Eseguo la scrittura dei comandi in uno o più files temporanei
        IO.File.WriteAllLines(My.Application.Info.DirectoryPath + "\MemoryWriteAux.mem", myListString.ToArray)

        ' Drops the coding line that was appended only for the dump file, so it is never sent to
        ' the instrument.
        myListString.RemoveAt(myListString.Count - 1)
        '-----------Inzio la trasmissione con la dura
        m_AuxRS232Worker.ReportProgress(-1, New Object() {0, 143, ResourcesString("tmWriteSetupMemory")})

        StepCount = 0

        For Each Line As String In myListString

            ' A cancel is checked before each command, so at most one request is in flight when
            ' the loop stops.
            If m_PendingFormClosing Then
                Trace.WriteLine("WriteSetupMemoryInstr() m_PendingFormClosing=True")
                Return False
            End If
            'Leggo un record
            If Line <> "NoSend" Then
                'Leggo un record e ottengo la stringa, metto il comando da scrivere nella variabile per inviarla al dispositivo
                m_AuxCommand.SendGenericCommand(Line)
                Trace.WriteLine("Comando inviato:" & Line)
                If m_Connect.StartCMDRequest(m_AuxCommand) = False Then
                    ' True here means the serial status is NoError, so the instrument answered but
                    ' rejected the command, and this command-specific message is shown. On False,
                    ' HandleCommError has already reported the error or stayed silent.
                    If HandleCommError() Then
                        Trace.WriteLine("Comando non accettato; risposta:" & m_AuxCommand.ReceivedFrame)
                        m_AuxRS232Worker.UserInterfaceUpdate(1, String.Format(ResourcesString("tmCmdError"), Line), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
                    End If
                    Return False
                End If
            End If
            ' Skipped "NoSend" slots still advance the bar, so progress follows the slot index and
            ' not the number of commands sent.
            UpdateProgressBar(StepCount, "", MSecDelayStep)
            StepCount += 1
        Next

        Return True
    End Function

    Private Function StartWriteCommand() As Boolean

        m_AuxCommand.SendWriteCommand()
        If m_Connect.StartCMDRequest(m_AuxCommand) = False Then
            HandleCommError()
            Return False
        Else
            Return True
        End If

    End Function

    Private Function EndWriteCommand() As Boolean

        m_AuxCommand.SendEndWriteCommand()
        'In questa maniera abilito il protocollo legacy al termine tortalor trasmissione previsto dalla sequenza
        If m_Connect.StartCMDRequest(m_AuxCommand) = False Then
            HandleCommError()
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub UpdateProgressBar(ByVal stepCount As Integer, ByVal msg As String, ByVal sleepMSec As Integer)

        m_AuxRS232Worker.ReportProgress(stepCount, "")
        ' -1 skips the pause. Any other value blocks the worker thread for that many ms.
        If (sleepMSec = -1) Then Exit Sub
        Thread.Sleep(sleepMSec)

    End Sub

    ''' <summary>
    ''' Selector 1 needs UserState as {MsgBoxStyle, title}. Selector 2 sets the instrument label.
    ''' Any other value is ignored.
    ''' </summary>
    Private Sub UserInterfaceUpdate(ByVal sender As Object, ByVal e As UserInterfaceUpdateEventArgs)
        Select Case e.Selector
            Case 1
                'Richiesta di message box
                Dim objPar() As Object = CType(e.UserState, Object())
                MsgBox(e.Msg, CType(objPar(0), MsgBoxStyle), CStr(objPar(1)))
            Case 2
                'Aggiornamento CLabel sopra a barra
                Me.lblInstrInfo.Text = CStr(e.UserState)

            Case Else

        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Returns True only when the status is NoError. ExitModeManager returns False with no message.
    ''' A status not listed below also returns False with no message.
    ''' </summary>
    Private Function HandleCommError() As Boolean

        'Restituisce vero se il chiamante può proseguire (errore soft) altrimenti false
        'Gestisce il caso di timeout oppure errore non gestito su seriale.
        'In caso di errore soft non gestisce alcun messaggio, e delega al chiamante il messaggio

        If Not m_Connect.CommunicationStatus = eSerialError.NoError Then

            'Se sono in modalità manager, mi esco in maniera ordinata senza fare comparire alcun messaggio
            If m_Connect.CommunicationStatus = eSerialError.ExitModeManager Then Return False

            Select Case m_Connect.CommunicationStatus
                Case eSerialError.TimeOut
                    m_AuxRS232Worker.UserInterfaceUpdate(1, ResourcesString("tmErrorTimeOut"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})

                Case eSerialError.UARTOverrun
                    m_AuxRS232Worker.UserInterfaceUpdate(1, ResourcesString("tmErrorUart"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})

                Case eSerialError.CRCError
                    m_AuxRS232Worker.UserInterfaceUpdate(1, ResourcesString("tmErroreCRC"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})

            End Select
            Return False

        End If

        Return True

    End Function
End Class
