' Handles clicks on checkboxes 30 to 48 of the sample selection form, each of which marks one well
' of the currently selected sample as included or excluded. Every handler finds its well through
' SampleC(sampResNum).Locations at a fixed offset plus a multiple of nWells, flips that well's
' Included flag in TheWells, and makes the checkbox and its matching text box show the new state.
' Checkboxes 30 to 36 use offsets 5 to 11 on a base of nWells * 2, while 37 to 48 use offsets 0 to
' 11 on a base of nWells * 3. After each flip the handler calls getSampleResults, then showSample
' and showPlate, so the shared sampResNum, mainResType and TheWells drive both the recomputation
' and the redraw.
Partial Public Class FormSampleSel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the well at index 5 + nWells * 2 in the selected sample's Locations. For example,
    ''' nWells = 12 reads Locations(29) and nWells = 8 reads Locations(21). sampResNum must name a
    ''' valid SampleC entry and the index must fall within Locations, or the click fails before any
    ''' flag changes.
    ''' </summary>
    Private Sub CheckBox30_Click(sender As Object, e As EventArgs) Handles CheckBox30.Click
        ' The stored Included flag decides the branch, not the checkbox's own Checked value. The
        ' following lines overwrite Checked in both branches, so the box ends up matching the well
        ' whatever state the control had when Click was raised.
        If TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox30.Checked = False
            ' Gray text marks the well as excluded and black text marks it as included. Each
            ' handler sets the checkbox, its text box colour and the flag together, so the three
            ' stay in step.
            TextBox30.ForeColor = Color.Gray
            ' The index expression is evaluated again for the write instead of being kept from the
            ' test. Both evaluations therefore point at the same well only while sampResNum and
            ' that sample's Locations and nWells stay unchanged during the handler.
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox30.Checked = True
            TextBox30.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        ' The results are recomputed before either view is redrawn, so showSample and showPlate
        ' run only after the inclusion change. If these calls moved above the If block, the views
        ' would be drawn before the flag flips.
        getSampleResults()
        ' showSample gets the same sampResNum used to find the well, and showPlate gets
        ' mainResType, so the plate view keeps whichever result type was last chosen.
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Same toggle as CheckBox30 with offset 6: nWells = 12 reads Locations(30).
    ''' </summary>
    Private Sub CheckBox31_Click(sender As Object, e As EventArgs) Handles CheckBox31.Click
        If TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox31.Checked = False
            TextBox31.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox31.Checked = True
            TextBox31.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 7 on the nWells * 2 base: nWells = 12 reads Locations(31), nWells = 8 reads
    ''' Locations(23).
    ''' </summary>
    Private Sub CheckBox32_Click(sender As Object, e As EventArgs) Handles CheckBox32.Click
        If TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox32.Checked = False
            TextBox32.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox32.Checked = True
            TextBox32.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 8 on the nWells * 2 base, so nWells = 12 reads Locations(32).
    ''' </summary>
    Private Sub CheckBox33_Click(sender As Object, e As EventArgs) Handles CheckBox33.Click
        If TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox33.Checked = False
            TextBox33.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox33.Checked = True
            TextBox33.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 9 on the nWells * 2 base, so nWells = 12 reads Locations(33).
    ''' </summary>
    Private Sub CheckBox34_Click(sender As Object, e As EventArgs) Handles CheckBox34.Click
        If TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox34.Checked = False
            TextBox34.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox34.Checked = True
            TextBox34.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 10 on the nWells * 2 base, so nWells = 12 reads Locations(34).
    ''' </summary>
    Private Sub CheckBox35_Click(sender As Object, e As EventArgs) Handles CheckBox35.Click
        If TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox35.Checked = False
            TextBox35.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox35.Checked = True
            TextBox35.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' CheckBox36 is the last box on the nWells * 2 base. Offset 11 with nWells = 12 reads
    ''' Locations(35), one position before the index CheckBox37 uses for that nWells.
    ''' </summary>
    Private Sub CheckBox36_Click(sender As Object, e As EventArgs) Handles CheckBox36.Click
        If TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 2)).Included = True Then
            CheckBox36.Checked = False
            TextBox36.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox36.Checked = True
            TextBox36.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 2)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' From CheckBox37 the base changes to nWells * 3 and the offset starts again at 0, so
    ''' CheckBoxes 37 to 48 take offsets 0 to 11 on that base. With nWells = 12 this reads
    ''' Locations(36), which follows straight on from CheckBox36's Locations(35).
    ''' </summary>
    Private Sub CheckBox37_Click(sender As Object, e As EventArgs) Handles CheckBox37.Click
        If TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox37.Checked = False
            TextBox37.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox37.Checked = True
            TextBox37.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 1 on the nWells * 3 base, so nWells = 12 reads Locations(37).
    ''' </summary>
    Private Sub CheckBox38_Click(sender As Object, e As EventArgs) Handles CheckBox38.Click
        If TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox38.Checked = False
            TextBox38.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox38.Checked = True
            TextBox38.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 2 on the nWells * 3 base, so nWells = 12 reads Locations(38).
    ''' </summary>
    Private Sub CheckBox39_Click(sender As Object, e As EventArgs) Handles CheckBox39.Click
        If TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox39.Checked = False
            TextBox39.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox39.Checked = True
            TextBox39.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 3 on the nWells * 3 base, so nWells = 12 reads Locations(39) and nWells = 8 reads
    ''' Locations(27).
    ''' </summary>
    Private Sub CheckBox40_Click(sender As Object, e As EventArgs) Handles CheckBox40.Click
        If TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox40.Checked = False
            TextBox40.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox40.Checked = True
            TextBox40.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 4 on the nWells * 3 base, so nWells = 12 reads Locations(40).
    ''' </summary>
    Private Sub CheckBox41_Click(sender As Object, e As EventArgs) Handles CheckBox41.Click
        If TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox41.Checked = False
            TextBox41.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox41.Checked = True
            TextBox41.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 5 on the nWells * 3 base, so nWells = 12 reads Locations(41).
    ''' </summary>
    Private Sub CheckBox42_Click(sender As Object, e As EventArgs) Handles CheckBox42.Click
        If TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox42.Checked = False
            TextBox42.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox42.Checked = True
            TextBox42.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 6 on the nWells * 3 base, so nWells = 12 reads Locations(42).
    ''' </summary>
    Private Sub CheckBox43_Click(sender As Object, e As EventArgs) Handles CheckBox43.Click
        If TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox43.Checked = False
            TextBox43.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox43.Checked = True
            TextBox43.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 7 on the nWells * 3 base, so nWells = 12 reads Locations(43).
    ''' </summary>
    Private Sub CheckBox44_Click(sender As Object, e As EventArgs) Handles CheckBox44.Click
        If TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox44.Checked = False
            TextBox44.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox44.Checked = True
            TextBox44.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 8 on the nWells * 3 base, so nWells = 12 reads Locations(44).
    ''' </summary>
    Private Sub CheckBox45_Click(sender As Object, e As EventArgs) Handles CheckBox45.Click
        If TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox45.Checked = False
            TextBox45.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox45.Checked = True
            TextBox45.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 9 on the nWells * 3 base, so nWells = 12 reads Locations(45).
    ''' </summary>
    Private Sub CheckBox46_Click(sender As Object, e As EventArgs) Handles CheckBox46.Click
        If TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox46.Checked = False
            TextBox46.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox46.Checked = True
            TextBox46.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 10 on the nWells * 3 base, so nWells = 12 reads Locations(46).
    ''' </summary>
    Private Sub CheckBox47_Click(sender As Object, e As EventArgs) Handles CheckBox47.Click
        If TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox47.Checked = False
            TextBox47.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox47.Checked = True
            TextBox47.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' CheckBox48 uses the largest index in these handlers, 11 + nWells * 3. If Locations can hold
    ''' that index for the current sample, it can hold the index of every other handler here. With
    ''' nWells = 12 that index is Locations(47).
    ''' </summary>
    Private Sub CheckBox48_Click(sender As Object, e As EventArgs) Handles CheckBox48.Click
        If TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 3)).Included = True Then
            CheckBox48.Checked = False
            TextBox48.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 3)).Included = False
        Else
            CheckBox48.Checked = True
            TextBox48.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells * 3)).Included = True
        End If

        ' As in every handler above, the recomputation runs before both redraws, so the final
        ' displays reflect the flag set just before.
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub TextBox110_TextChanged(sender As Object, e As EventArgs) Handles TextBox110.TextChanged

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub TextBox113_TextChanged(sender As Object, e As EventArgs) Handles TextBox113.TextChanged

    End Sub

    Private Sub TextBox112_TextChanged(sender As Object, e As EventArgs) Handles TextBox112.TextChanged

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub
End Class
