Option Explicit On
Option Strict On

Imports WelneRel

Public Class FViewInstrData
  ' Selectors of CTortalorWorker.UserInterfaceUpdate (-1 is text only).
  Private Enum SelectMsg As Integer
    MsgBox = 1
    InstrDescription = 2
    InstrData = 3
    CommFail = 4
  End Enum
  ' What ElettricVariable(i) returns.
  Private Enum ValDataType
    Value = CElettricVariable.eValueStatus.Normal
    Freeze = CElettricVariable.eValueStatus.OverScale
    Positiv = CElettricVariable.eValueStatus.EEEEPos
    Negativ = CElettricVariable.eValueStatus.EEEENeg
  End Enum
  ' CNetworkAddMsgSetup.OperationMode, as the network page sets it.
  Private Enum OperationMode
    SingleAddr = CTortalorRadioButtonsGroup.eOperationMode.ChangeDevice
    GroupNetwork = CTortalorRadioButtonsGroup.eOperationMode.ChangeDeviceSelGroup
  End Enum
  ''' <summary>
  ''' Serves both as the pause in milliseconds after each read step and as the progress bar maximum
  ''' set in ReadInstantaneousVariableInstr.
  ''' </summary>
  Const MSecDelayStep As Integer = 100
  '********************************************************************
  'Attributi
  '********************************************************************
  Private WithEvents m_Connect As CModbusConnect
  Private m_InstrInfo As CInstrInfo = Nothing
  Private m_NetworkAdd As Integer                      'N?? Strumento corrente
  Private m_TotalInstrSubNet As Integer
  Private m_ElettricVariable As New CElettricVariable
  Private m_ListIMemoryMap As New List(Of IMemoryMap)

  'Backgroun processing
  Private m_ModBusWorker As CTortalorWorker = Nothing
  ''' <summary>
  ''' Stays -1 until the read starts, so no address matches the single display before then.
  ''' </summary>
  Private m_CurrentNetworkAdd As Integer = -1     'N?? Strumento corrente quando selezionata la modalit?? singola
  Private m_PendingFormClosing As Boolean = False
  ''' <summary>
  ''' Starts True so the first cycle always identifies the instrument.
  ''' </summary>
  Private m_InstrChanged As Boolean = True

  'Funzione per il restiling
  <System.Runtime.InteropServices.DllImport("uxtheme.dll", EntryPoint:="SetWindowTheme")> _
  Private Shared Function SetWindowTheme(ByVal hwnd As IntPtr, ByVal appname As String, ByVal idlist As String) As Integer
  End Function


  '********************************************************************
  'Metodi
  '********************************************************************
