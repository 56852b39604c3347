''' <summary>
''' Main window that starts an 8-by-12 grid with empty cells and sends each menu choice to a
''' loading, saving or display routine. Two flags decide what may run: ODRead gates the blank,
''' standard and sample selection forms and views 3 to 5, while FormatRead gates views 0 to 2. Each
''' view item passes its own index to showPlate. Merge clears the open data, resets the file counter
''' and hides this form and the selection forms before showing FormMerge.
''' </summary>
Public Class FormMain
    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Version
        ' Starts the file counter at zero; the merge handler resets it the same way before
        ' FormMerge opens.
        Dramelio.numFilesToOpen = 0
        ' The loops below reach 12 columns, so the grid must already have at least 12 columns or
        ' Cells(col) fails.
        DataGridView1.Rows.Add(8)
        For row = 0 To 7
            For col = 0 To 11
                ' Each of the 96 cells starts as an empty string rather than holding no value.
                DataGridView1.Rows(row).Cells(col).Value = ""
            Next
        Next
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        ' Clears the boxes, then the wells, then shows view 1, the same view that opening a layout
        ' shows.
        Call CleanFormMainBoxes()
        Call ClearWells()
        Call showPlate(1)
    End Sub

    Private Sub OpenLayOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLayOutToolStripMenuItem.Click
        OpenALOFile()
        ' View 1 is shown right after the layout routine returns.
        Call showPlate(1)
    End Sub

    Private Sub OpenODValuesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenODValuesToolStripMenuItem.Click
        Call openODFile()
    End Sub

    Private Sub OpenNamesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenNamesToolStripMenuItem.Click
        Call openNamesFile()
    End Sub

    Private Sub OpenDramelioFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenDramelioFileToolStripMenuItem.Click
        Call OpenResFile()
    End Sub

    Private Sub SaveDramelioFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveDramelioFileToolStripMenuItem.Click
        Call saveToResFile()
    End Sub

    Private Sub SaveExcelResultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveExcelResultsToolStripMenuItem.Click
        Call saveToExcelFile()
    End Sub

    Private Sub MergeDramelioFilesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MergeDramelioFilesToolStripMenuItem.Click

        Dim Answer As MsgBoxResult
        ' The confirmation appears only when OD data is loaded; otherwise the merge clears
        ' everything without asking.
        If ODRead Then
            Answer = MsgBox("Merge will clear all data currently open", MsgBoxStyle.OkCancel)
            If Answer = MsgBoxResult.Cancel Then Exit Sub
        End If
        Call CleanFormMainBoxes()
        Call ClearWells()
        Dramelio.numFilesToOpen = 0
        ' This form is hidden, not closed, while FormMerge is on screen.
        Me.Hide()
        FormBlankSel.Hide()
        FormStdSel.Hide()
        FormSampleSel.Hide()
        FormMerge.Show()
    End Sub

    Private Sub QuitApplicationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuitApplicationToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub BlankToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlankToolStripMenuItem.Click
        ' A selection form needs OD values to exist, so it is not opened until ODRead is set.
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        FormBlankSel.Show()
    End Sub

    Private Sub StandardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StandardToolStripMenuItem.Click
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        FormStdSel.Show()
    End Sub

    Private Sub SampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SampleToolStripMenuItem.Click
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        FormSampleSel.Show()
    End Sub

    Private Sub NameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NameToolStripMenuItem.Click
        ' Names, layout and dilution (views 0 to 2) need only the layout, so they check FormatRead
        ' instead of ODRead.
        If Not FormatRead Then
            MsgBox("Open Lay out first")
            Exit Sub
        End If
        showPlate(0)
    End Sub

    Private Sub LayOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LayOutToolStripMenuItem.Click
        If Not FormatRead Then
            MsgBox("Open Lay out first")
            Exit Sub
        End If
        showPlate(1)
    End Sub

    Private Sub DilutionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DilutionToolStripMenuItem.Click
        If Not FormatRead Then
            MsgBox("Open Lay out first")
            Exit Sub
        End If
        showPlate(2)
    End Sub

    Private Sub ODValueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ODValueToolStripMenuItem.Click
        ' OD values and both concentration views (3 to 5) depend on read OD data, so they check
        ' ODRead.
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        showPlate(3)
    End Sub

    Private Sub ConcentationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConcentationToolStripMenuItem.Click
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        showPlate(4)
    End Sub

    Private Sub ConcUndilutedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConcUndilutedToolStripMenuItem.Click
        If Not ODRead Then
            MsgBox("Open OD data first")
            Exit Sub
        End If
        showPlate(5)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub
End Class
