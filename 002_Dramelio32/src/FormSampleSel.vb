Partial Public Class FormSampleSel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These seven controls are declared WithEvents, which lets a method of the class attach to
    ''' their events with a Handles clause. The handlers in this file attach only to MyBase.Load,
    ''' Button1 to Button5 and CheckBox1 to CheckBox29, so none of these seven controls drives any
    ''' of the logic below.
    ''' </summary>
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox128 As TextBox
    Friend WithEvents TextBox127 As TextBox

    ''' <summary>
    ''' Load is raised only the first time this form instance is shown, so the form opens at
    ''' whatever sampResNum holds at that moment. After Button5 hides the form, showing it again
    ''' does not raise Load, and the form keeps what the last showSample call drew until a button or
    ''' check box is clicked.
    ''' </summary>
    Private Sub FormSampleSel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        showSample(sampResNum)
    End Sub

    ''' <summary>
    ''' Jumps to the first sample by passing 0 straight to showSample. Unlike Button2 and Button3,
    ''' this handler does not assign sampResNum itself. The check box handlers below find their
    ''' wells through sampResNum, not through the argument given here.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        showSample(0)
    End Sub

    ''' <summary>
    ''' Steps back one sample. The shared sampResNum is changed before the redraw, so the check box
    ''' handlers then act on the sample that is shown. From index 3 a click gives 2; from 0 the
    ''' index stays at 0.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The index is clamped at zero, so at the first sample this button only redraws that
        ' sample.
        If sampResNum > 0 Then
            sampResNum -= 1
        End If
        showSample(sampResNum)
    End Sub

    ''' <summary>
    ''' Steps forward one sample. With numSamples = 5, a click at index 3 gives 4, and further
    ''' clicks stay at 4 because the test 4 &lt; 4 is false.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' The index is clamped at numSamples - 1. With no samples the test 0 < -1 is false, so the
        ' index is left unchanged.
        If sampResNum < numSamples - 1 Then
            sampResNum += 1
        End If
        showSample(sampResNum)
    End Sub

    ''' <summary>
    ''' Jumps to the last sample, index numSamples - 1, so with numSamples = 5 the argument is 4.
    ''' Like Button1, it passes the index without assigning sampResNum. With numSamples = 0 the
    ''' argument is -1.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        showSample(numSamples - 1)
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' Hide keeps the form instance and its control state, and sampResNum is not touched, so
        ' the form can be shown again at the same sample.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Boxes 1 to 12 use fixed indexes 0 to 11 into Locations. The index has to exist for the shown
    ''' sample, or the lookup fails before any state changes.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox1.Click
        ' The well's Included flag decides the new state, not the box's own toggle. The box is set
        ' to the opposite of the flag, so box and well agree after the click even if they
        ' disagreed before it.
        If TheWells(SampleC(sampResNum).Locations(0)).Included Then
            ' Assigning Checked from code raises CheckedChanged but not Click, so this line does
            ' not run the handler again.
            CheckBox1.Checked = False
            ' Gray text marks an excluded well and black marks an included one. Each handler pairs
            ' its check box with the text box of the same number.
            TextBox1.ForeColor = Color.Gray
            ' This index must match the one tested above. If one expression is edited and the
            ' other is not, one well is tested and a different well is changed.
            TheWells(SampleC(sampResNum).Locations(0)).Included = False
        Else
            ' The Else branch handles an excluded well. The well becomes included and its text
            ' goes back to black, so repeated clicks move the well back and forth between the two
            ' states.
            CheckBox1.Checked = True
            TextBox1.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(0)).Included = True
        End If
        ' Results are recomputed before either view is redrawn. Redrawing first would show values
        ' that still use the old inclusion state.
        getSampleResults()
        ' The sample view is refreshed with the same sampResNum that was used to find the toggled
        ' well.
        showSample(sampResNum)
        ' The plate view is redrawn with the current mainResType so it shows the recomputed
        ' results as well.
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox2_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox2.Click
        ' Boxes 2 to 12 follow CheckBox1, with the index equal to the box number minus 1.
        If TheWells(SampleC(sampResNum).Locations(1)).Included Then
            CheckBox2.Checked = False
            TextBox2.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(1)).Included = False
        Else
            CheckBox2.Checked = True
            TextBox2.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(1)).Included = True
        End If
        ' As in CheckBox1, the results are recomputed first. Every handler in this file ends with
        ' the same three calls in this same order.
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' The value stored in Locations is itself an index into TheWells, so each access is two
    ''' lookups. If Locations(2) of the shown sample holds 40, the flag that is read and written is
    ''' TheWells(40).Included.
    ''' </summary>
    Private Sub CheckBox3_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox3.Click
        If TheWells(SampleC(sampResNum).Locations(2)).Included Then
            CheckBox3.Checked = False
            TextBox3.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(2)).Included = False
        Else
            CheckBox3.Checked = True
            TextBox3.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Click is also raised when Space is pressed on a focused check box, so the keyboard toggles
    ''' the well exactly as a mouse click does.
    ''' </summary>
    Private Sub CheckBox4_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox4.Click
        If TheWells(SampleC(sampResNum).Locations(3)).Included Then
            CheckBox4.Checked = False
            TextBox4.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(3)).Included = False
        Else
            CheckBox4.Checked = True
            TextBox4.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(3)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox5_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox5.Click
        If TheWells(SampleC(sampResNum).Locations(4)).Included Then
            CheckBox5.Checked = False
            TextBox5.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(4)).Included = False
        Else
            CheckBox5.Checked = True
            TextBox5.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(4)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Trace for an included well: the first branch runs, so CheckBox6 ends unchecked, TextBox6
    ''' turns gray and Included becomes False. A second click finds Included False, takes the Else
    ''' branch and reverses all three.
    ''' </summary>
    Private Sub CheckBox6_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox6.Click
        If TheWells(SampleC(sampResNum).Locations(5)).Included Then
            CheckBox6.Checked = False
            TextBox6.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(5)).Included = False
        Else
            CheckBox6.Checked = True
            TextBox6.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(5)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox7_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox7.Click
        If TheWells(SampleC(sampResNum).Locations(6)).Included Then
            CheckBox7.Checked = False
            ' Only the foreground color changes here. The text box content comes from showSample,
            ' which runs again after the results are recomputed.
            TextBox7.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(6)).Included = False
        Else
            CheckBox7.Checked = True
            TextBox7.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(6)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' The same Locations expression appears in the test and in both assignments. Nothing in the
    ''' handler changes sampResNum before getSampleResults is called, so all three resolve to the
    ''' same well.
    ''' </summary>
    Private Sub CheckBox8_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox8.Click
        If TheWells(SampleC(sampResNum).Locations(7)).Included Then
            CheckBox8.Checked = False
            TextBox8.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(7)).Included = False
        Else
            CheckBox8.Checked = True
            TextBox8.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(7)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox9_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox9.Click
        If TheWells(SampleC(sampResNum).Locations(8)).Included Then
            CheckBox9.Checked = False
            TextBox9.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(8)).Included = False
        Else
            CheckBox9.Checked = True
            TextBox9.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(8)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox10_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox10.Click
        If TheWells(SampleC(sampResNum).Locations(9)).Included Then
            CheckBox10.Checked = False
            TextBox10.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(9)).Included = False
        Else
            CheckBox10.Checked = True
            TextBox10.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(9)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox11_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox11.Click
        If TheWells(SampleC(sampResNum).Locations(10)).Included Then
            CheckBox11.Checked = False
            TextBox11.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(10)).Included = False
        Else
            CheckBox11.Checked = True
            TextBox11.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(10)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' CheckBox12 reads Locations(11), the highest fixed index. The first row of boxes therefore
    ''' needs at least twelve entries in the shown sample's Locations.
    ''' </summary>
    Private Sub CheckBox12_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox12.Click
        If TheWells(SampleC(sampResNum).Locations(11)).Included Then
            CheckBox12.Checked = False
            TextBox12.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(11)).Included = False
        Else
            CheckBox12.Checked = True
            TextBox12.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(11)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' How this row relates to the first row depends on nWells. With nWells below 12 the two rows
    ''' overlap: with nWells = 3 this box reads Locations(3), the same entry CheckBox4 reads, so
    ''' both boxes toggle one well. With nWells = 0 it reads Locations(0), the same entry as
    ''' CheckBox1.
    ''' </summary>
    Private Sub CheckBox13_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox13.Click
        ' From CheckBox13 on, each row of twelve boxes maps to the next block of nWells entries in
        ' Locations, so box 13 + k reads Locations(k + nWells). With nWells = 12, CheckBox14 reads
        ' Locations(13); with nWells = 3 it reads Locations(4).
        If TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells)).Included Then
            CheckBox13.Checked = False
            TextBox13.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox13.Checked = True
            TextBox13.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox14_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox14.Click
        ' This uses the same row mapping as CheckBox13 with offset 1. For this row the offset is
        ' the box number minus 13.
        If TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells)).Included Then
            CheckBox14.Checked = False
            TextBox14.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox14.Checked = True
            TextBox14.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox15_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox15.Click
        If TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells)).Included Then
            CheckBox15.Checked = False
            TextBox15.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox15.Checked = True
            TextBox15.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' With nWells = 12 this reads Locations(15). With nWells = 4 it reads 3 + 4 = 7, the entry
    ''' CheckBox8 also reads.
    ''' </summary>
    Private Sub CheckBox16_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox16.Click
        If TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells)).Included Then
            CheckBox16.Checked = False
            TextBox16.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox16.Checked = True
            TextBox16.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox17_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox17.Click
        If TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells)).Included Then
            CheckBox17.Checked = False
            TextBox17.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox17.Checked = True
            TextBox17.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox18_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox18.Click
        If TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells)).Included Then
            CheckBox18.Checked = False
            TextBox18.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox18.Checked = True
            TextBox18.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(5 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox19_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox19.Click
        If TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells)).Included Then
            CheckBox19.Checked = False
            TextBox19.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox19.Checked = True
            TextBox19.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(6 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' Offset 7 in the second block gives Locations(19) for nWells = 12 and Locations(12) for
    ''' nWells = 5.
    ''' </summary>
    Private Sub CheckBox20_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox20.Click
        If TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells)).Included Then
            CheckBox20.Checked = False
            TextBox20.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox20.Checked = True
            TextBox20.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(7 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox21_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox21.Click
        If TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells)).Included Then
            CheckBox21.Checked = False
            TextBox21.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox21.Checked = True
            TextBox21.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(8 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox22_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox22.Click
        If TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells)).Included Then
            CheckBox22.Checked = False
            TextBox22.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox22.Checked = True
            TextBox22.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(9 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox23_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox23.Click
        If TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells)).Included Then
            CheckBox23.Checked = False
            TextBox23.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox23.Checked = True
            TextBox23.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(10 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' With nWells = 12 this reads Locations(23), directly before the Locations(24) that CheckBox25
    ''' reads. The second and third rows meet with no gap and no overlap only when nWells is 12: 11
    ''' + nWells equals nWells * 2 - 1 only there. With nWells = 11 both this box and CheckBox25
    ''' read Locations(22).
    ''' </summary>
    Private Sub CheckBox24_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox24.Click
        If TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells)).Included Then
            CheckBox24.Checked = False
            TextBox24.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells)).Included = False
        Else
            CheckBox24.Checked = True
            TextBox24.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(11 + SampleC(sampResNum).nWells)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox25_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox25.Click
        ' Multiplication binds before addition, so this is Locations(0 + (nWells * 2)), the start
        ' of the third block. With nWells = 12 that is Locations(24).
        If TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 2)).Included Then
            CheckBox25.Checked = False
            TextBox25.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox25.Checked = True
            TextBox25.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(0 + SampleC(sampResNum).nWells * 2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox26_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox26.Click
        ' This uses the third-block mapping of CheckBox25 with offset 1. For this row the offset
        ' is the box number minus 25.
        If TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 2)).Included Then
            CheckBox26.Checked = False
            TextBox26.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox26.Checked = True
            TextBox26.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(1 + SampleC(sampResNum).nWells * 2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' With nWells = 5 this reads 2 + 10 = 12, and CheckBox20 reads 7 + 5 = 12 too, so those two
    ''' boxes toggle the same well.
    ''' </summary>
    Private Sub CheckBox27_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox27.Click
        If TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 2)).Included Then
            CheckBox27.Checked = False
            TextBox27.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox27.Checked = True
            TextBox27.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(2 + SampleC(sampResNum).nWells * 2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    Private Sub CheckBox28_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox28.Click
        If TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 2)).Included Then
            CheckBox28.Checked = False
            TextBox28.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox28.Checked = True
            TextBox28.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(3 + SampleC(sampResNum).nWells * 2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

    ''' <summary>
    ''' CheckBox29 is the last box handled in this class, and the third row stops at offset 4. It
    ''' reads Locations(4 + nWells * 2), which is Locations(28) for nWells = 12, so that sample
    ''' needs at least 29 entries in Locations before this box can be used.
    ''' </summary>
    Private Sub CheckBox29_Click(sender As System.Object, e As System.EventArgs) Handles CheckBox29.Click
        If TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 2)).Included Then
            CheckBox29.Checked = False
            TextBox29.ForeColor = Color.Gray
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 2)).Included = False
        Else
            CheckBox29.Checked = True
            TextBox29.ForeColor = Color.Black
            TheWells(SampleC(sampResNum).Locations(4 + SampleC(sampResNum).nWells * 2)).Included = True
        End If
        getSampleResults()
        showSample(sampResNum)
        showPlate(mainResType)
    End Sub

End Class