#Region "New, Create"
  Public Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    m_ListIMemoryMap.Add(m_ElettricVariable)
  End Sub

  ''' <summary>
  ''' Must be called before the form is shown, because Load already reads m_Connect.NetworkAddMsg.
  ''' </summary>
  Public Sub Create(ByVal cc As CCommConfig, ByVal nam As CNetworkAddMsgSetup)
    m_Connect = New CModbusConnect(cc, nam, ModBusWriteMode.SingleWord)
    m_Connect.TimeOutRx = 1000
    m_Connect.MaxErrorTimeOut = 10
  End Sub

#End Region

#Region "Inizializzazione griglia"
  Private Sub FViewInstrData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    Me.Icon = My.Resources.ReadVarIco
    Me.Text = ResourcesString("tmViewInstrData")

    'Scrittura nell'area di STATUS BAR
    lblCurrentInstr.Text = ""

    lblMain.Text = ""

    txtNetworkAdd.Text = ResourcesString("tmViewInstrNetworkAdd")
    ' The tab captions are set before InizializzaDataGridView, which removes page 0 in single
    ' mode; after that TabPages(1) would no longer exist.
    tsVariable.TabPages(0).Text = ResourcesString("TabCaptionRETE")
    tsVariable.TabPages(1).Text = ResourcesString("TabCaptionSINGLE")

    'Creo elenco informativo Led allarme
    Dim TB As New ToolTip
    TB.SetToolTip(Led1, String.Format(ResourcesString("DataColumnAlarm"), "1"))
    TB.SetToolTip(Led2, String.Format(ResourcesString("DataColumnAlarm"), "2"))
    TB.SetToolTip(Led3, String.Format(ResourcesString("DataColumnAlarm"), "3"))
    TB.SetToolTip(Led4, String.Format(ResourcesString("DataColumnAlarm"), "4"))


    'Settaggio Controlli
    dgElettricData.EnableHeadersVisualStyles = False            'Abiliti stile "ENABLED" se attivato con REN_ENABLE

    InizializzaDataGridView()
    AzzeraGrigliaSingle()

    cmdCancel.Text = ResourcesString("tfCloseButton")

  End Sub

  Private Sub FViewInstrData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    Try
      ReadInstantaneousVariableInstr()

    Catch ex As System.Exception
      'Errore inatteso !!!
      Trace.WriteLine(ex.Message)
      Trace.WriteLine(ex.StackTrace)
      ' The original exception goes only to the trace; the Finally block still closes the form.
      Throw New ApplicationException(ResourcesString("tmManagedExceptionSendDBG"))
    Finally
      ' FormClosing cancels any close while this flag is False, so it must be set before Close for
      ' the form to actually close.
      m_PendingFormClosing = True
      Me.Close()
    End Try

  End Sub

  ''' <summary>
  ''' Returns False if the port cannot be opened; otherwise the worker result, which is always True.
  ''' </summary>
  Private Function ReadInstantaneousVariableInstr() As Boolean
#Region "ReadInstantaneousVariableInstr"
    Try
      If ActivateConnection() = False Then
        Return False
      End If
      '
      ' Setta per variabile di comodo il modo operativo
      '
      If m_Connect.NetworkAddMsg.OperationMode = OperationMode.SingleAddr Then
        'Modalit?? Singolo Strumento
        udNetworkAdd.Minimum = m_Connect.NetworkAddMsg.NetworkAdd
        udNetworkAdd.Maximum = m_Connect.NetworkAddMsg.NetworkAdd
        udNetworkAdd.Value = m_Connect.NetworkAddMsg.NetworkAdd
        m_CurrentNetworkAdd = m_Connect.NetworkAddMsg.NetworkAdd
        m_NetworkAdd = m_Connect.NetworkAddMsg.NetworkAdd
      Else
        'Modalit?? Multi Strumento (rete)
        udNetworkAdd.Minimum = m_Connect.NetworkAddMsg.StartNetworkAddGroup
        ' Addresses run from the start for TotalInstrGroupNetwork instruments, e.g. start 10 and 4
        ' instruments give 10 to 13.
        udNetworkAdd.Maximum = m_Connect.NetworkAddMsg.StartNetworkAddGroup + m_Connect.NetworkAddMsg.TotalInstrGroupNetwork - 1
        udNetworkAdd.Value = m_Connect.NetworkAddMsg.StartNetworkAddGroup
        m_CurrentNetworkAdd = m_Connect.NetworkAddMsg.StartNetworkAddGroup
        m_NetworkAdd = m_Connect.NetworkAddMsg.StartNetworkAddGroup
      End If

      ' The bar runs 0 to 100; each step advances it by 2 and wraps to 0 past the end.
      OperationTotalStep(0, MSecDelayStep)

      ' Handlers are attached before the worker starts, so no early update or progress report is
      ' missed.
      m_ModBusWorker = New CTortalorWorker(AddressOf WorkerReadInstantaneousVariableInstr)
      AddHandler m_ModBusWorker.DoUserInterfaceUpdate, AddressOf UserInterfaceUpdate
      AddHandler m_ModBusWorker.ProgressChanged, AddressOf WorkerOperationProgressBar
      m_ModBusWorker.RunTortalorWorkerAsync()

      ' DoEvents keeps the message loop running, so Cancel, close requests and the worker's UI
      ' updates are handled while this method waits.
      While m_ModBusWorker.IsBusy
        Application.DoEvents() 'can use "DoEvents()" or set another thread 
      End While

      Return m_ModBusWorker.Result

    Finally
      ' The port is closed on every path, including a failed open.
      m_Connect.CloseConnection()
    End Try

