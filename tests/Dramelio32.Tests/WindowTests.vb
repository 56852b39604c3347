''' <summary>
''' The plate views and the Blanks, Standard and Sample windows, driven through their menus and
''' check boxes.
''' </summary>
<TestFixture>
Public Class WindowTests

    <SetUp>
    Public Sub NewAnalysis()
        F.Show()
        F.NewToolStripMenuItem.PerformClick()
    End Sub

    <TearDown>
    Public Sub CloseWindows()
        Dramelio3._2.My.MyProject.Forms.FormBlankSel.Close()
        Dramelio3._2.My.MyProject.Forms.FormStdSel.Close()
        Dramelio3._2.My.MyProject.Forms.FormSampleSel.Close()
    End Sub

    ''' <summary>
    ''' Each view is paired by index with its expected cell text and with the mainResType value it
    ''' sets, so the two arrays must keep the same order; the last view clicked is the undiluted
    ''' concentration, which is the concentration times the well's dilution of 15.
    ''' </summary>
    <Test>
    Public Sub EachViewFillsTheGridWithItsValues()
        OpenPlate()
        Dim Well As Integer = SampleWell(0, 1, 1)
        Dim Views() As ToolStripMenuItem = {F.NameToolStripMenuItem, F.LayOutToolStripMenuItem, F.DilutionToolStripMenuItem,
            F.ODValueToolStripMenuItem, F.ConcentationToolStripMenuItem, F.ConcUndilutedToolStripMenuItem}
        ' ChrW(8594) is the right-arrow character the lay-out view shows for this well.
        Dim Expected() As Object = {"S01B_02", CStr(ChrW(8594)), 15, TheWells(Well).OD, CStr(TheWells(Well).Concentration),
            CStr(TheWells(Well).Concentration * 15)}
        For Mode As Integer = 0 To 5
            Views(Mode).PerformClick()
            Assert.That(mainResType, [Is].EqualTo(Mode))
            Assert.That(Cell(Well), [Is].EqualTo(Expected(Mode)), "view " & Mode)
        Next
        ' The loop ends on the undiluted view, so this compares the undiluted concentration with
        ' Sample1.
        Assert.That(CDbl(Cell(Well)), [Is].EqualTo(Sample1).Within(0.3))
        ' Well w sits at row w \ 12 and column w Mod 12, so well 70 is row 5, column 10; only the
        ' blue component of the OD colour is checked against OD2RGB scaled between the plate's
        ' maximum and minimum.
        Assert.That(F.DataGridView1.Rows(Well \ 12).Cells(Well Mod 12).Style.BackColor.B, [Is].EqualTo(OD2RGB(TheWells(Well).OD, maxPlate, minPlate)))
        Assert.That(F.DataGridView1.Rows(70 \ 12).Cells(70 Mod 12).Style.ForeColor, [Is].EqualTo(Drawing.Color.Black))
        Assert.That(F.DataGridView1.Rows(SampleWell(1, 0, 0) \ 12).Cells(SampleWell(1, 0, 0) Mod 12).Style.ForeColor, [Is].EqualTo(Drawing.Color.Gray))
    End Sub

    ''' <summary>
    ''' Before a lay-out is open, the name, lay-out and dilution views refuse; once only the lay-out
    ''' is open, the OD views and the three selection windows refuse instead, and the Standard
    ''' window stays hidden.
    ''' </summary>
    <Test>
    Public Sub ViewAndEditItemsRefuseBeforeTheirData()
        For Each Item In {F.NameToolStripMenuItem, F.LayOutToolStripMenuItem, F.DilutionToolStripMenuItem}
            Ui.Run(Sub() Item.PerformClick())
            Assert.That(Ui.Messages, [Is].EqualTo({"Open Lay out first"}), Item.Text)
        Next
        Ui.Run(Sub() F.OpenLayOutToolStripMenuItem.PerformClick(), WriteLayOut(Ui.NewFolder()))
        For Each Item In {F.ODValueToolStripMenuItem, F.ConcentationToolStripMenuItem, F.ConcUndilutedToolStripMenuItem,
                F.BlankToolStripMenuItem, F.StandardToolStripMenuItem, F.SampleToolStripMenuItem}
            Ui.Run(Sub() Item.PerformClick())
            Assert.That(Ui.Messages, [Is].EqualTo({"Open OD data first"}), Item.Text)
        Next
        Assert.That(Dramelio3._2.My.MyProject.Forms.FormStdSel.Visible, [Is].False)
    End Sub

    ''' <summary>
    ''' Well 3 is given OD 0.140 among four blanks with mean 0.11; excluding it leaves three blanks
    ''' summing to 0.44 - 0.14 = 0.30, so the mean falls to 0.1 in both the window and the main
    ''' form, and the fit's maxOD moves with it.
    ''' </summary>
    <Test>
    Public Sub ExcludingABlankChangesTheBlankAndTheFit()
        OpenPlate(New Dictionary(Of Integer, String) From {{3, "0.140"}})
        F.BlankToolStripMenuItem.PerformClick()
        Dim B As FormBlankSel = Dramelio3._2.My.MyProject.Forms.FormBlankSel
        Assert.That(B.TextBox4.Text, [Is].EqualTo("0.14"))
        Assert.That(B.TextBox5.Visible, [Is].False)
        Assert.That(B.TextBox26.Text, [Is].EqualTo("0.11"))
        Dim Before As ARegression = TheRegression(numIt)

        ClickOn(B.CheckBox4)
        Assert.That(TheWells(3).Included, [Is].False)
        Assert.That(B.CheckBox4.Checked, [Is].False)
        Assert.That(B.TextBox25.Text, [Is].EqualTo("3"))
        Assert.That(B.TextBox26.Text, [Is].EqualTo("0.1"))
        Assert.That(F.TextBoxMeanBlank.Text, [Is].EqualTo("0.1"))
        Assert.That(TheRegression(numIt).maxOD, [Is].Not.EqualTo(Before.maxOD))
        Assert.That(TheRegression(numIt).maxOD, [Is].EqualTo(MaxOD).Within(0.01))

        ' Checking the box again puts the well back, so the blank returns to 0.11.
        ClickOn(B.CheckBox4)
        Assert.That(TheWells(3).Included, [Is].True)
        Assert.That(blankValue, [Is].EqualTo(0.11))
    End Sub

    ''' <summary>
    ''' The standard window's boxes are looked up by name through child containers, since
    ''' Controls.Find with True searches nested controls and returns an array whose first match is
    ''' taken.
    ''' </summary>
    <Test>
    Public Sub ExcludingAStandardWellRefitsWithoutIt()
        OpenPlate(New Dictionary(Of Integer, String) From {{StdWell(1, 3), "1.500"}})
        F.StandardToolStripMenuItem.PerformClick()
        Dim S As FormStdSel = Dramelio3._2.My.MyProject.Forms.FormStdSel
        Dim Box As CheckBox = S.Controls.Find("CheckBox16", True)(0)
        Assert.That(S.Controls.Find("TextBox16", True)(0).Text, [Is].EqualTo("1.5"))
        Assert.That(S.Controls.Find("TextBox9", True)(0).Visible, [Is].False)
        Assert.That(Box.Checked, [Is].True)
        ' The predicted curve has 12 points while the OD2 series has one per included well of this
        ' replicate, so excluding one well drops it from 8 to 7 and the valid standard count from
        ' 16 to 15.
        Assert.That(S.Chart1.Series("Pred.").Points.Count, [Is].EqualTo(12))
        Assert.That(S.Chart1.Series("OD2").Points.Count, [Is].EqualTo(8))
        Dim Before As Double = TheRegression(numIt).Rsquare

        ClickOn(Box)
        Assert.That(TheWells(StdWell(1, 3)).Included, [Is].False)
        Assert.That(numValidStd, [Is].EqualTo(15))
        Assert.That(F.TextBoxStdNrWells.Text, [Is].EqualTo("15"))
        Assert.That(TheRegression(numIt).Rsquare, [Is].GreaterThan(Before))
        Assert.That(TheRegression(numIt).IC50, [Is].EqualTo(IC50).Within(0.01))
        Assert.That(S.Chart1.Series("OD2").Points.Count, [Is].EqualTo(7))
    End Sub

    ''' <summary>
    ''' Well (0,1,0) of sample 1 is set to OD 2.000; unchecking it drops the sample to 5 valid wells
    ''' and moves the undiluted result towards Sample1.
    ''' </summary>
    <Test>
    Public Sub ASampleCheckBoxExcludesTheWellFromTheSampleResult()
        OpenPlate(New Dictionary(Of Integer, String) From {{SampleWell(0, 1, 0), "2.000"}})
        F.SampleToolStripMenuItem.PerformClick()
        Dim S As FormSampleSel = Dramelio3._2.My.MyProject.Forms.FormSampleSel
        Assert.That(S.Text, [Is].EqualTo("Sample 1"))
        Assert.That(S.TextBox4.Visible, [Is].False)
        Assert.That(S.TextBox13.Text, [Is].EqualTo("2"))
        Dim Before As Double = TheSamRes(0).ConcUndil

        ClickOn(S.CheckBox13)
        Assert.That(TheWells(SampleWell(0, 1, 0)).Included, [Is].False)
        Assert.That(TheSamRes(0).nValidWells, [Is].EqualTo(5))
        Assert.That(TheSamRes(0).ConcUndil, [Is].Not.EqualTo(Before))
        Assert.That(TheSamRes(0).ConcUndil, [Is].EqualTo(Sample1).Within(0.15))
        Assert.That(S.TextBox109.Text, [Is].EqualTo("5"))

        ' The next-sample button moves the window to sample 2, and reopening it after closing
        ' still shows sample 2.
        S.Button3.PerformClick()
        Assert.That(S.Text, [Is].EqualTo("Sample 2"))
        Assert.That(S.TextBox110.Text, [Is].EqualTo("Low"))
        S.Close()
        F.SampleToolStripMenuItem.PerformClick()
        Assert.That(Dramelio3._2.My.MyProject.Forms.FormSampleSel.Text, [Is].EqualTo("Sample 2"))
    End Sub

    ''' <summary>
    ''' New must clear both read flags, the five result boxes and all 96 grid cells.
    ''' </summary>
    <Test>
    Public Sub NewClearsTheBoxesAndThePlate()
        OpenPlate()
        F.NewToolStripMenuItem.PerformClick()
        Assert.That(ODRead Or FormatRead, [Is].False)
        Assert.That({F.TextBoxLayOutName.Text, F.TextBoxODFileName.Text, F.TextBoxMeanBlank.Text, F.TextBoxStdRsq.Text, F.TextBoxLowTol.Text}, [Is].All.Empty)
        Assert.That(Enumerable.Range(0, 96).Select(Function(w) Cell(w)), [Is].All.Empty)
    End Sub

    <Test>
    Public Sub AboutShowsTheVersion()
        F.AboutToolStripMenuItem.PerformClick()
        Dim A As FormAbout = Dramelio3._2.My.MyProject.Forms.FormAbout
        Assert.That(A.Label1.Text, [Does].Contain(Dramelio.Version))
        A.Button1.PerformClick()
        Assert.That(A.Visible, [Is].False)
    End Sub

End Class
