Imports System.IO

''' <summary>
''' These tests cover the program's configuration database, using the files that TestProgram.Start
''' sets up in TestProgram.Folder.
''' </summary>
Public Class DatabaseTests
    Public Sub New()
        TestProgram.Start()
    End Sub

    <Fact>
    Public Sub FirstStartCopiesTheTemplateWithNoProgramListed()
        ' Start must leave InstrProgram.cfg in the test folder. Record 2 exists in it (the delete
        ' test counts its CModInstr row), yet it must not show in the Programmi list.
        Assert.True(File.Exists(Path.Combine(TestProgram.Folder, "InstrProgram.cfg")))
        Dim list As New InstrProgramDataSet.ProgrammiDataTable
        Call New InstrProgramDataSetTableAdapters.ProgrammiTableAdapter().Fill(list)
        Assert.DoesNotContain(list.Rows.Cast(Of InstrProgramDataSet.ProgrammiRow), Function(r) r.IDProgramma = 2)
    End Sub

    <Fact>
    Public Sub NewProgramIdsCountOnAfterTheReservedRecord()
        ' Only relative checks are made here. Other tests also call CreateNewIDProgramma on the
        ' database, so the actual numbers depend on which tests ran before.
        Dim first As Integer = TestProgram.CreateNewIDProgramma()
        Dim second As Integer = TestProgram.CreateNewIDProgramma()
        ' No new ID is 2 or below, because 2 is the reserved record.
        Assert.True(first > 2)
        Assert.Equal(first + 1, second)
        ' A deleted ID is not handed out again.
        Global.MelroNex.My.DataBase.DBInstrConfig.DeleteProgramma(second)
        Assert.Equal(second + 1, TestProgram.CreateNewIDProgramma())
    End Sub

    <Fact>
    Public Sub SavedProgramIsListedLoadsBackAndDeleteRemovesItsRows()
        Dim id As Integer = TestProgram.CreateNewIDProgramma()
        Dim saved As New CGestioneProgrammi
        saved.ModInstr.NomeProgramma = "Pump " & id
        saved.ModInstr.SlotA = 2
        CType(saved.CollCDataWizard("CDisplay"), CDisplay).Password = 1234
        ' True is passed right after a new ID is made, and False when saving over a program
        ' already loaded, as in EachProgramKeepsItsOwnAlarmRows.
        saved.SaveDataToDBInstr(id, True)

        ' Programmi is refilled before the check so that the new row can be seen in it.
        Global.MelroNex.My.DataBase.DBInstrConfig.FillTableProgrammi()
        Assert.Contains(Global.MelroNex.My.DataBase.DBInstrConfig.Programmi.Rows.Cast(Of InstrProgramDataSet.ProgrammiRow), Function(r) r.IDProgramma = id AndAlso r.m_NomeProgramma = "Pump " & id)

        Dim loaded As New CGestioneProgrammi
        loaded.LoadDataFromDBInstr(id)
        Assert.Equal("Pump " & id, loaded.ModInstr.NomeProgramma)
        ' The S suffix makes the expected value a Short, so Assert.Equal compares two values of
        ' one type.
        Assert.Equal(2S, loaded.ModInstr.SlotA)
        Assert.Equal(1234S, CType(loaded.CollCDataWizard("CDisplay"), CDisplay).Password)

        ' DeleteProgramma reports success with True. The queries below check that the program's
        ' rows are gone from each table listed, while reserved record 2 keeps its one CModInstr
        ' row.
        Assert.True(Global.MelroNex.My.DataBase.DBInstrConfig.DeleteProgramma(id))
        With Global.MelroNex.My.DataBase.DBInstrConfig.AdapterManager
            Assert.Equal(0, .CModInstrTableAdapter.GetDataByIDProgramma(id).Count)
            Assert.Equal(0, .CAlarm4TableAdapter.GetDataByIDProgramma(id).Count)
            Assert.Equal(0, .CLinearizeBTableAdapter.GetDataByIDProgramma(id).Count)
            Assert.Equal(1, .CModInstrTableAdapter.GetDataByIDProgramma(2).Count)
        End With
    End Sub

    <Fact>
    Public Sub EachProgramKeepsItsOwnAlarmRows()
        Dim ids As New List(Of Integer)
        ' Two programs get different set points, so a save that wrote alarm rows for the wrong
        ' program would show up in the second one.
        For Each setPoint As Integer In {111, 222}
            Dim id As Integer = TestProgram.CreateNewIDProgramma()
            Dim g As New CGestioneProgrammi
            CType(g.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint = setPoint
            g.SaveDataToDBInstr(id, True)
            ids.Add(id)
        Next
        Dim edit As New CGestioneProgrammi
        edit.LoadDataFromDBInstr(ids(0))
        CType(edit.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint = 333
        ' False saves over the existing rows of ids(0), and the second program must still keep 222
        ' afterwards.
        edit.SaveDataToDBInstr(ids(0), False)

        Dim first As New CGestioneProgrammi, second As New CGestioneProgrammi
        first.LoadDataFromDBInstr(ids(0))
        second.LoadDataFromDBInstr(ids(1))
        Assert.Equal(333, CType(first.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint)
        Assert.Equal(222, CType(second.CollCDataWizard("CAlarm1"), CAlarm).AlarmSetPoint)
    End Sub

    <Fact>
    Public Sub MissingDatabaseFileFailsAndIsNotCreated()
        Dim missing As String = Path.Combine(TestProgram.Folder, "NoSuchFile.cfg")
        ' Opening a SQLite connection on a missing path normally creates an empty file. So besides
        ' the False result, the file must still be absent afterwards.
        Assert.False(CWelneRelGlobal.DBAddColumnToTable(missing, "CModInstr", "m_Extra", "LONG"))
        Assert.False(File.Exists(missing))
    End Sub

    <Fact>
    Public Sub CopyTableCreatesTheTableOnceAndReportsAnExistingOneAsDone()
        Dim template As String = Path.Combine(TestProgram.Folder, "InstrSetup.dll")
        Dim dest As String = Path.Combine(TestProgram.Folder, "CopyDest.cfg")
        File.Delete(dest)
        ' With no destination file, the copy fails and returns False.
        Assert.False(CWelneRelGlobal.DBCopyTable(template, dest, "CompatibilityControl"))
        ' Opening and closing a connection creates an empty SQLite file to copy into.
        Using cnx As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & dest) : cnx.Open() : End Using
        ' The first copy creates the table. The second finds the table already there and still
        ' returns True.
        Assert.True(CWelneRelGlobal.DBCopyTable(template, dest, "CompatibilityControl"))
        Assert.True(CWelneRelGlobal.DBCopyTable(template, dest, "CompatibilityControl"))
        Using cnx As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & dest)
            cnx.Open()
            ' One row after two calls shows that a repeated copy adds no rows.
            Assert.Equal(1L, CLng(New Mono.Data.Sqlite.SqliteCommand("SELECT COUNT(*) FROM CompatibilityControl", cnx).ExecuteScalar()))
        End Using
    End Sub
End Class

''' <summary>
''' These tests check the database upgrade that the program's start-up handler runs.
''' </summary>
Public Class UpgradeTests
    Public Sub New()
        TestProgram.Start()
    End Sub

    Private Shared Function Sql(ByVal file As String, ByVal text As String) As Object
        ' Each statement gets a fresh connection, closed by Using, so the file is not held open
        ' while the start-up handler works on it. ExecuteScalar returns the first column of the
        ' first row.
        Using cnx As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            cnx.Open()
            Return New Mono.Data.Sqlite.SqliteCommand(text, cnx).ExecuteScalar()
        End Using
    End Function

    ''' <summary>The program's start-up handler, which checks the database version and upgrades it.</summary>
    Private Shared Sub StartProgram()
        ' MyApplication's constructor is not public, hence the True (nonPublic) argument.
        Dim app As Object = Activator.CreateInstance(GetType(CGestioneProgrammi).Assembly.GetType("MelroNex.My.MyApplication"), True)
        Dim args As New Microsoft.VisualBasic.ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))
        ' The private handler is invoked with no sender and an empty command line, like a start
        ' with no arguments.
        app.GetType().GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, New Object() {Nothing, args})
    End Sub

    <Fact>
    Public Sub OldDatabasesAreUpgradedOnceAtStart()
        Dim cfg As String = IO.Path.Combine(TestProgram.Folder, "InstrProgram.cfg")
        ' The file is copied aside and restored in Finally, so other tests see the database
        ' unchanged even if an assertion fails.
        IO.File.Copy(cfg, cfg & ".bak", True)
        Try
            ' A database of the VB6 program: no version table, digital points stored the old way.
            Sql(cfg, "DROP TABLE CompatibilityControl")
            Sql(cfg, "UPDATE CInOutScale SET m_ElectricDigitalPoint = 3 WHERE IDProgramma = 2")
            ' There are two starts in a row. The second must find the database up to date, which
            ' the single version row and the value 2 below confirm.
            StartProgram()
            StartProgram()
            Assert.Equal(10000L, CLng(Sql(cfg, "SELECT m_VersionMyDB FROM CompatibilityControl")))
            Assert.Equal(1L, CLng(Sql(cfg, "SELECT COUNT(*) FROM CompatibilityControl")))
            ' The value 3, stored the old way, must read back as 2 after the upgrade.
            Assert.Equal(2L, CLng(Sql(cfg, "SELECT m_ElectricDigitalPoint FROM CInOutScale WHERE IDProgramma = 2")))

            ' A base database: the version table is there but empty.
            Sql(cfg, "DELETE FROM CompatibilityControl")
            Sql(cfg, "UPDATE CInOutScale SET m_ElectricDigitalPoint = 1 WHERE IDProgramma = 2")
            StartProgram()
            StartProgram()
            Assert.Equal(1L, CLng(Sql(cfg, "SELECT COUNT(*) FROM CompatibilityControl")))
            ' Starting from an empty version table, 1 must end as 4, again after two starts.
            Assert.Equal(4L, CLng(Sql(cfg, "SELECT m_ElectricDigitalPoint FROM CInOutScale WHERE IDProgramma = 2")))
        Finally
            IO.File.Copy(cfg & ".bak", cfg, True)
        End Try
    End Sub
End Class
