''' <summary>
''' One CheckBox and TextBox pair per standard well, named as FormSampleSel's grid: CheckBoxN with
''' N = I + (J - 1) * 12 is dilution I of replicate J, the well at StdC.Locations(I - 1 + (J - 1) *
''' nWells). ShowStdStats fills them and the chart.
''' </summary>
Public Class FormStdSel

    Public Sub New()
        InitializeComponent()
        For N As Integer = 1 To 48
            Dim cb As New CheckBox With {.Name = "CheckBox" & N, .Size = New Size(15, 20),
                .Location = New Point(12 + ((N - 1) Mod 12) * 63, 12 + ((N - 1) \ 12) * 30)}
            Dim tb As New TextBox With {.Name = "TextBox" & N, .Size = New Size(44, 20), .ReadOnly = True,
                .Location = New Point(cb.Left + 16, cb.Top)}
            AddHandler cb.Click, AddressOf CheckBox_Click
            Controls.Add(cb)
            Controls.Add(tb)
        Next
    End Sub

    Private Sub FormStdSel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowStdStats()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' As in FormBlankSel, the well's Included flag decides the new state, then the curve is refitted
    ''' and every view refreshed.
    ''' </summary>
    Private Sub CheckBox_Click(sender As Object, e As EventArgs)
        Dim N As Integer = CInt(Mid(sender.Name, 9)) - 1
        Dim Loc As Integer = StdC.Locations(N Mod 12 + (N \ 12) * StdC.nWells)
        TheWells(Loc).Included = Not TheWells(Loc).Included
        CurveFit.FitFPL()
        ShowStdStats()
        showPlate(mainResType)
        showSample(sampResNum)
    End Sub

End Class
