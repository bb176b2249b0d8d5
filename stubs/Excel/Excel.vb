' Stand-in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel): only the members MasterEmp calls. It keeps the cell values written and, once Excel is visible, writes the sheet to a text file.

Namespace Microsoft.Office.Interop.Excel

    ' CreateObject("Excel.Application") finds this class by its ProgId.
    <ProgId("Excel.Application")>
    Public Class Application
        Private mVisible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
        Public Property ActiveWorkbook As Workbook
        Public Property ActiveCell As Range
        Public Property Selection As Object

        Public Sub New()
            Workbooks.App = Me
        End Sub

        ' Once Excel is visible, the workbooks are written out and rewritten on each change.
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                For Each b As Workbook In Workbooks.List
                    b.Save()
                Next
            End Set
        End Property

        ' Range("A1") or Range("A3:G3"): the first cell of the address.
        Public ReadOnly Property Range(Cell1 As Object) As Microsoft.Office.Interop.Excel.Range
            Get
                Dim address As String = CStr(Cell1).Split(":"c)(0)
                Return New Range With {.Book = ActiveWorkbook, .Row = CInt(address.Substring(address.IndexOfAny("0123456789".ToCharArray()))), .Col = Microsoft.Office.Interop.Excel.Range.ColumnNumber(address)}
            End Get
        End Property

        Public ReadOnly Property Cells As Microsoft.Office.Interop.Excel.Range
            Get
                Return New Range With {.Book = ActiveWorkbook}
            End Get
        End Property

        Public ReadOnly Property Columns As Microsoft.Office.Interop.Excel.Range
            Get
                Return New Range With {.Book = ActiveWorkbook}
            End Get
        End Property
    End Class

    Public Class Workbooks
        Friend App As Application
        Friend List As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim b As New Workbook With {.App = App, .FileName = "Excel-" & Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt"}
            List.Add(b)
            App.ActiveWorkbook = b
            b.Save()
            Return b
        End Function
    End Class

    ' One sheet of values by row and column.
    Public Class Workbook
        Friend App As Application
        Friend FileName As String
        Friend Values As New Dictionary(Of String, String)
        Friend MaxRow, MaxCol As Integer

        Friend Sub SetValue(Row As Integer, Col As Integer, Value As Object)
            Values(Row & "," & Col) = Convert.ToString(Value)
            MaxRow = Math.Max(MaxRow, Row)
            MaxCol = Math.Max(MaxCol, Col)
            Save()
        End Sub

        ' Each sheet row is one line, its cells separated by tabs.
        Friend Sub Save()
            If App Is Nothing OrElse Not App.Visible Then Exit Sub
            Dim lines As New List(Of String)
            For r As Integer = 1 To MaxRow
                Dim row As New List(Of String)
                For c As Integer = 1 To MaxCol
                    row.Add(If(Values.ContainsKey(r & "," & c), Values(r & "," & c), ""))
                Next
                lines.Add(String.Join(vbTab, row).TrimEnd(CChar(vbTab)))
            Next
            Dim folder As String = Environment.GetEnvironmentVariable("MASTEREMP_OFFICE_OUT")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "OfficeOutput")
            Directory.CreateDirectory(folder)
            File.WriteAllLines(Path.Combine(folder, FileName), lines)
        End Sub
    End Class

    ' A cell (Row, Col) or, with Row 0, the sheet's cells or columns.
    Public Class Range
        Friend Book As Workbook
        Friend Row, Col As Integer
        Public ReadOnly Property Font As New Font
        Public Property ColumnWidth As Object

        Public Property FormulaR1C1 As Object
            Get
                Return Book.Values(Row & "," & Col)
            End Get
            Set(value As Object)
                Book.SetValue(Row, Col, value)
            End Set
        End Property

        ' Cells(row, "A") = value; Columns("A:G") gives this range back.
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex Is Nothing Then Return Me
                Return New Range With {.Book = Book, .Row = CInt(RowIndex), .Col = ColumnNumber(ColumnIndex)}
            End Get
            Set(value As Object)
                Book.SetValue(CInt(RowIndex), ColumnNumber(ColumnIndex), value)
            End Set
        End Property

        Public Sub [Select]()
            Book.App.ActiveCell = Me
            Book.App.Selection = Me
        End Sub

        ' "A" = 1 ... "Z" = 26, "AA" = 27; a number stays as it is.
        Friend Shared Function ColumnNumber(Column As Object) As Integer
            If Not TypeOf Column Is String Then Return CInt(Column)
            Dim n As Integer
            For Each ch As Char In CStr(Column).ToUpper()
                If ch < "A"c OrElse ch > "Z"c Then Exit For
                n = n * 26 + AscW(ch) - 64
            Next
            Return n
        End Function
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Name As Object
        Public Property Size As Object
        Public Property Shadow As Object
    End Class

End Namespace
