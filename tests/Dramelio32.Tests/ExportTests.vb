''' <summary>
''' Saving and opening .ARES analyses, Excel results and the merge of many analyses.
''' </summary>
<TestFixture>
Public Class ExportTests

    ''' <summary>
    ''' Each test starts from File &gt; New on the shown main form.
    ''' </summary>
    <SetUp>
    Public Sub NewAnalysis()
        F.Show()
        F.NewToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' A sheet's cells by reference ("C12"), as text; with numbersOnly, only the cells that hold numbers.
    ''' </summary>
    Private Function ReadSheet(ByVal file As String, ByVal sheet As String, Optional ByVal numbersOnly As Boolean = False) As Dictionary(Of String, String)
        Dim cells As New Dictionary(Of String, String)
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(file, False)
            ' First throws when the workbook has no sheet of that name, failing the test at that
            ' point.
            Dim s = doc.WorkbookPart.Workbook.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Sheet)().First(Function(x) x.Name.Value = sheet)
            Dim part = CType(doc.WorkbookPart.GetPartById(s.Id.Value), DocumentFormat.OpenXml.Packaging.WorksheetPart)
            For Each c In part.Worksheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Cell)()
                ' The stub's SaveAs writes numbers with no DataType and text as inline strings, so
                ' a missing DataType marks a numeric cell; InnerText gives the number or the text
                ' either way.
                If Not numbersOnly Or c.DataType Is Nothing Then cells(c.CellReference.Value) = c.InnerText
            Next
        End Using
        Return cells
    End Function

    Private Function SheetNames(ByVal file As String) As String()
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(file, False)
            ' Names come in the workbook's sheet order.
            Return doc.WorkbookPart.Workbook.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Sheet)().Select(Function(x) x.Name.Value).ToArray()
        End Using
    End Function

    Private Function SaveAres(ByVal folder As String, ByVal name As String) As String
        Dim file As String = Path.Combine(folder, name)
        ' The path is typed into the save dialog, which is then confirmed.
        Ui.Run(Sub() F.SaveDramelioFileToolStripMenuItem.PerformClick(), file)
        Return file
    End Function

    <Test>
    Public Sub SavingRefusesWithoutODData()
        ' With no OD data, both save commands must refuse with the same message before any dialog
        ' opens.
        Ui.Run(Sub() F.SaveDramelioFileToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"No Results to Save" & vbCrLf & "Open OD Data First"}))
        Ui.Run(Sub() F.SaveExcelResultsToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"No Results to Save" & vbCrLf & "Open OD Data First"}))
        Assert.That(Ui.DialogTitles, [Is].Empty)
    End Sub

    <Test>
    Public Sub AnAnalysisSavedAndOpenedAgainIsTheSame()
        Dim folder As String = OpenPlate()
        ' Well 50 is excluded and the results recalculated, so the saved state differs from a
        ' freshly opened plate and the exclusion must survive the round trip.
        TheWells(SampleWell(0, 1, 2)).Included = False
        getSampleResults()
        ' Each snapshot joins a well's fields with | so that whole arrays can be compared after
        ' reopening.
        Dim Wells = TheWells.Select(Function(w) w.Name & "|" & w.Name2 & "|" & w.Dilution & "|" & w.OD & "|" & w.Included & "|" & w.Concentration).ToArray()
        Dim Curves = TheRegression.Take(numIt + 1).ToArray()
        Dim Results = TheSamRes.Take(3).Select(Function(s) s.ConcUndil & "|" & s.ConcUndilW & "|" & s.nValidWells).ToArray()
        Dim Iterations As Integer = numIt
        Dim File As String = SaveAres(folder, "Run.ARES")
        Assert.That(Ui.DialogTitles, [Is].EqualTo({"Save Results"}))

        ' File > New empties the analysis, so everything checked next has to come from the .ARES
        ' file.
        F.NewToolStripMenuItem.PerformClick()
        Ui.Run(Sub() F.OpenDramelioFileToolStripMenuItem.PerformClick(), File)
        Assert.That(ODRead And CurveFitted, [Is].True)
        Assert.That(numIt, [Is].EqualTo(Iterations))
        ' 1.5 is sample 1's dilution factor from the lay-out, read back from the saved analysis.
        Assert.That(SampleC(0).DilutionFactor, [Is].EqualTo(1.5))
        Assert.That(TheRegression.Take(numIt + 1), [Is].EqualTo(Curves))
        Assert.That(TheWells.Select(Function(w) w.Name & "|" & w.Name2 & "|" & w.Dilution & "|" & w.OD & "|" & w.Included & "|" & w.Concentration), [Is].EqualTo(Wells))
        Assert.That(TheSamRes.Take(3).Select(Function(s) s.ConcUndil & "|" & s.ConcUndilW & "|" & s.nValidWells), [Is].EqualTo(Results))
        ' The plate's file name is restored from the analysis even though Plate.csv is not
        ' reopened.
        Assert.That(F.TextBoxODFileName.Text, [Is].EqualTo(StripFileName(Path.Combine(folder, "Plate.csv"), False)))
        Assert.That(Cell(0), [Is].EqualTo(Blank))
    End Sub

    <Test>
    Public Sub SaveExcelResultsWritesTheSampleConcentrations()
        Dim folder As String = OpenPlate()
        Dim File As String = Path.Combine(folder, "Results.xlsx")
        Ui.Run(Sub() F.SaveExcelResultsToolStripMenuItem.PerformClick(), File)
        Assert.That(Ui.DialogTitles, [Is].EqualTo({"Save Excel Results"}))
        ' Only the order of the first two sheet names is checked.
        Assert.That(SheetNames(File).Take(2), [Is].EqualTo({"Samples", "Plate"}))
        Dim Samples = ReadSheet(File, "Samples")
        Assert.That(Samples("C11"), [Is].EqualTo("Conc"))
        Assert.That(Samples("B12"), [Is].EqualTo("Sample01"))
        Assert.That(CDbl(Samples("C12")), [Is].EqualTo(Sample1).Within(0.15))
        ' Samples 2 and 3, under the blank and over the curve, appear as Low and High below sample
        ' 1.
        Assert.That(Samples("C13"), [Is].EqualTo("Low"))
        Assert.That(Samples("C14"), [Is].EqualTo("High"))
        ' C12 must be stored as a number and C13 as text, which numbersOnly tells apart.
        Assert.That(ReadSheet(File, "Samples", True).Keys, [Does].Contain("C12").And.Not.Contain("C13"))
        ' Sample 1's 6 valid wells, written as a number and read back as text.
        Assert.That(Samples("G12"), [Is].EqualTo("6"))
        Assert.That(CDbl(Samples("B6")), [Is].EqualTo(MaxOD).Within(0.01))
        Dim Plate = ReadSheet(File, "Plate")
        Assert.That(Plate("B3"), [Is].EqualTo("Blank01"))
        ' The OD block starts at row 14, with row letters in column A, so B14 holds well A1's
        ' reading.
        Assert.That(Plate("A14"), [Is].EqualTo("A"))
        Assert.That(CDbl(Plate("B14")), [Is].EqualTo(Blank))
        ' With column A holding labels, M is plate column 12, so M25 is well 11 (A12) in the block
        ' starting at row 25, compared with the program's own ConcToText formatting.
        Assert.That(Plate("M25"), [Is].EqualTo(ConcToText(TheWells(11).Concentration)))
    End Sub

    <Test>
    Public Sub MergingTwoAnalysesWritesOneWorkbookAndOnePerFile()
        ' The fourth standard dilution's duplicates read 1.088 and 1.048, so they disagree and the
        ' replicate mean square is clearly above zero.
        Dim folder As String = OpenPlate(New Dictionary(Of Integer, String) From {{StdWell(0, 3), "1.088"}, {StdWell(1, 3), "1.048"}})
        Dim MeanSq As Double = CDbl(F.TextBoxStdMSqx1k.Text)
        ' First is saved with all wells; excluding well 36, sample 1's first well, before saving
        ' Second leaves that sample one valid well fewer.
        Dim First As String = SaveAres(folder, "First.ARES")
        TheWells(SampleWell(0, 0, 0)).Included = False
        Dim Second As String = SaveAres(folder, "Second.ARES")
        Dim Merged As String = Path.Combine(folder, "Compil.xlsx")

        Ui.Run(Sub() F.MergeDramelioFilesToolStripMenuItem.PerformClick())
        ' Opening the merge window warns first, then hides the main form behind it.
        Assert.That(Ui.Messages, [Is].EqualTo({"Merge will clear all data currently open"}))
        Dim M As FormMerge = Dramelio3._2.My.MyProject.Forms.FormMerge
        Assert.That(M.Visible And Not F.Visible, [Is].True)
        ' Button2 refuses while no files are selected.
        Ui.Run(Sub() M.Button2.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Select files first"}))

        ' The multi-select dialog gets both paths in quotes, separated by a space, as a user would
        ' type them.
        Ui.Run(Sub() M.Button1.PerformClick(), """" & First & """ """ & Second & """")
        Assert.That(Ui.DialogTitles, [Is].EqualTo({"Select Dramelio Files"}))
        Assert.That(numFilesToOpen, [Is].EqualTo(2))
        ' CheckBox1 is set directly, not through ClickOn; with it on, one workbook per analysis is
        ' expected beside the merged one, as checked below.
        M.CheckBox1.Checked = True
        ' Button2 now merges and asks for the merged workbook's path.
        Ui.Run(Sub() M.Button2.PerformClick(), Merged)
        Assert.That(M.TextBox1.Text, [Does].Contain("2 Files Merged"))

        Assert.That(SheetNames(Merged).Take(6), [Is].EqualTo({"Files", "Regression", "Blank", "Standard", "Samples All", "Samples"}))
        Dim Files = ReadSheet(Merged, "Files")
        ' Files numbers the analyses 1 and 2 in selection order, and both rows agree in column C.
        Assert.That({Files("A2"), Files("A3")}, [Is].EqualTo({"1", "2"}))
        Assert.That(Files("C3"), [Is].EqualTo(Files("C2")))
        Dim Regression = ReadSheet(Merged, "Regression")
        Assert.That(CDbl(Regression("F3")), [Is].EqualTo(MaxOD).Within(0.01))
        ' Comparing the mean square means something only because the changed standard readings
        ' keep it well above zero.
        Assert.That(MeanSq, [Is].GreaterThan(0.01))
        ' E2 must match the mean square the main form showed before saving, within 0.0005.
        Assert.That(CDbl(Regression("E2")), [Is].EqualTo(MeanSq).Within(0.0005))
        Dim Samples = ReadSheet(Merged, "Samples")
        ' Each analysis gives three sample rows: file 1 in rows 2 to 4 and file 2 in rows 5 to 7,
        ' whose last row is sample 3.
        Assert.That({Samples("A2"), Samples("A5"), Samples("B7")}, [Is].EqualTo({"1", "2", "3"}))
        ' D5, file 2's sample 1, must be a number near 30 even with one well excluded.
        Assert.That(CDbl(ReadSheet(Merged, "Samples", True)("D5")), [Is].EqualTo(Sample1).Within(0.15))
        ' H2 minus H5 is 1, matching the one well excluded before the second save: 6 against 5.
        Assert.That(CDbl(Samples("H2")) - CDbl(Samples("H5")), [Is].EqualTo(1))
        ' The per-file workbooks take the .ARES names with .xlsx, in the same folder.
        Assert.That(File.Exists(Path.Combine(folder, "First.xlsx")) And File.Exists(Path.Combine(folder, "Second.xlsx")), [Is].True)

        ' Button3 leaves the merge window and brings the main form back.
        M.Button3.PerformClick()
        Assert.That(F.Visible, [Is].True)

        ' A second opening of the merge window does not merge the files selected before.
        Ui.Run(Sub() F.MergeDramelioFilesToolStripMenuItem.PerformClick())
        ' The form is fetched again instead of reusing M, so the check runs on the window the menu
        ' opened this time.
        M = Dramelio3._2.My.MyProject.Forms.FormMerge
        Ui.Run(Sub() M.Button2.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Select files first"}))
        M.Button3.PerformClick()
    End Sub

    <Test>
    Public Sub ATruncatedAnalysisIsRejected()
        Dim File As String = SaveAres(OpenPlate(), "Cut.ARES")
        Dim Keep As Long
        ' The reads step over the start of the saved analysis: a length-prefixed string, 24 bytes,
        ' another string and 44 bytes; Keep is the offset after them, and the file is cut there.
        Using r As New BinaryReader(New FileStream(File, FileMode.Open))
            r.ReadString()
            r.ReadBytes(24)
            r.ReadString()
            r.ReadBytes(12 + 24 + 8)
            Keep = r.BaseStream.Position
        End Using
        ' The reader and its stream are closed before the file is reopened to shorten it.
        Using s As New FileStream(File, FileMode.Open)
            s.SetLength(Keep)
        End Using
        ' Reading the cut file in batch mode must fail with InvalidDataException and must not
        ' return partial data.
        Assert.Throws(Of InvalidDataException)(Sub() MergeMain.openARESbatch(File))
    End Sub

End Class
