' Stand-in for Excel, which these machines lack: CreateObject("Excel.Application") makes this
' class. It holds only what SaveXLSCompil and SaveXLSResultsBatch call late-bound, and SaveAs
' writes a real .xlsx through the Open XML SDK.
<System.Runtime.InteropServices.ProgId("Excel.Application")>
Public Class ExcelApplication
    Public Property DisplayAlerts As Boolean = True
    Public ReadOnly Property Workbooks As New ExcelWorkbooks

    ''' <summary>
    ''' Does nothing here, whereas Excel's Quit closes the application.
    ''' </summary>
    Public Sub Quit()
    End Sub
End Class

Public Class ExcelWorkbooks
    ''' <summary>
    ''' Template is ignored here and the workbook always starts with three empty sheets, whereas
    ''' Excel's Workbooks.Add builds the workbook from a given template.
    ''' </summary>
    Public Function Add(Optional ByVal Template As Object = Nothing) As ExcelWorkbook
        Return New ExcelWorkbook
    End Function
End Class

Public Class ExcelWorkbook
    Public ReadOnly Property Worksheets As New ExcelSheets

    Public ReadOnly Property Sheets As ExcelSheets
        Get
            Return Worksheets
        End Get
    End Property

    ''' <summary>
    ''' Writes the sheets in order with their names; numbers, and text that reads as a number in the
    ''' current culture, as numbers (as Excel stores them), other text as inline strings,
    ''' struck-through cells in the second font.
    ''' </summary>
    Public Sub SaveAs(ByVal FileName As Object)
        Using doc = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Create(CStr(FileName), DocumentFormat.OpenXml.SpreadsheetDocumentType.Workbook)
            Dim book = doc.AddWorkbookPart()
            Dim list As New DocumentFormat.OpenXml.Spreadsheet.Sheets()
            book.Workbook = New DocumentFormat.OpenXml.Spreadsheet.Workbook(list)
            book.AddNewPart(Of DocumentFormat.OpenXml.Packaging.WorkbookStylesPart)().Stylesheet = New DocumentFormat.OpenXml.Spreadsheet.Stylesheet(
                New DocumentFormat.OpenXml.Spreadsheet.Fonts(New DocumentFormat.OpenXml.Spreadsheet.Font(),
                    New DocumentFormat.OpenXml.Spreadsheet.Font(New DocumentFormat.OpenXml.Spreadsheet.Strike())),
                New DocumentFormat.OpenXml.Spreadsheet.Fills(
                    New DocumentFormat.OpenXml.Spreadsheet.Fill(New DocumentFormat.OpenXml.Spreadsheet.PatternFill() With {.PatternType = DocumentFormat.OpenXml.Spreadsheet.PatternValues.None}),
                    New DocumentFormat.OpenXml.Spreadsheet.Fill(New DocumentFormat.OpenXml.Spreadsheet.PatternFill() With {.PatternType = DocumentFormat.OpenXml.Spreadsheet.PatternValues.Gray125})),
                New DocumentFormat.OpenXml.Spreadsheet.Borders(New DocumentFormat.OpenXml.Spreadsheet.Border()),
                New DocumentFormat.OpenXml.Spreadsheet.CellFormats(New DocumentFormat.OpenXml.Spreadsheet.CellFormat(),
                    New DocumentFormat.OpenXml.Spreadsheet.CellFormat() With {.FontId = 1, .ApplyFont = True}))
            For i As Integer = 1 To Worksheets.Count
                Dim part = book.AddNewPart(Of DocumentFormat.OpenXml.Packaging.WorksheetPart)()
                Dim data As New DocumentFormat.OpenXml.Spreadsheet.SheetData()
                For Each row In Worksheets(i).Rows
                    Dim line As New DocumentFormat.OpenXml.Spreadsheet.Row() With {.RowIndex = CUInt(row.Key)}
                    For Each cell In row.Value
                        Dim c As New DocumentFormat.OpenXml.Spreadsheet.Cell() With {.CellReference = ColumnName(cell.Key) & row.Key}
                        If (TypeOf cell.Value.Value Is String AndAlso Not Double.TryParse(CStr(cell.Value.Value), New Double)) Or TypeOf cell.Value.Value Is Char Then
                            c.DataType = DocumentFormat.OpenXml.Spreadsheet.CellValues.InlineString
                            c.InlineString = New DocumentFormat.OpenXml.Spreadsheet.InlineString(New DocumentFormat.OpenXml.Spreadsheet.Text(CStr(cell.Value.Value)))
                        ElseIf cell.Value.Value IsNot Nothing Then
                            c.CellValue = New DocumentFormat.OpenXml.Spreadsheet.CellValue(CDbl(cell.Value.Value).ToString("R", Globalization.CultureInfo.InvariantCulture))
                        End If
                        If cell.Value.Font.Strikethrough Then c.StyleIndex = 1UI
                        line.Append(c)
                    Next
                    data.Append(line)
                Next
                part.Worksheet = New DocumentFormat.OpenXml.Spreadsheet.Worksheet(data)
                list.Append(New DocumentFormat.OpenXml.Spreadsheet.Sheet() With {.Id = book.GetIdOfPart(part), .SheetId = CUInt(i), .Name = Worksheets(i).Name})
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Empty here, whereas Excel's Close closes the workbook.
    ''' </summary>
    Public Sub Close()
    End Sub

    ''' <summary>
    ''' 1 gives A, 27 gives AA.
    ''' </summary>
    Private Shared Function ColumnName(ByVal Column As Integer) As String
        ColumnName = ""
        Do While Column > 0
            ColumnName = Chr(65 + (Column - 1) Mod 26) & ColumnName
            Column = (Column - 1) \ 26
        Loop
    End Function
