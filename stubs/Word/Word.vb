' Stand-in for Microsoft Word's interop assembly (Microsoft.Office.Interop.Word): only the members MasterEmp calls. It keeps the text and table cells written and, once Word is visible, writes them to a text file.

Namespace Microsoft.Office.Interop.Word

    Public Enum WdViewType
        wdPrintView = 3
    End Enum

    Public Enum WdSeekView
        wdSeekMainDocument = 0
        wdSeekCurrentPageHeader = 9
        wdSeekCurrentPageFooter = 10
    End Enum

    Public Enum WdOrientation
        wdOrientPortrait = 0
        wdOrientLandscape = 1
    End Enum

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
        wdAlignParagraphRight = 2
    End Enum

    Public Enum WdLineStyle
        wdLineStyleNone = 0
        wdLineStyleSingle = 1
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
    End Enum

    ' CreateObject("word.application") finds this class by its ProgId.
    <ProgId("Word.Application")>
    Public Class Application
        Private mVisible As Boolean
        Public ReadOnly Property Documents As New Documents
        Public Property ActiveDocument As Document
        Public Property Caption As String

        Public Sub New()
            Documents.App = Me
        End Sub

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        ' Once Word is visible, every document is written out and rewritten on each change.
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                For Each d As Document In Documents.List
                    d.Save()
                Next
            End Set
        End Property

        Public ReadOnly Property ActiveWindow As Window
            Get
                Return New Window With {.Doc = ActiveDocument}
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                Return New Selection With {.Doc = ActiveDocument}
            End Get
        End Property

        ' Not a member of Word; frmUpcomingCourses calls .Application.Text("Future Courses"). Does nothing.
        Public Sub Text(Caption As String)
        End Sub
    End Class

    Public Class Documents
        Friend App As Application
        Friend List As New List(Of Document)

        Public Function Add() As Document
            Dim d As New Document With {.App = App, .FileName = "Word-" & Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt"}
            List.Add(d)
            App.ActiveDocument = d
            d.Save()
            Return d
        End Function
    End Class

    ' A document holds three stories (header, main text, footer); each is a list of paragraphs
    ' (StringBuilder) and tables, the last item being the paragraph the selection types into.
    Public Class Document
        Friend App As Application
        Friend FileName As String
        Friend Header As New List(Of Object) From {New StringBuilder}
        Friend Main As New List(Of Object) From {New StringBuilder}
        Friend Footer As New List(Of Object) From {New StringBuilder}
        Friend Story As List(Of Object) = Main
        Friend SeekView As WdSeekView
        Public ReadOnly Property Paragraphs As New Paragraphs
        Public ReadOnly Property PageSetup As New PageSetup

        ' Header, main text and footer as lines (a story's last paragraph only if it has text); a
        ' table row is one line, its cells separated by tabs.
        Friend Sub Save()
            If App Is Nothing OrElse Not App.Visible Then Exit Sub
            Dim lines As New List(Of String)
            For Each part As List(Of Object) In {Header, Main, Footer}
                For i As Integer = 0 To part.Count - 1
                    If TypeOf part(i) Is Table Then
                        lines.AddRange(DirectCast(part(i), Table).Lines())
                    ElseIf i < part.Count - 1 OrElse part(i).ToString() <> "" Then
                        lines.Add(part(i).ToString())
                    End If
                Next
            Next
            Dim folder As String = Environment.GetEnvironmentVariable("MASTEREMP_OFFICE_OUT")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "OfficeOutput")
            Directory.CreateDirectory(folder)
            File.WriteAllLines(Path.Combine(folder, FileName), lines)
        End Sub
    End Class

    Public Class DocumentClass
        Inherits Document
    End Class

    Public Class PageSetup
        Public Property Orientation As WdOrientation
        Public Property DifferentFirstPageHeaderFooter As Integer
    End Class

    Public Class Window
        Friend Doc As Document

        Public ReadOnly Property ActivePane As Pane
            Get
                Return New Pane With {.Doc = Doc}
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                Return New Selection With {.Doc = Doc}
            End Get
        End Property
    End Class

    Public Class Pane
        Friend Doc As Document

        Public ReadOnly Property View As View
            Get
                Return New View With {.Doc = Doc}
            End Get
        End Property
    End Class

    Public Class View
        Friend Doc As Document
        Public Property Type As WdViewType

        ' Moves the selection into the page header, the page footer or the main text.
        Public Property SeekView As WdSeekView
            Get
                Return Doc.SeekView
            End Get
            Set(value As WdSeekView)
                Doc.SeekView = value
                Select Case value
                    Case WdSeekView.wdSeekCurrentPageHeader : Doc.Story = Doc.Header
                    Case WdSeekView.wdSeekCurrentPageFooter : Doc.Story = Doc.Footer
                    Case Else : Doc.Story = Doc.Main
                End Select
            End Set
        End Property
    End Class

    Public Class Selection
        Friend Doc As Document
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property ParagraphFormat As New ParagraphFormat

        Public ReadOnly Property Range As Range
            Get
                Return New Range With {.Doc = Doc, .Story = Doc.Story}
            End Get
        End Property

        Public ReadOnly Property HeaderFooter As HeaderFooter
            Get
                Return New HeaderFooter With {.IsHeader = Doc.Story Is Doc.Header}
            End Get
        End Property

        Public Sub TypeText(Text As String)
            DirectCast(Doc.Story(Doc.Story.Count - 1), StringBuilder).Append(Text)
            Doc.Save()
        End Sub

        Public Sub TypeParagraph()
            Doc.Story.Add(New StringBuilder)
            Doc.Save()
        End Sub

        ' Formatting, pictures and moving the selection are not kept.
        Public Sub Paste()
        End Sub

        Public Sub SetRange(Start As Integer, [End] As Integer)
        End Sub

        Public Sub Collapse(Optional Direction As Object = Nothing)
        End Sub

        Public Sub MoveDown()
        End Sub

        Public Sub InsertBreak()
        End Sub
    End Class

    Public Class Font
        Public Property Size As Single
        Public Property Bold As Integer
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As WdParagraphAlignment
    End Class

    Public Class HeaderFooter
        Public Property IsHeader As Boolean
    End Class

    Public Class Paragraphs
        Public Function Add() As Paragraph
            Return New Paragraph
        End Function
    End Class

    Public Class Paragraph
        Public ReadOnly Property Range As New Range
    End Class

    ' A place in a story (Selection.Range, where Tables.Add puts a table) or a table cell.
    Public Class Range
        Friend Doc As Document
        Friend Story As List(Of Object)
        Friend Table As Table
        Friend Row, Col As Integer
        Public ReadOnly Property Tables As New Tables
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property [End] As Integer

        Public Property Text As String
            Get
                Return Table.Cells(Row, Col)
            End Get
            Set(value As String)
                Table.Cells(Row, Col) = value
                Table.Doc.Save()
            End Set
        End Property
    End Class

    Public Class Tables
        ' The table goes where the selection is; text typed afterwards follows it.
        Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer) As Table
            If NumRows < 1 OrElse NumColumns < 1 Then Throw New COMException("Value out of range")
            Dim t As New Table With {.Doc = Range.Doc, .Cells = New String(NumRows - 1, NumColumns - 1) {}}
            Dim s As List(Of Object) = Range.Story
            If s(s.Count - 1).ToString() = "" Then
                s.Insert(s.Count - 1, t)
            Else
                s.Add(t)
                s.Add(New StringBuilder)
            End If
            Range.Doc.Save()
            Return t
        End Function
    End Class

    Public Class Table
        Friend Doc As Document
        Friend Cells(,) As String
        Public ReadOnly Property Borders As New Borders
        Public ReadOnly Property Range As New Range

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            If Row < 1 OrElse Row > Cells.GetLength(0) OrElse Column < 1 OrElse Column > Cells.GetLength(1) Then
                Throw New COMException("The requested member of the collection does not exist.")
            End If
            Return New Cell With {.Range = New Range With {.Table = Me, .Row = Row - 1, .Col = Column - 1}}
        End Function

        Friend Function Lines() As List(Of String)
            Dim result As New List(Of String)
            For r As Integer = 0 To Cells.GetLength(0) - 1
                Dim row As New List(Of String)
                For c As Integer = 0 To Cells.GetLength(1) - 1
                    Dim text As String = Cells(r, c) & ""
                    For Each lineBreak As String In {vbCrLf, vbCr, vbLf, Chr(11)}
                        text = text.Replace(lineBreak, " ")
                    Next
                    row.Add(text)
                Next
                result.Add(String.Join(vbTab, row))
            Next
            Return result
        End Function
    End Class

    Public Class Cell
        Public Property Range As Range
    End Class

    Public Class Borders
        Public Property OutsideLineStyle As WdLineStyle
        Public Property InsideLineStyle As WdLineStyle
    End Class

End Namespace
