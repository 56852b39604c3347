' Draws the standard curve, fills the sample, blank and standard selection windows and the main
' plate grid, and saves or restores a binary results file, all from shared module state (TheWells,
' StdC, BlankC, SampleC, TheSamRes, TheRegression(numIt), blankValue, maxPlate and minPlate).
' Every view reads the regression entry at index numIt, so a refit must come before a redraw.
' ShowBlankStats follows that order: getBlank, FitFPL, then ShowStdStats (which calls
' plotStandard), showPlate and showSample. It redraws using the mode and sample remembered from
' their last calls. OpenResFile reads fields in exactly the order and types that saveToResFile
' writes them, then recomputes results and refreshes the views. Well boxes are numbered controls
' found by name, so control names and the numbering arithmetic must agree.
Imports System.Math
Imports System.IO

Partial Module Dramelio


    ''' <summary>
    ''' Rebuilds FormStdSel.Chart1 on every call: the fitted four-parameter curve as series "Pred."
    ''' and each included standard well's OD in series OD1 to OD4, one per replicate.
    ''' </summary>
    Private Sub plotStandard()

        ' Plots Standard Curve and ODs.

        Dim d As Double     ' Concentration

        ' Rounded to five decimals only for the x value of plotted points; the unrounded d is
        ' passed to FourPar so the prediction is not affected by display rounding.
        Dim t As Double     ' Concentration rounded for display.

        Dim j As Integer

        ' Clearing first keeps repeated calls, such as from ShowBlankStats, from stacking old
        ' points under new ones.
        FormStdSel.Chart1.Series("Pred.").Points.Clear()
        FormStdSel.Chart1.Series("OD1").Points.Clear()
        FormStdSel.Chart1.Series("OD2").Points.Clear()
        FormStdSel.Chart1.Series("OD3").Points.Clear()
        FormStdSel.Chart1.Series("OD4").Points.Clear()
        ' With the logarithm base equal to the dilution factor, successive dilutions lie exactly
        ' one log unit apart, so the wells are evenly spaced across the axis.
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.IsLogarithmic = True
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.LogarithmBase = StdC.DilutionFactor
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.LabelStyle.TruncatedLabels = True
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.IsLabelAutoFit = True
        ' The axis maximum is the concentration one step before the first dilution (j = -1). For
        ' example, ConcStdUndil 1000, Dilution1 10 and factor 2 give 1000 / (10 / 2) = 200, while
        ' the first well sits at 100.
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.Maximum = ConcStdUndil / (StdC.Dilution1 / StdC.DilutionFactor)
        ' The axis minimum is the concentration one step past the last well (j = nWells). With the
        ' numbers above and nWells 8, this is 1000 / (10 * 256) = 0.390625, while the last well
        ' sits at 0.78125.
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.Minimum = ConcStdUndil / (StdC.Dilution1 * (StdC.DilutionFactor ^ StdC.nWells))
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = Color.LightGray
        FormStdSel.Chart1.ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = Color.LightGray
        ' All OD legend entries are hidden first, then only the first nReps are shown. An nReps
        ' outside 1 to 4 leaves every OD entry hidden.
        FormStdSel.Chart1.Series("OD1").IsVisibleInLegend = False
        FormStdSel.Chart1.Series("OD2").IsVisibleInLegend = False
        FormStdSel.Chart1.Series("OD3").IsVisibleInLegend = False
        FormStdSel.Chart1.Series("OD4").IsVisibleInLegend = False
        Select Case StdC.nReps
            Case 1
                FormStdSel.Chart1.Series("OD1").IsVisibleInLegend = True
            Case 2
                FormStdSel.Chart1.Series("OD1").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD2").IsVisibleInLegend = True
            Case 3
                FormStdSel.Chart1.Series("OD1").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD2").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD3").IsVisibleInLegend = True
            Case 4
                FormStdSel.Chart1.Series("OD1").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD2").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD3").IsVisibleInLegend = True
                FormStdSel.Chart1.Series("OD4").IsVisibleInLegend = True
        End Select

        ' The curve runs from j = -2 to nWells + 1, one step beyond each axis limit, so the line
        ' reaches both chart edges. In the example, j = -2 gives 400, past the maximum of 200.
        For j = -2 To StdC.nWells + 1
            d = ConcStdUndil / (StdC.Dilution1 * (StdC.DilutionFactor ^ j))
            t = Round(d, 5)
            ' The predicted OD at each concentration comes from the current regression entry, with
            ' blankValue as the curve's lower bound.
            FormStdSel.Chart1.Series("Pred.").Points.AddXY(t, FourPar(d, TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50))
            ' Only j from 0 to nWells - 1 are real standard wells. Replicate r (0-based) at
            ' dilution j is stored at Locations(j + r * nWells); for example, nWells 8 puts
            ' replicate 2, dilution 3 at index 11.
            If j >= 0 And j < StdC.nWells Then
                ' Each block below handles one replicate count and adds only included wells. An
                ' nReps above 4 plots no wells at all, only the curve.
                If StdC.nReps = 1 Then
                    If TheWells(StdC.Locations(j)).Included Then
                        FormStdSel.Chart1.Series("OD1").Points.AddXY(t, TheWells(StdC.Locations(j)).OD)
                    End If
                End If
                If StdC.nReps = 2 Then
                    If TheWells(StdC.Locations(j)).Included Then
                        FormStdSel.Chart1.Series("OD1").Points.AddXY(t, TheWells(StdC.Locations(j)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells)).Included Then
                        FormStdSel.Chart1.Series("OD2").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells)).OD)
                    End If
                End If
                If StdC.nReps = 3 Then
                    If TheWells(StdC.Locations(j)).Included Then
                        FormStdSel.Chart1.Series("OD1").Points.AddXY(t, TheWells(StdC.Locations(j)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells)).Included Then
                        FormStdSel.Chart1.Series("OD2").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells * 2)).Included Then
                        FormStdSel.Chart1.Series("OD3").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells * 2)).OD)
                    End If
                End If
                If StdC.nReps = 4 Then
                    If TheWells(StdC.Locations(j)).Included Then
                        FormStdSel.Chart1.Series("OD1").Points.AddXY(t, TheWells(StdC.Locations(j)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells)).Included Then
                        FormStdSel.Chart1.Series("OD2").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells * 2)).Included Then
                        FormStdSel.Chart1.Series("OD3").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells * 2)).OD)
                    End If
                    If TheWells(StdC.Locations(j + StdC.nWells * 3)).Included Then
                        FormStdSel.Chart1.Series("OD4").Points.AddXY(t, TheWells(StdC.Locations(j + StdC.nWells * 3)).OD)
                    End If
                End If
            End If
        Next j

    End Sub ' End of PlotStandard


    ''' <summary>
    ''' Fills FormSampleSel for sample SampleNumber (0-based): the raw well grid, one summary row
    ''' per dilution, and the sample's overall results.
    ''' </summary>
    Public Sub showSample(ByVal SampleNumber As Integer)

        Dim cont() As Control, contC() As Control

        Dim contDil() As Control

        Dim contOD() As Control

        Dim contODCV() As Control

        Dim contConc() As Control

        Dim contConcCV() As Control

        Dim contW() As Control

        Dim I, J As Integer

        ' Kept in module state so ShowBlankStats can redraw the same sample after a refit.
        sampResNum = SampleNumber ' Needed also by sample selection form.

        ' The grid has a fixed 12-by-4 layout: box N = I + (J - 1) * 12, so each replicate takes
        ' 12 consecutive numbers whatever nWells is. In Locations, replicates are packed by nWells
        ' instead. For example, I = 3 and J = 2 give box 15, but with nWells 8 they give Locations
        ' index 10.
        For I = 1 To 12        ' Wells within rep

            For J = 1 To 4     ' Reps

                ' searchAllChildren is False, so only the form's direct controls are searched.
                ' cont(0) and contC(0) assume a match exists and throw if none does.
                cont = FormSampleSel.Controls.Find("TextBox" + (I + (J - 1) * 12).ToString, False)
                contC = FormSampleSel.Controls.Find("CheckBox" + (I + (J - 1) * 12).ToString, False)

                ' Boxes for dilutions beyond nWells or replicates beyond nReps are hidden rather
                ' than cleared.
                If I <= SampleC(SampleNumber).nWells And J <= SampleC(SampleNumber).nReps Then
                    cont(0).Visible = True
                    contC(0).Visible = True
                    If TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).Included Then
                        cont(0).Text = CStr(TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).OD)
                        ' Included wells whose OD exceeds MaxStd get red text.
                        If TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).OD > MaxStd Then
                            cont(0).ForeColor = Color.Red
                        Else
                            cont(0).ForeColor = Color.Black
                        End If
                        ' Red and green are fixed at 255 and OD2RGB supplies blue from the OD
                        ' within the plate's minPlate to maxPlate range, so shades lie between
                        ' yellow and white. The same shading is used in showPlate.
                        cont(0).BackColor = Color.FromArgb(255, 255, OD2RGB(TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).OD, maxPlate, minPlate))
                        ' The checkbox mirrors Included. Excluded wells still show their OD and
                        ' shade, but in grey text.
                        DirectCast(contC(0), CheckBox).CheckState = CheckState.Checked
                    Else
                        cont(0).Text = CStr(TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).OD)
                        cont(0).ForeColor = Color.Gray
                        cont(0).BackColor = Color.FromArgb(255, 255, OD2RGB(TheWells(SampleC(SampleNumber).Locations(I + (J - 1) * SampleC(SampleNumber).nWells - 1)).OD, maxPlate, minPlate))
                        DirectCast(contC(0), CheckBox).CheckState = CheckState.Unchecked
                    End If
                Else
                    cont(0).Visible = False
                    contC(0).Visible = False
                End If

            Next J
        Next I

        ' Concentrations, etc - rows

        For I = 1 To 12

            ' The summary rows use TextBox 49 to 60 for dilution, 61 to 72 for mean OD, 73 to 84
            ' for OD CV, 85 to 96 for concentration, 97 to 108 for concentration CV, and 115 to
            ' 126 for weight. These searches include nested controls.
            contDil = FormSampleSel.Controls.Find("TextBox" + (48 + I).ToString, True)
            contOD = FormSampleSel.Controls.Find("TextBox" + (60 + I).ToString, True)
            contODCV = FormSampleSel.Controls.Find("TextBox" + (72 + I).ToString, True)
            contConc = FormSampleSel.Controls.Find("TextBox" + (84 + I).ToString, True)
            contConcCV = FormSampleSel.Controls.Find("TextBox" + (96 + I).ToString, True)
            contW = FormSampleSel.Controls.Find("TextBox" + (114 + I).ToString, True)

            If I <= SampleC(SampleNumber).nWells Then

                contDil(0).Visible = True
                contOD(0).Visible = True
                contODCV(0).Visible = True
                contConc(0).Visible = True
                contConcCV(0).Visible = True
                contW(0).Visible = True

                ' The row's dilution: for example, Dilution1 50 and DilutionFactor 3 give 450 for
                ' the third row.
                contDil(0).Text = CStr(SampleC(SampleNumber).Dilution1 * SampleC(SampleNumber).DilutionFactor ^ (I - 1))

                ' TheSamRes arrays are indexed 0-based by dilution row, hence I - 1.
                contOD(0).Text = CStr(TheSamRes(SampleNumber).ODMean(I - 1))

                ' CVs are stored as fractions and shown as percentages to two decimals; 0.0537
                ' becomes 5.37.
                contODCV(0).Text = CStr(Round(100 * TheSamRes(SampleNumber).ODCV(I - 1), 2))

                contConc(0).Text = ConcToText(TheSamRes(SampleNumber).ConcMean(I - 1))

                contConcCV(0).Text = CStr(Round(100 * TheSamRes(SampleNumber).ConcCV(I - 1), 2))

                ' The weight is computed from the row's mean OD and the current regression
                ' parameters. The final argument 3 is passed unchanged.
                contW(0).Text = CStr(OdWeight(TheSamRes(SampleNumber).ODMean(I - 1), TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50, 3))

                ' Rows with RowGoes False are entirely grey. Rows that count but whose
                ' concentration CV exceeds CVcutOff grey only that CV box.
                If TheSamRes(SampleNumber).RowGoes(I - 1) Then
                    contOD(0).ForeColor = Color.Black
                    contODCV(0).ForeColor = Color.Black
                    contConc(0).ForeColor = Color.Black
                    If TheSamRes(SampleNumber).ConcCV(I - 1) > CVcutOff Then
                        contConcCV(0).ForeColor = Color.Gray
                    Else
                        contConcCV(0).ForeColor = Color.Black
                    End If
                Else
                    contOD(0).ForeColor = Color.Gray
                    contODCV(0).ForeColor = Color.Gray
                    contConc(0).ForeColor = Color.Gray
                    contConcCV(0).ForeColor = Color.Gray
                End If
            Else
                contDil(0).Visible = False
                contOD(0).Visible = False
                contODCV(0).Visible = False
                contConc(0).Visible = False
                contConcCV(0).Visible = False
                contW(0).Visible = False
            End If
        Next I

        ' Global Data for Sample

        FormSampleSel.TextBox109.Text = TheSamRes(SampleNumber).nValidWells.ToString
        ' ConcToText formats concentrations, while CVs are shown as rounded percentages like the
        ' rows.
        FormSampleSel.TextBox110.Text = ConcToText(TheSamRes(SampleNumber).ConcUndil)
        FormSampleSel.TextBox111.Text = CStr(Round(100 * TheSamRes(SampleNumber).ConcUndilCV, 2))
        FormSampleSel.TextBox127.Text = ConcToText(TheSamRes(SampleNumber).ConcUndilW)
        FormSampleSel.TextBox128.Text = CStr(Round(100 * TheSamRes(SampleNumber).ConcUndilWCV, 2))

        ' Change colour of Global CV cell according to tolerance

        If TheSamRes(SampleNumber).ConcUndilCV < CVcutOff Then
            ' The comparison is strict, so a CV exactly equal to CVcutOff turns red here. In the
            ' row check above, a CV equal to the cutoff stays black.
            FormSampleSel.TextBox111.ForeColor = Color.Black
        Else
            FormSampleSel.TextBox111.ForeColor = Color.Red
        End If

        If TheSamRes(SampleNumber).ConcUndilWCV < CVcutOff Then
            FormSampleSel.TextBox128.ForeColor = Color.Black
        Else
            FormSampleSel.TextBox128.ForeColor = Color.Red
        End If

        FormSampleSel.TextBox112.Text = CStr(TheSamRes(SampleNumber).minObs)
        FormSampleSel.TextBox113.Text = CStr(TheSamRes(SampleNumber).maxObs)
        FormSampleSel.TextBox114.Text = TheSamRes(SampleNumber).Name

        ' The title numbers samples from 1, so sample index 0 is titled "Sample 1".
        FormSampleSel.Text = "Sample " + (SampleNumber + 1).ToString
        ' The sample name is appended only once a names file has been read.
        If NamesRead Then
            FormSampleSel.Text = FormSampleSel.Text + "     " + TheSamRes(SampleNumber).Name
        End If

    End Sub ' End of showSample

    ''' <summary>
    ''' Fills the plate grid in the View menu's modes: 0 Name, 1 Name2 (lay out), 2 Dilution, 3 OD,
    ''' 4 concentration in well, 5 concentration undiluted. Modes 3 to 5 shade each well by its OD
    ''' as showSample does, with excluded wells in grey text.
    ''' </summary>
    Public Sub showPlate(ByVal mode As Integer)
        ' The mode is stored so ShowBlankStats can redraw the grid in the same view.
        mainResType = mode
        For i As Integer = 0 To 95
            ' The 96 wells fill eight rows of twelve: well 13 goes to row 1, column 1.
            With FormMain.DataGridView1.Rows(i \ 12).Cells(i Mod 12)
                Select Case mode
                    Case 0
                        .Value = TheWells(i).Name
                    Case 1
                        .Value = TheWells(i).Name2
                    Case 2
                        .Value = TheWells(i).Dilution
                    Case 3
                        .Value = TheWells(i).OD
                    Case 4
                        .Value = ConcToText(TheWells(i).Concentration)
                    Case 5
                        ' Only positive concentrations are scaled by the well's dilution. Zero or
                        ' negative values go to ConcToText unchanged.
                        If TheWells(i).Concentration > 0 Then
                            .Value = ConcToText(TheWells(i).Concentration * TheWells(i).Dilution)
                        Else
                            .Value = ConcToText(TheWells(i).Concentration)
                        End If
                End Select
                ' Colouring depends only on mode >= 3, so any mode above 5 still shades cells
                ' while leaving their values untouched.
                If mode >= 3 Then
                    .Style.BackColor = Color.FromArgb(255, 255, OD2RGB(TheWells(i).OD, maxPlate, minPlate))
                    .Style.ForeColor = If(TheWells(i).Included, Color.Black, Color.Gray)
                Else
                    .Style.BackColor = Color.White
                    .Style.ForeColor = Color.Black
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Shows the blank wells in FormBlankSel and the blank's statistics, then refits, since the
    ''' blank is the curve's minimum, and refreshes the views.
    ''' </summary>
    Public Sub ShowBlankStats()
        ' The blank statistics are recomputed before they are displayed.
        Dim n As Integer
        getBlank()
        ' There are 24 boxes. Any box beyond nReps * nWells gets location -1 and is hidden, and
        ' Locations are shown in stored order.
        For n = 1 To 24
            ShowWellBox(FormBlankSel, n, If(n <= BlankC.nReps * BlankC.nWells, BlankC.Locations(n - 1), -1))
        Next
        ' Numbers are assigned to Text through implicit conversion.
        FormBlankSel.TextBox25.Text = numValidBlanks
        FormBlankSel.TextBox26.Text = blankValue
        FormBlankSel.TextBox27.Text = Math.Round(blankCV * 100, 2)
        FormBlankSel.TextBox27.ForeColor = If(blankCV > CVcutOff, Color.Red, Color.Black)

        ' The refit must come before ShowStdStats because every view reads TheRegression(numIt).
        ' The plate grid and sample window are then redrawn with their remembered mode and sample.
        CurveFit.FitFPL()
        ShowStdStats()
        showPlate(mainResType)
        showSample(sampResNum)
    End Sub

    ''' <summary>
    ''' Fills FormMain's Standard Statistics, FormStdSel's well boxes (laid out as FormSampleSel's
    ''' grid: box I + (J - 1) * 12 is dilution I of replicate J) and the standard's chart.
    ''' </summary>
    Public Sub ShowStdStats()
        ' Fills the main form's fit quality, the standard's background concentration and the count
        ' of valid standard wells.
        FormMain.TextBoxStdRsq.Text = Math.Round(TheRegression(numIt).Rsquare, 4)
        FormMain.TextBoxStdMSqx1k.Text = Math.Round(TheRegression(numIt).MeanSq, 3)
        FormMain.TextBoxStdBackC.Text = ConcToText(Math.Round(TheStdRes.ConcUndil, 3))
        FormMain.TextBoxStdNrWells.Text = numValidStd
        ' The OD cut-offs are the blank times lowTol and the fitted maxOD times hiTol. For
        ' example, blankValue 0.05 with lowTol 2 gives 0.1.
        FormMain.TextBoxLowCutOD.Text = Math.Round(blankValue * lowTol, 3)
        FormMain.TextBoxHiCutOD.Text = Math.Round(TheRegression(numIt).maxOD * hiTol, 3)

        For I As Integer = 1 To 12
            For J As Integer = 1 To 4
                ' The Locations index I - 1 + (J - 1) * nWells uses the same replicate-major
                ' packing as plotStandard and showSample.
                ShowWellBox(FormStdSel, I + (J - 1) * 12, If(I <= StdC.nWells And J <= StdC.nReps, StdC.Locations(I - 1 + (J - 1) * StdC.nWells), -1))
            Next
        Next
        plotStandard()
        ' Forces the chart to repaint with the new points.
        FormStdSel.Chart1.Invalidate()
    End Sub

    ''' <summary>
    ''' Shows well Loc in a selection window's TextBoxN and CheckBoxN: its OD, checked and in black
    ''' where it is included, else grey. Loc -1 hides the pair.
    ''' </summary>
    Private Sub ShowWellBox(ByVal Win As Form, ByVal N As Integer, ByVal Loc As Integer)
        ' Indexing (0) assumes a control with that name exists somewhere on the form and throws
        ' otherwise.
        Dim tb As Control = Win.Controls.Find("TextBox" & N, True)(0)
        Dim cb As CheckBox = Win.Controls.Find("CheckBox" & N, True)(0)
        ' Hidden boxes keep their old text; only visible ones are refilled.
        tb.Visible = Loc >= 0
        cb.Visible = Loc >= 0
        If Loc >= 0 Then
            tb.Text = CStr(TheWells(Loc).OD)
            cb.Checked = TheWells(Loc).Included
            ' The text colour follows the checkbox state just set from Included.
            tb.ForeColor = If(cb.Checked, Color.Black, Color.Gray)
        End If
    End Sub


    ''' <summary>
    ''' Writes the full analysis state as a binary results file. Every Write has a matching Read in
    ''' OpenResFile in the same order and type, so a change here needs the same change there.
    ''' </summary>
    Public Sub saveToResFile()

        Dim I, J, K As Integer

        Dim b As BinaryWriter

        ' Refuses to save until OD data has been loaded.
        If Not ODRead Then
            MsgBox("No Results to Save" + vbCrLf + "Open OD Data First")
            Exit Sub
        End If
        FormMain.SaveFileDialog1.Title = "Save Results"
        FormMain.SaveFileDialog1.Filter = "DRAMELIO Results File|*.ARES"
        ' The suggested name is the OD file's name with the extension replaced by .ARES.
        FormMain.SaveFileDialog1.FileName = StripExtension(StripFileName(ODOpen, False)) + ".ARES"


        If FormMain.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim p As String
            p = FormMain.SaveFileDialog1.FileName
            FormMain.Text = Version + " " + StripFileName(p, False)
            ' FileMode.Create overwrites any existing file of that name.
            b = New BinaryWriter(New FileStream(p, FileMode.Create))
            Try

                ' Save frmt file contents
                b.Write(FormatOpen)

                ' CDbl fixes these values as 8-byte doubles, matching the ReadDouble calls in
                ' OpenResFile. Dilution1 is read back through CLng.
                b.Write(CDbl(hiTol))
                b.Write(CDbl(lowTol))
                b.Write(CDbl(CVcutOff))

                ' Stdandard layout
                b.Write(stdName)
                ' numSamples sits inside the standard block and is read back at the same position.
                b.Write(numSamples)
                b.Write(StdC.nReps)
                b.Write(StdC.nWells)
                b.Write(CDbl(StdC.Dilution1))
                b.Write(CDbl(StdC.DilutionFactor))
                b.Write(CDbl(ConcStdUndil))
                ' Locations are written replicate-major: all dilutions of replicate 1, then
                ' replicate 2, and so on.
                For I = 1 To StdC.nReps
                    For J = 1 To StdC.nWells
                        b.Write(StdC.Locations(J - 1 + (I - 1) * StdC.nWells))
                    Next
                Next

                ' Blank Layout
                b.Write(BlankC.nReps)
                b.Write(BlankC.nWells)
                For I = 1 To BlankC.nReps
                    For J = 1 To BlankC.nWells
                        b.Write(BlankC.Locations(J - 1 + (I - 1) * BlankC.nWells))
                    Next
                Next

                ' Sample Layouts
                For I = 1 To numSamples
                    ' Each sample's reps, well count and dilutions come before its locations, so
                    ' the reader can size the array before filling it.
                    b.Write(SampleC(I - 1).nReps)
                    b.Write(SampleC(I - 1).nWells)
                    b.Write(CDbl(SampleC(I - 1).Dilution1))
                    b.Write(CDbl(SampleC(I - 1).DilutionFactor))
                    For J = 1 To SampleC(I - 1).nReps
                        For K = 1 To SampleC(I - 1).nWells
                            b.Write(SampleC(I - 1).Locations(K - 1 + (J - 1) * SampleC(I - 1).nWells))
                        Next
                    Next
                Next

                ' The names file path comes first, then one name per sample.
                b.Write(NamesOpen)
                For I = 1 To numSamples
                    b.Write(TheSamRes(I - 1).Name)
                Next

                ' Save OD file contents

                b.Write(ODOpen)

                ' Each of the 96 wells writes six fields. OpenResFile reads them as string,
                ' string, double, double, boolean and double, so these field types fix the file
                ' layout.
                For I = 0 To 95
                    b.Write(TheWells(I).Name)
                    b.Write(TheWells(I).Name2)
                    b.Write(TheWells(I).Dilution)
                    b.Write(TheWells(I).OD)
                    b.Write(TheWells(I).Included)
                    b.Write(TheWells(I).Concentration)
                Next

                ' save regression curves
                b.Write(numIt)
                b.Write(numValidStd)
                For I = 0 To numIt
                    b.Write(TheRegression(I).Rsquare)
                    b.Write(TheRegression(I).MeanSq)
                    b.Write(TheRegression(I).maxOD)
                    b.Write(TheRegression(I).Slope)
                    b.Write(TheRegression(I).IC50)
                Next

            Finally
                ' The writer and its file stream are closed even if a write throws.
                b.Close()
            End Try
        End If
    End Sub ' Sub Save ReS

    ''' <summary>
    ''' Uses the same guard and default naming as the results file, then passes the chosen path to
    ''' SaveXLSResultsBatch.
    ''' </summary>
    Public Sub saveToExcelFile()
        If Not ODRead Then
            MsgBox("No Results to Save" + vbCrLf + "Open OD Data First")
            Exit Sub
        End If
        FormMain.SaveFileDialog1.Title = "Save Excel Results"
        FormMain.SaveFileDialog1.Filter = "Excel File|*.xlsx"
        FormMain.SaveFileDialog1.FileName = StripExtension(StripFileName(ODOpen, False)) + ".xlsx"
        If FormMain.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            SaveXLSResultsBatch(FormMain.SaveFileDialog1.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Restores everything saveToResFile wrote, in the same order, then recomputes the derived
    ''' results and redraws the windows.
    ''' </summary>
    Public Sub OpenResFile()

        ' Opens results data file

        Dim I, J, K As Integer

        Dim b As BinaryReader

        FormMain.OpenFileDialog1.Title = "Open Results"
        FormMain.OpenFileDialog1.Filter = "DRAMELIO Results File|*.ARES"
        FormMain.OpenFileDialog1.FileName = ""

        If FormMain.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The selection windows are closed before shared state is replaced, so none is left
            ' showing the previous analysis.
            If FormBlankSel.Enabled Then
                FormBlankSel.Close()
            End If
            If FormStdSel.Enabled Then
                FormStdSel.Close()
            End If
            If FormSampleSel.Enabled Then
                FormSampleSel.Close()
            End If

            Dim p As String
            p = FormMain.OpenFileDialog1.FileName
            FormMain.Text = Version + " " + StripFileName(p, False)

            ' FileMode.Open throws if the file is missing.
            b = New BinaryReader(New FileStream(p, FileMode.Open))
            Try

                ' Get Layout file contents
                FormatOpen = b.ReadString

                hiTol = b.ReadDouble
                lowTol = b.ReadDouble
                CVcutOff = b.ReadDouble

                ' Standard Layout
                stdName = b.ReadString
                numSamples = b.ReadInt32
                StdC.nReps = b.ReadInt32
                StdC.nWells = b.ReadInt32
                ' CLng rounds to the nearest integer, with halves going to even, so a stored 2.5
                ' becomes 2.
                StdC.Dilution1 = CLng(b.ReadDouble)
                StdC.DilutionFactor = b.ReadDouble
                ConcStdUndil = b.ReadDouble
                ' The array is sized to nReps * nWells before the locations are read into it.
                ReDim StdC.Locations(0 To StdC.nReps * StdC.nWells - 1)
                For I = 1 To StdC.nReps
                    For J = 1 To StdC.nWells
                        StdC.Locations(J - 1 + (I - 1) * StdC.nWells) = b.ReadInt32
                    Next
                Next

                ' Blanks Layout
                BlankC.nReps = b.ReadInt32
                BlankC.nWells = b.ReadInt32
                ReDim BlankC.Locations(0 To BlankC.nReps * BlankC.nWells - 1)
                For I = 1 To BlankC.nReps
                    For J = 1 To BlankC.nWells
                        BlankC.Locations(J - 1 + (I - 1) * BlankC.nWells) = b.ReadInt32
                    Next
                Next

                ' Sample Layouts

                For I = 1 To numSamples
                    SampleC(I - 1).nReps = b.ReadInt32
                    SampleC(I - 1).nWells = b.ReadInt32
                    SampleC(I - 1).Dilution1 = CLng(b.ReadDouble)
                    SampleC(I - 1).DilutionFactor = b.ReadDouble
                    ' CLng makes the size product a Long multiplication.
                    ReDim SampleC(I - 1).Locations(0 To CLng(SampleC(I - 1).nReps) * SampleC(I - 1).nWells - 1)
                    For J = 1 To SampleC(I - 1).nReps
                        For K = 1 To SampleC(I - 1).nWells
                            SampleC(I - 1).Locations(K - 1 + (J - 1) * SampleC(I - 1).nWells) = b.ReadInt32
                        Next
                    Next
                Next

                ' Sample ID's

                NamesOpen = b.ReadString
                For I = 1 To numSamples
                    TheSamRes(I - 1).Name = b.ReadString
                Next

                ' Get OD file contents

                ODOpen = b.ReadString


                ' The plate range starts from extremes that the first real OD will replace. ODs of
                ' 9.998 or more never raise maxPlate, but every OD can lower minPlate.
                maxPlate = 0
                minPlate = 100
                For I = 0 To 95
                    TheWells(I).Name = b.ReadString
                    TheWells(I).Name2 = b.ReadString
                    TheWells(I).Dilution = b.ReadDouble
                    TheWells(I).OD = b.ReadDouble
                    TheWells(I).Included = b.ReadBoolean
                    TheWells(I).Concentration = b.ReadDouble
                    If TheWells(I).OD > maxPlate And TheWells(I).OD < 9.998 Then
                        maxPlate = CSng(TheWells(I).OD)
                    End If
                    If TheWells(I).OD < minPlate Then
                        minPlate = CSng(TheWells(I).OD)
                    End If
                Next

                ' Ensure that color axis extremes are represented by a colour

                maxPlate += 0.00001
                minPlate -= 0.00001

                ' Fill Regression curves

                numIt = b.ReadInt32
                numValidStd = b.ReadInt32
                For I = 0 To numIt
                    TheRegression(I).Rsquare = b.ReadDouble
                    TheRegression(I).MeanSq = b.ReadDouble
                    TheRegression(I).maxOD = b.ReadDouble
                    TheRegression(I).Slope = b.ReadDouble
                    TheRegression(I).IC50 = b.ReadDouble
                Next


                FormMain.TextBoxLayOutName.Text = StripFileName(FormatOpen, False)
                FormMain.TextBoxODFileName.Text = StripFileName(ODOpen, False)
                ' The literal "None" is shown as is instead of being passed through StripFileName.
                If NamesOpen = "None" Then
                    FormMain.TextBoxNamesFileName.Text = "None"
                Else
                    FormMain.TextBoxNamesFileName.Text = StripFileName(NamesOpen, False)
                End If
                FormMain.TextBoxLowTol.Text = lowTol
                FormMain.TextBoxHiTol.Text = hiTol
                ' CVcutOff is stored as a fraction and shown as a percentage.
                FormMain.TextBoxCVTol.Text = CVcutOff * 100

                ' These flags let the save commands and sample titles treat the file as fully
                ' loaded.
                FormatRead = True
                ODRead = True
                NamesRead = True
                CurveFitted = True

                ' The blank, sample and standard results are recomputed from the restored wells
                ' and regression, then sample 1 and the OD view of the plate are shown.
                getBlank()
                getSampleResults()
                getStdResults()
                ShowStdStats()
                showSample(0)
                showPlate(3)
            Finally
                ' The reader is closed even if reading fails partway.
                b.Close()
            End Try

        End If

    End Sub

End Module
