''' <summary>
''' Drives the lay-out designer's own window: cells are selected on its grid and its buttons and
''' menu items clicked, with dialogs and messages answered by Ui.
''' </summary>
<TestFixture>
Public Class LayOutTests

    ''' <summary>
    ''' Read on each use rather than stored, so every test reaches whatever FormMain instance
    ''' My.Forms currently holds.
    ''' </summary>
    Private ReadOnly Property F As FormMain
        Get
            Return PlateLayOut.My.MyProject.Forms.FormMain
        End Get
    End Property

    ''' <summary>
    ''' The tests count on two replicates for standards and samples and on the name "Std", as in
    ''' "StdB_06", so these are set before the lay-out is reset.
    ''' </summary>
    <SetUp>
    Public Sub NewLayOut()
        F.Show()
        F.ListBoxStdReplics.SelectedItem = "Duplicate"
        F.ListBoxSampleReplics.SelectedItem = "Duplicate"
        F.TextBoxStdName.Text = "Std"
        F.NewToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Selects the given wells (0 to 95) and clicks a button, returning the messages shown.
    ''' </summary>
    Private Function Define(ByVal button As Button, ByVal ParamArray wells() As Integer) As List(Of String)
        ' Clearing first makes the selection exactly the given wells; well w maps to row w \ 12
        ' and column w Mod 12, so 36 is row 3, column 0.
        F.DataGridView1.ClearSelection()
        For Each w In wells
            F.DataGridView1.Rows(w \ 12).Cells(w Mod 12).Selected = True
        Next
        Ui.Run(Sub() button.PerformClick())
        ' The messages are copied into a new list, so the caller asserts on what this one click
        ' showed.
        Return New List(Of String)(Ui.Messages)
    End Function

    ''' <summary>
    ''' Returns count numbers from first in steps of stepSize; Span(2, 6, 12) gives 2, 14, 26, 38,
    ''' 50, 62, column 2 down rows A to F, and Span(12, 6) gives 12 to 17 along row B.
    ''' </summary>
    Private Function Span(ByVal first As Integer, ByVal count As Integer, Optional ByVal stepSize As Integer = 1) As Integer()
        Return Enumerable.Range(0, count).Select(Function(i) first + i * stepSize).ToArray()
    End Function

    ''' <summary>
    ''' A blank, a duplicate standard of 6 wells in rows B and C, and one duplicate sample of 4
    ''' wells in rows D and E.
    ''' </summary>
    Private Sub DefineAll()
        Define(F.ButtonBlank, 0, 1, 2)
        Define(F.ButtonStd, Span(12, 6))
        Define(F.ButtonStd, Span(24, 6))
        Define(F.ButtonSample, Span(36, 4))
        Define(F.ButtonSample, Span(48, 4))
    End Sub

    ''' <summary>
    ''' Wells selected as 5, 0, 1 are stored in grid order 0, 1, 5, so well 5 becomes the third
    ''' blank; each refusal below leaves the three blanks unchanged.
    ''' </summary>
    <Test>
    Public Sub BlanksAreDefinedFromTheSelectionAndRefusedWhenInvalid()
        Assert.That(Define(F.ButtonBlank, 5, 0, 1), [Is].Empty)
        Assert.That(BlankDef, [Is].True)
        Assert.That(BlankC.nWells, [Is].EqualTo(3))
        Assert.That(BlankC.Locations.Take(3), [Is].EqualTo({0, 1, 5}))
        Assert.That(TheWells(5).Name, [Is].EqualTo("Blank03"))

        Assert.That(Define(F.ButtonBlank), [Is].EqualTo({"Select at least one Well"}))
        Assert.That(Define(F.ButtonBlank, 1, 2), [Is].EqualTo({"Selected wells are in use"}))
        ' 22 more wells on top of the 3 defined would make 25, one over the limit of 24.
        Assert.That(Define(F.ButtonBlank, Span(12, 22)), [Is].EqualTo({"Up to 24 blanks can be defined"}))
        Assert.That(BlankC.nWells, [Is].EqualTo(3))
    End Sub

    ''' <summary>
    ''' With duplicates set, the first column of six is accepted, a five-well column is refused for
    ''' its different length, the second six-well column completes the standard, and a third is
    ''' refused.
    ''' </summary>
    <Test>
    Public Sub StandardSeriesTakesReplicatesAndRefusesBadSelections()
        Assert.That(Define(F.ButtonStd, 12, 13), [Is].EqualTo({"Select at least four Wells"}))
        Assert.That(Define(F.ButtonStd, Span(2, 6, 12)), [Is].Empty)
        Assert.That(Define(F.ButtonStd, Span(3, 5, 12)), [Is].EqualTo({"Standard replicate length is" & Chr(13) & "different from previously defined"}))
        Assert.That(StdC.nReps, [Is].EqualTo(1))
        Assert.That(Define(F.ButtonStd, Span(3, 6, 12)), [Is].Empty)
        Assert.That(Define(F.ButtonStd, Span(4, 6, 12)), [Is].EqualTo({"Standard replicates are all defined"}))

        Assert.That(StdC.nReps, [Is].EqualTo(2))
        Assert.That(StdC.nWells, [Is].EqualTo(6))
        ' Well 63 is row 5, column 3: the sixth well of replicate B.
        Assert.That(TheWells(3 + 5 * 12).Name, [Is].EqualTo("StdB_06"))
        Assert.That(TheWells(3).Name2, [Is].EqualTo("StdB"))
        Assert.That(TheWells(15).Name2, [Is].EqualTo("↓"))
        ' Well 27 is the third well of the series, so its dilution is the first dilution 100
        ' doubled twice.
        Assert.That(TheWells(3 + 2 * 12).Dilution, [Is].EqualTo(400))

        ' A refused selection leaves nothing behind, for a new standard or a new replicate.
        F.NewToolStripMenuItem.PerformClick()
        Assert.That(Define(F.ButtonStd, 12, 13, 14, 16), [Is].EqualTo({"Wells must be adjacent in single row or column"}))
        Assert.That(Define(F.ButtonStd, 12, 13, 14, 26), [Is].EqualTo({"Select single row or column"}))
        Assert.That(Define(F.ButtonStd, Span(12, 6)), [Is].Empty)
        Assert.That(Define(F.ButtonStd, 24, 25, 27, 28, 29, 30), [Is].EqualTo({"Wells must be adjacent in single row or column"}))
        Assert.That(Define(F.ButtonStd, Span(24, 6)), [Is].Empty)
        Assert.That(StdC.nReps, [Is].EqualTo(2))
    End Sub

    ''' <summary>
    ''' Sample dilutions start at the first dilution and multiply by the factor along the replicate:
    ''' 50, 150, 450, 1350; the third selection starts sample 2 with first dilution 10, so its
    ''' second well is 10 × 3 = 30.
    ''' </summary>
    <Test>
    Public Sub SamplesTakeReplicatesAndTheirDilutionsFromTheSampleBoxes()
        F.TextBoxSampleDil1.Text = "50"
        F.TextBoxSampleDilFac.Text = "3"
        Define(F.ButtonSample, Span(36, 4))
        Define(F.ButtonSample, Span(48, 4))
        F.TextBoxSampleDil1.Text = "10"
        Define(F.ButtonSample, Span(60, 4))

        Assert.That(numSamples, [Is].EqualTo(2))
        Assert.That(SampleC(0).nReps, [Is].EqualTo(2))
        Assert.That(TheWells(36).Name, [Is].EqualTo("S01A_01"))
        Assert.That(TheWells(51).Name, [Is].EqualTo("S01B_04"))
        Assert.That(TheWells(37).Name2, [Is].EqualTo("→"))
        Assert.That(TheWells(60).Name, [Is].EqualTo("S02A_01"))
        Assert.That(Enumerable.Range(48, 4).Select(Function(w) TheWells(w).Dilution), [Is].EqualTo({50, 150, 450, 1350}))
        Assert.That(TheWells(61).Dilution, [Is].EqualTo(30))

        Assert.That(Define(F.ButtonSample, Span(72, 3)), [Is].EqualTo({"Stample replicate length is" & Chr(13) & "different from previously defined"}))
        Assert.That(Define(F.ButtonSample, 84, 85, 86, 88), [Is].EqualTo({"Wells must be adjacent in single row or column"}))
        Assert.That(SampleC(1).nReps, [Is].EqualTo(1))
    End Sub

    ''' <summary>
    ''' Four selections make two duplicate samples; Next on the last sample and First stay within 1
    ''' and 2.
    ''' </summary>
    <Test>
    Public Sub EditSamplesNavigatesAndChangesTheSampleDilutions()
        Define(F.ButtonSample, Span(36, 4))
        Define(F.ButtonSample, Span(48, 4))
        Define(F.ButtonSample, Span(60, 4))
        Define(F.ButtonSample, Span(72, 4))
        F.EditSamplesToolStripMenuItem.PerformClick()
        Dim S As FormSample = PlateLayOut.My.MyProject.Forms.FormSample
        Try
            Assert.That(S.Visible, [Is].True)
            S.ButtonLast.PerformClick()
            Assert.That(S.TextBoxSamNr.Text, [Is].EqualTo("2"))
            S.ButtonNext.PerformClick()
            Assert.That(S.TextBoxSamNr.Text, [Is].EqualTo("2"))
            S.ButtonPrev.PerformClick()
            Assert.That(S.TextBoxSamNr.Text, [Is].EqualTo("1"))
            S.ButtonLast.PerformClick()
            S.ButtonFirst.PerformClick()
            Assert.That(S.TextBoxSamNr.Text, [Is].EqualTo("1"))

            S.ButtonLast.PerformClick()
            ' Editing the box changes sample 2 at once: its second well becomes 10 × 2 = 20, while
            ' sample 1's second well stays 100 × 2 = 200.
            S.TextBoxSampleDil1.Text = "10"
            Assert.That(SampleC(1).Dilution1, [Is].EqualTo(10))
            Assert.That(TheWells(61).Dilution, [Is].EqualTo(20))
            Assert.That(TheWells(37).Dilution, [Is].EqualTo(200))

            ' A typed sample number selects that sample, whose dilutions the boxes then show and edit.
            S.TextBoxSamNr.Text = "1"
            Assert.That(S.TextBoxSampleDil1.Text, [Is].EqualTo("100"))
            S.TextBoxSampleDilFac.Text = "3"
            Assert.That(SampleC(0).DilutionFactor, [Is].EqualTo(3))
            Assert.That(SampleC(1).DilutionFactor, [Is].EqualTo(2))
        Finally
            ' Closing in Finally keeps the sample window from staying open into the next test if
            ' an assertion fails.
            S.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deleting the last sample frees only its wells, and after the standard is deleted its wells
    ''' take a new four-well standard.
    ''' </summary>
    <Test>
    Public Sub DeleteRemovesBlanksStandardAndTheLastSample()
        DefineAll()
        Define(F.ButtonSample, Span(60, 4))
        F.DeleteLastSampleToolStripMenuItem.PerformClick()
        Assert.That(numSamples, [Is].EqualTo(1))
        Assert.That(TheWells(60).WellUsed, [Is].False)
        Assert.That(TheWells(36).WellUsed, [Is].True)

        F.DeleteBlanksToolStripMenuItem.PerformClick()
        Assert.That(BlankDef, [Is].False)
        Assert.That(TheWells(0).Name, [Is].Empty)

        F.DeleteStandardToolStripMenuItem.PerformClick()
        Assert.That(StdDef, [Is].False)
        Assert.That(TheWells(12).WellUsed, [Is].False)
        Assert.That(Define(F.ButtonStd, Span(12, 4)), [Is].Empty)
    End Sub

    ''' <summary>
    ''' Well 95 is the fourth blank after wells 0 to 2; in the lay-out view a series shows its name
    ''' on the first well and an arrow on the rest, and in the dilution view an unused well shows -1
    ''' and a blank 1.
    ''' </summary>
    <Test>
    Public Sub ViewMenuFillsTheGridWithNamesLayOutAndDilutions()
        DefineAll()
        Define(F.ButtonBlank, 95)
        Dim Cell = Function(w As Integer) F.DataGridView1.Rows(w \ 12).Cells(w Mod 12).Value
        F.NamesToolStripMenuItem.PerformClick()
        Assert.That(Cell(13), [Is].EqualTo("StdA_02"))
        Assert.That(Cell(95), [Is].EqualTo("Blank04"))
        F.LayOutToolStripMenuItem.PerformClick()
        Assert.That(Cell(12), [Is].EqualTo("StdA"))
        Assert.That(Cell(13), [Is].EqualTo("→"))
        Assert.That(Cell(95), [Is].EqualTo("Blank04"))
        F.DilutionsToolStripMenuItem.PerformClick()
        Assert.That(Cell(13), [Is].EqualTo(200))
        Assert.That(Cell(94), [Is].EqualTo(-1))
        Assert.That(Cell(95), [Is].EqualTo(1))
    End Sub

    ''' <summary>
    ''' Saving is refused first without blanks, then without a standard; the saved lay-out is
    ''' reopened after New with different name and tolerances, so matching values must come from the
    ''' file.
    ''' </summary>
    <Test>
    Public Sub SaveAsRefusesAnIncompleteLayOutAndWritesOneThatOpensTheSame()
        Ui.Run(Sub() F.SaveAsToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Blank needs to be defined"}))
        Define(F.ButtonBlank, 0, 1)
        Ui.Run(Sub() F.SaveAsToolStripMenuItem.PerformClick())
        Assert.That(Ui.Messages, [Is].EqualTo({"Standard needs to be defined"}))

        Dim File As String = Path.Combine(Ui.NewFolder(), "LayOutTest.ALO")
        F.NewToolStripMenuItem.PerformClick()
        F.TextBoxStdName.Text = "Ref"
        F.TextBoxLowTol.Text = "1.5"
        F.TextBoxCV.Text = "20"
        DefineAll()
        ' A refused selection adds no sample; a second sample is saved short of its replicates.
        Assert.That(Define(F.ButtonSample, 64, 66), [Is].EqualTo({"Wells must be adjacent in single row or column"}))
        Assert.That(Define(F.ButtonSample, Span(60, 4)), [Is].Empty)
        ' A snapshot of each well's name, lay-out name and dilution to compare after reopening.
        Dim Wells = TheWells.Select(Function(w) w.Name & "|" & w.Name2 & "|" & w.Dilution).ToArray()
        Ui.Run(Sub() F.SaveAsToolStripMenuItem.PerformClick(), File)
        Assert.That(Ui.DialogTitles, [Is].EqualTo({"Save Lay Out"}))

        F.NewToolStripMenuItem.PerformClick()
        F.TextBoxStdName.Text = "Std"
        F.TextBoxLowTol.Text = "2"
        Ui.Run(Sub() F.OpenToolStripMenuItem.PerformClick(), File)
        Assert.That(TheWells.Select(Function(w) w.Name & "|" & w.Name2 & "|" & w.Dilution), [Is].EqualTo(Wells))
        Assert.That(stdName, [Is].EqualTo("Ref"))
        Assert.That(lowTol, [Is].EqualTo(1.5))
        ' The CV box holds a percentage, stored as a fraction: 20 becomes 0.2.
        Assert.That(CVcutOff, [Is].EqualTo(0.2).Within(0.000001))
        Assert.That(F.TextBoxCV.Text, [Is].EqualTo("20"))
        Assert.That(numSamples, [Is].EqualTo(2))

        ' The opened lay-out takes another blank, standard replicate and sample replicate.
        Assert.That(Define(F.ButtonBlank, 3), [Is].Empty)
        F.ListBoxStdReplics.SelectedItem = "Triplicate"
        Assert.That(Define(F.ButtonStd, Span(72, 6)), [Is].Empty)
        Assert.That(Define(F.ButtonSample, Span(84, 4)), [Is].Empty)
        Dim Again As String = Path.Combine(Path.GetDirectoryName(File), "Again.ALO")
        Ui.Run(Sub() F.SaveAsToolStripMenuItem.PerformClick(), Again)
        F.NewToolStripMenuItem.PerformClick()
        Ui.Run(Sub() F.OpenToolStripMenuItem.PerformClick(), Again)
        Assert.That(TheWells(3).Name, [Is].EqualTo("Blank04"))
        Assert.That(TheWells(77).Name, [Is].EqualTo("RefC_06"))
        Assert.That(TheWells(87).Name, [Is].EqualTo("S02B_04"))
    End Sub

    <Test>
    Public Sub NewResetsAndOutOfRangeBoxesWarnAndKeepTheirLastValue()
        DefineAll()
        F.NewToolStripMenuItem.PerformClick()
        Assert.That(BlankDef Or StdDef, [Is].False)
        Assert.That(numSamples, [Is].EqualTo(0))
        Assert.That(TheWells.All(Function(w) Not w.WellUsed And w.Name = ""), [Is].True)

        ' Each out-of-range value shows its message and leaves the last accepted value in place:
        ' 1.3, 0.9, a CV of 30 kept as 0.3, and the default first standard dilution 100.
        F.TextBoxLowTol.Text = "1.3"
        Ui.Run(Sub() F.TextBoxLowTol.Text = "0.5")
        Assert.That(Ui.Messages, [Is].EqualTo({"Low Tolerance must be greater than 1"}))
        Assert.That(lowTol, [Is].EqualTo(1.3F))
        F.TextBoxHiTol.Text = "0.9"
        Ui.Run(Sub() F.TextBoxHiTol.Text = "1.2")
        Assert.That(Ui.Messages, [Is].EqualTo({"Hi Tolerance must be smaller than 0.99"}))
        Assert.That(hiTol, [Is].EqualTo(0.9F))
        F.TextBoxCV.Text = "30"
        Ui.Run(Sub() F.TextBoxCV.Text = "120")
        Assert.That(Ui.Messages, [Is].EqualTo({"CV Cut-Off must be between 1 and 98"}))
        Assert.That(CVcutOff, [Is].EqualTo(0.3F))
        Ui.Run(Sub() F.TextBoxStdDil1.Text = "0")
        Assert.That(Ui.Messages, [Is].EqualTo({"First dilution must at least be 1"}))
        Assert.That(StdC.Dilution1, [Is].EqualTo(100))
    End Sub

End Class
