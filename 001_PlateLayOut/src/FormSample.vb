''' <summary>
''' Edits the first dilution and the dilution factor of one sample at a time in the shared SampleC
''' array, indexed by the shared SampleNum. The number box shows SampleNum plus one, and the
''' navigation buttons keep SampleNum within 0 to numSamples minus 1. Each accepted edit is written
''' back to SampleC, then refreshWells and showLayOut(mainResType) redraw the plate.
''' </summary>
Public Class FormSample

    Private Sub FormSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling these boxes fires their TextChanged handlers, so loading a sample also writes
        ' its values back and redraws the layout.
        TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
        TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
        TextBoxSamNr.Text = SampleNum + 1
    End Sub

    Private Sub TextBoxSampleDil1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSampleDil1.TextChanged
        If IsNumeric(TextBoxSampleDil1.Text) = True Then
            ' The text is converted for a numeric comparison. A value below 1 is replaced by 100,
            ' which fires this handler again and stores 100.
            If TextBoxSampleDil1.Text < 1 Then
                MsgBox("First dilution must at least be 1")
                TextBoxSampleDil1.Text = 100
            Else
                ' The dilution is stored as a whole number, but the box keeps the typed text. For
                ' example, typing 2.6 stores 3 while the box still shows 2.6.
                SampleC(SampleNum).Dilution1 = Math.Round(CSng(TextBoxSampleDil1.Text))
                refreshWells()
                showLayOut(mainResType)
            End If
        End If
    End Sub

    Private Sub TextBoxSampleDilFac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSampleDilFac.TextChanged
        If IsNumeric(TextBoxSampleDilFac.Text) = True Then
            If TextBoxSampleDilFac.Text < 1 Then
                MsgBox("Dilution factor must at least be 1")
                TextBoxSampleDilFac.Text = 2
            Else
                ' Unlike the first dilution, the factor is stored unrounded, so 1.5 stays 1.5.
                SampleC(SampleNum).DilutionFactor = CSng(TextBoxSampleDilFac.Text)
                refreshWells()
                showLayOut(mainResType)
            End If
        End If
    End Sub

    Private Sub ButtonFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFirst.Click
        SampleNum = 0
        TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
        TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
        TextBoxSamNr.Text = SampleNum + 1
    End Sub

    Private Sub ButtonPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrev.Click
        ' Does nothing at the first sample, but the boxes are still refilled.
        If SampleNum > 0 Then SampleNum = SampleNum - 1
        TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
        TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
        TextBoxSamNr.Text = SampleNum + 1
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        ' Stops at the last sample, numSamples minus 1.
        If SampleNum + 1 < numSamples Then SampleNum = SampleNum + 1
        TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
        TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
        TextBoxSamNr.Text = SampleNum + 1
    End Sub

    Private Sub ButtonLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLast.Click
        SampleNum = numSamples - 1
        TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
        TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
        TextBoxSamNr.Text = SampleNum + 1
    End Sub

    Private Sub TextBoxSamNr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSamNr.TextChanged
        ' A typed number from 1 to numSamples selects that sample and loads its dilutions. Less than
        ' 1 is set back to 1, which re-fires this handler.
        If IsNumeric(TextBoxSamNr.Text) = True Then
            If TextBoxSamNr.Text < 1 Then
                TextBoxSamNr.Text = 1
            ElseIf TextBoxSamNr.Text <= numSamples Then
                SampleNum = TextBoxSamNr.Text - 1
                TextBoxSampleDil1.Text = SampleC(SampleNum).Dilution1
                TextBoxSampleDilFac.Text = SampleC(SampleNum).DilutionFactor
            End If
        End If

    End Sub
End Class
