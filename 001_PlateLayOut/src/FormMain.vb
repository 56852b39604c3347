' Edits a plate layout on an 8 by 12 grid, in which each cell maps to the well index column + 12 *
' row, from 0 to 95. Menu items and buttons lead to three define routines, which turn the selected
' cells into blank, standard and sample well lists, and to delete handlers, which clear a
' definition. A binary save and open pair stores and reloads the layout. Each of them writes
' shared state from LayOutMain, such as BlankC, StdC, SampleC, SampleDef, numSamples, TheWells and
' the tolerances, and then calls refreshWells and showLayOut. Text box handlers validate entries
' as they are typed and copy accepted values into that state, so assigning a box's Text in code
' runs the same validation. writeALO and readALO must keep one field order.
Option Explicit On

Imports PlateLayOut.LayOutMain
Imports System.IO
Public Class FormMain
    ''' <summary>
    ''' Builds the empty grid, clears all layout state through resetAll, then fills in the default
    ''' settings. Each Text and SelectedItem assignment raises its change handler, so the shared
    ''' values are set by those handlers rather than here.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, idxRow, idxCol As Integer

        'Initialize Blank

        ReDim BlankC.Locations(23)

        'Add 8 Rows to table
        DataGridView1.Rows.Add(8)

        'Initialise all Datagrid locations to empty text
        For i = 0 To 8 * 12 - 1
            ' Row index runs 0 to 7 over the eight rows added above. For example, i = 30 gives
            ' row 2, column 6.
            idxRow = i \ 12
            idxCol = i Mod 12
            DataGridView1.Rows(idxRow).Cells(idxCol).Value = ""
        Next

        ' Clears flags, counters and the per-well data for indices 0 to 95, then redraws in view
        ' 2.
        Call resetAll()

        'Initialize Standard, Sample and Blank statups

        StdDef = False
        BlankDef = False
        SampleDef(0) = False

        'Initialise default setting to the main GUI
        '------------------------------------------

        'Tolerance Window
        '----------------

        TextBoxLowTol.Text = CStr(1.25)
        ' Both pass through the TextChanged handlers below: 1.25 is at least 1 and 0.98 is at most
        ' 0.99, so lowTol and hiTol take them.
        TextBoxHiTol.Text = CStr(0.98)
        ' TextBoxCV_TextChanged stores this as the fraction 0.25 in CVcutOff.
        TextBoxCV.Text = CStr(25)

        'Standard Controls
        '-----------------

        TextBoxStdName.Text = "Std"
        ' Each of these handlers also refreshes and redraws, leaving StdC.Dilution1 = 100,
        ' StdC.DilutionFactor = 2 and ConcStdUndil = 100.
        TextBoxStdDil1.Text = CStr(100)
        TextBoxStdDilFac.Text = CStr(2)
        TextBoxStdConcUndil.Text = CStr(100)

        'Sample Defaults and Filters
        '---------------------------

        ListBoxSampleReplics.SelectedItem = "Duplicate"
        ' The define routines read the replicate count as SelectedIndex + 1, so the position of
        ' the chosen item, not its text, sets how many replicates they expect.
        ListBoxStdReplics.SelectedItem = "Duplicate"

        ' The sample dilution boxes are only validated on change; defSample reads them when it
        ' creates a sample.
        TextBoxSampleDil1.Text = CStr(100)
        TextBoxSampleDilFac.Text = CStr(2)

        ' The edit handlers and define routines pass this view to showLayOut when they redraw; 2
        ' is also the value the LayOut menu item passes.
        mainResType = 2

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        resetAll()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        readALO()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        writeALO()
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DefineBlankToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineBlankToolStripMenuItem.Click
        defBlank()
    End Sub

    Private Sub DefineStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineStandardToolStripMenuItem.Click
        defStandard()
    End Sub

    Private Sub DefineSampleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefineSampleToolStripMenuItem.Click
        defSample()
    End Sub

    Private Sub EditSamplesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSamplesToolStripMenuItem.Click
        ' Does nothing until at least one sample exists.
        If numSamples > 0 Then
            FormSample.Show()
        End If
    End Sub

    ''' <summary>
    ''' BlankC.Locations is left as it is; the next defBlank sees BlankDef False and redims the
    ''' array before filling it.
    ''' </summary>
    Private Sub DeleteBlanksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBlanksToolStripMenuItem.Click
        BlankDef = False
        BlankC.nWells = 0
        refreshWells()
        showLayOut(2)
    End Sub

    ''' <summary>
    ''' Zero counters send the next defStandard through its first-definition branch, which redims
    ''' Locations and rereads the dilution boxes.
    ''' </summary>
    Private Sub DeleteStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteStandardToolStripMenuItem.Click
        StdDef = False
        StdC.nWells = 0
        StdC.nReps = 0
        refreshWells()
        showLayOut(2)
    End Sub

    ''' <summary>
    ''' Only the most recent sample can be removed. Zeroing its counters lets defSample reuse the
    ''' slot, and when numSamples drops from 1 to 0, defSample raises it back to 1 before use.
    ''' </summary>
    Private Sub DeleteLastSampleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteLastSampleToolStripMenuItem.Click

        If numSamples > 0 Then
            SampleC(numSamples - 1).nReps = 0
            SampleC(numSamples - 1).nWells = 0
            SampleDef(numSamples - 1) = False
            numSamples = numSamples - 1
        End If

        refreshWells()
        showLayOut(2)

    End Sub

    Private Sub NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NamesToolStripMenuItem.Click
        ' The three view menu items pass 1, 2 or 3 to showLayOut.
        showLayOut(1)
    End Sub

    Private Sub LayOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LayOutToolStripMenuItem.Click
        showLayOut(2)
    End Sub

    Private Sub DilutionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DilutionsToolStripMenuItem.Click
        showLayOut(3)
    End Sub

    Private Sub ButtonStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStd.Click
        defStandard()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        defSample()

    End Sub

    Private Sub ButtonBlank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBlank.Click
        defBlank()
    End Sub

    Private Sub ButtonSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSample.Click
        defSample()
    End Sub

    ''' <summary>
    ''' Same effect as the Delete Blanks menu item.
    ''' </summary>
    Private Sub ButtonBlankDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBlankDel.Click
        BlankDef = False
        BlankC.nWells = 0
        refreshWells()
        showLayOut(2)
    End Sub

    ''' <summary>
    ''' Same effect as the Delete Standard menu item.
    ''' </summary>
    Private Sub ButtonStdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStdDel.Click
        StdDef = False
        StdC.nWells = 0
        StdC.nReps = 0
        refreshWells()
        showLayOut(2)
    End Sub

    ''' <summary>
    ''' Same effect as the Delete Last Sample menu item.
    ''' </summary>
    Private Sub ButtonSampleDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSampleDel.Click
        If numSamples > 0 Then
            SampleC(numSamples - 1).nReps = 0
            SampleC(numSamples - 1).nWells = 0
            SampleDef(numSamples - 1) = False
            numSamples = numSamples - 1
        End If

        refreshWells()
        showLayOut(2)

    End Sub

    ''' <summary>
    ''' Text that is not numeric, such as a half-typed entry, is ignored and lowTol keeps its last
    ''' value. A numeric value below 1 brings up a message, and the box keeps that text while lowTol
    ''' keeps its last value.
    ''' </summary>
    Private Sub TextBoxLowTol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxLowTol.TextChanged
        If IsNumeric(TextBoxLowTol.Text) Then
            If (CSng(TextBoxLowTol.Text) < 1) Then
                MsgBox("Low Tolerance must be greater than 1")
            Else
                lowTol = CSng(TextBoxLowTol.Text)
            End If
        End If


    End Sub

    ''' <summary>
    ''' hiTol accepts values up to 0.99 inclusive; 1.0 is refused and hiTol keeps its last value.
    ''' </summary>
    Private Sub TextBoxHiTol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxHiTol.TextChanged
        If IsNumeric(TextBoxHiTol.Text) Then
            If (CSng(TextBoxHiTol.Text) > 0.99) Then
                MsgBox("Hi Tolerance must be smaller than 0.99")
            Else
                hiTol = CSng(TextBoxHiTol.Text)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Accepts 1 to 99 inclusive and stores the value as a fraction, so 25 becomes a CVcutOff of
    ''' 0.25.
    ''' </summary>
    Private Sub TextBoxCV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCV.TextChanged
        If IsNumeric(TextBoxCV.Text) Then
            If (CSng(TextBoxCV.Text) > 99) Or (CSng(TextBoxCV.Text) < 1) Then
                MsgBox("CV Cut-Off must be between 1 and 98")
            Else
                CVcutOff = CSng(TextBoxCV.Text) / 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' stdName is copied and the layout redrawn on every keystroke. An emptied box is set back to
    ''' Std, which raises this handler again with the default name.
    ''' </summary>
    Private Sub TextBoxStdName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStdName.TextChanged
        stdName = TextBoxStdName.Text
        refreshWells()
        showLayOut(mainResType)
        If Len(TextBoxStdName.Text) = 0 Then TextBoxStdName.Text = "Std"
    End Sub

    ''' <summary>
    ''' Zero is accepted. A negative value puts 100 back into the box, which re-enters this handler
    ''' and applies 100.
    ''' </summary>
    Private Sub TextBoxStdConcUndil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStdConcUndil.TextChanged
        If IsNumeric(TextBoxStdConcUndil.Text) Then
            If (CDbl(TextBoxStdConcUndil.Text) < 0) Then
                MsgBox("First concentration must be greater than 0")
                TextBoxStdConcUndil.Text = CStr(100)
            Else
                ConcStdUndil = CSng(TextBoxStdConcUndil.Text)
                refreshWells()
                showLayOut(mainResType)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Values of at least 1 are rounded to a whole number by CLng, so 150.6 gives 151. A value
    ''' below 1 restores 100, and the second pass through this handler stores it.
    ''' </summary>
    Private Sub TextBoxStdDil1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStdDil1.TextChanged
        If IsNumeric(TextBoxStdDil1.Text) Then
            If (CDbl(TextBoxStdDil1.Text) < 1) Then
                MsgBox("First dilution must at least be 1")
                TextBoxStdDil1.Text = CStr(100)
            Else
                StdC.Dilution1 = CLng(TextBoxStdDil1.Text)
                refreshWells()
                showLayOut(mainResType)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stored as a Single. Below 1 the box is reset to 2, which re-enters the handler and stores 2.
    ''' </summary>
    Private Sub TextBoxStdDilFac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxStdDilFac.TextChanged
        If IsNumeric(TextBoxStdDilFac.Text) Then
            If (CDbl(TextBoxStdDilFac.Text) < 1) Then
                MsgBox("Dilution factor must at least be 1")
                TextBoxStdDilFac.Text = CStr(2)
            Else
                StdC.DilutionFactor = CSng(TextBoxStdDilFac.Text)
                refreshWells()
                showLayOut(mainResType)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Once two or more samples exist, a change is undone by selecting index SampleC(0).nReps - 1
    ''' again. The check is skipped while FormatOpen holds a header from readALO, and it stays off
    ''' until resetAll clears FormatOpen.
    ''' </summary>
    Private Sub ListBoxSampleReplics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxSampleReplics.SelectedIndexChanged
        If (numSamples > 1) And FormatOpen = "" Then
            MsgBox("Replicates need to be the same for all samples", MsgBoxStyle.OkOnly)
            ListBoxSampleReplics.SelectedIndex = SampleC(0).nReps - 1
        End If

    End Sub

    ''' <summary>
    ''' Only validates. defSample reads this box when it creates a sample, so a change leaves
    ''' samples already defined as they are.
    ''' </summary>
    Private Sub TextBoxSampleDil1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSampleDil1.TextChanged
        If IsNumeric(TextBoxSampleDil1.Text) Then
            If (CDbl(TextBoxSampleDil1.Text) < 1) Then
                MsgBox("First dilution must at least be 1")
                TextBoxSampleDil1.Text = CStr(100)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Only validates, like the first-dilution box; defSample reads the factor when it creates a
    ''' sample.
    ''' </summary>
    Private Sub TextBoxSampleDilFac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSampleDilFac.TextChanged
        If IsNumeric(TextBoxSampleDilFac.Text) Then
            If (CDbl(TextBoxSampleDilFac.Text) < 1) Then
                MsgBox("Dilution factor must at least be 1")
                TextBoxSampleDilFac.Text = CStr(2)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Appends the selected wells to the single blank group, whose nReps stays 1, up to 24 wells in
    ''' total, which matches the 24 slots of BlankC.Locations. The count and in-use checks run
    ''' before any state changes, so a refused selection leaves the blank as it was. Unlike the
    ''' standard and sample routines, blank wells need not be adjacent.
    ''' </summary>
    Private Sub defBlank()

        'Check if blank already defined
        'Check if blank needs to be redefined

        Dim nWellsDataGrid As Integer
        nWellsDataGrid = DataGridView1.SelectedCells.Count
        ' With no selection this declares an empty array with upper bound -1, and the check below
        ' exits before the array is used.
        Dim WellListDataGrid(nWellsDataGrid - 1) As Integer

        Dim i As Integer
        Dim LocStr As String

        If nWellsDataGrid = 0 Then
            MessageBox.Show("Select at least one Well", "Warning")
            Exit Sub
        End If

        ' For example, with 20 blanks defined, a 5-well selection gives 25 and is refused.
        If nWellsDataGrid + BlankC.nWells > 24 Then
            MessageBox.Show("Up to 24 blanks can be defined", "Warning")
            Exit Sub
        End If

        'Convert Selected Wells to Array
        For i = 0 To nWellsDataGrid - 1
            ' Row 3, column 4 gives well 40.
            WellListDataGrid(i) = (DataGridView1.SelectedCells(i).ColumnIndex) + (12 * DataGridView1.SelectedCells(i).RowIndex)

            ' Any selected well already flagged in TheWells ends the routine before anything is
            ' stored.
            If TheWells(WellListDataGrid(i)).WellUsed Then
                MessageBox.Show("Selected wells are in use", "Warning")
                Exit Sub
            End If

        Next

        ' Sorting puts the wells in plate order whatever order SelectedCells returns them in.
        Array.Sort(WellListDataGrid, 0, nWellsDataGrid)

        LocStr = ""

        'Define Array For Blanks
        If Not BlankDef Then
            ' First definition: starts a fresh 24-slot list and copies the sorted wells from index
            ' 0.
            ReDim BlankC.Locations(23)
            BlankDef = True

            BlankC.nWells = nWellsDataGrid
            BlankC.nReps = 1


            For i = 0 To nWellsDataGrid - 1
                BlankC.Locations(i) = WellListDataGrid(i)
                LocStr = LocStr & WellListDataGrid(i) & " "
            Next

        Else
            For i = 0 To nWellsDataGrid - 1
                ' Later selections go after the existing wells: with 3 blanks, two new wells land
                ' at Locations(3) and Locations(4) and nWells becomes 5. Each selection is sorted
                ' on its own, so plate order holds only within each one.
                BlankC.Locations(BlankC.nWells + i) = WellListDataGrid(i)
                LocStr = LocStr & WellListDataGrid(i) & " "
            Next
            BlankC.nWells = BlankC.nWells + nWellsDataGrid
        End If

        Call refreshWells()
        showLayOut(mainResType)

    End Sub
    ''' <summary>
    ''' Builds the standard from a run of 4 to 12 adjacent wells in one row or column, adding one
    ''' replicate per call until the count chosen in ListBoxStdReplics is reached. Every replicate
    ''' must have the first one's length, because replicate r fills Locations (r - 1) * nWells to r
    ''' * nWells - 1. Count, in-use and adjacency checks all run before state changes. The replicate
    ''' counter is then raised, and it is lowered again if the length check refuses the selection.
    ''' </summary>
    Private Sub defStandard()

        Dim nWellsDataGrid As Integer
        nWellsDataGrid = DataGridView1.SelectedCells.Count
        Dim WellListDataGrid(nWellsDataGrid - 1) As Integer

        Dim i, sFor As Integer
        Dim arrDiff As Integer

        Dim LocStr As String

        ' With no item selected this gives 0, which equals a cleared nReps of 0, so the
        ' all-defined check refuses the call.
        Dim nRepsLocal As Integer = ListBoxStdReplics.SelectedIndex + 1

        If nWellsDataGrid < 4 Then
            MessageBox.Show("Select at least four Wells", "Warning")
            Exit Sub
        End If

        ' A column holds only 8 wells, so the 12-well limit can only be reached along a row.
        If nWellsDataGrid > 12 Then
            MessageBox.Show("Up to 12 wells can be selected in one row, or 8 in one column", "Warning")
            Exit Sub
        End If

        'Convert Selected Wells to Array
        For i = 0 To nWellsDataGrid - 1
            WellListDataGrid(i) = DataGridView1.SelectedCells(i).ColumnIndex + (12 * DataGridView1.SelectedCells(i).RowIndex)

            If TheWells(WellListDataGrid(i)).WellUsed Then
                MessageBox.Show("Selected wells are in use", "Warning")
                Exit Sub
            End If

        Next

        Array.Sort(WellListDataGrid, 0, nWellsDataGrid)

        ' The whole selection is checked before any of the standard's state changes.
        For i = 0 To nWellsDataGrid - 1

            ' Define direction
            If i > 0 Then
                ' Wells are indexed row * 12 + column, so a step of 1 is the next well in the same
                ' row unless it lands in column 1 of the next row, and 12 is the next well down the
                ' same column. The first step sets sFor and
                ' every later step must repeat it: 3,4,5 or 3,15,27 pass, while 3,4,16 is refused.
                arrDiff = WellListDataGrid(i) - WellListDataGrid(i - 1)
                If (arrDiff = 1 And WellListDataGrid(i) Mod 12 > 0) Or (arrDiff = 12) Then
                    If (i > 1) And (arrDiff <> sFor) Then
                        MessageBox.Show("Select single row or column", "Warning")
                        Exit Sub

                    End If
                    sFor = arrDiff
                Else
                    MessageBox.Show("Wells must be adjacent in single row or column", "Warning")
                    Exit Sub
                End If
            End If

        Next

        LocStr = ""

        ' A selection beyond the chosen replicate count is refused. Otherwise the replicate
        ' counter of an existing standard is raised here, and the length-mismatch branch below
        ' lowers it again.
        If StdC.nReps = nRepsLocal Then

            ' Reached when nReps already equals the chosen count, for example when both replicates
            ' of a duplicate standard are in place.
            MessageBox.Show("Standard replicates are all defined", "Warning")
            Exit Sub

        ElseIf StdDef And (StdC.nReps < nRepsLocal) Then

            ' For the second replicate of a duplicate, nReps goes from 1 to 2, so the wells below
            ' go to the second block.
            StdC.nReps = 1 + StdC.nReps

        End If
        
        'Define Array For Standards

        For i = 0 To nWellsDataGrid - 1

            ' True only on the first pass, since nWells is set here. The dilution settings are
            ' read from the boxes at this moment.
            If StdC.nWells = 0 Then

                StdC.nWells = nWellsDataGrid
                StdC.nReps = 1
                ' Indices 0 to 48 hold up to four replicates of 12 wells.
                ReDim StdC.Locations(4 * 12)
                StdC.Dilution1 = CLng(TextBoxStdDil1.Text)
                StdC.DilutionFactor = CSng(TextBoxStdDilFac.Text)
                ConcStdUndil = CSng(TextBoxStdConcUndil.Text)
                StdDef = True

            End If

            ' The first replicate fills Locations from 0. Later replicates go to i + nWells *
            ' (nReps - 1), so a 6-well second replicate fills Locations(6) to Locations(11).
            If StdC.nReps = 1 Then
                StdC.Locations(i) = WellListDataGrid(i)
            Else

                'Check if standards are same length

                If nWellsDataGrid <> StdC.nWells Then

                    ' The length check fails on the first pass, so nothing from this selection is
                    ' stored. Lowering nReps again keeps it equal to the number of complete
                    ' replicates.
                    MessageBox.Show("Standard replicate length is" & vbCr & "different from previously defined", "Warning")
                    StdC.nReps = StdC.nReps - 1
                    Exit Sub

                End If

                ' Same length
                StdC.Locations(i + StdC.nWells * (StdC.nReps - 1)) = WellListDataGrid(i)

            End If
            LocStr = LocStr & WellListDataGrid(i) & " "

        Next

        ' Redraws with the current view once the standard has changed.
        Call refreshWells()
        showLayOut(mainResType)

    End Sub

    ''' <summary>
    ''' Adds the selection to the current sample as its next replicate or, once that sample has all
    ''' sRep replicates, starts a new sample. Every write goes to SampleC(numSamples - 1). The
    ''' selection checks match defStandard, except that 1 to 12 wells are accepted. With sRep = 2,
    ''' the first call creates sample 1 replicate 1, the second adds replicate 2, and the third
    ''' raises numSamples to 2 and begins the next sample.
    ''' </summary>
    Private Sub defSample()
        Dim nWellsDataGrid As Integer
        nWellsDataGrid = DataGridView1.SelectedCells.Count
        Dim WellListDataGrid(nWellsDataGrid - 1) As Integer

        Dim i As Integer
        Dim arrDiff, sFor As Integer

        Dim LocStr As String
        ' As in defStandard, the list position plus one gives the replicate count.
        Dim sRep As Integer = ListBoxSampleReplics.SelectedIndex + 1

        If nWellsDataGrid < 1 Then
            MessageBox.Show("Select at least one Well", "Warning")
            Exit Sub
        End If

        If nWellsDataGrid > 12 Then
            MessageBox.Show("Up to 12 wells can be selected in one row, or 8 in one column", "Warning")
            Exit Sub
        End If

        'Convert Selected Wells to Array
        For i = 0 To nWellsDataGrid - 1
            WellListDataGrid(i) = DataGridView1.SelectedCells(i).ColumnIndex + (12 * DataGridView1.SelectedCells(i).RowIndex)

            If TheWells(WellListDataGrid(i)).WellUsed Then
                MessageBox.Show("Selected wells are in use", "Warning")
                Exit Sub
            End If

        Next
        Array.Sort(WellListDataGrid, 0, nWellsDataGrid)

        ' As in defStandard, the whole selection is checked before the counters change.
        For i = 0 To nWellsDataGrid - 1
            ' Define wells are in same row or same column

            If i > 0 Then
                arrDiff = WellListDataGrid(i) - WellListDataGrid(i - 1)

                If (arrDiff = 1 And WellListDataGrid(i) Mod 12 > 0) Or (arrDiff = 12) Then
                    If (i > 1) And (arrDiff <> sFor) Then
                        MessageBox.Show("Select single row or column", "Warning")
                        Exit Sub

                    End If
                    sFor = arrDiff
                Else
                    MessageBox.Show("Wells must be adjacent in single row or column", "Warning")
                    Exit Sub
                End If
            End If

        Next

        'Increment number of samples if needed
        If numSamples = 0 Then numSamples = numSamples + 1

        LocStr = ""

        ' The current sample is complete, so a new slot is opened and flagged defined. Its cleared
        ' nWells of 0 sends it through the first-definition branch below.
        If SampleC(numSamples - 1).nReps = sRep Then
            numSamples = numSamples + 1
            SampleDef(numSamples - 1) = True
        End If

        ' Adds a replicate to a sample that is still short of sRep. The length-mismatch branch
        ' below lowers it again.
        If (SampleDef(numSamples - 1)) And (SampleC(numSamples - 1).nReps < sRep) Then
            ' For example, 1 becomes 2 for the second replicate of a duplicate.
            SampleC(numSamples - 1).nReps = 1 + SampleC(numSamples - 1).nReps

        End If

        'Define Array For Samples

        For i = 0 To nWellsDataGrid - 1
            ' Runs only on the first pass (i = 0), because it sets nWells. The dilution boxes are
            ' read only here, so later edits to them leave this sample unchanged.
            If SampleC(numSamples - 1).nWells = 0 Then

                SampleC(numSamples - 1).nWells = nWellsDataGrid
                SampleC(numSamples - 1).nReps = 1

                ' Indices 0 to 48 hold up to four replicates of 12 wells, as for the standard.
                ReDim SampleC(numSamples - 1).Locations(4 * 12)

                SampleC(numSamples - 1).Dilution1 = CLng(TextBoxSampleDil1.Text)
                SampleC(numSamples - 1).DilutionFactor = CSng(TextBoxSampleDilFac.Text)

                SampleDef(i) = True

            End If

            ' The first replicate starts at Locations(0). Later ones start at nWells * (nReps -
            ' 1), so the third replicate of a 4-well sample fills Locations(8) to Locations(11).
            If SampleC(numSamples - 1).nReps = 1 Then
                SampleC(numSamples - 1).Locations(i) = WellListDataGrid(i)

            Else
                ' Same length or fill in subsequent reps
                If nWellsDataGrid <> SampleC(numSamples - 1).nWells Then
                    MessageBox.Show("Stample replicate length is" & vbCr & "different from previously defined", "Warning")
                    ' The mismatch is found on the first pass, so the count is lowered again
                    ' before anything from this selection is written.
                    SampleC(numSamples - 1).nReps = SampleC(numSamples - 1).nReps - 1
                    Exit Sub
                Else

                    SampleC(numSamples - 1).Locations(i + SampleC(numSamples - 1).nWells * (SampleC(numSamples - 1).nReps - 1)) = WellListDataGrid(i)
                End If
            End If

            LocStr = LocStr & WellListDataGrid(i) & " "
        Next

        ' Redraws with the current view once the sample has changed.
        Call refreshWells()
        showLayOut(mainResType)

    End Sub

    ''' <summary>
    ''' Returns every definition to empty: flags off, counters at zero, and FormatOpen cleared so
    ''' the sample-replicate check is active again. All 96 wells get Dilution -1, empty names and
    ''' WellUsed False. The location arrays are left as they are, and the define routines redim them
    ''' when a group is next defined.
    ''' </summary>
    Private Sub resetAll()
        Dim i As Integer
        'Initialize Blank
        BlankDef = False
        BlankC.nWells = 0

        'Initialize Standard

        StdDef = False
        StdC.nWells = 0
        StdC.nReps = 0

        'Initialize Samples
        numSamples = 0

        SampleC(0).nWells = 0
        SampleC(0).nReps = 0

        'Normal Read
        FormatOpen = ""

        For i = 0 To 8 * 12 - 1
            TheWells(i).Dilution = -1
            TheWells(i).Name = ""
            TheWells(i).Name2 = ""


            TheWells(i).WellUsed = False
            SampleDef(i) = False
            SampleC(i).nReps = 0
            SampleC(i).nWells = 0
        Next i

        Me.Text = "Dramelio Lay Out 2.0"
        ' Redraws in view 2 after clearing.
        showLayOut(2)

    End Sub

    ''' <summary>
    ''' Loads a file written by writeALO, reading the same fields in the same order, then copies the
    ''' loaded settings back into the controls. Each loaded well is flagged WellUsed in TheWells, so
    ''' the define routines refuse it.
    ''' </summary>
    Private Sub readALO()

        Dim ResStr As String

        OpenFileDialog1.Title = "Open Lay Out"
        OpenFileDialog1.Filter = "DRAMELIO Lay Out File|*.ALO"
        OpenFileDialog1.FileName = ""

        ' Cancelling the dialog leaves everything unchanged.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then

            ResStr = OpenFileDialog1.FileName

            Me.Text = "Dramelio Lay Out 2.0: " + StripFileName(ResStr, False)

            Dim fileLOAD As BinaryReader = New BinaryReader(New FileStream(ResStr, FileMode.Open))
            Try

                'Read Header, use for legacy and version control

                FormatOpen = fileLOAD.ReadString
                ' The three doubles come in the order hiTol, lowTol, CVcutOff, as writeALO writes
                ' them; CVcutOff is the stored fraction, such as 0.25.
                hiTol = fileLOAD.ReadDouble
                lowTol = fileLOAD.ReadDouble
                CVcutOff = fileLOAD.ReadDouble
                stdName = fileLOAD.ReadString

                ' The sample count is read here, but the samples themselves come last in the file,
                ' after the standard and blank lists.
                numSamples = fileLOAD.ReadInt32


                StdC.nReps = fileLOAD.ReadInt32
                StdC.nWells = fileLOAD.ReadInt32

                ' Saved as a double, Dilution1 is rounded back to a whole number by CLng.
                StdC.Dilution1 = CLng(fileLOAD.ReadDouble)
                StdC.DilutionFactor = fileLOAD.ReadDouble
                ConcStdUndil = fileLOAD.ReadDouble

                ' Keeps the replicate list in step with the loaded standard, so defStandard sees
                ' the full count and reports all replicates defined.
                ListBoxStdReplics.SelectedIndex = StdC.nReps - 1

                ' Sized as the define routines size them, so that more wells can be added after Open.
                ReDim StdC.Locations(4 * 12)

                For i As Integer = 1 To StdC.nReps
                    For j As Integer = 1 To StdC.nWells
                        ' Replicate i, well j sits at (i - 1) * nWells + j - 1, so in a 6-well
                        ' duplicate, replicate 2, well 1 goes to index 6.
                        StdC.Locations(j - 1 + (i - 1) * StdC.nWells) = fileLOAD.ReadInt32
                        TheWells(StdC.Locations(j - 1 + (i - 1) * StdC.nWells)).WellUsed = True
                    Next
                Next

                ' The blank counts and wells follow the standard. defBlank sets nReps to 1, so its
                ' wells fill Locations from index 0.
                BlankC.nReps = fileLOAD.ReadInt32
                BlankC.nWells = fileLOAD.ReadInt32

                ' 24 slots, as in defBlank, so a loaded blank can still be extended up to 24
                ' wells.
                ReDim BlankC.Locations(23)

                For i As Integer = 1 To BlankC.nReps
                    For j As Integer = 1 To BlankC.nWells
                        BlankC.Locations(j - 1 + (i - 1) * BlankC.nWells) = fileLOAD.ReadInt32
                        TheWells(BlankC.Locations(j - 1 + (i - 1) * BlankC.nWells)).WellUsed = True
                    Next
                Next

                ' Each sample holds its replicate count, well count, two dilution doubles and then
                ' its wells, in the order writeALO writes them.
                For k As Integer = 1 To numSamples

                    SampleC(k - 1).nReps = fileLOAD.ReadInt32
                    If k = 1 Then
                        ' FormatOpen was read first, so this index change passes the replicate
                        ' check even when numSamples already exceeds 1.
                        ListBoxSampleReplics.SelectedIndex = SampleC(0).nReps - 1
                    End If

                    SampleC(k - 1).nWells = fileLOAD.ReadInt32
                    SampleC(k - 1).Dilution1 = CLng(fileLOAD.ReadDouble)
                    SampleC(k - 1).DilutionFactor = CSng(fileLOAD.ReadDouble)

                    ReDim SampleC(k - 1).Locations(4 * 12)

                    For i As Integer = 1 To SampleC(k - 1).nReps
                        For j As Integer = 1 To SampleC(k - 1).nWells
                            SampleC(k - 1).Locations(j - 1 + (i - 1) * SampleC(k - 1).nWells) = fileLOAD.ReadInt32
                            TheWells(SampleC(k - 1).Locations(j - 1 + (i - 1) * SampleC(k - 1).nWells)).WellUsed = True
                        Next
                    Next
                    ' Marks each loaded sample as defined, so defSample continues from the last
                    ' one.
                    SampleDef(k - 1) = True
                Next

            Finally
                ' Closed, also when a read fails, before the controls are filled, because each
                ' assignment below raises its TextChanged handler, which re-validates and redraws.
                fileLOAD.Close()
            End Try

            'Current version of application is not backward compatible for loading Lay Outs
            BlankDef = True
            ' Both groups are flagged defined without looking at the loaded counts, so the checks
            ' in writeALO pass after any open.
            StdDef = True

            FormatRead = True

            'Initialise default setting to the main GUI
            '------------------------------------------

            'Tolerance Window
            '----------------

            TextBoxLowTol.Text = lowTol
            TextBoxHiTol.Text = hiTol
            ' Each assignment re-runs its handler, which validates the value and writes it back: a
            ' CVcutOff of 0.25 shows as 25 and is stored again as 0.25.
            TextBoxCV.Text = CVcutOff * 100

            'Standard Controls
            '-----------------

            TextBoxStdName.Text = stdName
            ' These handlers also refresh and redraw, so the layout is drawn several times before
            ' the final call below.
            TextBoxStdConcUndil.Text = CStr(ConcStdUndil)
            TextBoxStdDil1.Text = CStr(StdC.Dilution1)
            TextBoxStdDilFac.Text = CStr(StdC.DilutionFactor)

            SampleNum = 0

            ' Final redraw, with all loaded data in place.
            refreshWells()
            showLayOut(mainResType)

        End If

    End Sub

    ''' <summary>
    ''' Saves the layout as a binary file after checking that a blank and a standard exist and that
    ''' the three tolerance boxes are not empty. BinaryWriter writes the fields in exactly the order
    ''' readALO reads them: header string, three tolerance doubles, standard name, sample count,
    ''' standard counts, dilutions and wells, blank counts and wells, then each sample. Values are
    ''' passed through CDbl wherever readALO uses ReadDouble, so each one takes the 8 bytes the
    ''' reader expects.
    ''' </summary>
    Private Sub writeALO()


        ' Check if ALayOut is defined at this level

        Dim i, j, k, SampleNumActual As Integer

        If Not BlankDef Then
            MsgBox("Blank needs to be defined")
            Exit Sub
        End If

        If Not StdDef Then
            MsgBox("Standard needs to be defined")
            Exit Sub
        End If

        ' Only emptiness is checked. The saved values come from lowTol, hiTol and CVcutOff, which
        ' hold the last value the handlers accepted.
        If Len(TextBoxLowTol.Text) = 0 Then
            MsgBox("Low Cut Value needs to be specified")
            Exit Sub
        End If

        If Len(TextBoxHiTol.Text) = 0 Then
            MsgBox("High Cut Value needs to be specified")
            Exit Sub
        End If

        If Len(TextBoxCV.Text) = 0 Then
            MsgBox("CV Cut Value needs to be specified")
            Exit Sub
        End If

        ' Check if samples are defined at this level
        If numSamples = 1 Then
            ' A single counted sample that is not flagged defined is saved with a count of 0
            ' samples.
            If (SampleDef(0)) Then
                SampleNumActual = numSamples
            Else
                SampleNumActual = 0
            End If
        Else
            SampleNumActual = numSamples
        End If

        'Write Blank, Standard, Sample setting to the *** >> Dialog
        SaveFileDialog1.Title = "Save Lay Out"
        SaveFileDialog1.Filter = "DRAMELIO Lay Out File|*.ALO"
        SaveFileDialog1.FileName = "Lay Out.ALO"

        ' Cancelling the dialog writes nothing.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then

            'Standard Controls
            '-----------------

            stdName = TextBoxStdName.Text

            Dim ResStr As String

            ResStr = SaveFileDialog1.FileName

            Me.Text = "Dramelio Lay Out 2.0: " + StripFileName(ResStr, False)

            ' FileMode.Create replaces an existing file of the same name.
            Dim fileSave As BinaryWriter = New BinaryWriter(New FileStream(ResStr, FileMode.Create))
            Try

                'Save header information

                fileSave.Write(ResStr)
                ' The first string written is the full save path, which readALO reads back into
                ' FormatOpen.
                fileSave.Write(CDbl(hiTol))
                fileSave.Write(CDbl(lowTol))
                fileSave.Write(CDbl(CVcutOff))
                fileSave.Write(stdName)

                'Save number of Replicates and Wells etc.
                fileSave.Write(SampleNumActual)
                ' readALO reads these with ReadInt32, so each must be written as a 4-byte integer,
                ' or every later field would shift.
                fileSave.Write(StdC.nReps)
                fileSave.Write(StdC.nWells)

                fileSave.Write(CDbl(StdC.Dilution1))
                fileSave.Write(CDbl(StdC.DilutionFactor))
                fileSave.Write(CDbl(ConcStdUndil))

                'Standard
                For i = 1 To StdC.nReps
                    For j = 1 To StdC.nWells
                        ' Uses the same index formula as readALO, so the replicate blocks come
                        ' back in the same order.
                        fileSave.Write(StdC.Locations(j - 1 + (i - 1) * StdC.nWells))
                    Next j
                Next i

                'Blank
                fileSave.Write(BlankC.nReps)
                fileSave.Write(BlankC.nWells)

                For i = 1 To BlankC.nReps
                    For j = 1 To BlankC.nWells
                        fileSave.Write(BlankC.Locations(j - 1 + (i - 1) * BlankC.nWells))
                    Next j
                Next i

                'Samples
                For k = 1 To numSamples

                    ' Each sample record ends with nReps * nWells wells, so a duplicate 4-well
                    ' sample writes 8.
                    fileSave.Write(SampleC(k - 1).nReps)
                    fileSave.Write(SampleC(k - 1).nWells)
                    fileSave.Write(CDbl(SampleC(k - 1).Dilution1))
                    fileSave.Write(CDbl(SampleC(k - 1).DilutionFactor))

                    For i = 1 To SampleC(k - 1).nReps
                        For j = 1 To SampleC(k - 1).nWells
                            fileSave.Write(SampleC(k - 1).Locations(j - 1 + (i - 1) * SampleC(k - 1).nWells))
                        Next j
                    Next i

                Next k

            Finally
                ' Closed in Finally, so the file is released even when a write fails.
                fileSave.Close()
            End Try

        End If

    End Sub



End Class
