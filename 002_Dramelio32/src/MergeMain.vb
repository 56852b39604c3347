' Reads a saved batch file into the module's shared state and then refreshes the main form from
' it. openARESbatch reads tolerances, the standard, blank and sample well layouts, sample names,
' 96 plate wells and curve-fit results in one fixed binary order, checking counts against array
' sizes as it goes. LocationCount sizes each layout array and rejects counts the rest of the
' stream cannot hold. After the file closes, the form text boxes and loaded flags are set, and
' getBlank, getSampleResults and getStdResults run on the loaded data.
Imports System.IO

Partial Module MergeMain


#Region "I/O"

    Public Sub openARESbatch(ByVal FileName As String)
        Dim br As BinaryReader
        Dim isamp, i As Integer
        Dim i2, i1 As Integer

        'open the ARES batch file
        br = New BinaryReader(New FileStream(FileName, FileMode.Open))
        ' Finally closes the reader even when a check throws InvalidDataException, so a bad file
        ' leaves the form and flags untouched.
        Try

            'ARES batch file has same data as a batch template, but then some more things needed
            'to create ARES sample template
            FormatOpen = br.ReadString
            hiTol = br.ReadDouble()
            lowTol = br.ReadDouble()
            CVcutOff = br.ReadDouble()
            stdName = br.ReadString()
            numSamples = br.ReadInt32()
            ' The count must fit both SampleC and TheSamRes, because both are indexed with isamp -
            ' 1 below; zero samples skips those loops.
            If numSamples < 0 OrElse numSamples > SampleC.Length OrElse numSamples > TheSamRes.Length Then
                Throw New InvalidDataException("The batch file holds an invalid number of samples.")
            End If

            StdC.nReps = br.ReadInt32()
            StdC.nWells = br.ReadInt32()
            StdC.Dilution1 = br.ReadDouble()
            StdC.DilutionFactor = br.ReadDouble()
            ConcStdUndil = br.ReadDouble()

            ' Locations is a flat array in replicate-major order, index = (rep - 1) * nWells +
            ' (well - 1); with nWells = 3, rep 2 well 1 lands at index 3.
            ReDim StdC.Locations(LocationCount(br, StdC.nReps, StdC.nWells) - 1)
            For i1 = 1 To StdC.nReps
                For i2 = 1 To StdC.nWells
                    StdC.Locations(i2 - 1 + (i1 - 1) * StdC.nWells) = br.ReadInt32()
                Next
            Next

            BlankC.nReps = br.ReadInt32()
            BlankC.nWells = br.ReadInt32()

            ReDim BlankC.Locations(LocationCount(br, BlankC.nReps, BlankC.nWells) - 1)
            For i1 = 1 To BlankC.nReps
                For i2 = 1 To BlankC.nWells
                    BlankC.Locations(i2 - 1 + (i1 - 1) * BlankC.nWells) = br.ReadInt32
                Next
            Next

            For isamp = 1 To numSamples

                SampleC(isamp - 1).nReps = br.ReadInt32()
                SampleC(isamp - 1).nWells = br.ReadInt32()
                SampleC(isamp - 1).Dilution1 = br.ReadDouble()
                SampleC(isamp - 1).DilutionFactor = br.ReadDouble()

                ReDim SampleC(isamp - 1).Locations(LocationCount(br, SampleC(isamp - 1).nReps, SampleC(isamp - 1).nWells) - 1)

                For i1 = 1 To SampleC(isamp - 1).nReps
                    For i2 = 1 To SampleC(isamp - 1).nWells
                        SampleC(isamp - 1).Locations(i2 - 1 + (i1 - 1) * SampleC(isamp - 1).nWells) = br.ReadInt32
                    Next
                Next

            Next

            NamesOpen = br.ReadString

            For isamp = 1 To numSamples
                TheSamRes(isamp - 1).Name = br.ReadString
            Next

            ODOpen = br.ReadString

            ' Start values are chosen so the first well's OD replaces them; the max ignores ODs of
            ' 9.998 and above, while the min takes every well.
            maxPlate = 0
            minPlate = 100

            For i = 0 To 95
                TheWells(i).Name = br.ReadString()
                TheWells(i).Name2 = br.ReadString()
                TheWells(i).Dilution = br.ReadDouble
                TheWells(i).OD = br.ReadDouble
                TheWells(i).Included = br.ReadBoolean
                TheWells(i).Concentration = br.ReadDouble()
                If TheWells(i).OD > maxPlate And TheWells(i).OD < 9.998 Then
                    maxPlate = TheWells(i).OD
                End If
                If TheWells(i).OD < minPlate Then
                    minPlate = TheWells(i).OD
                End If
            Next
            ' Widens the observed range by 0.00001 on each side.
            maxPlate = maxPlate + 0.00001
            minPlate = minPlate - 0.00001

            numIt = br.ReadInt32()
            numValidStd = br.ReadInt32()
            ' numIt is the last index read, not a count: -1 means no results and makes the loop
            ' run zero times.
            If numIt < -1 OrElse numIt >= TheRegression.Length Then
                Throw New InvalidDataException("The batch file holds an invalid number of curve-fit results.")
            End If

            For i = 0 To numIt
                TheRegression(i).Rsquare = br.ReadDouble()
                TheRegression(i).MeanSq = br.ReadDouble()
                TheRegression(i).maxOD = br.ReadDouble()
                TheRegression(i).Slope = br.ReadDouble()
                TheRegression(i).IC50 = br.ReadDouble()
            Next
        Finally
            br.Close()
        End Try

        'set box on main tab to name of template name
        With FormMain
            .TextBoxLayOutName.Text = StripFileName(FormatOpen, False)
            .TextBoxODFileName.Text = StripFileName(ODOpen, False)

            ' The literal "None" is shown as is instead of being passed through StripFileName.
            If NamesOpen = "None" Then
                .TextBoxNamesFileName.Text = "None"
            Else
                .TextBoxNamesFileName.Text = StripFileName(NamesOpen, False)
            End If

            .TextBoxLowTol.Text = lowTol
            .TextBoxHiTol.Text = hiTol
            ' The CV cut-off is stored as a fraction and shown as a percent, so 0.15 displays as
            ' 15.
            .TextBoxCVTol.Text = CVcutOff * 100
        End With
        ' Marks layout, OD, names and fit as loaded, since the batch file supplied all of them.
        FormatRead = True
        ODRead = True
        NamesRead = True
        CurveFitted = True

        getBlank()
        getSampleResults()
        getStdResults()

    End Sub

    'number of well locations in a layout; each one is stored as a 4-byte integer
    Private Function LocationCount(ByVal br As BinaryReader, ByVal nReps As Integer, ByVal nWells As Integer) As Integer
        ' Multiplying as Long avoids Integer overflow. The size test then checks count * 4 bytes
        ' against the bytes left in the stream, so 2 reps by 3 wells needs 24. A count that passes
        ' also fits CInt. Callers subtract 1 to get the ReDim upper bound, so a count of zero
        ' gives an empty array.
        Dim count As Long = CLng(nReps) * CLng(nWells)
        If nReps < 0 OrElse nWells < 0 OrElse count * 4L > br.BaseStream.Length - br.BaseStream.Position Then
            Throw New InvalidDataException("The batch file holds an invalid well layout.")
        End If
        Return CInt(count)
    End Function


#End Region

End Module
