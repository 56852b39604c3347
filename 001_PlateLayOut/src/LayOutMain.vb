Module LayOutMain
    ''' <summary>
    ''' One dilution series. Locations holds well indexes 0 to 95, one replicate after another with
    ''' nWells entries each, so it needs at least nReps * nWells entries.
    ''' </summary>
    Public Structure ASample 'A Sample
        Dim nReps As Integer
        Dim nWells As Integer
        Dim Locations() As Integer
        Dim Dilution1 As Long
        Dim DilutionFactor As Single
    End Structure
    ''' <summary>
    ''' Name is the full well label and Name2 is the short marker shown in the Locations view.
    ''' </summary>
    Public Structure AWell  'this is a type to store each well
        Dim Dilution As Long
        Dim Name As String
        Dim Name2 As String
        Dim WellUsed As Boolean
    End Structure
    Public ConcStdUndil As Single 'this is the concentration of the undiluted standard (from which teh data is lognormalized!!!)
    Public BlankC As ASample
    Public StdC As ASample
    Public SampleC(0 To 95) As ASample
    Public TheWells(0 To 95) As AWell
    Public lowTol As Single
    Public hiTol As Single
    Public CVcutOff As Single
    Public FormatRead As Boolean
    Public StdDef As Boolean
    Public BlankDef As Boolean
    Public SampleDef(0 To 95) As Boolean
    Public FormatOpen As String
    Public stdName As String
    Public numSamples As Integer
    Public mainResType As Integer 'Holds what the current view is: 1=Sample Names;2=Locations;3=Didution Factor;4=Used or not


    ''' <summary>
    ''' ReturnPath True gives the folder with its trailing backslash, otherwise the part after it,
    ''' e.g. "C:\data\plate.txt" gives "C:\data\" or "plate.txt". A name with no backslash gives an
    ''' empty path, or the whole name.
    ''' </summary>
    Function StripFileName(ByVal FileName As String, ByVal ReturnPath As Boolean) As String
        Dim ii As Integer = 0, lastSlash As Integer = -1
        For ii = 0 To Len(FileName) - 1
            If FileName(ii) = "\" Then lastSlash = ii
        Next ii
        If ReturnPath = True Then
            StripFileName = Left(FileName, lastSlash + 1)
        Else
            StripFileName = Right(FileName, Len(FileName) - lastSlash - 1)
        End If


    End Function

    Public SampleNum As Integer
    ''' <summary>
    ''' Counts against the WellUsed flags left by the last refreshWells.
    ''' </summary>
    Function FreeWells() As Integer
        FreeWells = 0
        For ii As Integer = 0 To 95
            If TheWells(ii).WellUsed = False Then FreeWells = FreeWells + 1
            Next ii
    End Function


    ''' <summary>
    ''' Rebuilds every well from BlankC, StdC and SampleC. Where two definitions share a well, the
    ''' later one wins, so samples override standards and blanks.
    ''' </summary>
    Sub refreshWells()
        Dim ii As Integer
        Dim jj As Integer
        Dim kk As Integer
        'first reload all the names, positions, concentration, and whether or not they are being used
        For ii = 0 To 95
            ' -1 marks a well that no definition touches.
            TheWells(ii).Dilution = -1
            TheWells(ii).Name = ""
            TheWells(ii).Name2 = ""
            TheWells(ii).WellUsed = False
        Next

        'Reads the blank wells
        If BlankDef = True Then 'it was defined
            For ii = 0 To BlankC.nWells - 1 'first assign the dilutions
                TheWells(BlankC.Locations(ii)).Dilution = 1
            Next ii
        End If

        'Reads the standard wells
        If StdDef = True Then
            'Read the dilutions
            For jj = 0 To StdC.nReps - 1
                For ii = 0 To StdC.nWells - 1
                    ' Entry ii + jj * nWells is well ii of replicate jj. Dilution1 = 10 and factor
                    ' 2 give 10, 20, 40 along the series, and the result is rounded into a Long.
                    TheWells(StdC.Locations(ii + jj * StdC.nWells)).Dilution = StdC.Dilution1 * StdC.DilutionFactor ^ ii
                Next ii
            Next jj
        End If

        'Reads the samples
        For jj = 0 To numSamples - 1
            If SampleDef(jj) Then
                For ii = 0 To SampleC(jj).nReps - 1
                    For kk = 0 To SampleC(jj).nWells - 1
                        TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).Dilution = SampleC(jj).Dilution1 * SampleC(jj).DilutionFactor ^ kk
                    Next kk
                Next ii
            End If
        Next jj

        'Now assign the names
        'the blanks first
        Dim tempStr As String
        Dim tempStr2 As String
        Dim firstWell As Integer
        If BlankDef Then
            For ii = 0 To BlankC.nWells - 1
                tempStr = ""
                ' Zero pads to two digits, e.g. "Blank01" to "Blank10".
                If ii < 9 Then tempStr = "0"
                TheWells(BlankC.Locations(ii)).Name = "Blank" & tempStr & ii + 1
                TheWells(BlankC.Locations(ii)).Name2 = "Blank" & tempStr & ii + 1
                TheWells(BlankC.Locations(ii)).WellUsed = True
            Next ii
        End If

        If StdDef Then
            'Read the dilutions
            For jj = 0 To StdC.nReps - 1
                For ii = 0 To StdC.nWells - 1
                    tempStr = ""
                    If ii < 9 Then tempStr = "0"
                    ' The letter is the replicate, e.g. "StdB_03" is the third well of the second
                    ' replicate.
                    TheWells(StdC.Locations(ii + jj * StdC.nWells)).Name = FormMain.TextBoxStdName.Text & Chr(65 + jj) & "_" & tempStr & ii + 1
                    TheWells(StdC.Locations(ii + jj * StdC.nWells)).WellUsed = True          'mark it as non-empty
                    If ii = 0 Then
                        TheWells(StdC.Locations(ii + jj * StdC.nWells)).Name2 = FormMain.TextBoxStdName.Text & Chr(65 + jj)
                        ' Holds the first well of the current replicate for the arrow test below.
                        ' It is reset at each replicate start.
                        firstWell = StdC.Locations(ii + jj * StdC.nWells)
                    Else
                        ' Well indexes run 12 per row, so an index under start + 12 lies on the
                        ' starting row. From start 26, well 27 shows "→" and well 38 shows "↓".
                        If StdC.Locations(ii + jj * StdC.nWells) < firstWell + 12 Then
                            TheWells(StdC.Locations(ii + jj * StdC.nWells)).Name2 = "→"
                        Else
                            TheWells(StdC.Locations(ii + jj * StdC.nWells)).Name2 = "↓"
                        End If


                    End If
                Next ii
            Next jj
        End If
        'then the samples
        For jj = 0 To numSamples - 1
            tempStr2 = ""
            If jj < 9 Then tempStr2 = "0"
            If SampleDef(jj) Then
                For ii = 0 To SampleC(jj).nReps - 1
                    For kk = 0 To SampleC(jj).nWells - 1
                        tempStr = ""
                        If kk < 9 Then tempStr = "0"
                        ' Sample 3, replicate B, fifth well gives "S03B_05".
                        TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).Name = "S" & tempStr2 & jj + 1 & Chr(65 + ii) & "_" & tempStr & kk + 1
                        TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).WellUsed = True
                        If kk = 0 Then
                            TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).Name2 = "S" & tempStr2 & jj + 1 & Chr(65 + ii)
                            firstWell = SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)
                        Else
                            If SampleC(jj).Locations(kk + ii * SampleC(jj).nWells) < firstWell + 12 Then
                                TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).Name2 = "→"
                            Else
                                TheWells(SampleC(jj).Locations(kk + ii * SampleC(jj).nWells)).Name2 = "↓"
                            End If

                        End If
                        Next kk
                Next ii
            End If
        Next jj
    End Sub

    Sub showLayOut(ByVal ViewMode As Integer)
        'This sub will populate the datagrid with data.  The input will be:
        'viewmode = 1 - Sample Names;2=Locations;3=Didution Factor;4=Used or not
        mainResType = ViewMode
        Dim ii As Integer
        Dim rr As Integer
        Dim cc As Integer
        For ii = 0 To 95
            ' Wells fill the 8 x 12 grid row by row, e.g. well 26 is row 2, column 2.
            rr = ii \ 12
            cc = ii Mod 12
            ' Any other ViewMode leaves the grid unchanged, though mainResType still records it.
            Select Case ViewMode
                Case 1
                    FormMain.DataGridView1.Rows.Item(rr).Cells(cc).Value = TheWells(ii).Name
                Case 2
                    FormMain.DataGridView1.Rows.Item(rr).Cells(cc).Value = TheWells(ii).Name2
                Case 3
                    FormMain.DataGridView1.Rows.Item(rr).Cells(cc).Value = TheWells(ii).Dilution
                Case 4
                    FormMain.DataGridView1.Rows.Item(rr).Cells(cc).Value = TheWells(ii).WellUsed
            End Select
        Next ii
    End Sub

    Private Sub releaseObject(ByVal obj As Object)
        Try
            'release the COM object
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

End Module
