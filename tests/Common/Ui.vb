''' <summary>
''' Runs a program routine that may open file dialogs or message boxes, answering them as a user
''' would: a file dialog gets the next queued path typed in and its Open/Save button clicked, or
''' is cancelled when none is queued; a message box is recorded and its first button clicked.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly DialogTitles As New List(Of String)
    Public ReadOnly Folders As New List(Of String)

    Public Sub Run(ByVal action As Action, ByVal ParamArray files() As String)
        Dim queue As New Queue(Of String)(files)
        Messages.Clear()
        DialogTitles.Clear()
        Answered.Clear()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub() Answer(queue)
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Application.DoEvents()
    End Sub

    Private ReadOnly Answered As New HashSet(Of Form)

    Private Sub Answer(ByVal queue As Queue(Of String))
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        For Each f As Form In open
            If f.GetType().FullName.EndsWith("MessageBoxForm") Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                Buttons(f)(0).PerformClick()
                Exit Sub
            End If
        Next
        For Each f As Form In open
            If f.GetType().FullName.EndsWith("DialogForm") AndAlso Answered.Add(f) Then
                DialogTitles.Add(f.Text)
                If queue.Count = 0 Then
                    f.Close()
                Else
                    Controls(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = queue.Dequeue()
                    Buttons(f).First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
                End If
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' A new empty folder for a test's files.
    ''' </summary>
    Public Function NewFolder() As String
        NewFolder = Path.Combine(Path.GetTempPath(), "plate-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(NewFolder)
        Folders.Add(NewFolder)
    End Function

    Private Function Buttons(ByVal f As Control) As List(Of Button)
        Return Controls(Of Button)(f)
    End Function

    Public Function Controls(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(c)
            found.AddRange(Controls(Of T)(c))
        Next
        Return found
    End Function
End Module

''' <summary>
''' Removes the tests' folders once every test of the assembly has run.
''' </summary>
<SetUpFixture>
Public Class TestFolders
    <OneTimeTearDown>
    Public Sub Remove()
        For Each Folder In Ui.Folders
            Directory.Delete(Folder, True)
        Next
    End Sub
End Class
