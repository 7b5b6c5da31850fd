Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Each test starts the shared program state first. These tests drive real forms, so FMain is shown
''' before its toolbar buttons are clicked.
''' </summary>
Public Class WizardTests
    Public Sub New()
        TestProgram.Start()
    End Sub

    ''' <summary>Checks the radio button of frame that shows text, as a user clicks it.</summary>
    Private Shared Sub Check(ByVal page As Form, ByVal frame As String, ByVal text As String)
        ' First throws if no radio button in the frame shows that text, so a changed resource
        ' string fails the test here.
        WizardDriver.Find(Of GroupBox)(page, frame).Controls.OfType(Of RadioButton).First(Function(r) r.Text = text).Checked = True
    End Sub

    Private Shared Function ProgramId(ByVal name As String) As Integer
        ' The table is refilled first so programs saved by the wizard since the last fill are
        ' found. Last takes the later row when a name repeats and throws when none matches.
        Global.MelroNex.My.DataBase.DBInstrConfig.FillTableProgrammi()
        Return Global.MelroNex.My.DataBase.DBInstrConfig.Programmi.Rows.Cast(Of InstrProgramDataSet.ProgrammiRow).Last(Function(r) r.m_NomeProgramma = name).IDProgramma
    End Function

    <Fact>
    Public Sub NewLsxProgramShowsItsPagesBackMirrorsNextAndAScaleWithMinAboveMaxIsRefused()
        Dim forward As New List(Of String), backward As New List(Of String)
        ' goingBack switches recording to the backward list, finished marks the first arrival at
        ' the final page, and scaleTries counts visits to the scale page so the first try can be
        ' refused.
        Dim goingBack As Boolean = False, finished As Boolean = False, scaleTries As Integer = 0
        Using main As New FMain
            main.Show()
            Using driver As New WizardDriver(
                Function(page)
                    Dim name As String = WizardDriver.PageName(page)
                    If goingBack Then backward.Add(name) Else forward.Add(name)
                    Select Case page.GetType().Name
                        Case "FWModInstr"
                            ' Going back ends at the first page, which is recorded before the
                            ' switch, and then Next walks forward again.
                            If goingBack Then goingBack = False : Return "cmdNext"
                            WizardDriver.Find(Of TextBox)(page, "txtProgramName").Text = "LSX job"
                            Check(page, "frmSlotB", CWelneRelGlobal.ResourcesString("optSlotB003"))
                            Check(page, "frmSlotC", CWelneRelGlobal.ResourcesString("optSlotC002"))
                        Case "FWInOutScale"
                            scaleTries += 1
                            ' First try: min 1500 above max 1000 is refused with one message box,
                            ' and the driver acts on the page again with min 400.
                            WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MinElectricScale").Value = If(scaleTries = 1, 1500, 400)
                            WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MaxElectricScale").Value = 1000
                        Case "FWFinalSetupMessage"
                            ' The second arrival at the final page ends the wizard; the first
                            ' turns around and presses Back.
                            If finished Then Return "cmdEnd"
                            finished = True
                            goingBack = True
                    End Select
                    Return If(goingBack, "cmdBack", "cmdNext")
                End Function)
                ' The click runs the wizard modally while the driver's timer acts on each page,
                ' and it returns once the wizard has closed.
                main.tsNewProg.PerformClick()
                Assert.Single(driver.Messages.Texts)
            End Using
        End Using
        ' Only the first forward pass is checked. The scale page appears twice because the refused
        ' try and the accepted one are both recorded.
        Assert.Equal({"FWModInstr", "FWRangeLSXHSX", "FWDisplay", "FWInOutScale", "FWInOutScale", "FWAlarm", "FWAlarm", "FWAnalogOut", "FWFiltroDigitale", "FWFinalSetupMessage"},
                     forward.Take(10).Select(Function(p) p.Split(":"c)(0)))
        ' Back shows the same pages in reverse order (the refused try aside).
        Assert.Equal(forward.Take(10).Distinct().Reverse().Skip(1), backward)

        Dim saved As New CGestioneProgrammi
        saved.LoadDataFromDBInstr(ProgramId("LSX job"))
        Assert.Equal(2S, saved.ModInstr.SlotC)
        ' The saved scale holds the accepted second try: min 400, max 1000.
        Assert.Equal(1000, CType(saved.CollCDataWizard("CInOutScale"), CInOutScale).MaxElectricScale)
        Assert.Equal(400, CType(saved.CollCDataWizard("CInOutScale"), CInOutScale).MinElectricScale)
    End Sub

    <Fact>
    Public Sub NewTf1ProgramWithCountersShowsTheCounterPage()
        Dim pages As New List(Of String)
        Using main As New FMain
            main.Show()
            Using driver As New WizardDriver(
                Function(page)
                    pages.Add(page.GetType().Name)
                    Select Case page.GetType().Name
                        Case "FWModInstr"
                            WizardDriver.Find(Of TextBox)(page, "txtProgramName").Text = "TF1 counters"
                            ' Choosing this model and slot A option routes the wizard through the
                            ' TF range and counter pages instead of the LSX one.
                            Check(page, "frmModInstr", CWelneRelGlobal.ResourcesToControlItem("optModInstr002").ItemTextNoID)
                            Check(page, "frmSlotA", CWelneRelGlobal.ResourcesString("optSlotA004"))
                        Case "FWRangeTF12"
                            Dim combo As ComboBox = WizardDriver.Find(Of ComboBox)(page, "cmbTFxFunction")
                            ' FirstOrDefault leaves the combo without a selection if no item has
                            ' ID 7, and the saved TFxFunction check then fails.
                            combo.SelectedItem = combo.Items.Cast(Of CListControlItem).FirstOrDefault(Function(i) i.ItemID = 7)
                        Case "FWInOutScale"
                            WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MaxElectricScale").Value = 1000
                            WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MaxMeasureScale").Value = 1000
                        Case "FWCounterAB"
                            WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MaxElectricScale").Value = 1000
                        Case "FWFinalSetupMessage"
                            Return "cmdEnd"
                    End Select
                    Return "cmdNext"
                End Function)
                main.tsNewProg.PerformClick()
            End Using
        End Using
        Assert.Contains("FWRangeTF12", pages)
        Assert.Contains("FWCounterAB", pages)
        Assert.DoesNotContain("FWRangeLSXHSX", pages)
        Dim saved As New CGestioneProgrammi
        saved.LoadDataFromDBInstr(ProgramId("TF1 counters"))
        Assert.True(saved.ModInstr.InstrBaseInfo.IsTF1 AndAlso saved.ModInstr.InstrBaseInfo.IsUDM60)
        Assert.Equal(7S, CType(saved.CollCDataWizard("CRangeTF12"), CRangeTF12).TFxFunction)
    End Sub

    <Fact>
    Public Sub EditedValuesComeBackAndDeleteRemovesTheProgram()
        ' The program is saved directly with only its name set, then edited and deleted through
        ' FMain.
        Dim id As Integer = TestProgram.CreateNewIDProgramma()
        Dim g As New CGestioneProgrammi
        g.ModInstr.NomeProgramma = "Edit me"
        g.SaveDataToDBInstr(id, True)
        Using main As New FMain
            main.Show()
            Dim row As ListViewItem = main.lvProgram.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Edit me")
            row.Selected = True
            Using New WizardDriver(
                Function(page)
                    If TypeOf page Is FWDisplay Then WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_Password").Value = 4321
                    If TypeOf page Is FWInOutScale Then WizardDriver.Find(Of FensaVik4or6DigitBox)(page, "m_MaxElectricScale").Value = 900
                    ' Every page but the final one is passed with Next, after the two values are
                    ' changed on the pages that show them.
                    Return If(TypeOf page Is FWFinalSetupMessage, "cmdEnd", "cmdNext")
                End Function)
                main.tsEditProg.PerformClick()
            End Using
            Dim edited As New CGestioneProgrammi
            edited.LoadDataFromDBInstr(id)
            Assert.Equal(4321S, CType(edited.CollCDataWizard("CDisplay"), CDisplay).Password)

            ' Any message box the delete raises is closed while the Using block is open.
            Using New MessageBoxCloser
                main.tsDelProg.PerformClick()
            End Using
            Assert.DoesNotContain(main.lvProgram.Items.Cast(Of ListViewItem), Function(i) i.Text = "Edit me")
        End Using
        ' The display data for the ID is gone from the database, not only the row from the list.
        Assert.Equal(0, Global.MelroNex.My.DataBase.DBInstrConfig.AdapterManager.CDisplayTableAdapter.GetDataByIDProgramma(id).Count)
    End Sub

    <Fact>
    Public Sub PrintOptionsAreSavedFromTheOptionsDialog()
        Using main As New FMain
            main.Show()
            Using New WizardDriver(
                Function(page)
                    ' The driver acts only on wizard-base forms, so the options dialog is driven
                    ' like a page and confirmed with its OK button.
                    WizardDriver.Find(Of CheckBox)(page, "chkNumPagine").Checked = True
                    Return "cmdDialogOK"
                End Function)
                main.tsPrintOption.PerformClick()
            End Using
        End Using
        Dim options As New COption
        options.LoadData("")
        Assert.True(options.PrintPageNumber)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameVersionAndOkTallEnoughForMonoToDraw()
        Using about As New FAboutBox
            about.Show()
            ' Mono draws no text in this label below 26 px nor in this button below 22 px.
            Assert.False(String.IsNullOrEmpty(about.Label1.Text))
            Assert.InRange(about.Label1.Height, 26, 100)
            ' The version is read from the assembly, so Label3 must show it as built.
            Assert.Contains(GetType(FAboutBox).Assembly.GetName().Version.ToString, about.Label3.Text)
            Assert.Equal(CWelneRelGlobal.ResourcesString("tfOKButton"), about.cmdOK.Text)
            Assert.InRange(about.cmdOK.Height, 22, 100)
        End Using
    End Sub
End Class
