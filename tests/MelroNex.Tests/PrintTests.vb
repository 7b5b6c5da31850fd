Imports System.IO

''' <summary>
''' These tests print programs through the system print path and check the text of the PDF that
''' comes out.
''' </summary>
Public Class PrintTests
    Public Sub New()
        TestProgram.Start()
    End Sub

    ''' <summary>Text of the PDF that the CUPS-PDF queue (.ci/start-printer) writes after action.</summary>
    Private Shared Function PrintedText(ByVal action As Action, Optional ByVal prepareDialog As Action(Of IEnumerable(Of Windows.Forms.Control)) = Nothing) As String
        ' The folder is created so that the file count works even on a first run.
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        ' Files are counted before printing so the wait below can tell a new file from earlier
        ' ones.
        Dim before As Integer = Directory.GetFiles(folder, "*.pdf").Length
        ' Answer OK presses the print dialog's OK button. Prepare, when given, edits the dialog's
        ' controls first.
        Using New MessageBoxCloser With {.Answer = "OK", .Prepare = prepareDialog}
            action()
        End Using
        ' This waits up to 60 × 0.5 s = 30 s for a new PDF.
        For wait As Integer = 1 To 60
            If Directory.GetFiles(folder, "*.pdf").Length > before Then Exit For
            Threading.Thread.Sleep(500)
        Next
        ' An extra second passes before reading, since the file can show up while it is still
        ' being written.
        Threading.Thread.Sleep(1000)
        Dim pdf As String = Directory.GetFiles(folder, "*.pdf").OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        ' -layout keeps each label and its value on one line, which the regular expressions below
        ' rely on. The '-' argument sends the text to standard output.
        Using text As Process = Process.Start(New ProcessStartInfo("pdftotext", String.Format("-layout ""{0}"" -", pdf)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return text.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub PrintedProgramShowsItsPagesValuesAndTheChosenOptions()
        Dim id As Integer = TransferTests.SaveLsxProgram()
        Dim options As New COption With {.PrintPageNumber = True, .PrintNotePiePagina = True, .NotePiePagina1 = "Footnote one", .NotePiePagina2 = "Footnote two"}
        ' The options are saved before each print, because PrintProgramma is given only the
        ' program ID.
        options.SaveData("")
        Dim printed As String = PrintedText(Sub() Call New CGestioneProgrammi().PrintProgramma(id))
        Assert.Contains("LSX " & id, printed)
        Assert.Contains(CWelneRelGlobal.ResourcesString("FWRangeLSXHSX.lblTitle.Text"), printed)
        Assert.Contains("1500", printed)
        Assert.Contains("Footnote two", printed)
        ' The page number appears as n/total.
        Assert.Contains("1/", printed)
        ' A TF page does not apply to an LSX instrument.
        Assert.DoesNotContain(CWelneRelGlobal.ResourcesString("FWRangeTF12.lblTitle.Text"), printed)

        options.PrintNotePiePagina = False
        options.SaveData("")
        Assert.DoesNotContain("Footnote two", PrintedText(Sub() Call New CGestioneProgrammi().PrintProgramma(id)))

        ' Pages 2 to 2 of the two: one sheet, the second page.
        printed = PrintedText(Sub() Call New CGestioneProgrammi().PrintProgramma(id),
                              Sub(controls)
                                  ' The '&' is removed because it marks a mnemonic in the
                                  ' control's text.
                                  controls.OfType(Of Windows.Forms.RadioButton).First(Function(r) r.Text.Replace("&", "") = "Pages").Checked = True
                                  ' The range box that shows 1 is set to 2.
                                  controls.OfType(Of Windows.Forms.TextBox).First(Function(t) t.Text = "1").Text = "2"
                              End Sub)
        ' pdftotext ends each page with a form feed, so one form feed means one page.
        Assert.Equal(1, printed.Count(Function(c) c = ControlChars.FormFeed))
        Assert.DoesNotContain(CWelneRelGlobal.ResourcesString("FWModInstr.lblTitle.Text"), printed)
        Assert.Contains("2/2", printed)

        ' A TF1 on a UDM60, function 8: counter values and the filter band as their pages' boxes show them.
        Dim tfId As Integer = TestProgram.CreateNewIDProgramma()
        Dim g As New CGestioneProgrammi
        g.ModInstr.NomeProgramma = "TF1 " & tfId
        g.ModInstr.ModelloStrumento = 3
        g.ModInstr.SlotA = 4
        CType(g.CollCDataWizard("CRangeTF12"), CRangeTF12).TFxFunction = 8
        With CType(g.CollCDataWizard("CCounterAB"), CCounterAB)
            .MeasureDigitalPointCounterA = 2
            .CounterAPulseWeight = 25000
            .CounterADigitalPoint = 0
            .CounterBPulseWeight = 1
            .CounterBDigitalPoint = 0
        End With
        CType(g.CollCDataWizard("CFiltroDigitale"), CFiltroDigitale).Campo = 25
        g.SaveDataToDBInstr(tfId, True)
        printed = PrintedText(Sub() Call New CGestioneProgrammi().PrintProgramma(tfId))
        ' The pulse weights 25000 and 1 are expected as 0.25000 and 0.00001, five decimals each.
        ' Campo 25 is expected as the filter band 2.5.
        Assert.Contains("111.111", printed)
        Assert.Contains("0.25000", printed)
        Assert.Contains("0.00001", printed)
        Assert.Matches("Filter band\s+2\.5\s", printed)
        ' Function 8's counters page has no electric scale.
        Dim counters As Integer = printed.IndexOf(CWelneRelGlobal.ResourcesString("FWCounterAB.lblTitle.Text"))
        ' The text between the counters title and the last counter value must not mention an
        ' electrical scale.
        Assert.DoesNotContain("electrical", printed.Substring(counters, printed.IndexOf("0.00001") - counters))

        ' Display scale 0.0 - 150.0: alarm values and linearization points keep their decimal point;
        ' a manual integration time is printed with its choice.
        Dim decimalsId As Integer = TransferTests.SaveLsxProgram()
        g = New CGestioneProgrammi
        g.LoadDataFromDBInstr(decimalsId)
        ' IntegrationTime 1 with IntTime 2375 is expected to print as Manual 237.5 mSec.
        With CType(g.CollCDataWizard("CRangeLSXHSX"), CRangeLSXHSX)
            .IntegrationTime = 1
            .IntTime = 2375
        End With
        With CType(g.CollCDataWizard("CInOutScale"), CInOutScale)
            .ElectricDigitalPoint = 3
            .MeasureDigitalPoint = 4
            .Linearizzazione = 1
        End With
        ' Point 1, at 1250 in and 805 out, is expected to print as 12.50 and 80.5.
        With CType(g.CollCDataWizard("CLinearize"), CLinearize)
            .NumSpezzate = 2
            .CoordinateIn(1) = 1250
            .CoordinateOut(1) = 805
        End With
        g.SaveDataToDBInstr(decimalsId, False)
        printed = PrintedText(Sub() Call New CGestioneProgrammi().PrintProgramma(decimalsId))
        Assert.Matches("Alarm set point\s+75\.0\s", printed)
        Assert.Contains("12.50", printed)
        Assert.Contains("80.5", printed)
        Assert.Contains("Manual 237.5 mSec.", printed)
    End Sub

    <Fact>
    Public Sub PrintedTablesFitInsideThePaperMargins()
        Dim header As New CCellStyle
        ' CreateHeaderDoc sets the header's size, and the list is passed empty.
        Call New FPrintPrototype().CreateHeaderDoc(header, New List(Of CCellStyle))
        ' Within the paper, less CPrintTable's half-inch margins.
        Assert.InRange(header.Size.Width, 1, New Drawing.Printing.PrintDocument().DefaultPageSettings.PaperSize.Width - 100)
    End Sub
End Class
