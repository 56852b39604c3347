''' <summary>
''' Each CheckBoxN/TextBoxN pair stands for the blank at BlankC.Locations(N - 1), so CheckBox1 uses
''' index 0 and CheckBox24 uses index 23. The Included flag on that entry of TheWells is what each
''' handler reads and writes; the checkbox and text colour only mirror it.
''' </summary>
Public Class FormBlankSel
    ''' <summary>
    ''' Because the statistics are refreshed here before any click, they come from the Included
    ''' flags as the form finds them, even where a checkbox's designer state shows something else.
    ''' </summary>
    Private Sub FormBlankSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load only refreshes the statistics boxes. It does not set any checkbox or text colour
        ' from the Included flags.
        Call ShowBlankStats()

    End Sub

    ''' <summary>
    ''' Each click writes to TheWells at once, so closing has nothing left to commit and offers no
    ''' way to undo the choices.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Close leaves TheWells and the checkboxes as they are, so the flags set by the last click
        ' are the ones any later reader of TheWells sees.
        Close()
    End Sub

    ''' <summary>
    ''' Click runs after the checkbox has already toggled its own Checked state. This handler then
    ''' sets Checked again from the stored flag, so the flag wins if the two ever differ. Setting
    ''' Checked in code raises CheckedChanged, not Click, so this handler does not run again.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        ' The branch tests the flag as it was before this click. Included means the click excludes
        ' the well, and excluded means it includes it again.
        If TheWells(BlankC.Locations(0)).Included Then
            ' The control has already flipped itself on this click, and this write makes the box
            ' match the flag about to be stored, whatever state it showed before.
            CheckBox1.Checked = False
            ' Grey text marks an excluded blank. The value stays in the box but drops out of the
            ' statistics.
            TextBox1.ForeColor = Color.Gray
            ' Worked case: if Locations(0) names a well whose Included is True, one click leaves
            ' the box unchecked, the text grey and the flag False, and a second click restores all
            ' three.
            TheWells(BlankC.Locations(0)).Included = False
        Else
            ' Reaching Else means Included was False, and the well is included again with no
            ' further check, so any excluded blank can be brought back at any time.
            CheckBox1.Checked = True
            ' Black text marks a blank that counts toward the statistics.
            TextBox1.ForeColor = Color.Black
            ' Included is the only field these handlers change on a well entry, and the text box
            ' contents are never edited here.
            TheWells(BlankC.Locations(0)).Included = True
        End If
        ' Both calls come after the flag is written, so they see the new selection. Every handler
        ' keeps this order, IsInRange first, then ShowBlankStats.
        Call IsInRange()
        ' The stats refresh runs last, so its boxes show the selection after IsInRange has run.
        ' Call discards any result IsInRange returns, so its effect here comes only from what it
        ' changes.
        Call ShowBlankStats()
    End Sub

    ''' <summary>
    ''' From here to CheckBox24 each handler follows the CheckBox1 pattern, with the index one lower
    ''' than the control number. A new pair must keep that offset and the same call order.
    ''' </summary>
    Private Sub CheckBox2_Click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        ' Locations(1) appears three times in this handler. All three must name the same index, or
        ' the test would read one blank's flag while another blank's flag is written.
        If TheWells(BlankC.Locations(1)).Included Then
            CheckBox2.Checked = False
            TextBox2.ForeColor = Color.Gray
            ' Grey goes with False and black with True in every branch of every handler, so once a
            ' box has been clicked its text colour matches the Included state of its blank.
            TheWells(BlankC.Locations(1)).Included = False
        Else
            CheckBox2.Checked = True
            TextBox2.ForeColor = Color.Black
            TheWells(BlankC.Locations(1)).Included = True
        End If
        ' The stats are refreshed after each single toggle, not once when the form closes.
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox3_Click(sender As Object, e As EventArgs) Handles CheckBox3.Click
        ' Nothing checks Locations(2) or any other index against its bounds here, so
        ' BlankC.Locations must already hold an entry for each box the user can click, up to index
        ' 23 for CheckBox24.
        If TheWells(BlankC.Locations(2)).Included Then
            CheckBox3.Checked = False
            TextBox3.ForeColor = Color.Gray
            TheWells(BlankC.Locations(2)).Included = False
        Else
            CheckBox3.Checked = True
            TextBox3.ForeColor = Color.Black
            TheWells(BlankC.Locations(2)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox4_Click(sender As Object, e As EventArgs) Handles CheckBox4.Click
        ' If two entries of Locations named the same well, two checkboxes would share one flag.
        ' Clicking one would flip it while the other kept its old check and colour until it was
        ' clicked, and then it would act on the new flag.
        If TheWells(BlankC.Locations(3)).Included Then
            CheckBox4.Checked = False
            TextBox4.ForeColor = Color.Gray
            TheWells(BlankC.Locations(3)).Included = False
        Else
            CheckBox4.Checked = True
            TextBox4.ForeColor = Color.Black
            TheWells(BlankC.Locations(3)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox5_Click(sender As Object, e As EventArgs) Handles CheckBox5.Click
        ' CheckBox5 reaches its well through the value stored in Locations(4), not through a
        ' position in TheWells, so the order of the boxes on screen follows the order of
        ' Locations.
        If TheWells(BlankC.Locations(4)).Included Then
            CheckBox5.Checked = False
            TextBox5.ForeColor = Color.Gray
            TheWells(BlankC.Locations(4)).Included = False
        Else
            CheckBox5.Checked = True
            TextBox5.ForeColor = Color.Black
            TheWells(BlankC.Locations(4)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox6_Click(sender As Object, e As EventArgs) Handles CheckBox6.Click
        ' Each handler reads the entry once to test it and writes it once. Nothing runs between
        ' the two, so the value written is always the opposite of the value tested.
        If TheWells(BlankC.Locations(5)).Included Then
            CheckBox6.Checked = False
            TextBox6.ForeColor = Color.Gray
            TheWells(BlankC.Locations(5)).Included = False
        Else
            CheckBox6.Checked = True
            TextBox6.ForeColor = Color.Black
            TheWells(BlankC.Locations(5)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox7_Click(sender As Object, e As EventArgs) Handles CheckBox7.Click
        ' CheckBox7.Checked is only written here and never read, so its state before the click
        ' cannot change which branch runs.
        If TheWells(BlankC.Locations(6)).Included Then
            CheckBox7.Checked = False
            TextBox7.ForeColor = Color.Gray
            TheWells(BlankC.Locations(6)).Included = False
        Else
            CheckBox7.Checked = True
            TextBox7.ForeColor = Color.Black
            TheWells(BlankC.Locations(6)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox8_Click(sender As Object, e As EventArgs) Handles CheckBox8.Click
        If TheWells(BlankC.Locations(7)).Included Then
            CheckBox8.Checked = False
            TextBox8.ForeColor = Color.Gray
            TheWells(BlankC.Locations(7)).Included = False
        Else
            CheckBox8.Checked = True
            TextBox8.ForeColor = Color.Black
            TheWells(BlankC.Locations(7)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox9_Click(sender As Object, e As EventArgs) Handles CheckBox9.Click
        ' Gray and Black are the only colours these handlers set, so any other ForeColor given to
        ' TextBox9 in the designer is replaced on the first click.
        If TheWells(BlankC.Locations(8)).Included Then
            CheckBox9.Checked = False
            TextBox9.ForeColor = Color.Gray
            TheWells(BlankC.Locations(8)).Included = False
        Else
            CheckBox9.Checked = True
            TextBox9.ForeColor = Color.Black
            TheWells(BlankC.Locations(8)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox10_Click(sender As Object, e As EventArgs) Handles CheckBox10.Click
        If TheWells(BlankC.Locations(9)).Included Then
            CheckBox10.Checked = False
            TextBox10.ForeColor = Color.Gray
            TheWells(BlankC.Locations(9)).Included = False
        Else
            CheckBox10.Checked = True
            TextBox10.ForeColor = Color.Black
            TheWells(BlankC.Locations(9)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox11_Click(sender As Object, e As EventArgs) Handles CheckBox11.Click
        ' If Locations(10) is changed to point at another well while the form is open, this box's
        ' check and colour keep showing the old state until the next click, because only a click
        ' updates them.
        If TheWells(BlankC.Locations(10)).Included Then
            CheckBox11.Checked = False
            TextBox11.ForeColor = Color.Gray
            TheWells(BlankC.Locations(10)).Included = False
        Else
            CheckBox11.Checked = True
            TextBox11.ForeColor = Color.Black
            TheWells(BlankC.Locations(10)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox12_Click(sender As Object, e As EventArgs) Handles CheckBox12.Click
        If TheWells(BlankC.Locations(11)).Included Then
            CheckBox12.Checked = False
            TextBox12.ForeColor = Color.Gray
            TheWells(BlankC.Locations(11)).Included = False
        Else
            CheckBox12.Checked = True
            TextBox12.ForeColor = Color.Black
            TheWells(BlankC.Locations(11)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox13_Click(sender As Object, e As EventArgs) Handles CheckBox13.Click
        ' Writing Checked replaces any indeterminate state the control may have reached, so only
        ' checked or unchecked remains once the handler finishes.
        If TheWells(BlankC.Locations(12)).Included Then
            CheckBox13.Checked = False
            TextBox13.ForeColor = Color.Gray
            TheWells(BlankC.Locations(12)).Included = False
        Else
            CheckBox13.Checked = True
            TextBox13.ForeColor = Color.Black
            TheWells(BlankC.Locations(12)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox14_Click(sender As Object, e As EventArgs) Handles CheckBox14.Click
        If TheWells(BlankC.Locations(13)).Included Then
            CheckBox14.Checked = False
            TextBox14.ForeColor = Color.Gray
            TheWells(BlankC.Locations(13)).Included = False
        Else
            CheckBox14.Checked = True
            TextBox14.ForeColor = Color.Black
            TheWells(BlankC.Locations(13)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox15_Click(sender As Object, e As EventArgs) Handles CheckBox15.Click
        ' No handler stops the last included blank from being cleared, so IsInRange and
        ' ShowBlankStats can be reached with no blank included at all.
        If TheWells(BlankC.Locations(14)).Included Then
            CheckBox15.Checked = False
            TextBox15.ForeColor = Color.Gray
            TheWells(BlankC.Locations(14)).Included = False

        Else
            CheckBox15.Checked = True
            TextBox15.ForeColor = Color.Black
            TheWells(BlankC.Locations(14)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox16_Click(sender As Object, e As EventArgs) Handles CheckBox16.Click
        ' Each handler is bound by its Handles clause to one control. Renaming CheckBox16 in the
        ' designer must keep this clause in step, or clicks on that box stop reaching this code.
        If TheWells(BlankC.Locations(15)).Included Then
            CheckBox16.Checked = False
            TextBox16.ForeColor = Color.Gray
            TheWells(BlankC.Locations(15)).Included = False
        Else
            CheckBox16.Checked = True
            TextBox16.ForeColor = Color.Black
            TheWells(BlankC.Locations(15)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox17_Click(sender As Object, e As EventArgs) Handles CheckBox17.Click
        If TheWells(BlankC.Locations(16)).Included Then
            CheckBox17.Checked = False
            TextBox17.ForeColor = Color.Gray
            TheWells(BlankC.Locations(16)).Included = False
        Else
            CheckBox17.Checked = True
            TextBox17.ForeColor = Color.Black
            TheWells(BlankC.Locations(16)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox18_Click(sender As Object, e As EventArgs) Handles CheckBox18.Click
        If TheWells(BlankC.Locations(17)).Included Then
            CheckBox18.Checked = False
            TextBox18.ForeColor = Color.Gray
            TheWells(BlankC.Locations(17)).Included = False
        Else
            CheckBox18.Checked = True
            TextBox18.ForeColor = Color.Black
            TheWells(BlankC.Locations(17)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox19_Click(sender As Object, e As EventArgs) Handles CheckBox19.Click
        If TheWells(BlankC.Locations(18)).Included Then
            CheckBox19.Checked = False
            TextBox19.ForeColor = Color.Gray
            TheWells(BlankC.Locations(18)).Included = False
        Else
            CheckBox19.Checked = True
            TextBox19.ForeColor = Color.Black
            TheWells(BlankC.Locations(18)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox20_Click(sender As Object, e As EventArgs) Handles CheckBox20.Click
        If TheWells(BlankC.Locations(19)).Included Then
            CheckBox20.Checked = False
            TextBox20.ForeColor = Color.Gray
            TheWells(BlankC.Locations(19)).Included = False
        Else
            CheckBox20.Checked = True
            TextBox20.ForeColor = Color.Black
            TheWells(BlankC.Locations(19)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox21_Click(sender As Object, e As EventArgs) Handles CheckBox21.Click
        If TheWells(BlankC.Locations(20)).Included Then
            CheckBox21.Checked = False
            TextBox21.ForeColor = Color.Gray
            TheWells(BlankC.Locations(20)).Included = False
        Else
            CheckBox21.Checked = True
            TextBox21.ForeColor = Color.Black
            TheWells(BlankC.Locations(20)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox22_Click(sender As Object, e As EventArgs) Handles CheckBox22.Click
        If TheWells(BlankC.Locations(21)).Included Then
            CheckBox22.Checked = False
            TextBox22.ForeColor = Color.Gray
            TheWells(BlankC.Locations(21)).Included = False

        Else
            CheckBox22.Checked = True
            TextBox22.ForeColor = Color.Black
            TheWells(BlankC.Locations(21)).Included = True

        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    Private Sub CheckBox23_Click(sender As Object, e As EventArgs) Handles CheckBox23.Click
        If TheWells(BlankC.Locations(22)).Included Then
            CheckBox23.Checked = False
            TextBox23.ForeColor = Color.Gray
            TheWells(BlankC.Locations(22)).Included = False
        Else

            CheckBox23.Checked = True
            TextBox23.ForeColor = Color.Black
            TheWells(BlankC.Locations(22)).Included = True
        End If
        Call IsInRange()
        Call ShowBlankStats()
    End Sub
    ''' <summary>
    ''' Index 23 is the last of the 24 blank positions this form shows.
    ''' </summary>
    Private Sub CheckBox24_Click(sender As Object, e As EventArgs) Handles CheckBox24.Click
        ' This is the highest index any handler reads, so an entry at index 24 or beyond in
        ' Locations has no checkbox here, and its Included flag cannot be changed from this form.
        If TheWells(BlankC.Locations(23)).Included Then
            CheckBox24.Checked = False
            TextBox24.ForeColor = Color.Gray
            TheWells(BlankC.Locations(23)).Included = False
        Else
            CheckBox24.Checked = True
            TextBox24.ForeColor = Color.Black
            TheWells(BlankC.Locations(23)).Included = True
        End If
        Call IsInRange()
        ' Every handler ends with this refresh, so after any click the statistics reflect that
        ' click.
        Call ShowBlankStats()
    End Sub

End Class
