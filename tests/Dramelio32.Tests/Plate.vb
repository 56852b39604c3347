''' <summary>
''' Test input: a lay-out in the designer's .ALO format and an OD plate computed from FourPar.
''' Blanks A1-A4; a duplicate standard of 8 wells in rows B and C (1000 undiluted, first dilution
''' 100, factor 2); three duplicate samples of 3 wells in rows D and E: sample 1 at 30 undiluted
''' (first dilution 10, factor 1.5), sample 2 under the blank and sample 3 over the curve's maximum
''' (first dilution 100, factor 2).
''' </summary>
Public Module Plate
    Public Const MaxOD As Double = 2.5
    Public Const Blank As Double = 0.1
    Public Const Slope As Double = 1.2
    Public Const IC50 As Double = 2
    Public Const Sample1 As Double = 30

    Public ReadOnly Property F As FormMain
        Get
            Return Dramelio3._2.My.MyProject.Forms.FormMain
        End Get
    End Property

    Public Function StdWell(ByVal replicate As Integer, ByVal dilution As Integer) As Integer
        Return 12 * (1 + replicate) + dilution
    End Function

    Public Function SampleWell(ByVal sample As Integer, ByVal replicate As Integer, ByVal dilution As Integer) As Integer
        Return 12 * (3 + replicate) + 3 * sample + dilution
    End Function

    Public Function WriteLayOut(ByVal folder As String) As String
        Dim file As String = Path.Combine(folder, "Test.ALO")
        Using w As New BinaryWriter(New FileStream(file, FileMode.Create))
            w.Write(file)
            w.Write(0.98)
            w.Write(1.25)
            w.Write(0.25)
            w.Write("Std")
            w.Write(3)
            w.Write(2)
            w.Write(8)
            w.Write(100.0)
            w.Write(2.0)
            w.Write(1000.0)
            For r As Integer = 0 To 1
                For d As Integer = 0 To 7
                    w.Write(StdWell(r, d))
                Next
            Next
            w.Write(1)
            w.Write(4)
            For b As Integer = 0 To 3
                w.Write(b)
            Next
            For s As Integer = 0 To 2
                w.Write(2)
                w.Write(3)
                w.Write(If(s = 0, 10.0, 100.0))
                w.Write(If(s = 0, 1.5, 2.0))
                For r As Integer = 0 To 1
                    For d As Integer = 0 To 2
                        w.Write(SampleWell(s, r, d))
                    Next
                Next
            Next
        End Using
        Return file
    End Function

    ''' <summary>
    ''' The 96 readings as text, rounded to 3 decimals; changes replaces single wells.
    ''' </summary>
    Public Function Readings(Optional ByVal changes As Dictionary(Of Integer, String) = Nothing) As String()
        Dim od(95) As String
        For i As Integer = 0 To 95
            od(i) = Fmt(0.5)
        Next
        For b As Integer = 0 To 3
            od(b) = Fmt(Blank)
        Next
        For r As Integer = 0 To 1
            For d As Integer = 0 To 7
                od(StdWell(r, d)) = Fmt(FourPar(1000 / (100 * 2 ^ d), MaxOD, Blank, Slope, IC50))
            Next
            For d As Integer = 0 To 2
                od(SampleWell(0, r, d)) = Fmt(FourPar(Sample1 / (10 * 1.5 ^ d), MaxOD, Blank, Slope, IC50))
                od(SampleWell(1, r, d)) = Fmt(0.05)
                od(SampleWell(2, r, d)) = Fmt(3.2)
            Next
        Next
        If changes IsNot Nothing Then
            For Each c In changes
                od(c.Key) = c.Value
            Next
        End If
        Return od
    End Function

    Private Function Fmt(ByVal x As Double) As String
        Return Math.Round(x, 3).ToString("0.000", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Writes the readings as 8 lines of 12, comma separated, or semicolon separated with decimal
    ''' commas.
    ''' </summary>
    Public Function WritePlate(ByVal folder As String, ByVal od() As String, Optional ByVal semicolons As Boolean = False) As String
        Dim file As String = Path.Combine(folder, If(semicolons, "Plate.txt", "Plate.csv"))
        Dim lines(7) As String
        For r As Integer = 0 To 7
            Dim row = od.Skip(12 * r).Take(12)
            lines(r) = If(semicolons, String.Join(";", row.Select(Function(x) x.Replace(".", ","))), String.Join(",", row))
        Next
        System.IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' Opens a lay-out and a plate through File > Open as a user would, in a new folder that is
    ''' returned.
    ''' </summary>
    Public Function OpenPlate(Optional ByVal changes As Dictionary(Of Integer, String) = Nothing) As String
        Dim folder As String = Ui.NewFolder()
        F.Show()
        Ui.Run(Sub() F.OpenLayOutToolStripMenuItem.PerformClick(), WriteLayOut(folder))
        Ui.Run(Sub() F.OpenODValuesToolStripMenuItem.PerformClick(), WritePlate(folder, Readings(changes)))
        Return folder
    End Function

    ''' <summary>
    ''' A user's click on a check box: it toggles and raises Click.
    ''' </summary>
    Public Sub ClickOn(ByVal box As CheckBox)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    Public Function Cell(ByVal well As Integer) As Object
        Return F.DataGridView1.Rows(well \ 12).Cells(well Mod 12).Value
    End Function
End Module
