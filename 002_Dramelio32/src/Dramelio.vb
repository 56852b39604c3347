' Holds the shared state of one 96-well plate analysis and the routines that fill it. A binary
' lay-out file gives the blank, standard and sample series with their plate locations, an OD text
' file fills the wells, and an optional names file relabels the samples. Each series stores its
' wells run by run, so well c of replicate r sits at Locations(c + r * nWells), and that plate
' index addresses TheWells. FormatRead and ODRead gate the open routines, so the lay-out must come
' before OD data and OD data before names. From the wells, the remaining routines derive blank
' statistics, standard concentrations, per-well concentrations from the regression
' TheRegression(numIt), and per-series means and CVs, with -1 and -2 marking concentrations below
' and above the curve.
Imports System.IO

Partial Module Dramelio
    Public Const Version As String = "DRAMELIO 3.2"

    ''' <summary>
    ''' One dilution series, as in the lay-out designer: Locations holds nReps runs of nWells wells.
    ''' </summary>
    Public Structure ASample
        ''' <summary>
        ''' Each Locations entry is a plate index into TheWells, stored run by run: for nWells 6,
        ''' well 2 of replicate 1 is Locations(2 + 1 * 6) = Locations(8).
        ''' </summary>
        Dim nReps As Integer
        Dim nWells As Integer
        Dim Locations() As Integer
        ''' <summary>
        ''' Declared Long, so a fractional first dilution read as a Double from the lay-out file is
        ''' rounded to a whole number when stored here.
        ''' </summary>
        Dim Dilution1 As Long
        Dim DilutionFactor As Single
    End Structure
    ''' <summary>
    ''' One plate well. Concentration holds -1 for an OD below the blank and -2 for one above the
    ''' curve maximum, the codes that ConcToText turns into text.
    ''' </summary>
    Public Structure AWell
        Dim Name As String
        Dim Name2 As String
        Dim OD As Double
        Dim Concentration As Double
        Dim Dilution As Double
        Dim Included As Boolean
    End Structure
    Public Structure AStandard
        Dim OD As Double
        Dim Concentration As Double
        Dim Dilution As Double
        Dim Included As Boolean
    End Structure
    ''' <summary>
    ''' One fitted curve. maxOD is the upper asymptote and IC50 is the midpoint concentration; the
    ''' same fields feed FourPar, Od2ConcFPL and OdWeight.
    ''' </summary>
    Public Structure ARegression
        Dim Rsquare As Double
        Dim MeanSq As Double
        Dim maxOD As Double
        Dim Slope As Double
        Dim IC50 As Double
    End Structure
    ''' <summary>
    ''' Results of one sample (or the standard), per dilution and undiluted.
    ''' </summary>
    Public Structure ASampleRes
        Dim Name As String
        ''' <summary>
        ''' Every array here is sized to 12 entries by getResults, one per dilution, so a series may
        ''' have at most 12 wells per run.
        ''' </summary>
        Dim ODMean() As Double
        Dim ODCV() As Double
        Dim ConcMean() As Double
        Dim ConcCV() As Double
        Dim RowGoes() As Boolean
        Dim nValidWells As Integer
        Dim ConcUndil As Double
        Dim ConcUndilCV As Double
        Dim ConcUndilW As Double
        Dim ConcUndilWCV As Double
        Dim minObs As Double
        Dim maxObs As Double
    End Structure

    ''' <summary>
    ''' lowTol and hiTol are multipliers applied to the blank and to the curve maximum. CVcutOff is
    ''' a fraction, shown on screen multiplied by 100.
    ''' </summary>
    Public ConcStdUndil, maxPlate, minPlate, lowTol, hiTol, CVcutOff As Single

    Public TheStandard(49) As AStandard

    ''' <summary>
    ''' 96 wells. openODFile fills them row by row, so plate row l and column i map to index l * 12
    ''' + i.
    ''' </summary>
    Public TheWells(95) As AWell

    ''' <summary>
    ''' Only the entry at numIt is read by the code below, as the curve in use.
    ''' </summary>
    Public TheRegression(201) As ARegression
    Public BlankC, StdC As ASample
    Public SampleC(95) As ASample

    Public TheSamRes(95) As ASampleRes
    Public TheStdRes As ASampleRes
    Public FormatRead, ODRead, NamesRead, CurveFitted As Boolean
    Public FormatOpen, ODOpen, NamesOpen, stdName As String
    Public numSamples, numIt, numValidStd, numValidBlanks, mainResType, sampResNum, sampResType As Integer
    Public blankValue, blankCV As Double
    Public MaxStd As Double
    Public FilesToOpen(199) As String
    Public numFilesToOpen As Integer


    ''' <summary>
    ''' Four-parameter logistic curve. At x = Xmid the exponent is ln(1) / Slope = 0, so the result
    ''' is the midpoint (Maximum + Minimum) / 2.
    ''' </summary>
    Public Function FourPar(ByVal x As Double, ByVal Maximum As Double,
                            ByVal Minimum As Double, ByVal Slope As Double, ByVal Xmid As Double) As Double
        Return (Maximum - Minimum) / (1 + Math.Exp(Math.Log(Xmid / x) / Slope)) + Minimum
    End Function
    ''' <summary>
    ''' Inverse of FourPar: it solves the curve for x. With Maximum 2, Minimum 0 and OD 1, the term
    ''' (2 / 1) - 1 = 1 has log 0, so the result is Xmid. An OD on or outside the open range between
    ''' the asymptotes has no finite solution, so the string "nc" is returned instead of a number.
    ''' </summary>
    Public Function Od2ConcFPL(ByVal OD As Single, ByVal Maximum As Double, ByVal Minimum As Double, ByVal Scal As Single, ByVal Xmid As Single) As Object
        If OD > Minimum And OD < Maximum Then
            Od2ConcFPL = Math.Exp(Math.Log(Xmid) - Math.Log((Maximum - Minimum) / (OD - Minimum) - 1) * Scal)
        Else
            Od2ConcFPL = "nc"
        End If
    End Function
    ''' <summary>
    ''' Logit of OD relative to maxOD. OD = maxOD / 2 gives ln(1) = 0. A non-positive OD returns an
    ''' empty string rather than a number.
    ''' </summary>
    Public Function LogitOd(ByVal OD As Double, ByVal maxOD As Double) As Object
        If OD > 0 Then
            LogitOd = Math.Log(OD / (maxOD - OD))
        Else
            LogitOd = ""
        End If
    End Function
    ''' <summary>
    ''' Maps an OD to a grey level on a square-root scale, from 255 at minOD down to 0 at MaxOD. A
    ''' quarter of the range gives sqrt 0.5, 255 * 0.5 = 127.5, which rounds to even 128, so the
    ''' result is 127.
    ''' </summary>
    Public Function OD2RGB(ByVal OD As Single, ByVal MaxOD As Single, ByVal minOD As Single) As Integer
        OD2RGB = 255 - Math.Round(255 * Math.Sqrt(OD - minOD) / Math.Sqrt(MaxOD - minOD))
        If OD2RGB > 255 Then OD2RGB = 255
        If OD2RGB < 0 Then OD2RGB = 0
    End Function

    ''' <summary>
    ''' Weight between 1 and 100 for a row's mean OD, highest where the OD's concentration equals
    ''' the reference ecx and falling off on a log-concentration Gaussian whose spread is |Slope| /
    ''' Adj. ODs outside the tolerance window keep weight 1.
    ''' </summary>
    Public Function OdWeight(ByVal OD As Single, ByVal Maximum As Double, ByVal Minimum As Double, ByVal Slope As Double,
                             ByVal Xmid As Double, ByVal Adj As Single) As Single
        OdWeight = 1
        ' The upper limit uses the current regression's maxOD, not the Maximum argument.
        If OD > Minimum * lowTol And OD < TheRegression(numIt).maxOD * hiTol Then
            Dim lcx, ecx As Double
            ' When the curve spans less than 2 OD units, the midpoint concentration Xmid is the
            ' reference; otherwise the reference is the concentration read at 1 OD above the lower
            ' asymptote.
            If (Maximum - Minimum) / 2 < 1 Then
                ecx = Xmid
            Else
                ecx = Od2ConcFPL(1 + Minimum, Maximum, Minimum, Slope, Xmid)
            End If

            lcx = Od2ConcFPL(OD, Maximum, Minimum, Slope, Xmid)
            ' With lcx equal to ecx the log ratio is 0, the exponential is 1, and 99 plus the 1
            ' added next gives the top weight of 100.
            OdWeight = Math.Exp(-0.5 * Math.Pow(Math.Log(lcx / ecx), 2) / (Math.Abs(Slope) / Adj)) * 99
            OdWeight = Math.Round(1 + OdWeight, 0)
        End If
    End Function
    ''' <summary>
    ''' Turns the concentration codes into text: -1 gives "Low", -2 gives "High", a positive value
    ''' is returned as its number, and 0 or any other negative value gives "NA".
    ''' </summary>
    Public Function ConcToText(ByVal Concentration As Double) As String
        Select Case Concentration
            Case Is = -1
                Return "Low"
            Case -2
                Return "High"
            Case Is > 0
                Return Concentration
            Case Else
                Return "NA"
        End Select
    End Function
    ''' <summary>
    ''' Splits at the last backslash. For "C:\d\f.csv" the last one is at index 4, so the path is
    ''' "C:\d" and the name is the 5 characters "f.csv". With no backslash, or only one at index 0,
    ''' the input is returned unchanged.
    ''' </summary>
    Public Function StripFileName(ByVal FileName As String, ByVal ReturnPath As Boolean) As String
        Dim pos As Integer = 0
        For i As Integer = 0 To Len(FileName) - 1
            If FileName(i) = "\" Then
                pos = i
            End If
        Next
        StripFileName = FileName
        If pos > 0 Then
            If ReturnPath Then
                StripFileName = Left(FileName, pos)
            Else
                StripFileName = Right(FileName, Len(FileName) - pos - 1)
            End If
        End If
    End Function

    ''' <summary>
    ''' Cuts at the last dot, so "a.b.csv" becomes "a.b". With no dot pos stays at the full length,
    ''' and a lone leading dot at index 0 leaves the name unchanged.
    ''' </summary>
    Public Function StripExtension(ByVal FileName As String) As String
        Dim pos As Integer = Len(FileName)
        For i As Integer = 0 To Len(FileName) - 1
            If FileName(i) = "." Then
                pos = i
            End If
        Next
        StripExtension = FileName
        If pos > 0 Then
            StripExtension = Left(FileName, pos)
        End If
    End Function

    ''' <summary>
    ''' Mean of Dilution * Concentration over all included standard wells, which estimates the
    ''' undiluted standard concentration. It returns 0 when no well is included, avoiding a division
    ''' by zero.
    ''' </summary>
    Public Function StdBackCalcConc() As Single
        Dim l, m, n As Integer
        Dim sm As Double
        sm = 0
        n = 0
        For l = 0 To StdC.nReps - 1
            For m = 0 To StdC.nWells - 1
                If TheWells(StdC.Locations(m + l * StdC.nWells)).Included Then
                    sm = sm + TheWells(StdC.Locations(m + l * StdC.nWells)).Dilution * TheWells(StdC.Locations(m + l * StdC.nWells)).Concentration
                    n = n + 1
                End If
            Next
        Next
        If n > 0 Then
            StdBackCalcConc = sm / n
        Else
            StdBackCalcConc = 0
        End If
    End Function

    ''' <summary>
    ''' Sets OD, Concentration and Dilution of all 96 wells to -1 and excludes them, so wells
    ''' outside the lay-out carry these values.
    ''' </summary>
    Public Sub ClearWells()
        For i As Integer = 0 To 95
            TheWells(i).OD = -1
            TheWells(i).Concentration = -1
            TheWells(i).Dilution = -1
            TheWells(i).Included = False
            TheWells(i).Name = ""
            TheWells(i).Name2 = ""
        Next
    End Sub

    ''' <summary>
    ''' Resets the read flags and empties the file and statistics boxes on the main form, so nothing
    ''' from a previous plate stays on screen.
    ''' </summary>
    Public Sub CleanFormMainBoxes()
        FormatRead = False
        ODRead = False
        NamesRead = False
        CurveFitted = False

        FormMain.Text = Version
        FormatOpen = ""
        ODOpen = ""
        NamesOpen = ""

        FormMain.TextBoxLayOutName.Text = ""
        FormMain.TextBoxODFileName.Text = ""
        FormMain.TextBoxNamesFileName.Text = ""
        FormMain.TextBoxMeanBlank.Text = ""
        FormMain.TextBoxBlankCV.Text = ""
        FormMain.TextBoxNrBlanks.Text = ""
        FormMain.TextBoxStdRsq.Text = ""
        FormMain.TextBoxStdMSqx1k.Text = ""
        FormMain.TextBoxStdBackC.Text = ""
        FormMain.TextBoxStdNrWells.Text = ""
        FormMain.TextBoxLowCutOD.Text = ""
        FormMain.TextBoxHiCutOD.Text = ""

        FormMain.TextBoxLowTol.Text = ""
        FormMain.TextBoxHiTol.Text = ""
        FormMain.TextBoxCVTol.Text = ""

    End Sub


    Public Sub OpenALOFile()
        Dim i As Integer
        ' This runs before the dialog opens, so cancelling still leaves the wells cleared and OD
        ' data marked unread.
        ClearWells()
        ODRead = False
        FormMain.OpenFileDialog1.Title = "Open Lay Out"
        FormMain.OpenFileDialog1.Filter = "DRAMELIO Lay Out File|*.ALO"

        FormMain.OpenFileDialog1.FileName = ""
        If FormMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CleanFormMainBoxes()
            ClearWells()
            FormMain.Text = Version
            Dim fname As String = FormMain.OpenFileDialog1.FileName
            ' Fields are read in the exact order the lay-out file stores them. The tolerances and
            ' dilutions are stored as Doubles and narrowed into Single and Long fields.
            Dim fo As BinaryReader = New BinaryReader(New FileStream(fname, FileMode.Open))
            Try
                Dim j, c As Integer
                FormatOpen = fo.ReadString
                hiTol = fo.ReadDouble()
                lowTol = fo.ReadDouble()
                CVcutOff = fo.ReadDouble()
                stdName = fo.ReadString()
                numSamples = fo.ReadInt32()
                StdC.nReps = fo.ReadInt32()
                StdC.nWells = fo.ReadInt32()
                StdC.Dilution1 = fo.ReadDouble()
                StdC.DilutionFactor = fo.ReadDouble()
                ConcStdUndil = fo.ReadDouble()
                ' The standard's wells also feed TheStandard in getStandard, which holds 50
                ' entries, so nReps * nWells must not exceed 50.
                ReDim StdC.Locations(StdC.nReps * StdC.nWells - 1)
                For c = 1 To StdC.nReps
                    For i = 1 To StdC.nWells
                        StdC.Locations(i - 1 + (c - 1) * StdC.nWells) = fo.ReadInt32()
                    Next
                Next

                BlankC.nReps = fo.ReadInt32()
                BlankC.nWells = fo.ReadInt32()
                ' Fixed at 24 entries, so a blank series may hold at most 24 wells in total.
                ReDim BlankC.Locations(23)
                For c = 1 To BlankC.nReps
                    For i = 1 To BlankC.nWells
                        BlankC.Locations(i - 1 + (c - 1) * BlankC.nWells) = fo.ReadInt32()
                    Next
                Next

                ' numSamples must not exceed 96, the size of SampleC.
                For c = 1 To numSamples
                    SampleC(c - 1).nReps = fo.ReadInt32()
                    SampleC(c - 1).nWells = fo.ReadInt32()
                    SampleC(c - 1).Dilution1 = fo.ReadDouble()
                    SampleC(c - 1).DilutionFactor = fo.ReadDouble()
                    ReDim SampleC(c - 1).Locations(SampleC(c - 1).nReps * SampleC(c - 1).nWells - 1)
                    For i = 1 To SampleC(c - 1).nReps
                        For j = 1 To SampleC(c - 1).nWells
                            SampleC(c - 1).Locations(j - 1 + (i - 1) * SampleC(c - 1).nWells) = fo.ReadInt32()
                        Next
                    Next
                Next
            Finally
                fo.Close()
            End Try
            FormMain.TextBoxLayOutName.Text = StripFileName(fname, False)
            FormMain.TextBoxODFileName.Text = ""
            FormMain.TextBoxNamesFileName.Text = ""
            FormMain.TextBoxMeanBlank.Text = ""
            FormMain.TextBoxBlankCV.Text = ""
            FormMain.TextBoxNrBlanks.Text = ""
            FormMain.TextBoxStdRsq.Text = ""
            FormMain.TextBoxStdMSqx1k.Text = ""
            FormMain.TextBoxStdNrWells.Text = ""
            FormMain.TextBoxLowCutOD.Text = ""
            FormMain.TextBoxHiCutOD.Text = ""
            FormatRead = True
            NamesRead = False
            FormStdSel.Close()
            FormBlankSel.Close()
            FormSampleSel.Close()

            FormMain.TextBoxLowTol.Text = lowTol
            FormMain.TextBoxHiTol.Text = hiTol
            ' CVcutOff is a fraction, so 0.15 is shown as 15.
            FormMain.TextBoxCVTol.Text = CVcutOff * 100
            CurveFitted = False
            ' Names are set before dilutions and the plate view, while the OD data is still
            ' unread.
            getNames()
            getDilutions()
            showPlate(1)

        End If

    End Sub


    Public Sub openODFile()
        If Not FormatRead Then
            MsgBox("Open a Plate Lay Out First", MsgBoxStyle.OkCancel)
            Exit Sub
        End If

        Dim fields() As String
        Dim fname As String
        Dim s As String
        Dim l, i As Integer
        FormMain.OpenFileDialog1.Title = "Open an OD data File"
        FormMain.OpenFileDialog1.Filter = "Comma Separated Values Files|*.csv|Text Files|*.txt"

        FormMain.OpenFileDialog1.FileName = ""
        If FormMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fname = FormMain.OpenFileDialog1.FileName
            FormMain.Text = Version & " " & StripFileName(fname, False)
            ODOpen = fname
            Dim sr As StreamReader = New StreamReader(fname)
            Try
                l = 0
                maxPlate = 0
                minPlate = 100
                Do While sr.Peek <> -1
                    ' change semicolon to , if qPcr.
                    s = sr.ReadLine()
                    ' A blank line takes no plate row.
                    If Trim(s) = "" Then Continue Do
                    ' A line containing semicolons is taken as decimal-comma data: "0,123;0,456"
                    ' first becomes "0.123;0.456", then "0.123,0.456". Every comma then becomes a
                    ' tab, so both formats split the same way.
                    If InStr(s, ";") > 0 Then
                        s = s.Replace(",", ".")
                        s = s.Replace(";", ",")
                    End If
                    s = s.Replace(",", vbTab)
                    fields = s.Split(vbTab)
                    ' Each non-blank line fills one plate row of 12 wells, so every line needs at
                    ' least 12 fields and the file may hold at most 8 such lines.
                    For i = 0 To 11
                        ' Only the first character is tested. A field starting with a minus sign or a
                        ' space, or an empty one, counts as non-numeric, so the well is excluded with
                        ' the 9.999 marker.
                        If IsNumeric(Left(fields(i), 1)) Then
                            ' Values are rounded to 3 decimals. Anything reaching 9.999 is stored
                            ' as the 9.999 marker and excluded, and only included ODs move the
                            ' plate minimum and maximum.
                            If Math.Round(CSng(fields(i)), 3) >= 9.999 Then
                                TheWells(l * 12 + i).OD = 9.999
                                TheWells(l * 12 + i).Included = False
                            Else
                                TheWells(l * 12 + i).OD = Math.Round(CSng(fields(i)), 3)
                                TheWells(l * 12 + i).Included = True
                                If TheWells(l * 12 + i).OD < minPlate Then minPlate = TheWells(l * 12 + i).OD
                                If TheWells(l * 12 + i).OD > maxPlate Then maxPlate = TheWells(l * 12 + i).OD
                            End If
                        Else
                            TheWells(l * 12 + i).OD = 9.999
                            TheWells(l * 12 + i).Included = False
                        End If
                    Next
                    l = l + 1
                Loop
                ' Widening the range by a tiny margin keeps the extreme wells strictly inside it
                ' for comparisons made against these bounds.
                maxPlate = maxPlate + 0.00001
                minPlate = minPlate - 0.00001
            Finally
                sr.Close()
            End Try
            ' The fit runs on the freshly read ODs before the default names and statistics are
            ' shown.
            CurveFit.FitFPL()

            FormMain.TextBoxODFileName.Text = StripFileName(ODOpen, False)
            FormMain.TextBoxNamesFileName.Text = ""
            ODRead = True
            NamesRead = False
            NamesOpen = "None"
            Dim Snr As String

            ' Default names are zero-padded to two digits: sample 1 is "Sample01" and sample 10 is
            ' "Sample10". Any names file read earlier is discarded, so names must be reopened
            ' after new OD data.
            For l = 0 To numSamples - 1
                If l < 9 Then
                    Snr = "0"
                Else
                    Snr = ""
                End If
                TheSamRes(l).Name = "Sample" & Snr & CStr(l + 1)
            Next
            getNames()
            showPlate(3)
            ShowBlankStats()
            ShowStdStats()
            If FormSampleSel.Enabled Then showSample(0)
        End If
    End Sub

    Public Sub openNamesFile()
        If Not ODRead Then
            MsgBox("Open OD File First", MsgBoxStyle.OkCancel)
            Exit Sub
        End If
        Dim j, i As Integer
        FormMain.OpenFileDialog1.Title = "Open a Names File"
        FormMain.OpenFileDialog1.Filter = "Text Files|*.txt"

        FormMain.OpenFileDialog1.FileName = ""
        If FormMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fname As String = FormMain.OpenFileDialog1.FileName
            NamesOpen = fname
            Dim sr As StreamReader = New StreamReader(fname)
            Try
                j = 0
                ' Each line, including a blank one, becomes the next sample's name in order. More
                ' than 96 lines would run past TheSamRes.
                Do While sr.Peek <> -1
                    TheSamRes(j).Name = sr.ReadLine()
                    j = j + 1
                Loop
            Finally
                sr.Close()
            End Try
            ' A count mismatch only warns. Loading continues, and samples without a line keep
            ' their previous names.
            If j <> numSamples Then MsgBox("Number of Names from File does not Correspond" & vbCrLf & _
                                           "With Number of Samples in Lay Out")

            FormMain.TextBoxNamesFileName.Text = StripFileName(fname, False)
            NamesRead = True
            For j = 0 To numSamples - 1
                For i = 0 To SampleC(j).nReps - 1
                    ' Only the first well of each replicate gets the sample name plus a replicate
                    ' letter, so "Serum" becomes "SerumA", "SerumB" and so on. This replaces the
                    ' "S01A"-style labels from getNames.
                    TheWells(SampleC(j).Locations(0 + SampleC(j).nWells * i)).Name2 = TheSamRes(j).Name & Chr(65 + i)
                Next
            Next
            If FormSampleSel.Enabled Then showSample(sampResNum)
        End If
    End Sub

    Public Sub getBlank()
        Dim l As Integer
        Dim ns As Integer
        blankValue = 0
        ns = 0
        ' Mean of the included blank ODs, rounded to 3 decimals. The valid count is saved before
        ' ns is forced to 1, so no included blank gives a mean of 0 rather than a division by
        ' zero.
        For l = 0 To (BlankC.nReps * BlankC.nWells - 1)
            If TheWells(BlankC.Locations(l)).Included Then
                blankValue = blankValue + TheWells(BlankC.Locations(l)).OD
                ns = ns + 1
            End If
        Next
        numValidBlanks = ns
        If ns = 0 Then ns = 1
        blankValue = Math.Round(blankValue / ns, 3)
        blankCV = 0
        ns = 0
        ' Population standard deviation around the rounded mean, divided by the mean. Blanks 0.05
        ' and 0.07 give mean 0.06, SD 0.01 and CV 0.1667, displayed as 16.67 and shown in red when
        ' above CVcutOff.
        For l = 0 To (BlankC.nReps * BlankC.nWells - 1)
            If TheWells(BlankC.Locations(l)).Included Then
                blankCV = blankCV + Math.Pow(blankValue - TheWells(BlankC.Locations(l)).OD, 2)
                ns = ns + 1
            End If
        Next
        If ns = 0 Then
            blankCV = 0
        Else
            blankCV = Math.Sqrt(blankCV / ns) / blankValue
        End If
        FormMain.TextBoxMeanBlank.Text = blankValue
        FormMain.TextBoxBlankCV.Text = Math.Round(blankCV * 100, 2)
        If blankCV > CVcutOff Then
            FormMain.TextBoxBlankCV.ForeColor = Color.Red
        Else
            FormMain.TextBoxBlankCV.ForeColor = Color.Black
        End If

        FormMain.TextBoxNrBlanks.Text = numValidBlanks
    End Sub
    ''' <summary>
    ''' Copies the standard's wells into TheStandard with their theoretical dilution and
    ''' concentration. MaxStd becomes the highest included standard OD.
    ''' </summary>
    Public Sub getStandard()
        Dim i As Integer
        MaxStd = 0
        For i = 0 To (StdC.nReps * StdC.nWells - 1)
            TheStandard(i).Included = TheWells(StdC.Locations(i)).Included
            TheStandard(i).OD = TheWells(StdC.Locations(i)).OD
            If TheStandard(i).Included And TheStandard(i).OD > MaxStd Then MaxStd = TheStandard(i).OD
            ' i Mod nWells is the well's position within its run. With Dilution1 100 and factor 2,
            ' position 2 gets 400, and a ConcStdUndil of 1000 gives a concentration of 2.5.
            TheStandard(i).Dilution = StdC.Dilution1 * (StdC.DilutionFactor ^ (i Mod StdC.nWells))
            TheStandard(i).Concentration = ConcStdUndil / TheStandard(i).Dilution
            ' A well below lowTol times the blank, or carrying the 9.999 over-range marker, is
            ' excluded both here and in TheWells, so later steps that read TheWells skip it too.
            If TheStandard(i).OD < lowTol * blankValue Or TheStandard(i).OD >= 9.998 Then
                TheStandard(i).Included = False
                TheWells(StdC.Locations(i)).Included = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Blanks count as undiluted. Each standard and sample well gets Dilution1 times the factor
    ''' raised to its position in the run: with 50 and 3, the wells get 50, 150 and 450.
    ''' </summary>
    Public Sub getDilutions()
        Dim i, c, s, r As Integer
        For i = 0 To BlankC.nWells * BlankC.nReps - 1
            TheWells(BlankC.Locations(i)).Dilution = 1
        Next
        For s = 0 To StdC.nReps - 1
            For c = 0 To StdC.nWells - 1
                TheWells(StdC.Locations(c + s * StdC.nWells)).Dilution = StdC.Dilution1 * (StdC.DilutionFactor ^ c)
            Next
        Next
        For s = 0 To numSamples - 1
            For r = 0 To SampleC(s).nReps - 1
                For c = 0 To SampleC(s).nWells - 1
                    TheWells(SampleC(s).Locations(c + r * SampleC(s).nWells)).Dilution = SampleC(s).Dilution1 * (SampleC(s).DilutionFactor ^ c)
                Next
            Next
        Next
    End Sub


    ''' <summary>
    ''' Gives every lay-out well a full Name such as "StdA_01" or "S03B_12", and a short Name2 for
    ''' the plate view. The replicate letter is Chr(65 + r), so replicate 0 is "A".
    ''' </summary>
    Public Sub getNames()
        Dim r, c, s, Loc As Integer
        Dim si, su As String
        ' Every blank replicate's wells are named, as getBlank reads them.
        For c = 0 To BlankC.nReps * BlankC.nWells - 1
            si = ""
            If c < 9 Then si = "0"
            TheWells(BlankC.Locations(c)).Name = "Blank" & si & CStr(c + 1)
            TheWells(BlankC.Locations(c)).Name2 = "Blank" & si & CStr(c + 1)
        Next
        For r = 0 To StdC.nReps - 1
            For c = 0 To StdC.nWells - 1
                si = ""
                If c < 9 Then si = "0"
                TheWells(StdC.Locations(c + r * StdC.nWells)).Name = "Std" & Chr(65 + r) & "_" & si & CStr(c + 1)
                ' Only a run's first well carries the label. Each later well gets a right arrow
                ' (U+2192) when its plate index is below the first well's index plus 12, otherwise
                ' a down arrow (U+2193). A run starting at 24 marks well 25 with a right arrow and
                ' well 36 with a down arrow.
                If c = 0 Then
                    TheWells(StdC.Locations(c + r * StdC.nWells)).Name2 = "Std" & Chr(65 + r)
                    Loc = StdC.Locations(c + r * StdC.nWells)
                Else
                    If StdC.Locations(c + r * StdC.nWells) < Loc + 12 Then
                        TheWells(StdC.Locations(c + r * StdC.nWells)).Name2 = ChrW(8594)
                    Else
                        TheWells(StdC.Locations(c + r * StdC.nWells)).Name2 = ChrW(8595)
                    End If
                End If
            Next
        Next
        For s = 0 To numSamples - 1
            su = ""
            If s < 9 Then su = "0"
            For r = 0 To SampleC(s).nReps - 1
                For c = 0 To SampleC(s).nWells - 1
                    si = ""
                    If c < 9 Then si = "0"
                    TheWells(SampleC(s).Locations(c + r * SampleC(s).nWells)).Name = "S" & su & CStr(s + 1) & Chr(65 + r) & "_" & si & CStr(c + 1)
                    If c = 0 Then
                        TheWells(SampleC(s).Locations(c + r * SampleC(s).nWells)).Name2 = "S" & su & CStr(s + 1) & Chr(65 + r)
                        Loc = SampleC(s).Locations(c + r * SampleC(s).nWells)
                    Else
                        If SampleC(s).Locations(c + r * SampleC(s).nWells) < Loc + 12 Then
                            TheWells(SampleC(s).Locations(c + r * SampleC(s).nWells)).Name2 = ChrW(8594)
                        Else
                            TheWells(SampleC(s).Locations(c + r * SampleC(s).nWells)).Name2 = ChrW(8595)
                        End If
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Re-decides inclusion for every non-blank well, including unused ones, and can bring back
    ''' wells that were excluded earlier. A well is kept when its OD lies above lowTol times the
    ''' blank and no higher than 9.98, which keeps the 9.999 marker out. Blanks are recognised only
    ''' by the "Blank" name prefix set in getNames.
    ''' </summary>
    Public Sub IsInRange()
        Dim j As Integer
        For j = 0 To 95
            If Left(TheWells(j).Name, 5) <> "Blank" Then
                TheWells(j).Included = False
                If TheWells(j).OD > lowTol * blankValue And TheWells(j).OD <= 9.98 Then
                    TheWells(j).Included = True

                End If
            End If
        Next
    End Sub
    Public Sub getConcentration()
        Dim s, p, i As Integer
        For i = 0 To 95
            ' Uses the current curve with the blank mean as its lower asymptote. Only ODs strictly
            ' between the blank and maxOD get a numeric concentration, which keeps Od2ConcFPL from
            ' returning "nc".
            If TheWells(i).OD > blankValue And TheWells(i).OD < TheRegression(numIt).maxOD Then
                TheWells(i).Concentration = Od2ConcFPL(TheWells(i).OD, TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50)
            End If
            If TheWells(i).OD < blankValue Then TheWells(i).Concentration = -1
            If TheWells(i).OD > TheRegression(numIt).maxOD Then TheWells(i).Concentration = -2
        Next
        ' Sample wells outside the tolerance window, below blank times lowTol or above maxOD times
        ' hiTol, are excluded.
        For s = 0 To numSamples - 1
            For p = 0 To SampleC(s).nReps - 1
                For i = 0 To SampleC(s).nWells - 1
                    If TheWells(SampleC(s).Locations(i + p * SampleC(s).nWells)).OD < blankValue * lowTol Then
                        TheWells(SampleC(s).Locations(i + p * SampleC(s).nWells)).Included = False
                    End If
                    If TheWells(SampleC(s).Locations(i + p * SampleC(s).nWells)).OD > TheRegression(numIt).maxOD * hiTol Then
                        TheWells(SampleC(s).Locations(i + p * SampleC(s).nWells)).Included = False
                    End If
                Next
            Next
        Next
    End Sub

    Public Sub getSampleResults()
        For s As Integer = 0 To numSamples - 1
            getResults(SampleC(s), TheSamRes(s))
        Next
    End Sub

    ''' <summary>
    ''' getResults fills the standard like a sample. ConcUndil is then overwritten by the
    ''' back-calculated value, while ConcUndilW keeps the value from getResults.
    ''' </summary>
    Public Sub getStdResults()
        getResults(StdC, TheStdRes)
        ' The undiluted standard as back-calculated from every included standard well.
        TheStdRes.ConcUndil = StdBackCalcConc()
    End Sub

    ''' <summary>
    ''' Turns a series' wells into results. Per dilution, over the included replicate wells: mean OD
    ''' and CV, and the mean and CV of Concentration * Dilution (the undiluted estimate) over those
    ''' with a concentration above 0. Where none has one, ConcMean is -1 when all the row's wells
    ''' are below the curve, -2 when all are above it, else 0. The undiluted result is the mean of
    ''' the rows that go, plain and weighted by OdWeight, with the same codes when none goes.
    ''' </summary>
    Private Sub getResults(ByVal Sam As ASample, ByRef Res As ASampleRes)
        Dim i, r As Integer
        Dim code As Double
        Dim od As New List(Of Double)
        Dim conc As New List(Of Double)
        Dim w As New List(Of Double)
        Dim rowConc As New List(Of Double)
        ' ReDim also zeroes the arrays, so a dilution with no usable concentration and mixed codes
        ' keeps ConcMean 0 and does not go.
        ReDim Res.ODMean(11), Res.ODCV(11), Res.ConcMean(11), Res.ConcCV(11), Res.RowGoes(11)
        Res.nValidWells = 0
        Res.minObs = Double.MaxValue
        Res.maxObs = 0
        For i = 0 To Sam.nWells - 1
            od.Clear()
            conc.Clear()
            For r = 0 To Sam.nReps - 1
                With TheWells(Sam.Locations(i + r * Sam.nWells))
                    If .Included Then
                        od.Add(.OD)
                        If .Concentration > 0 Then conc.Add(.Concentration * .Dilution)
                        Res.minObs = Math.Min(Res.minObs, .OD)
                        Res.maxObs = Math.Max(Res.maxObs, .OD)
                    End If
                    ' code follows every replicate, included or not: replicates at -1 and -1 give
                    ' -1, while -1 and -2 give 0.
                    If r = 0 Then code = .Concentration
                    If .Concentration <> code Then code = 0
                End With
            Next
            Res.nValidWells += od.Count
            MeanCV(od, Nothing, Res.ODMean(i), Res.ODCV(i))
            If conc.Count > 0 Then
                MeanCV(conc, Nothing, Res.ConcMean(i), Res.ConcCV(i))
            ElseIf code = -1 Or code = -2 Then
                Res.ConcMean(i) = code
            End If
            Res.RowGoes(i) = Res.ConcMean(i) > 0
            If Res.RowGoes(i) Then
                rowConc.Add(Res.ConcMean(i))
                ' Each going row's weight is computed from its own mean OD with spread factor 3,
                ' and is added at the same time as its concentration so the two lists stay aligned
                ' for MeanCV.
                w.Add(OdWeight(Res.ODMean(i), TheRegression(numIt).maxOD, blankValue, TheRegression(numIt).Slope, TheRegression(numIt).IC50, 3))
            End If
        Next
        ' With no included well, minObs would still be Double.MaxValue, so it is reset to 0.
        If Res.nValidWells = 0 Then Res.minObs = 0

        MeanCV(rowConc, Nothing, Res.ConcUndil, Res.ConcUndilCV)
        MeanCV(rowConc, w, Res.ConcUndilW, Res.ConcUndilWCV)
        ' When no dilution goes, the same agreement test runs across the dilutions: if all read -1
        ' the result is -1 ("Low"), if all read -2 it is -2, otherwise 0.
        If rowConc.Count = 0 Then
            For i = 0 To Sam.nWells - 1
                If i = 0 Then code = Res.ConcMean(0)
                If Res.ConcMean(i) <> code Then code = 0
            Next
            Res.ConcUndil = code
            Res.ConcUndilW = code
        End If
    End Sub

    ''' <summary>
    ''' Mean and CV (population SD / mean) of values, weighted where weights is given; 0 and 0 for
    ''' no values.
    ''' </summary>
    Private Sub MeanCV(ByVal values As List(Of Double), ByVal weights As List(Of Double), ByRef Mean As Double, ByRef CV As Double)
        Dim sw, sd As Double
        Mean = 0
        CV = 0
        ' weights must have one entry per value.
        If values.Count = 0 Then Exit Sub
        For i As Integer = 0 To values.Count - 1
            ' The weighted mean is sum(value * weight) / sum(weights). Values 2 and 4 unweighted
            ' give mean 3, SD 1 and CV 0.333. With weights 1 and 3 they give mean 3.5, variance
            ' (2.25 + 0.75) / 4 = 0.75 and CV about 0.247.
            Mean += values(i) * If(weights Is Nothing, 1, weights(i))
            sw += If(weights Is Nothing, 1, weights(i))
        Next
        Mean /= sw
        For i As Integer = 0 To values.Count - 1
            sd += (values(i) - Mean) ^ 2 * If(weights Is Nothing, 1, weights(i))
        Next
        CV = Math.Sqrt(sd / sw) / Mean
    End Sub

End Module
