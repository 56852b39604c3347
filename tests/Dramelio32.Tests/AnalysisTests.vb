''' <summary>
''' Opening a lay-out, an OD plate and names, and the curve fit and results that follow.
''' </summary>
<TestFixture>
Public Class AnalysisTests

    ''' <summary>
    ''' Runs before every test: the main form is shown and File &gt; New clicked, so each test
    ''' starts from the program's new-analysis state and not from what the last test left.
    ''' </summary>
    <SetUp>
    Public Sub NewAnalysis()
        F.Show()
        F.NewToolStripMenuItem.PerformClick()
    End Sub

    <Test>
    Public Sub OpeningALayOutNamesTheWellsAndTakesItsSettings()
        Dim folder As String = Ui.NewFolder()
        ' With one queued path, the Open Lay Out dialog receives the .ALO written by WriteLayOut
        ' and is confirmed.
        Ui.Run(Sub() F.OpenLayOutToolStripMenuItem.PerformClick(), WriteLayOut(folder))
        Assert.That(Ui.DialogTitles, [Is].EqualTo({"Open Lay Out"}))
        Assert.That(FormatRead, [Is].True)
        Assert.That(numSamples, [Is].EqualTo(3))
        ' StdWell(1, 2) is well 26, the second replicate of the third standard dilution, named
        ' with the replicate letter and the 1-based dilution number.
        Assert.That(TheWells(StdWell(1, 2)).Name, [Is].EqualTo("StdB_03"))
        ' SampleWell(2, 0, 0) is well 42, the first well of the third sample.
        Assert.That(TheWells(SampleWell(2, 0, 0)).Name, [Is].EqualTo("S03A_01"))
        ' Well 50 is sample 1, second replicate, third dilution: the first dilution of 10 times
        ' factor 1.5 squared gives 22.5.
        Assert.That(TheWells(SampleWell(0, 1, 2)).Dilution, [Is].EqualTo(22.5))
        Assert.That(F.TextBoxLayOutName.Text, [Is].EqualTo(StripFileName(Path.Combine(folder, "Test.ALO"), False)))
        Assert.That(F.TextBoxCVTol.Text, [Is].EqualTo("25"))
        ' Cell(0) reads grid row 0, column 0, the blank well A1, which shows its name once the
        ' lay-out is open.
        Assert.That(Cell(0), [Is].EqualTo("Blank01"))
    End Sub

    <Test>
    Public Sub OpeningAPlateFitsTheCurveAndGivesTheSampleConcentration()
        OpenPlate()
        Assert.That(ODRead And CurveFitted, [Is].True)
        ' The four blank wells all read 0.100, so the blank must equal Blank exactly.
        Assert.That(blankValue, [Is].EqualTo(Blank))
        ' All 16 standard wells (2 replicates of 8 dilutions) must count as valid.
        Assert.That(numValidStd, [Is].EqualTo(16))
        ' numIt indexes the last fit: its parameters must match the FourPar ones that generated
        ' the readings, within what rounding the ODs to 3 decimals allows, and its R² must beat
        ' the first fit's.
        With TheRegression(numIt)
            Assert.That(.maxOD, [Is].EqualTo(MaxOD).Within(0.01))
            Assert.That(.Slope, [Is].EqualTo(Slope).Within(0.01))
            Assert.That(.IC50, [Is].EqualTo(IC50).Within(0.01))
            Assert.That(.Rsquare, [Is].GreaterThan(0.99999))
            Assert.That(.Rsquare, [Is].GreaterThan(TheRegression(0).Rsquare))
        End With
        Assert.That(numIt, [Is].InRange(1, 201))
        ' Sample 1's readings were made at 30 divided by 10, 15 and 22.5, so back-calculating and
        ' multiplying by the dilution should give about 30 from its 6 wells.
        Assert.That(TheSamRes(0).ConcUndil, [Is].EqualTo(Sample1).Within(0.15))
        Assert.That(TheSamRes(0).ConcUndilW, [Is].EqualTo(Sample1).Within(0.15))
        Assert.That(TheSamRes(0).ConcUndilCV, [Is].LessThan(0.01))
        Assert.That(TheSamRes(0).nValidWells, [Is].EqualTo(6))
        Assert.That(TheSamRes(0).RowGoes.Take(3), [Is].All.True)
        Assert.That(TheSamRes(0).Name, [Is].EqualTo("Sample01"))
        ' The standard's own back-calculated undiluted value must come near the 1000 written in
        ' the lay-out.
        Assert.That(TheStdRes.ConcUndil, [Is].EqualTo(1000).Within(5))
        Assert.That(F.TextBoxMeanBlank.Text, [Is].EqualTo("0.1"))
        Assert.That(F.TextBoxStdNrWells.Text, [Is].EqualTo("16"))
        Assert.That(CDbl(F.TextBoxStdRsq.Text), [Is].GreaterThan(0.9999))
    End Sub

    <Test>
    Public Sub SemicolonsAndDecimalCommasReadTheSame()
        ' OpenPlate loads Plate.csv; its ODs are kept, and the same readings are reopened from
        ' Plate.txt, which is semicolon separated with decimal commas.
        Dim folder As String = OpenPlate()
        Dim ODs = TheWells.Select(Function(w) w.OD).ToArray()
        Ui.Run(Sub() F.OpenODValuesToolStripMenuItem.PerformClick(), WritePlate(folder, Readings(), True))
        Assert.That(TheWells.Select(Function(w) w.OD), [Is].EqualTo(ODs))
        Assert.That(TheSamRes(0).ConcUndil, [Is].EqualTo(Sample1).Within(0.15))
    End Sub

    <Test>
    Public Sub UnusableReadingsAndWellsOutOfRangeAreExcludedOrCoded()
        ' Wells 70 to 72 (F11, F12, G1) lie outside the lay-out and get an over-range value, text
        ' and nothing; StdWell(0, 7) is well 19, replicate A's last standard dilution, set just
        ' above the blank.
        Dim Changes As New Dictionary(Of Integer, String) From {{70, "10.5"}, {71, "n/a"}, {72, ""}, {StdWell(0, 7), "0.110"}}
        ' OpenPlate opens the changed plate once; the same readings are then written over its
        ' Plate.csv so that blank lines can be added before a second opening.
        Dim Plate As String = WritePlate(OpenPlate(Changes), Readings(Changes))
        ' Blank lines between the rows take no row.
        File.WriteAllText(Plate, File.ReadAllText(Plate).Replace(vbLf, vbLf & vbLf))
        Ui.Run(Sub() F.OpenODValuesToolStripMenuItem.PerformClick(), Plate)
        ' A reading above range is expected to be stored as 9.999.
        Assert.That(TheWells(70).OD, [Is].EqualTo(9.999))
        Assert.That(TheWells(70).Included Or TheWells(71).Included Or TheWells(72).Included, [Is].False)
        Assert.That(TheWells(StdWell(0, 7)).Included, [Is].False)
        Assert.That(TheWells(StdWell(1, 7)).Included, [Is].True)
        ' Only well 19 leaves the standard while its duplicate, well 31, stays in: 16 wells minus
        ' one gives 15.
        Assert.That(numValidStd, [Is].EqualTo(15))

        ' Sample 2 reads 0.05, under the 0.1 blank, and is coded -1; sample 3 reads 3.2, over
        ' MaxOD 2.5, and is coded -2, down to its per-dilution mean.
        Assert.That(TheSamRes(1).ConcUndil, [Is].EqualTo(-1))
        Assert.That(TheSamRes(2).ConcUndil, [Is].EqualTo(-2))
        Assert.That(TheSamRes(2).ConcMean(0), [Is].EqualTo(-2))
        Assert.That(TheSamRes(1).RowGoes(0), [Is].False)
        ' The concentration view shows those codes as Low in well 39 and High in well 56.
        F.ConcentationToolStripMenuItem.PerformClick()
        Assert.That(Cell(SampleWell(1, 0, 0)), [Is].EqualTo("Low"))
        Assert.That(Cell(SampleWell(2, 1, 2)), [Is].EqualTo("High"))
    End Sub

    <Test>
    Public Sub PlateAndNamesRefuseBeforeWhatTheyNeed()
        ' With no path queued and no lay-out open, only the message appears and no file dialog is
        ' reached.
        Ui.Run(Sub() F.OpenODValuesToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Open a Plate Lay Out First"}))
        Assert.That(Ui.DialogTitles, [Is].Empty)
        ' The names command needs OD data and refuses with its own message.
        Ui.Run(Sub() F.OpenNamesToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Open OD File First"}))
    End Sub

    <Test>
    Public Sub OpenNamesNamesTheSamples()
        Dim folder As String = OpenPlate()
        Dim names As String = Path.Combine(folder, "Names.txt")
        ' One name per line, one line for each of the lay-out's three samples.
        File.WriteAllLines(names, {"Serum A", "Serum B", "Serum C"})
        Ui.Run(Sub() F.OpenNamesToolStripMenuItem.PerformClick(), names)
        Assert.That(Ui.Messages, [Is].Empty)
        Assert.That(TheSamRes.Take(3).Select(Function(s) s.Name), [Is].EqualTo({"Serum A", "Serum B", "Serum C"}))
        ' Well 51 is sample 2's replicate B, so its second name is the sample name with the
        ' replicate letter added.
        Assert.That(TheWells(SampleWell(1, 1, 0)).Name2, [Is].EqualTo("Serum BB"))
        Assert.That(F.TextBoxNamesFileName.Text, [Is].EqualTo(StripFileName(names, False)))

        ' A single name for three samples must be refused with the mismatch message.
        File.WriteAllLines(names, {"Only one"})
        Ui.Run(Sub() F.OpenNamesToolStripMenuItem.PerformClick(), names)
        Assert.That(Ui.Messages, [Is].EqualTo({"Number of Names from File does not Correspond" & vbCrLf & "With Number of Samples in Lay Out"}))
    End Sub

End Class
