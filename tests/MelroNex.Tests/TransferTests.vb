Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Each test starts the shared program state first, so all tests in a run work on the same
''' configuration database, copied once from the template.
''' </summary>
Public Class TransferTests
    Public Sub New()
        TestProgram.Start()
    End Sub

    ''' <summary>
    ''' Reserves a fresh ID through FMain's own generator, fills a few wizard data objects looked up
    ''' by key and saves them. The name embeds the ID so each saved program can be told apart, and
    ''' the values set here are what the read-back and import checks expect.
    ''' </summary>
    Friend Shared Function SaveLsxProgram() As Integer
        Dim id As Integer = TestProgram.CreateNewIDProgramma()
        Dim g As New CGestioneProgrammi
        g.ModInstr.NomeProgramma = "LSX " & id
        g.ModInstr.SlotC = 2
        With CType(g.CollCDataWizard("CInOutScale"), CInOutScale)
            .MinElectricScale = 400
            .MaxElectricScale = 2000
            .MaxMeasureScale = 1500
        End With
        CType(g.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint = 750
        CType(g.CollCDataWizard("CDisplay"), CDisplay).DisplayColor = 2
        g.SaveDataToDBInstr(id, True)
        Return id
    End Function

    ''' <summary>The reserved record 2, read back from the instrument, holds SaveLsxProgram's values.</summary>
    Friend Shared Sub AssertReservedRecordHoldsTheSavedLsxProgram()
        Dim read As New CGestioneProgrammi
        ' Record 2 is loaded rather than any saved ID because reading from the instrument stores
        ' into that record.
        read.LoadDataFromDBInstr(2)
        Assert.Equal(2000, CType(read.CollCDataWizard("CInOutScale"), CInOutScale).MaxElectricScale)
        Assert.Equal(1500, CType(read.CollCDataWizard("CInOutScale"), CInOutScale).MaxMeasureScale)
        Assert.Equal(750, CType(read.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint)
        Assert.Equal(2S, CType(read.CollCDataWizard("CDisplay"), CDisplay).DisplayColor)
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes itself, and the Using then disposes it, so each
    ''' call needs a new form.
    ''' </summary>
    Friend Shared Function RunDialog(ByVal dialog As Form) As DialogResult
        Using dialog
            dialog.ShowDialog()
            Return dialog.DialogResult
        End Using
    End Function

    <Fact>
    Public Sub ExportedProgramImportsBackUnderANewId()
        Dim id As Integer = SaveLsxProgram()
        Dim file As String = Path.Combine(TestProgram.Folder, "Export" & id & ".UDM")
        Assert.Equal(DialogResult.OK, RunDialog(New FProgParameter(EnumVarie.eAction.ExportConfig, id, file)))
        Dim newId As Integer = TestProgram.CreateNewIDProgramma()
        Assert.Equal(DialogResult.OK, RunDialog(New FProgParameter(EnumVarie.eAction.ImportConfig, newId, file)))

        Dim imported As New CGestioneProgrammi
        imported.LoadDataFromDBInstr(newId)
        ' The name still holds the old id, which shows the data came through the file while the
        ' record key is the new one.
        Assert.Equal("LSX " & id, imported.ModInstr.NomeProgramma)
        Assert.Equal(2000, CType(imported.CollCDataWizard("CInOutScale"), CInOutScale).MaxElectricScale)
        Assert.Equal(750, CType(imported.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint)
    End Sub

    <Fact>
    Public Sub FileThatIsNotAProgramIsRefused()
        Dim file As String = Path.Combine(TestProgram.Folder, "NotAProgram.UDM")
        IO.File.WriteAllText(file, "just some text")
        Dim newId As Integer = TestProgram.CreateNewIDProgramma()
        Using closer As New MessageBoxCloser
            ' Text that is not a program makes the import abort after exactly one message box,
            ' which the closer dismisses and records.
            Assert.Equal(DialogResult.Abort, RunDialog(New FProgParameter(EnumVarie.eAction.ImportConfig, newId, file)))
            Assert.Single(closer.Texts)
        End Using
        ' Nothing is written under newId when the import is refused.
        Assert.Equal(0, Global.MelroNex.My.DataBase.DBInstrConfig.AdapterManager.CModInstrTableAdapter.GetDataByIDProgramma(newId).Count)
    End Sub

    <Fact>
    Public Sub ProgramSentOverModbusReadsBackIntoTheReservedRecord()
        Dim id As Integer = SaveLsxProgram()
        Dim cc As New CCommConfig With {.InterfaceType = 1, .ComPort = 6, .BaudRate = -2}
        Dim nam As New CNetworkAddMsgSetup With {.ModeConfig = 0, .SelNetworkAdd = 0}
        Using New InstrumentStandIn("modbus", "COM7", "--units", "3", "--set", "0x000B=0x1A", "--set", "0x3014=0x0003")
            Assert.Equal(DialogResult.OK, RunDialog(New FProgParameter(EnumVarie.eAction.WriteConfig, id, cc, nam)))
            ' The address found by the scan is handed back to the caller.
            Assert.Equal(3, nam.NetworkAdd)
            Assert.Equal(1, nam.SelNetworkAdd)
            ' Reading back stores the instrument's program in the reserved record 2, which the
            ' shared check then compares with the values sent.
            Assert.Equal(DialogResult.OK, RunDialog(New FProgParameter(EnumVarie.eAction.ReadConfig, 2, cc, nam)))
        End Using
        AssertReservedRecordHoldsTheSavedLsxProgram()
    End Sub

    <Fact>
    Public Sub SendWithNoInstrumentEndsWithTheCommunicationError()
        Dim id As Integer = SaveLsxProgram()
        Dim cc As New CCommConfig With {.InterfaceType = 2, .ComPort = 7, .BaudRate = 9600}
        Dim nam As New CNetworkAddMsgSetup With {.ModeConfig = 1, .NetworkAdd = 1}
        Using New InstrumentStandIn("modbus", "COM8", "--units", "5")
            Using closer As New MessageBoxCloser
                Assert.Equal(DialogResult.Abort, RunDialog(New FProgParameter(EnumVarie.eAction.WriteConfig, id, cc, nam)))
                Assert.Contains(closer.Texts, Function(t) t.Contains(CWelneRelGlobal.ResourcesString("tmErrorComm")))
            End Using
        End Using
    End Sub
End Class
