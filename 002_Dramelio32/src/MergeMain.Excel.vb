' Merges the results of several saved analysis files into one Excel workbook through late-bound
' COM automation, and can also write a separate results workbook for each file. SaveXLSCompil asks
' for a target name, starts Excel and loads each entry of FilesToOpen in turn with openARESbatch.
' After each load it reads the module-level state (TheWells, TheRegression, TheStdRes, TheSamRes,
' BlankC, StdC, SampleC and the blank values) and appends rows for that file to six sheets.
' SaveXLSResultsBatch reads the same state, so it must run after a file is loaded and before the
' next one replaces it. Both writers close the workbook and quit Excel in a Finally block, then
' hand both COM objects to releaseObject.
Partial Module MergeMain

    Public Sub SaveXLSCompil()
        Dim wb As Object
        Dim xlapp As Object
        Dim sht As Object
        Dim NumSheets As Integer
        Dim File As Integer
        Dim SName As String
        Dim Sample As Integer
        ' s and z are loop counters; sr, sr2 and s2 hold the last used row on the Standard,
        ' Samples All and Samples sheets. They start at 1 (the header row) for the first file and
        ' grow by each file's row count, so every file is appended below the previous one.
        Dim s, s2, sr, sr2, z As Integer
        ' Headers are written only while loading the first file, so their column counts come from
        ' that file's BlankC, StdC and SampleC(0).
        Dim headersWritten As Boolean

        Dim Fname As String = "Compil.xlsx"
        FormMain.SaveFileDialog1.Title = "Save Merge Results"
        FormMain.SaveFileDialog1.Filter = "Excel File|*.xlsx"
        FormMain.SaveFileDialog1.FileName = "Compil.xlsx"
        ' Cancelling the dialog exits before Excel is started, so nothing needs releasing.
        If (FormMain.SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            Fname = FormMain.SaveFileDialog1.FileName
        Else
            MsgBox("Specify a file name for the compiled results")
            Exit Sub
        End If
        FormMerge.TextBox1.Text += vbCrLf & "Merge in progress"
        xlapp = CreateObject("Excel.Application")
        ' With alerts off, SaveAs overwrites an existing file of the same name without a prompt.
        xlapp.DisplayAlerts = False
        wb = xlapp.Workbooks.Add(Reflection.Missing.Value)
        Try
            ' A new workbook's sheet count follows Excel's settings. Sheets are added until Sheet1
            ' to Sheet6 exist, because they are looked up and renamed by those names below. For
            ' example, one default sheet makes the loop run for Sample 1 to 6, each time adding a
            ' sheet after the last one.
            NumSheets = wb.Sheets.Count
            If (NumSheets < 6) Then
                For Sample = NumSheets To 6
                    wb.Worksheets.Add(After:=wb.Worksheets(Sample))
                Next Sample
            End If
            ' File is 1-based. FilesToOpen is indexed with File - 1, and per-file rows on the
            ' Files, Regression and Blank sheets go to row File + 1, below the header.
            For File = 1 To numFilesToOpen
                headersWritten = True
                If (File = 1) Then
                    headersWritten = False
                    sr = 1
                    sr2 = 1
                    s2 = 1
                End If
                ' The per-file workbook name is the source path up to ".ARES" with ".xlsx"
                ' appended. For example, "run1.ARES" gives "run1.xlsx".
                SName = FilesToOpen(File - 1).Substring(0, InStr(FilesToOpen(File - 1), ".ARES") - 1) & ".xlsx"
                FormMerge.TextBox1.Text += vbCrLf & "Processing: " & StripFileName(FilesToOpen(File - 1), False)
                ' This load replaces the shared analysis state. Everything written below for this
                ' file reads that state, so it must follow this call.
                openARESbatch(FilesToOpen(File - 1))
                ' The optional per-file workbook is written from the same freshly loaded state,
                ' before the merged rows.
                If (FormMerge.CheckBox1.Checked = True) Then SaveXLSResultsBatch(SName)
                If (headersWritten = False) Then
                    sht = wb.Sheets("Sheet1")
                    sht.Name = "Files"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "Lay Out File"
                    sht.Cells(1, 3) = "OD Data File"
                    sht.Cells(1, 4) = "Sample Names File"
                    sht = wb.Sheets("Sheet2")
                    sht.Name = "Regression"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "# Incl."
                    sht.Cells(1, 3) = "# It."
                    sht.Cells(1, 4) = "Rsquare"
                    sht.Cells(1, 5) = "Mean Sq x 1k"
                    sht.Cells(1, 6) = "Max OD"
                    sht.Cells(1, 7) = "Slope"
                    sht.Cells(1, 8) = "IC50"
                    sht.Cells(1, 9) = "[Backcalc]"
                    sht.Cells(1, 10) = "[Backcalc]CV"
                    sht.Cells(1, 11) = "[1 + Blank]"
                    sht.Cells(1, 12) = "Blank"
                    sht.Cells(1, 13) = "Blank CV"
                    sht.Cells(1, 14) = "Low Cut OD"
                    sht.Cells(1, 15) = "[Low Cut OD]"
                    sht.Cells(1, 16) = "High Cut OD"
                    sht.Cells(1, 17) = "[High Cut OD]"
                    sht.Cells(1, 18) = "Min OD Obs."
                    sht.Cells(1, 19) = "Max OD Obs."
                    sht = wb.Sheets("Sheet3")
                    sht.Name = "Blank"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "Blank"
                    sht.Cells(1, 3) = "Blank CV"
                    sht.Cells(1, 4) = "# Wells"
                    ' One "ODn" column per blank well of the first file, starting at column 5.
                    For s = 1 To BlankC.nWells
                        sht.Cells(1, 4 + s) = "OD" & s
                    Next s
                    sht = wb.Sheets("Sheet4")
                    sht.Name = "Standard"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "Concentration"
                    sht.Cells(1, 3) = "Dilution"
                    ' With StdC.nReps = 2, this gives OD1 and OD2 at columns 4 and 5, Mean OD at
                    ' 6, CV at 7, Conc1 and Conc2 at 8 and 9, Mean Conc at 10 and CV at 11. The
                    ' fixed headers are rewritten on each pass, which is harmless.
                    For s = 1 To StdC.nReps
                        sht.Cells(1, 3 + s) = "OD" & s
                        sht.Cells(1, 4 + StdC.nReps) = "Mean OD"
                        sht.Cells(1, 5 + StdC.nReps) = "CV"
                        sht.Cells(1, 5 + StdC.nReps + s) = "Conc" & s
                        sht.Cells(1, 6 + 2 * StdC.nReps) = "Mean Conc"
                        sht.Cells(1, 7 + 2 * StdC.nReps) = "CV"
                    Next s
                    sht = wb.Sheets("Sheet5")
                    sht.Name = "Samples All"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "Name"
                    sht.Cells(1, 3) = "WellNr"
                    sht.Cells(1, 4) = "Dilution"
                    ' Columns are laid out from SampleC(0).nReps. With 3 replicates: OD1 to OD3 at
                    ' 5 to 7, Mean OD 8, CV 9, Conc1 to Conc3 at 10 to 12, Mean Conc 13, CV 14,
                    ' Weight 15, and Incl1 to Incl3 at 16 to 18.
                    sht.Cells(1, 5 + SampleC(0).nReps) = "Mean OD"
                    sht.Cells(1, 6 + SampleC(0).nReps) = "CV"
                    sht.Cells(1, 7 + 2 * SampleC(0).nReps) = "Mean Conc"
                    sht.Cells(1, 8 + 2 * SampleC(0).nReps) = "CV"
                    sht.Cells(1, 9 + 2 * SampleC(0).nReps) = "Weight"
                    For s = 1 To SampleC(0).nReps
                        sht.Cells(1, 4 + s) = "OD" & s
                        sht.Cells(1, 6 + SampleC(0).nReps + s) = "Conc" & s
                        sht.Cells(1, 9 + 2 * SampleC(0).nReps + s) = "Incl" & s
                    Next s
                    sht = wb.Sheets("Sheet6")
                    sht.Name = "Samples"
                    sht.Cells(1, 1) = "Series #"
                    sht.Cells(1, 2) = "Sample #"
                    sht.Cells(1, 3) = "Name"
                    sht.Cells(1, 4) = "Conc"
                    sht.Cells(1, 5) = "CV"
                    sht.Cells(1, 6) = "Conc W"
                    sht.Cells(1, 7) = "CV W"
                    sht.Cells(1, 8) = "# Incl."
                    sht.Cells(1, 9) = "Min OD Obs."
                    sht.Cells(1, 10) = "Max OD Obs."
                End If
                sht = wb.Sheets("Files")
                sht.Cells(1 + File, 1) = File
                sht.Cells(1 + File, 2) = FormatOpen
                sht.Cells(1 + File, 3) = ODOpen
                sht.Cells(1 + File, 4) = NamesOpen
                sht = wb.Sheets("Regression")
                sht.Cells(File + 1, 1) = File
                sht.Cells(File + 1, 2) = numValidStd
                sht.Cells(File + 1, 3) = numIt
                ' Curve values come from TheRegression(numIt), the entry for the last iteration.
                sht.Cells(File + 1, 4) = TheRegression(numIt).Rsquare
                sht.Cells(File + 1, 5) = TheRegression(numIt).MeanSq
                sht.Cells(File + 1, 6) = TheRegression(numIt).maxOD
                sht.Cells(File + 1, 7) = TheRegression(numIt).Slope
                sht.Cells(File + 1, 8) = TheRegression(numIt).IC50
                sht.Cells(File + 1, 9) = TheStdRes.ConcUndil
                sht.Cells(File + 1, 10) = TheStdRes.ConcUndilCV
                ' The concentration at 1 + blank is computed only when 99% of the curve's maxOD
                ' lies above it. For example, maxOD 2.0 and blank 0.1 give 1.98 > 1.1, so it is
                ' computed; maxOD 1.1 gives 1.089, so "NA" is written.
                If (0.99 * TheRegression(numIt).maxOD > 1.0# + blankValue) Then
                    sht.Cells(File + 1, 11).Value = Od2ConcFPL(1.0# + blankValue, TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50)
                Else
                    sht.Cells(File + 1, 11).Value = "NA"
                End If
                sht.Cells(File + 1, 12) = blankValue
                sht.Cells(File + 1, 13) = blankCV
                ' The low cut is the blank OD times lowTol and the high cut is maxOD times hiTol.
                ' Each is also converted to a concentration through Od2ConcFPL with the same curve
                ' parameters.
                sht.Cells(File + 1, 14) = blankValue * lowTol
                sht.Cells(File + 1, 15) = Od2ConcFPL(blankValue * lowTol, TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50)
                sht.Cells(File + 1, 16) = TheRegression(numIt).maxOD * hiTol
                sht.Cells(File + 1, 17) = Od2ConcFPL(TheRegression(numIt).maxOD * hiTol, TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50)
                sht.Cells(File + 1, 18) = Math.Round(TheStdRes.minObs, 4)
                sht.Cells(File + 1, 19) = Math.Round(TheStdRes.maxObs, 4)
                sht = wb.Sheets("Blank")
                sht.Cells(File + 1, 1) = File
                sht.Cells(File + 1, 2) = blankValue
                sht.Cells(File + 1, 3) = blankCV
                sht.Cells(File + 1, 4) = numValidBlanks
                ' Each blank well's OD is written in the order of BlankC.Locations. Wells not
                ' included in the analysis are shown struck through rather than left out.
                For s = 1 To BlankC.nWells
                    sht.Cells(File + 1, 4 + s) = TheWells(BlankC.Locations(s - 1)).OD
                    If (TheWells(BlankC.Locations(s - 1)).Included = True) Then
                        sht.Cells(File + 1, 4 + s).Font.Strikethrough = False
                    Else
                        sht.Cells(File + 1, 4 + s).Font.Strikethrough = True
                    End If
                Next s
                sht = wb.Sheets("Standard")
                ' Standard rows start at sr + 1. Dilution s is Dilution1 × DilutionFactor^(s-1),
                ' and its concentration is ConcStdUndil divided by that. For example, 1000 with
                ' Dilution1 10 and factor 2 gives 100 at s = 1 and 25 at s = 3.
                For s = 1 To StdC.nWells
                    sht.Cells(sr + s, 1) = File
                    sht.Cells(sr + s, 2) = ConcStdUndil / (StdC.Dilution1 * StdC.DilutionFactor ^ (s - 1))
                    sht.Cells(sr + s, 3) = StdC.Dilution1 * StdC.DilutionFactor ^ (s - 1)
                    sht.Cells(sr + s, 3 + StdC.nReps + 1) = TheStdRes.ODMean(s - 1)
                    sht.Cells(sr + s, 3 + StdC.nReps + 2) = TheStdRes.ODCV(s - 1)
                    sht.Cells(sr + s, 3 + 2 * StdC.nReps + 3) = ConcToText(TheStdRes.ConcMean(s - 1) / (StdC.Dilution1 * StdC.DilutionFactor ^ (s - 1)))
                    sht.Cells(sr + s, 3 + 2 * StdC.nReps + 4) = TheStdRes.ConcCV(s - 1)
                    For z = 1 To StdC.nReps
                        ' Replicates are stored in blocks of nWells in Locations, so replicate z
                        ' of dilution s sits at index (s-1) + (z-1)·nWells. For example, with
                        ' nWells 8, replicate 2 of dilution 3 is index 10.
                        sht.Cells(sr + s, 3 + z) = TheWells(StdC.Locations(s - 1 + (z - 1) * StdC.nWells)).OD
                        If (TheWells(StdC.Locations(s - 1 + (z - 1) * StdC.nWells)).Included = True) Then
                            sht.Cells(sr + s, 3 + z).Font.Strikethrough = False
                        Else
                            sht.Cells(sr + s, 3 + z).Font.Strikethrough = True
                        End If
                        sht.Cells(sr + s, 3 + StdC.nReps + 2 + z) = ConcToText(TheWells(StdC.Locations(s - 1 + (z - 1) * StdC.nWells)).Concentration)
                        If (TheWells(StdC.Locations(s - 1 + (z - 1) * StdC.nWells)).Included = True) Then
                            sht.Cells(sr + s, 3 + StdC.nReps + 2 + z).Font.Strikethrough = False
                        Else
                            sht.Cells(sr + s, 3 + StdC.nReps + 2 + z).Font.Strikethrough = True
                        End If
                    Next z
                Next s
                ' Advances the Standard row cursor by this file's number of dilutions.
                sr = sr + StdC.nWells
                sht = wb.Sheets("Samples All")
                For Sample = 1 To numSamples
                    ' Each sample gets one row per dilution, starting at sr2 + 1. Column positions
                    ' use SampleC(0).nReps so they match the headers; a sample with fewer
                    ' replicates leaves the extra columns empty.
                    For dilutions = 1 To SampleC(Sample - 1).nWells
                        sht.Cells(sr2 + dilutions, 1) = File
                        sht.Cells(sr2 + dilutions, 2) = TheSamRes(Sample - 1).Name
                        sht.Cells(sr2 + dilutions, 3) = dilutions
                        sht.Cells(sr2 + dilutions, 4) = SampleC(Sample - 1).Dilution1 * SampleC(Sample - 1).DilutionFactor ^ (dilutions - 1)
                        For z = 1 To SampleC(Sample - 1).nReps
                            sht.Cells(sr2 + dilutions, 4 + z) = TheWells(SampleC(Sample - 1).Locations(dilutions - 1 + ((z - 1) * SampleC(Sample - 1).nWells))).OD
                            sht.Cells(sr2 + dilutions, 4 + SampleC(0).nReps + 1) = TheSamRes(Sample - 1).ODMean(dilutions - 1)
                            ' An excluded replicate has its OD and concentration struck through
                            ' and writes 0 under its Incl column; an included one writes 1.
                            If TheWells(SampleC(Sample - 1).Locations(dilutions - 1 + ((z - 1) * SampleC(Sample - 1).nWells))).Included = True Then
                                sht.Cells(sr2 + dilutions, 4 + z).Font.Strikethrough = False
                                sht.Cells(sr2 + dilutions, 4 + SampleC(0).nReps + 2 + z).Font.Strikethrough = False
                                sht.Cells(sr2 + dilutions, 9 + 2 * SampleC(0).nReps + z) = 1
                            Else
                                sht.Cells(sr2 + dilutions, 4 + z).Font.Strikethrough = True
                                sht.Cells(sr2 + dilutions, 4 + SampleC(0).nReps + 2 + z).Font.Strikethrough = True
                                sht.Cells(sr2 + dilutions, 9 + 2 * SampleC(0).nReps + z) = 0
                            End If
                            sht.Cells(sr2 + dilutions, 4 + SampleC(0).nReps + 2) = TheSamRes(Sample - 1).ODCV(dilutions - 1)
                            sht.Cells(sr2 + dilutions, 4 + SampleC(0).nReps + 2 + z) = ConcToText(TheWells(SampleC(Sample - 1).Locations(dilutions - 1 + ((z - 1) * SampleC(Sample - 1).nWells))).Concentration)
                            ' A positive mean concentration is written as a number, divided by the
                            ' dilution value. Otherwise the raw mean is written through ConcToText
                            ' instead.
                            If (TheSamRes(Sample - 1).ConcMean(dilutions - 1) > 0) Then
                                sht.Cells(sr2 + dilutions, 7 + 2 * SampleC(0).nReps) = TheSamRes(Sample - 1).ConcMean(dilutions - 1) / (SampleC(Sample - 1).Dilution1 * SampleC(Sample - 1).DilutionFactor ^ (dilutions - 1))
                            Else
                                sht.Cells(sr2 + dilutions, 7 + 2 * SampleC(0).nReps) = ConcToText(TheSamRes(Sample - 1).ConcMean(dilutions - 1))
                            End If
                            sht.Cells(sr2 + dilutions, 8 + 2 * SampleC(0).nReps) = TheSamRes(Sample - 1).ConcCV(dilutions - 1)
                            sht.Cells(sr2 + dilutions, 9 + 2 * SampleC(0).nReps) = OdWeight(TheSamRes(Sample - 1).ODMean(dilutions - 1), TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50, 3)
                        Next z
                    Next dilutions
                    ' The Samples All cursor moves by each sample's own number of dilutions, so
                    ' samples with different dilution counts stack without gaps.
                    sr2 = sr2 + SampleC(Sample - 1).nWells
                Next Sample
                sht = wb.Sheets("Samples")
                ' The Samples sheet has one row per sample, starting at s2 + 1.
                For Sample = 1 To numSamples
                    sht.Cells(s2 + Sample, 1) = File
                    sht.Cells(s2 + Sample, 2) = Sample
                    sht.Cells(s2 + Sample, 3) = TheSamRes(Sample - 1).Name
                    sht.Cells(s2 + Sample, 4) = ConcToText(TheSamRes(Sample - 1).ConcUndil)
                    sht.Cells(s2 + Sample, 5) = TheSamRes(Sample - 1).ConcUndilCV
                    sht.Cells(s2 + Sample, 6) = ConcToText(TheSamRes(Sample - 1).ConcUndilW)
                    sht.Cells(s2 + Sample, 7) = TheSamRes(Sample - 1).ConcUndilWCV
                    sht.Cells(s2 + Sample, 8) = TheSamRes(Sample - 1).nValidWells
                    sht.Cells(s2 + Sample, 9) = TheSamRes(Sample - 1).minObs
                    sht.Cells(s2 + Sample, 10) = TheSamRes(Sample - 1).maxObs
                Next Sample
                s2 = s2 + numSamples
            Next File
            ' Saving happens only after every file has been merged. An exception from a load or
            ' from the save skips it, and the Finally block still closes Excel.
            wb.SaveAs(Fname)

        Finally
            ' The workbook is closed and Excel quit before the COM references are released, also
            ' when a file fails to load or the save fails.
            wb.Close()
            xlapp.Quit()
            releaseObject(xlapp)
            releaseObject(wb)
        End Try
        ' Reached only when no exception escaped the Try block. The shared analysis state loaded
        ' by the last file is then cleared.
        FormMerge.TextBox1.Text += vbCrLf & "Ready"
        FormMerge.TextBox1.Text += vbCrLf & numFilesToOpen & " Files Merged"
        CleanFormMainBoxes()
        ClearWells()
        showPlate(1)
    End Sub


    ''' <summary>
    ''' Writes the analysis now loaded to a new workbook: a "Samples" sheet with the files, blank,
    ''' curve and one row per sample, and a "Plate" sheet with the well names, ODs and
    ''' concentrations in well, each as an 8 x 12 block under its heading.
    ''' </summary>
    Public Sub SaveXLSResultsBatch(ByVal FileName As String)
        Dim xlapp As Object
        Dim wb As Object
        Dim sht As Object
        Dim Sample, b, i As Integer
        ' Labels and Values are parallel arrays: row i gets Labels(i-1) in column A and
        ' Values(i-1) in column B, filling rows 1 to 9. Values is captured when the method is
        ' entered, from the file loaded just before the call.
        Dim Headings() As String = {"Sample #", "Name", "Conc", "CV", "Conc W", "CV W", "# Incl.", "Min OD Obs.", "Max OD Obs."}
        Dim Labels() As String = {"Lay Out File", "OD Data File", "Sample Names File", "Blank", "Blank CV", "Max OD", "Slope", "IC50", "Rsquare"}
        Dim Blocks() As String = {"Names", "OD", "Concentration in Well"}
        Dim Values() As Object = {FormatOpen, ODOpen, NamesOpen, blankValue, blankCV, TheRegression(numIt).maxOD, TheRegression(numIt).Slope, TheRegression(numIt).IC50, TheRegression(numIt).Rsquare}

        xlapp = CreateObject("Excel.Application")
        xlapp.DisplayAlerts = False
        wb = xlapp.Workbooks.Add(Reflection.Missing.Value)
        Try
            sht = wb.Sheets("Sheet1")
            sht.Name = "Samples"
            For i = 1 To Labels.Length
                sht.Cells(i, 1) = Labels(i - 1)
                sht.Cells(i, 2) = Values(i - 1)
            Next i
            ' Headings go on row 11, leaving row 10 empty, and sample n is written to row 11 + n.
            For i = 1 To Headings.Length
                sht.Cells(11, i) = Headings(i - 1)
            Next i
            For Sample = 1 To numSamples
                sht.Cells(11 + Sample, 1) = Sample
                sht.Cells(11 + Sample, 2) = TheSamRes(Sample - 1).Name
                sht.Cells(11 + Sample, 3) = ConcToText(TheSamRes(Sample - 1).ConcUndil)
                sht.Cells(11 + Sample, 4) = TheSamRes(Sample - 1).ConcUndilCV
                sht.Cells(11 + Sample, 5) = ConcToText(TheSamRes(Sample - 1).ConcUndilW)
                sht.Cells(11 + Sample, 6) = TheSamRes(Sample - 1).ConcUndilWCV
                sht.Cells(11 + Sample, 7) = TheSamRes(Sample - 1).nValidWells
                sht.Cells(11 + Sample, 8) = TheSamRes(Sample - 1).minObs
                sht.Cells(11 + Sample, 9) = TheSamRes(Sample - 1).maxObs
            Next Sample

            sht = wb.Sheets("Sheet2")
            sht.Name = "Plate"
            ' Three blocks of 11 rows: heading, column numbers, then rows A to H.
            For b = 0 To 2
                sht.Cells(1 + b * 11, 1) = Blocks(b)
                For i = 1 To 12
                    sht.Cells(2 + b * 11, 1 + i) = i
                Next i
                ' Well index i runs over a 96-well plate in row-major order: plate row i \ 12,
                ' plate column i Mod 12. For example, i = 30 is row C, column 7, written to sheet
                ' column 8; in the OD block (b = 1) it lands on sheet row 16.
                For i = 0 To 95
                    ' The row letter is written once per plate row, when i is the first well of
                    ' that row.
                    If i Mod 12 = 0 Then sht.Cells(3 + b * 11 + i \ 12, 1) = Chr(65 + i \ 12)
                    Select Case b
                        Case 0
                            sht.Cells(3 + b * 11 + i \ 12, 2 + i Mod 12) = TheWells(i).Name
                        Case 1
                            sht.Cells(3 + b * 11 + i \ 12, 2 + i Mod 12) = TheWells(i).OD
                        Case 2
                            sht.Cells(3 + b * 11 + i \ 12, 2 + i Mod 12) = ConcToText(TheWells(i).Concentration)
                    End Select
                Next i
            Next b

            wb.SaveAs(FileName)
        Finally
            wb.Close()
            xlapp.Quit()
            releaseObject(xlapp)
            releaseObject(wb)
        End Try
    End Sub

    ''' <summary>
    ''' Releases one COM reference held by this process. Any exception from the release is swallowed
    ''' so that cleanup in the caller's Finally block continues. The callers close the workbook and
    ''' quit Excel before calling this.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            'release the COM object
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' A collection is forced in every case, whether or not the release succeeded.
            GC.Collect()
        End Try
    End Sub

End Module