#End Region
  End Function

  Private Sub WorkerReadInstantaneousVariableInstr(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    ' Runs until HandleCommError returns False: in single mode after any failed read, in group
    ' mode only when the link reports Cancel or the form is closing.
    Do
#Region "WorkerReadInstantaneousVariableInstr"
      'Svolgo operazioni senza accesso all'oggetto principale del form
      If ReadInstrInfo(CShort(m_NetworkAdd)) Then
        If DoReadUpdateVar(CShort(m_NetworkAdd)) = False Then If HandleCommError() = False Then Exit Do
      Else
        ' A failed identification clears the address's row too, as a failed read does.
        m_ModBusWorker.UserInterfaceUpdate(SelectMsg.CommFail, CShort(m_NetworkAdd))
        If HandleCommError() = False Then Exit Do
      End If
      '
      ' Aggiorna seq. test (Se non in modalit??? singola)
      '
      If m_Connect.NetworkAddMsg.OperationMode = OperationMode.GroupNetwork Then
        ' Cycles through the group and wraps, e.g. start 10 and 4 instruments give 10, 11, 12, 13,
        ' 10, ...
        Dim EndSeq As Integer = m_Connect.NetworkAddMsg.StartNetworkAddGroup + m_Connect.NetworkAddMsg.TotalInstrGroupNetwork - 1
        If m_NetworkAdd = EndSeq Then
          m_NetworkAdd = m_Connect.NetworkAddMsg.StartNetworkAddGroup
        Else
          m_NetworkAdd += 1
        End If
      Else
        'Modalit?? singolo strumento (esce al ciclo successivo)
      End If

#End Region
    Loop

    ' Cancel and communication errors also end here with True, so the caller cannot tell them
    ' apart by the result.
    e.Result = True                                       'forza comunque valore di success

  End Sub

  Private Function DoReadUpdateVar(ByVal NetworkAdd As Short) As Boolean
#Region "DoReadUpdateVar"
    Dim ElettricDataVar As String = ResourcesString("tfElettricDataVar")

    UpdateProgressBar(-2, ResourcesString("tfElettricDataVar"), MSecDelayStep)

    '
    'Generazione memory map Variabili Elettriche
    '
    Dim lstMemoryMap As New List(Of CMemoryMap)                       'Creo vettore delle aree di memoria
    m_ElettricVariable.Add(lstMemoryMap, m_InstrInfo, MemoryMapReadWrite.Read)
    'Lettura aree di memoria
    For Each CMem As CMemoryMap In lstMemoryMap
      ' Cancellation is checked only between memory areas; a read already in progress is stopped
      ' by CancelTxRx.
      If m_PendingFormClosing Then Trace.WriteLine("m_PendingFormClosing") : Return False
      If m_Connect.ReadMemory(NetworkAdd, CMem.Address, CMem.NumWord, CMem.MemoryMap) = False Then
        ' Lets the UI clear this address's row and, if it is the selected one, the single display.
        m_ModBusWorker.UserInterfaceUpdate(SelectMsg.CommFail, NetworkAdd) '"Comunicazione fallita", NetworkAdd)
        Return False
      End If
    Next  'Prox Area Mem
    Threading.Thread.Sleep(MSecDelayStep)

    'Legge aree di memoria gi?? lette (altrimenti errore per area in LENGTH_PASSWORD)
    For Each IMem As IMemoryMap In m_ListIMemoryMap
      ' Decoding happens only after every area has been read.
      IMem.GetMap()
    Next  'ProxArea


    '
    'Aggiorna il form con la variabile principale
    '
    m_ModBusWorker.UserInterfaceUpdate(SelectMsg.InstrData, New Object() {NetworkAdd, m_InstrInfo, m_ElettricVariable})

    Return True
#End Region
  End Function

  Private Function ReadInstrInfo(ByVal NetworkAdd As Short) As Boolean
#Region "Lettura InstrInfo"
    Trace.WriteLine("Start ReadInstrInfo()")

    ' In group mode every cycle re-identifies, since each address can hold a different instrument;
    ' in single mode only when m_InstrChanged is set.
    If m_Connect.NetworkAddMsg.OperationMode = OperationMode.SingleAddr And m_InstrChanged = False Then
      'In modabilit?? singolo strumento non devo rivedere l'identificazione stumento se non ?? previsto un forzamento dell'identificazione (sub G)
      Return True
    End If
    ' Cleared before reading, so a failed identification is not repeated in single mode unless the
    ' address changes again.
    m_InstrChanged = False

    '
    'Lettura InstrInfo senza PASSWORD
    '
    m_InstrInfo = New CInstrInfo(NetworkAdd, m_Connect.CommConfig.InterfaceType)
    UpdateProgressBar(-2, ResourcesString("tfReadModelInstr"), MSecDelayStep)
    Dim lstMemoryMap As New List(Of CMemoryMap)                       'Creo vettore delle aree di memoria
    ' First pass has no instrument info; the second pass builds its areas from what the first pass
    ' decoded, so GetMap must run between them.
    m_InstrInfo.Add(lstMemoryMap, Nothing, MemoryMapReadWrite.Read)
    Dim PWstatus As Integer = 0                                       'Inizializzazione password

    'Lettura aree di memoria SENZA PASSWORD
    For Each CMem As CMemoryMap In lstMemoryMap
      If m_Connect.ReadMemory(m_InstrInfo.NetworkAdd, CMem.Address, CMem.NumWord, CMem.MemoryMap) = False Then
        Return False
      End If
    Next  'Prox Area Mem
    m_InstrInfo.GetMap()
    Threading.Thread.Sleep(MSecDelayStep)

    '
    'Lettura InstrInfo CON PASSWORD
    '
    m_InstrInfo.Add(lstMemoryMap, m_InstrInfo, MemoryMapReadWrite.Read)
    'Lettura aree di memoria CON PASSWORD
    For Each CMem As CMemoryMap In lstMemoryMap
      If m_Connect.ReadMemory(m_InstrInfo.NetworkAdd, CMem.Address, CMem.NumWord, CMem.MemoryMap) = False Then
        Return False
      End If
    Next  'Prox Area Mem
    m_InstrInfo.GetMap()
    Threading.Thread.Sleep(MSecDelayStep)

    'Aggiorna il form con i dati dello strumento (scrive nei controlli del form)
    m_ModBusWorker.UserInterfaceUpdate(SelectMsg.InstrDescription, String.Format(ResourcesString("tfAddrNetwork"), m_InstrInfo.ToString, NetworkAdd))
    Trace.WriteLine("End ReadInstrInfo()")
    Return True
#End Region
  End Function

  ''' <summary>
  ''' A negative stepCount advances the bar by its absolute value; sleepMSec -1 skips the pause. Do
  ''' not pass -1 as stepCount: the handler then expects an Object() of start, end and message.
  ''' </summary>
  Private Sub UpdateProgressBar(ByRef stepCount As Integer, ByVal msg As String, ByVal sleepMSec As Integer)
#Region "Update Progress Bar"
    m_ModBusWorker.ReportProgress(stepCount, msg)           'Use reportProgress method on your async class
    If sleepMSec = -1 Then Exit Sub
    System.Threading.Thread.Sleep(sleepMSec)

#End Region
  End Sub

#End Region

#Region "User Interface Update"

  ''' <summary>
  ''' Payload by selector: MsgBox takes Object() {MsgBoxStyle, title}; InstrDescription takes a
  ''' String; InstrData takes Object() {address, CInstrInfo, CElettricVariable}; CommFail takes the
  ''' address.
  ''' </summary>
  Private Sub UserInterfaceUpdate(ByVal sender As Object, ByVal e As UserInterfaceUpdateEventArgs)
#Region "UserInterfaceUpdate"
    ''''Routine aggiornamento interfaccia
    Select Case e.Selector
      Case SelectMsg.MsgBox
        Dim Arr() As Object = CType(e.UserState, Object())
        MsgBox(e.Msg, CType(Arr(0), MsgBoxStyle), CStr(Arr(1)))      'Valore errato
      Case SelectMsg.InstrDescription
        lblCurrentInstr.Text = CStr(e.UserState)
      Case SelectMsg.InstrData
        Dim Arr() As Object = CType(e.UserState, Object())
        Dim ReadNetworkAdd As Short = CShort(Arr(0))
        Dim InstrInfo As CInstrInfo = CType(Arr(1), CInstrInfo)
        Dim EV As CElettricVariable = CType(Arr(2), CElettricVariable)
        ' The grid row is updated only in group mode; the single display only when the reading
        ' belongs to the address chosen in udNetworkAdd.
        If m_Connect.NetworkAddMsg.OperationMode = OperationMode.GroupNetwork Then UpdateInstrAddr(ReadNetworkAdd, EV)
        'Aggiorna la Griglia singolo strumento
        If CShort(Arr(0)) = m_CurrentNetworkAdd Then
          UpdateGrigliaSingle(InstrInfo, EV)
        End If
      Case SelectMsg.CommFail
        If m_Connect.NetworkAddMsg.OperationMode = OperationMode.GroupNetwork Then AzzeraInstrAddr(CShort(e.UserState))
        'Aggiorna la Griglia singolo strumento
        If CShort(e.UserState) = m_CurrentNetworkAdd Then
          AzzeraGrigliaSingle()
        End If
    End Select

#End Region
  End Sub

#End Region

#Region "Connessione e Password"
  ''' <summary>
  ''' The progress callbacks are set only while the port is opened and are removed on every path.
  ''' Cancel returns False without a message.
  ''' </summary>
  Private Function ActivateConnection() As Boolean
#Region "Inizializzazione connessione"
    Try
      m_Connect.SetOperationCallBack(AddressOf OperationTotalStep, AddressOf OperationCurrentStep)
      Dim OpenStatus As ConnectStatus = m_Connect.OpenConnection
      If OpenStatus = ConnectStatus.Cancel Then
        Trace.WriteLine("Operazione annullata !!!")
        Return False
      End If
      If OpenStatus = ConnectStatus.ComPortNotPresentOrBusy Then                   'Errore
        Trace.WriteLine("Errore nell'apertura tortalor porta seriale")
        MsgBox(ResourcesString("tmErrorOpenRs232"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
        Return False
      End If
      If OpenStatus = ConnectStatus.Fail Then                   'Errore
        Trace.WriteLine("Errore nell'autorilevamento del baudrate")
        MsgBox(ResourcesString("tmErrorAutoDetect"), MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm"))
        Return False
      End If
      Return True
    Finally
      m_Connect.SetOperationCallBack(Nothing, Nothing)
    End Try

#End Region
  End Function

  ''' <summary>
  ''' True means keep polling. Group mode continues silently past a failing instrument; single mode
  ''' shows a message for NAck, Uart or CRC and always stops.
  ''' </summary>
  Private Function HandleCommError() As Boolean
#Region "HandleCommError"
    If m_PendingFormClosing OrElse m_Connect.CommunicationStatus = eSerialError.Cancel Then Return False
    If m_Connect.NetworkAddMsg.OperationMode = OperationMode.GroupNetwork Then Return True           'Se la modalit?? di rete ?? abilitata non visualizzo messaggio errore
    'MODALITA' SINGOLO STRUMENTO
    If m_Connect.CommunicationStatus = eSerialError.NAck Then       'Errore Timeout
      m_ModBusWorker.UserInterfaceUpdate(SelectMsg.MsgBox, ResourcesString("tmErrorTimeOut"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
    ElseIf m_Connect.CommunicationStatus = eSerialError.Uart Then       'Errore tortalor seriale
      m_ModBusWorker.UserInterfaceUpdate(SelectMsg.MsgBox, ResourcesString("tmErrorUart"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
    ElseIf m_Connect.CommunicationStatus = eSerialError.CRC Then       'Errore CRC
      m_ModBusWorker.UserInterfaceUpdate(SelectMsg.MsgBox, ResourcesString("tmErroreCRC"), New Object() {MsgBoxStyle.Exclamation, ResourcesString("tmErrorComm")})
    End If
    Return False
#End Region
  End Function

  Private Function VerifyPassword() As Boolean
#Region "Verifica Password"
    If m_InstrInfo.PasswordSetupCfg = 0 Then Return True
    'Verifica il numerio di password se richiesto
    If m_Connect.CommConfig.Password <> m_InstrInfo.PasswordSetupCfg Then
      m_ModBusWorker.UserInterfaceUpdate(SelectMsg.MsgBox, ResourcesString("tmIncorrectPassword"), New Object() {MsgBoxStyle.Exclamation, ""})
      Return False
    End If
    Return True
#End Region
  End Function
#End Region

#Region "Operazioni su DataGridView"

  Private Sub InizializzaDataGridView()
#Region "Inizializza DataGridView (aggiunge le righe (strumenti))"
    ' Removing the network tab makes the single tab the only page.
    If m_Connect.NetworkAddMsg.OperationMode = OperationMode.SingleAddr Then
      ' The single tab is selected first: Mono shows no page after the selected one is removed.
      tsVariable.SelectedIndex = 1
      tsVariable.TabPages.Remove(tsVariable.TabPages(0))
    Else
      'Modalit?? rete -> OperationMode.GroupNetwork
      'Settaggio nome colonne 
      dgElettricData.TopLeftHeaderCell.Value = ResourcesString("DataColumnAddr")
      dgElettricData.Columns("ValueA").HeaderText = ResourcesString("DataColumnValueA")
      dgElettricData.Columns("ValueB").HeaderText = ResourcesString("DataColumnValueB")
      dgElettricData.Columns("Alarm1").HeaderText = String.Format(ResourcesString("DataColumnAlarm"), "1")
      dgElettricData.Columns("Alarm2").HeaderText = String.Format(ResourcesString("DataColumnAlarm"), "2")
      dgElettricData.Columns("Alarm3").HeaderText = String.Format(ResourcesString("DataColumnAlarm"), "3")
      dgElettricData.Columns("Alarm4").HeaderText = String.Format(ResourcesString("DataColumnAlarm"), "4")

      ' One row per instrument; row index equals address minus StartNetworkAddGroup.
      dgElettricData.Rows.Add(m_Connect.NetworkAddMsg.TotalInstrGroupNetwork)

      FillVertSizeDataGridView(dgElettricData)
      InizializzaGriglia()
    End If

#End Region
  End Sub

  Private Sub InizializzaGriglia()
#Region "Inizializza i campi con le sigle di default"

    lblCurrentInstr.Text = ""

    For J As Integer = 0 To m_Connect.NetworkAddMsg.TotalInstrGroupNetwork - 1
      dgElettricData.Rows(J).HeaderCell.Value = (m_Connect.NetworkAddMsg.StartNetworkAddGroup + J).ToString
      AzzeraInstrAddr(m_Connect.NetworkAddMsg.StartNetworkAddGroup + J)
    Next
#End Region
  End Sub

  Private Sub AzzeraInstrAddr(ByVal NetworkAdd As Integer)
#Region "Azzera BB dati"
    ' Six entries, one for each grid column: ValueA, ValueB and Alarm1 to Alarm4.
    Dim VRow(5) As String
    For J As Integer = 0 To 5
      VRow(J) = "----"
    Next
    ' E.g. start 10 and address 12 give row 2; an address outside the group raises an exception.
    Dim Rw As DataGridViewRow = dgElettricData.Rows(NetworkAdd - m_Connect.NetworkAddMsg.StartNetworkAddGroup)
    Rw.SetValues(CType(VRow, Object()))
#End Region
  End Sub

  Private Sub AzzeraGrigliaSingle()
#Region "Azzera i campi tortalor GrigliaSingle"
    lblMeasureValue.Text = "----"
    lblMeasureValueUDM60_1.Text = "----"
    lblMeasureValueUDM60_2.Text = "----"
    Led1.BackColor = Color.Gray
    Led2.BackColor = Color.Gray
    Led3.BackColor = Color.Gray
    Led4.BackColor = Color.Gray
#End Region
  End Sub

  Private Sub UpdateInstrAddr(ByVal NetworkAdd As Integer, ByVal ElettricVariable As CElettricVariable)
    Dim Rw As DataGridViewRow = dgElettricData.Rows(CInt(NetworkAdd - m_Connect.NetworkAddMsg.StartNetworkAddGroup))
    Rw.SetValues(CType(ElettricVariable.RowValue, Object()))

  End Sub

  Private Sub UpdateGrigliaSingle(ByVal InstrInfo As CInstrInfo, ByVal ElettricVariable As CElettricVariable)
    Trace.WriteLine("UpdateGrigliaSingle()")

    ' UDM60 instruments show two smaller values; other instruments show one large value.
    lblMeasureValueUDM60_1.Visible = InstrInfo.IsUDM60
    lblMeasureValueUDM60_2.Visible = InstrInfo.IsUDM60
    lblMeasureValue.Visible = Not InstrInfo.IsUDM60

    '
    'Settaggio Colore 
    Select Case ElettricVariable(0)  'Variabile elettrica A
      Case ValDataType.Value
        lblMeasureValue.ForeColor = Color.Black
        lblMeasureValueUDM60_1.ForeColor = Color.Black
      Case ValDataType.Freeze
        lblMeasureValue.ForeColor = Color.Blue
        lblMeasureValueUDM60_1.ForeColor = Color.Blue
      Case ValDataType.Positiv, ValDataType.Negativ
        lblMeasureValue.ForeColor = Color.Red
        lblMeasureValueUDM60_1.ForeColor = Color.Red
    End Select

    Select Case ElettricVariable(1)  'Variabile elettrica B
      Case ValDataType.Value
        lblMeasureValueUDM60_2.ForeColor = Color.Black
      Case ValDataType.Freeze
        lblMeasureValueUDM60_2.ForeColor = Color.Blue
      Case ValDataType.Positiv, ValDataType.Negativ
        lblMeasureValueUDM60_2.ForeColor = Color.Red
    End Select

    lblMeasureValue.Text = ElettricVariable.MeasuredValueString(0)
    lblMeasureValueUDM60_1.Text = ElettricVariable.MeasuredValueString(0)
    lblMeasureValueUDM60_2.Text = ElettricVariable.MeasuredValueString(1)


    ' IIf returns Object, so Option Strict requires the cast back to Color.
    Led1.BackColor = CType(IIf(ElettricVariable.AlarmStatus(0), Color.Red, Color.Lime), Color)
    Led2.BackColor = CType(IIf(ElettricVariable.AlarmStatus(1), Color.Red, Color.Lime), Color)
    Led3.BackColor = CType(IIf(ElettricVariable.AlarmStatus(2), Color.Red, Color.Lime), Color)
    Led4.BackColor = CType(IIf(ElettricVariable.AlarmStatus(3), Color.Red, Color.Lime), Color)

  End Sub
#End Region

#Region "Fill size of DataGridView"
  ''' <summary>
  ''' Shrinks the grid to its rows plus header so no empty area shows below; it never enlarges it.
  ''' Every row is assumed to be as tall as row 0, so at least one row is required.
  ''' </summary>
  Private Sub FillVertSizeDataGridView(ByVal dgw As DataGridView)
    'Esegue il riempimento verticale tortalor griglia se ?? minore rispetto alla dimensione del controllo dati
    'le stesse propriet?? tortalor seguente griglia sono state impostate in automatico dalle proprietA di 
    'dgElettricData
    Dim Sum As Integer = dgw.Rows(0).Height * dgw.Rows.Count
    'somma altezza colonne
    If dgw.ColumnHeadersVisible Then
      'Aggiunge l'altezza dell'intestazione
      Sum += dgw.ColumnHeadersHeight
    ElseIf dgw.Rows.Count = 1 Then
      'Evita bug DataGridView
      Sum += 1
    End If

    ' E.g. 5 rows of 24 give 120 plus the header height; the grid is resized only if it is
    ' currently taller.
    If dgw.Size.Height > Sum Then dgw.Size = New System.Drawing.Size(dgw.Size.Width, Sum)           'Fix size da aggiornare

  End Sub
#End Region

#Region "Operation Progress Bar"
  Private Sub OperationTotalStep(ByVal StartStep As Integer, ByVal EndStep As Integer, Optional ByVal MainMsg As String = "")
#Region "Funzione per la visualizzazione del progress bar durante operazioni"
    pbTransfer.Minimum = StartStep
    pbTransfer.Maximum = EndStep
    pbTransfer.Value = StartStep
    pbTransfer.Refresh()                                    'Ridisegna controllo
    lblCurrentInstr.Text = MainMsg
#End Region
  End Sub

  Private Sub OperationCurrentStep(ByVal CurrentStep As Integer, Optional ByVal StepMsg As String = "")
#Region "Funzione per la visualizzazione del progress bar durante operazioni"
    Dim IcurrentStep As Integer
    If CurrentStep < 0 Then
      ' Relative step with wrap-around, e.g. value 100, maximum 100 and step -2 give 102, which
      ' restarts at the minimum.
      IcurrentStep = pbTransfer.Value + Math.Abs(CurrentStep)
      If IcurrentStep > pbTransfer.Maximum Then
        IcurrentStep = pbTransfer.Minimum
      End If
    Else
      IcurrentStep = CurrentStep
    End If
    ' Absolute values are clamped to the bar range.
    If IcurrentStep > pbTransfer.Maximum Then IcurrentStep = pbTransfer.Maximum
    If IcurrentStep < pbTransfer.Minimum Then IcurrentStep = pbTransfer.Minimum
    pbTransfer.Value = IcurrentStep
    pbTransfer.Refresh()                                    'Ridisegna controllo

    lblMain.Text = StepMsg
#End Region
  End Sub

  Private Sub WorkerOperationProgressBar(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
    ''''Routine aggiornamento progress bar
    If e.ProgressPercentage = -1 Then
      Dim Arr() As Object = CType(e.UserState, Object())
      Dim StartStep As Integer = CInt(Arr(0))
      Dim EndStep As Integer = CInt(Arr(1))
      Dim MainMsg As String = CStr(Arr(2))
      OperationTotalStep(StartStep, EndStep, MainMsg)
    Else
      Dim StepMsg As String = CStr(e.UserState)
      OperationCurrentStep(e.ProgressPercentage, StepMsg)
    End If
  End Sub
#End Region

#Region "Events handles"

  ''' <summary>
  ''' The form itself closes through the Finally block in the Shown handler once the read loop ends.
  ''' </summary>
  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    m_PendingFormClosing = True
    m_Connect.CancelTxRx()                                              'Invia un segnale al modBUS che se in ecevuzione esce
  End Sub

  ''' <summary>
  ''' The first close request is only turned into the flag and cancelled; the form then closes
  ''' through the Shown handler. Later requests also interrupt any exchange in progress.
  ''' </summary>
  Private Sub FViewInstrData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    'Un errore o altro potrebbe causare la chiusura del form prima tortalor conclusione tortalor routine 
    'in background, l'evento e.cancel non avrebbe alcun effetto
    If m_PendingFormClosing = False Then
      'Variabile tipo Flag per sapere se la dipendendenza da form ?? attiva. Nelle chiamate asincrone
      m_PendingFormClosing = True
      e.Cancel = True
      Exit Sub
    End If
    m_Connect.CancelTxRx()                                              'Invia un segnale al modBUS che se in ecevuzione esce

  End Sub

  ''' <summary>
  ''' Setting the range and value while the read starts also raises this event. A new address forces
  ''' re-identification in single mode and selects which readings reach the single display.
  ''' </summary>
  Private Sub udNetworkAdd_ValueChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNetworkAdd.ValueChanged
    'Pulisce i campi tortalor tabella
    AzzeraGrigliaSingle()
    'Scrive che lo strumento successivo deve essere identificato
    m_InstrChanged = True
    'Setta il nuovo valore di indirizzamento
    m_CurrentNetworkAdd = CInt(udNetworkAdd.Value)
  End Sub

#End Region

End Class