End Class

''' <summary>
''' A workbook's sheets, by 1-based index or by name. A new workbook has Sheet1 to Sheet3, and each
''' added sheet takes the next number.
''' </summary>
Public Class ExcelSheets
    Private ReadOnly List As New List(Of ExcelWorksheet)
    Private Made As Integer

    Public Sub New()
        For i As Integer = 1 To 3
            Add()
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As ExcelWorksheet
        Get
            ' A name that no sheet has gives Nothing here, whereas Excel raises an error.
            If TypeOf Index Is String Then Return List.Find(Function(s) s.Name = CStr(Index))
            Return List(CInt(Index) - 1)
        End Get
    End Property

    ''' <summary>
    ''' With neither Before nor After, the new sheet goes last here, whereas Excel puts it before
    ''' the active sheet.
    ''' </summary>
    Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing) As ExcelWorksheet
        Made += 1
        Dim sheet As New ExcelWorksheet With {.Name = "Sheet" & Made}
        If After IsNot Nothing Then
            List.Insert(List.IndexOf(After) + 1, sheet)
        ElseIf Before IsNot Nothing Then
            List.Insert(List.IndexOf(Before), sheet)
        Else
            List.Add(sheet)
        End If
        Return sheet
    End Function
End Class

Public Class ExcelWorksheet
    Public Property Name As String
    ''' <summary>
    ''' The cells that were used, by row and then column.
    ''' </summary>
    Friend ReadOnly Rows As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, ExcelRange))

    Default Public Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Object
        Get
            If Not Rows.ContainsKey(Row) Then Rows(Row) = New SortedDictionary(Of Integer, ExcelRange)
            If Not Rows(Row).ContainsKey(Column) Then Rows(Row)(Column) = New ExcelRange
            Return Rows(Row)(Column)
        End Get
        Set(ByVal value As Object)
            Cells(Row, Column).Value = value
        End Set
    End Property
End Class

Public Class ExcelRange
    Public Property Value As Object
    Public ReadOnly Property Font As New ExcelFont
End Class

Public Class ExcelFont
    Public Property Strikethrough As Boolean
End Class
