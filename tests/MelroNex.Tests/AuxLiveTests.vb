Imports System.Windows.Forms

''' <summary>
''' Each test here drives one of the program's serial-port windows against the Instrument program,
''' which is reached through a pseudo-terminal link named after the COM port. The tests pair ComPort
''' n with the link COM(n+1), e.g. ComPort 8 with COM9, so change both together.
''' </summary>
Public Class AuxLiveTests
    Public Sub New()
        ' xUnit makes a new instance for every Fact, so TestProgram.Start runs before each test.
        TestProgram.Start()
    End Sub

    <Fact>
    Public Sub ProgramSentOverTheAuxPortReadsBackWithTheSameValues()
        Dim id As Integer = TransferTests.SaveLsxProgram()
        Dim sent As New CGestioneProgrammi
        sent.LoadDataFromDBInstr(id)
        Dim cc As New CCommConfig With {.InterfaceType = 0, .ComPort = 8}
        ' The write and the read-back must both run inside this Using. The Instrument process
        ' keeps the stored command lines only in memory and is killed on Dispose, so a later READ
        ' would find nothing.
        Using New InstrumentStandIn("aux", "COM9")
            Assert.Equal(DialogResult.OK, TransferTests.RunDialog(New FAuxProgParameter(EnumVarie.eAction.WriteConfig, id, cc, 0)))
            ' The read goes into record 2, the record that
            ' AssertReservedRecordHoldsTheSavedLsxProgram checks. It passes the
            ' CodificaModuliCustom of the program just sent.
            Assert.Equal(DialogResult.OK, TransferTests.RunDialog(New FAuxProgParameter(EnumVarie.eAction.ReadConfig, 2, cc, sent.ModInstr.CodificaModuliCustom)))
        End Using
        TransferTests.AssertReservedRecordHoldsTheSavedLsxProgram()
    End Sub

    <Fact>
    Public Sub CommandTheInstrumentRejectsEndsWithItsMessage()
        Dim id As Integer = TransferTests.SaveLsxProgram()
        Dim cc As New CCommConfig With {.InterfaceType = 0, .ComPort = 9}
        ' This is resource 1505 formatted with an empty argument. Any sent line that begins with
        ' this text is answered NO instead of OK and is not stored.
        Dim rejected As String = String.Format(CWelneRelGlobal.ResourcesString(1505), "")
        Using New InstrumentStandIn("aux", "COM10", "--reject", rejected)
            Using closer As New MessageBoxCloser
                ' A refused command fails the write, though the line itself had no error.
                Assert.Equal(DialogResult.Abort, TransferTests.RunDialog(New FAuxProgParameter(EnumVarie.eAction.WriteConfig, id, cc, 0)))
                ' MessageBoxCloser presses the box's button and keeps its text, and that text must
                ' name the refused prefix.
                Assert.Contains(closer.Texts, Function(t) t.Contains(String.Format(CWelneRelGlobal.ResourcesString("tmCmdError"), rejected)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WrongSerialPortEndsWithItsMessage()
        ' No link is made for this port, so opening the serial line fails before anything is sent.
        Dim cc As New CCommConfig With {.InterfaceType = 0, .ComPort = 5}
        Using closer As New MessageBoxCloser
            Assert.Equal(DialogResult.Abort, TransferTests.RunDialog(New FAuxProgParameter(EnumVarie.eAction.WriteConfig, TransferTests.SaveLsxProgram(), cc, 0)))
            Assert.Contains(closer.Texts, Function(t) t.Contains(CWelneRelGlobal.ResourcesString("tmErrorOpenRs232")))
        End Using
    End Sub

    ''' <summary>Shows the live data window for a few read cycles and returns what it showed.</summary>
    Private Shared Function ViewLiveData(ByVal cc As CCommConfig, ByVal nam As CNetworkAddMsgSetup, ByVal read As Func(Of FViewInstrData, String), Optional ByVal milliseconds As Integer = 6000, Optional ByVal closeFromTitleBar As Boolean = False) As String
        ' This stays Nothing if the window closes before the timer's first tick.
        Dim shown As String = Nothing
        Using view As New FViewInstrData
            view.Create(cc, nam)
            ' A Windows Forms timer ticks on the UI thread, and ShowDialog below runs the message
            ' loop that drives it. So read sees the window as its own polling has filled it.
            Dim timer As New Timer With {.Interval = milliseconds}
            AddHandler timer.Tick, Sub()
                                       ' The timer is stopped first so that read and the close run
                                       ' only once.
                                       timer.Stop()
                                       shown = read(view)
                                       ' cmdCancel is the normal way out; Close instead takes the
                                       ' title-bar path that the group test needs.
                                       If closeFromTitleBar Then view.Close() Else view.cmdCancel.PerformClick()
                                   End Sub
            timer.Start()
            view.ShowDialog()
            timer.Dispose()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub LiveDataOfOneAddressShowsValueDecimalsAndAlarms()
        Dim cc As New CCommConfig With {.InterfaceType = 1, .ComPort = 10, .BaudRate = 9600}
        Dim nam As New CNetworkAddMsgSetup With {.ModeConfig = 0, .SelNetworkAdd = 1, .NetworkAdd = 1}
        Using New InstrumentStandIn("modbus", "COM11", "--set", "0x000B=0x1A", "--set", "0xE008=3", "--set", "0x3001=1234", "--set", "0x3005=0x0005")
            ' Booleans joined with & print as True or False, which gives one flag per LED after
            ' the label text.
            Dim shown As String = ViewLiveData(cc, nam, Function(v) v.lblMeasureValue.Text & "|" & (v.Led1.BackColor = Drawing.Color.Red) & (v.Led2.BackColor = Drawing.Color.Red) & (v.Led3.BackColor = Drawing.Color.Red))
            ' The 0x3005 value of 5 has bits 0 and 2 set, which matches Led1 and Led3 red and Led2
            ' not.
            Assert.Equal("1.234|TrueFalseTrue", shown)
        End Using
    End Sub

    <Fact>
    Public Sub LiveDataOfAGroupShowsEachModelsOwnValuesAndClearsAnInstrumentThatStopsAnswering()
        Dim cc As New CCommConfig With {.InterfaceType = 2, .ComPort = 11, .BaudRate = 9600}
        Dim nam As New CNetworkAddMsgSetup With {.ModeConfig = 1, .OperationMode = 1, .StartNetworkAddGroup = 4, .TotalInstrGroupNetwork = 3}
        ' 4 is an LSX, 5 a TF1 read before it on every cycle, 6 an LSX that stops after its first cycle (6 frames).
        Using New InstrumentStandIn("modbus", "COM12", "--units", "4,5,6", "--set", "0x000B=0x1A", "--set", "0xE008=3", "--set", "4:0x3001=1234", "--set", "4:0x3005=0x0005",
                                    "--set", "5:0x000B=0x36", "--set", "5:0x1000=4321", "--set", "5:0x100D=0x000A", "--set", "6:0x3001=777", "--stop-after", "6=6")
            ' This yields one string per grid row, with rows joined by ';' and each row's
            ' formatted cell values joined by ','.
            Dim rows As Func(Of FViewInstrData, String) = Function(v) String.Join(";", v.dgElettricData.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))))
            ' Closed once from the title bar, the window must still stop polling the group and close.
            Dim shown As String() = ViewLiveData(cc, nam, rows, 15000, True).Split(";"c)
            ' Unit 4's 0x0005 (bits 0 and 2 set) gives ON,OFF,ON,OFF.
            Assert.Equal("1.234,NoView,ON,OFF,ON,OFF", shown(0))
            ' Unit 5's 0x000A (bits 1 and 3 set) gives OFF,ON,OFF,ON.
            Assert.Equal("4321,NoView,OFF,ON,OFF,ON", shown(1))
            Assert.Equal("----,----,----,----,----,----", shown(2))
        End Using
    End Sub
End Class
