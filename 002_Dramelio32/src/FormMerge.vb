''' <summary>
''' Lets the user pick .ARES result files and merge them into one workbook. Button1 stores the
''' chosen paths in the shared FilesToOpen and numFilesToOpen, capped at the length of FilesToOpen,
''' and lists their short names. A cancelled dialog keeps the earlier selection. Button2 refuses to
''' run with no files and otherwise calls SaveXLSCompil, which reads those shared values. Closing
''' the form shows FormMain again.
''' </summary>
Public Class FormMerge

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Title = "Select Dramelio Files"
        OpenFileDialog1.Filter = "DRAMELIO Results File|*.ARES"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' FilesToOpen holds 200 names.
            numFilesToOpen = Math.Min(OpenFileDialog1.FileNames.Length, FilesToOpen.Length)
            TextBox1.Text = numFilesToOpen & " Files Selected"
            For i As Integer = 0 To numFilesToOpen - 1
                FilesToOpen(i) = OpenFileDialog1.FileNames(i)
                TextBox1.Text += vbCrLf & StripFileName(FilesToOpen(i), False)
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If numFilesToOpen = 0 Then
            MsgBox("Select files first")
            Exit Sub
        End If
        SaveXLSCompil()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub FormMerge_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormMain.Show()
    End Sub

End Class
