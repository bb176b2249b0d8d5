' Produces employee reports in two ways: by driving Word through m_wdApp, and by drawing pages
' with the print object cPrint. Company details come from the shared rsMyREc record, label texts
' from rsLanguage, and employee data from rsEmployee. rsEmployee must sit on an employee before
' the Select functions run, because each one filters its child table by that row's UserCounter. A
' Word heading routine creates the application and document that the section writers then type
' into, so it must run first. PrintHistory prints one page per call and keeps its place between
' calls in boolOut and the recordset cursors.
Imports System.IO
Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by PrintHistory when a page fills in the middle of an employee's job history. While it
    ''' is set, the next call skips both the employee query and the MoveNext on rsEmployee, so it
    ''' carries on with the same employee.
    ''' </summary>
    Dim boolOut As Boolean
    'declare recordsets
    Private rsBenefit As ADODB.Recordset
    ''' <summary>
    ''' Each of these is reopened by its Select function for the current employee, which closes any
    ''' earlier result first.
    ''' </summary>
    Private rsCourses As ADODB.Recordset
    Private rsSchool As ADODB.Recordset
    Private rsJobHistory As ADODB.Recordset

    ''' <summary>
    ''' Types the label, first name and surname wherever the Word selection currently sits, so the
    ''' caller must have placed the selection. Errors are skipped, so a missing Word instance leaves
    ''' the text out without raising.
    ''' </summary>
    Private Sub WriteHeadEmpWord()
        On Error Resume Next
        m_wdApp.Selection.TypeText(rsLanguage.Fields("JobbText").Value & " " & rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value)
    End Sub

    ''' <summary>
    ''' Starts a visible Word instance with a new landscape document and builds its page header. The
    ''' header holds the company name, address and zip/town right-aligned, a blank line, then the
    ''' department label, number and text, followed by a bordered 1×4 table of name, phone and
    ''' next-of-kin titles that repeats on each page. A second, empty bordered 1×4 table goes into
    ''' the body and is kept in oTable2. All errors are ignored, so a failing step leaves a gap
    ''' rather than stopping the routine.
    ''' </summary>
    Private Sub WriteHeadingWordNext()
        On Error Resume Next
        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            Dim newDoc As Microsoft.Office.Interop.Word.Document = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
            newDoc.PageSetup.Orientation = Microsoft.Office.Interop.Word.WdOrientation.wdOrientLandscape
            ' Text typed before this point would land in the body, so the header is entered first.
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
            .Selection.TypeText(rsMyREc.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value)
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            .Selection.TypeText(rsLanguage.Fields("Department").Value & "  " & rsDepartment.Fields("DepartmentNumber").Value & " - " & rsDepartment.Fields("DepartmentText").Value)
            .Selection.TypeParagraph()
            'Det skr‘ses i en Word- Tabellen
            'arbejd med tabellen
            Range = newDoc.Paragraphs.Add.Range
            ' Tables.Add receives the selection's range, which is still inside the header, so the
            ' table is placed in the header rather than at the paragraph just added to the body.
            oTable1 = Range.Tables.Add(.Selection.Range, 1, 4)
            oTable1.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable1.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            .ActiveWindow.Selection.Font.Size = 8
            oTable1.Cell(1, 1).Range.Text = rsLanguage.Fields("HeadName").Value
            oTable1.Cell(1, 2).Range.Text = rsLanguage.Fields("HeadPhone").Value
            oTable1.Cell(1, 3).Range.Text = rsLanguage.Fields("HeadNext1").Value
            oTable1.Cell(1, 4).Range.Text = rsLanguage.Fields("HeadNext2").Value
            'Name:  Phone: Next of kin: telephone no.:

            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekMainDocument
            'Det skr‘ses i en Word- Tabellen
            'arbejd med tabellen
            Range = newDoc.Paragraphs.Add.Range
            ' The selection is back in the main document by now, so this second table lands in the
            ' body.
            oTable2 = Range.Tables.Add(.Selection.Range, 1, 4)
            oTable2.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable2.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
        End With
    End Sub

    ''' <summary>
    ''' Reopens rsEmployee on the employee whose UserCounter equals the number typed in txtUser. For
    ''' "42" the query ends in = "42". Non-numeric text makes CLng throw, which the Catch turns into
    ''' False. A result of True only means the query opened, not that a row was found.
    ''' </summary>
    Private Function SelectEmployee() As Boolean
        Dim strFrom As String
        Dim strTo As String
        Dim lngID As Long
        Try
            ' ADO raises an error when Open is called on a recordset that is already open, so any
            ' earlier result is closed first.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            'Kræver at den aktuelle medarbejder er fundet.
            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)
            ' The connection argument is left out, so ADO uses the ActiveConnection the recordset
            ' already holds.
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Return True

        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the job history of the employee that rsEmployee is on, oldest PeriodFrom first, and
    ''' puts the cursor on the first row. A null or unconvertible UserCounter, or an error from Open
    ''' or MoveFirst, returns False, and PrintHistory then skips that employee.
    ''' </summary>
    Private Function SelectJobHistory() As Boolean
        Dim strFrom As String
        Dim strTo As String
        Dim lngID As Long
        Try
            If rsJobHistory.State <> ADODB.ObjectStateEnum.adStateClosed Then rsJobHistory.Close()
            strSql = "SELECT * FROM JobHistory WHERE CLng(UserCounter) ="
            'Kræver at den aktuelle medarbejder er fundet.
            strSql = strSql & Chr(34) & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & Chr(34)
            strSql = strSql & " ORDER BY PeriodFrom"
            rsJobHistory.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsJobHistory.MoveFirst()
            Return True

        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Follows the SelectJobHistory pattern for the Education table, ordered by SchoolDateFrom.
    ''' </summary>
    Private Function SelectSchool() As Boolean
        Try
            If rsSchool.State <> ADODB.ObjectStateEnum.adStateClosed Then rsSchool.Close()
            strSql = "SELECT * FROM Education WHERE CLng(UserCounter) ="
            'Kræver at den aktuelle medarbejder er fundet.
            strSql = strSql & Chr(34) & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & Chr(34)
            strSql = strSql & " ORDER BY SchoolDateFrom"
            rsSchool.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsSchool.MoveFirst()
            Return True

        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern for the Courses table, ordered by CourseDate.
    ''' </summary>
    Private Function SelectTraining() As Boolean
        Try
            If rsCourses.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCourses.Close()
            strSql = "SELECT * FROM Courses WHERE CLng(UserCounter) ="
            'Kræver at den aktuelle medarbejder er fundet.
            strSql = strSql & Chr(34) & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & Chr(34)
            strSql = strSql & " ORDER BY CourseDate"
            rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsCourses.MoveFirst()
            Return True

        Catch
            Err.Clear()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Follows the same pattern for the Benefits table, ordered by the Benefit column.
    ''' </summary>
    Private Function SelectBenefits() As Boolean
        Try
            If rsBenefit.State <> ADODB.ObjectStateEnum.adStateClosed Then rsBenefit.Close()
            strSql = "SELECT * FROM Benefits WHERE CLng(UserCounter) ="
            'Kræver at den aktuelle medarbejder er fundet.
            strSql = strSql & Chr(34) & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & Chr(34)
            strSql = strSql & " ORDER BY Benefit"
            rsBenefit.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsBenefit.MoveFirst()
            Return True

        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes one employee's Word report with a fixed section order: name heading, then the
    ''' employee, benefits, course, education and history sections. Each writer types at the current
    ''' selection, so the call order is the output order. Under On Error Resume Next, an error a
    ''' section does not handle itself stops only that section, and the next call still runs.
    ''' </summary>
    Private Sub WriteSingleAllWord()
        On Error Resume Next
        Call WriteHeadEmpWord()
        Call WriteEmployeeWord()
        Call WriteBenefitsWord()
        Call WriteCourseWord()
        Call WriteEducationWord()
        Call WriteHistoryWord()
    End Sub

    ''' <summary>
    ''' Prints one page of the job-history listing and is meant to be called once per page. Every
    ''' call repeats the company block, title and column headings, then prints rows for as many
    ''' employees as fit, reopening rsJobHistory for each one. Columns start at x 30, 250, 350, 450,
    ''' 700, 900 and 1000. Each row's last column passes False and the others pass True. Because
    ''' errors are skipped, a null field such as Pay leaves that cell empty instead of stopping the
    ''' page.
    ''' </summary>
    Private Sub PrintHistory()
        Dim lngCharCount As Long
        Dim curLngCnt As Long
        Dim strString As String
        Dim strTemp() As String
        Dim strSpace() As String
        Dim I As Long
        Dim lngX As Long
        Dim lngTemp As Long
        Dim strSql As String
        Dim strSave As String
        Dim dblTot As Double
        Dim strFileName As String
        Dim dblDate As Double
        Dim dblWorkCount As Double
        Dim strUser As String
        Dim lngId As Long
        Dim lngPreID As Long
        On Error Resume Next
        With cPrint
            ' The logo is drawn only when the company record holds a picture, and its bytes are
            ' wrapped in a MemoryStream for Image.FromStream.
            If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                .pPrintPicture(Image.FromStream(memStream), 30, 10, 50, 50, False, True)

            End If
            .pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
            ' The second and third address lines are optional and are skipped when null, so the
            ' block moves up instead of leaving blank lines.
            If Not IsDBNull(rsMyREc.Fields("Adress2").Value) Then
                .pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
            End If
            If Not IsDBNull(rsMyREc.Fields("Adress3").Value) Then
                .pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
            End If
            .pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
            .FontBold = True
            .pPrint(rsLanguage.Fields("HeadHistory").Value, 30, False)
            .FontBold = False
            .FontSize = 10
            .pPrint("", -1, False)
            .pPrint(rsLanguage.Fields("PhoneName").Value, 30, True)
            .pPrint(rsLanguage.Fields("Grid7Coln1").Value, 250, True)
            .pPrint(rsLanguage.Fields("Grid7Coln2").Value, 350, True)
            .pPrint(rsLanguage.Fields("Grid7Coln3").Value, 450, True)
            .pPrint(rsLanguage.Fields("Grid7Coln4").Value, 700, True)
            .pPrint(rsLanguage.Fields("Grid7Coln5").Value, 900, True)
            .pPrint(rsLanguage.Fields("Grid7Coln6").Value, 1000, False)
            .pLine(30, .PageWidth - 30, 1, True)
            .FontBold = False
            .pPrint("", -1, False)
            ' boolOut set by the last page means this employee's history goes on from the next row.
            While rsEmployee.EOF = False
                ' When boolOut is set, the query is not rerun, because reopening would restart the
                ' employee's rows from the first one; the cursor stays where the last page left
                ' it.
                If boolOut OrElse SelectJobHistory() = True Then
                    boolOut = False
                    While rsJobHistory.EOF = False
                        ' inner the table is read if any else next
                        .pPrint(rsJobHistory.Fields("UserName").Value, 30, True)
                        .pPrint(Format(rsJobHistory.Fields("PeriodFrom").Value, m_strDateFormat), 250, True)
                        .pPrint(Format(rsJobHistory.Fields("PeriodTo").Value, m_strDateFormat), 350, True)
                        .pPrint(rsJobHistory.Fields("Company").Value & "", 450, True)
                        .pPrint(rsJobHistory.Fields("Position").Value & "", 700, True)
                        .pPrint(CStr(CLng(rsJobHistory.Fields("Pay").Value)), 900, True)
                        .pPrint(rsJobHistory.Fields("Period").Value & "", 1000, False)
                        ' On a page break the printed row is not passed yet; the HasMorePages step
                        ' below advances past it. For example, with five rows and a page that
                        ' fills after row three, the cursor moves to row four and the next call
                        ' starts there.
                        If .pEndOfPage(0) Then
                            .pFooter("")
                            .pNewPage()
                            boolOut = True
                            Exit While
                        Else
                            rsJobHistory.MoveNext()
                        End If
                    End While
                End If
                If boolOut Then
                    ' The flag stays set, so the next call goes on with this employee's rows.
                    Exit While
                End If
                ' Reached only when all of the employee's rows fit on the page, or when the
                ' employee's query failed.
                rsEmployee.MoveNext()
            End While
            ' After a page break the method returns here without a footer, pEndDoc or rewinding
            ' rsEmployee, so both cursors keep their positions for the next call.
            If .HasMorePages Then
                rsJobHistory.MoveNext()
                Exit Sub
            End If
            ' Once every employee is printed, the last page is closed, the document finished and
            ' rsEmployee rewound to its first row.
            .pFooter("")
            .pEndDoc()
        End With
        rsEmployee.MoveFirst()
    End Sub

    ''' <summary>
    ''' Starts a visible Word instance with a new document kept in Doc. It fills the page header
    ''' with the company logo, if any, and the right-aligned company name and address, and writes
    ''' the fixed text "Side: " in the footer. It ends with the selection in the main document,
    ''' where later section routines type.
    ''' </summary>
    Private Sub WriteHeadingWord()
        On Error Resume Next
        Dim StartRow As Integer
        Dim NoOfRow As Integer
        Dim NoOfCol As Integer
        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True

            ' Doc is the document the section routines add their tables to.
            Doc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageHeader
            ' Word receives the logo through the clipboard. The image is shown in Picture1 and
            ' passed to StretchSourcePictureFromPicture, then Picture1's image is copied to the
            ' clipboard and pasted at the header selection. This replaces whatever the user had on
            ' the clipboard.
            If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                Call StretchSourcePictureFromPicture(curPicture, Me.Picture1)
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Me.Picture1.Image)
                .Selection.Paste()
            Else
                ' Without a logo, Picture1 is cleared so an earlier image is not left showing.
                Me.Picture1.Image = Nothing
            End If
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
            .Selection.TypeText(rsMyREc.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value)
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageFooter
            .Selection.TypeText("Side: ")
            ' Later typing must go into the body rather than the footer, so the view is switched
            ' back to the main document.
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekMainDocument
        End With
    End Sub

    ''' <summary>
    ''' Works like WriteHeadingWord, but the header uses 10-point text and ends with the current
    ''' employee's full name in bold, left-aligned, so the name repeats on each page. The new
    ''' document is held only in the local newDoc, not in Doc.
    ''' </summary>
    Private Sub WriteHeadEmployeeWord()
        On Error Resume Next

        Dim StartRow As Integer
        Dim NoOfRow As Integer
        Dim NoOfCol As Integer
        m_wdApp = CreateObject("word.application")

        With m_wdApp
            .Application.Visible = True
            Dim newDoc As Microsoft.Office.Interop.Word.Document
            newDoc = New Microsoft.Office.Interop.Word.DocumentClass
            newDoc = .Documents.Add()
            .ActiveWindow.ActivePane.View.Type = Microsoft.Office.Interop.Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageHeader
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphRight
            If Not IsDBNull(rsMyREc.Fields("Picture").Value) Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                curPicture = New Bitmap(Image.FromStream(memStream))
                Picture1.Image = curPicture
                Call StretchSourcePictureFromPicture(curPicture, Me.Picture1)
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Me.Picture1.Image)
                .Selection.Paste()
            Else
                Me.Picture1.Image = Nothing
            End If
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Size = 10
            .Selection.TypeText(rsMyREc.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value)
            .Selection.TypeParagraph()
            .Selection.ParagraphFormat.Alignment = Microsoft.Office.Interop.Word.WdParagraphAlignment.wdAlignParagraphLeft
            .ActiveWindow.Selection.Font.Bold = True
            .Selection.TypeText(rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value)
            .ActiveWindow.Selection.Font.Bold = False
            .Selection.TypeParagraph()
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekCurrentPageFooter
            .Selection.TypeText("Side: ")
            .ActiveWindow.ActivePane.View.SeekView = Microsoft.Office.Interop.Word.WdSeekView.wdSeekMainDocument
        End With
    End Sub
End Class
