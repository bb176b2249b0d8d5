' Writes an employee report into Word through m_wdApp, reading ADO recordsets for the data and
' rsLanguage or rsLanguage2 for the label text. WriteAllWord opens the employee set chosen on the
' form and then writes one of two things: a short contact listing, or a full report for each
' employee made of heading, details, section tables and a page break. Each section writer calls
' its Select function, types a bold heading and builds a bordered table sized from its recordset.
' It then fills the table and moves the selection below it. The writers share intLine, Range, Doc
' and the current selection, so they must run one after another.
Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In WriteAllWord, when this is checked the form writes the contact listing instead of the
    ''' full report.
    ''' </summary>
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Hold the tables last built by WriteHistoryWord (oTable3) and WriteCourseWord (oTable4); each
    ''' call replaces the reference.
    ''' </summary>
    Dim oTable3 As Microsoft.Office.Interop.Word.Table
    Dim oTable4 As Microsoft.Office.Interop.Word.Table

    ''' <summary>
    ''' Adds the training-courses section for the current employee as a six-column table.
    ''' </summary>
    Private Sub WriteCourseWord()

        On Error Resume Next
        ' When SelectTraining returns False, nothing is written, not even the heading.
        If SelectTraining() = False Then Exit Sub

        With m_wdApp

            .Selection.TypeParagraph()

            .ActiveWindow.Selection.Font.Bold = True
            .Selection.TypeText(rsLanguage!HeadCourse)
            .ActiveWindow.Selection.Font.Bold = False
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()

            ' Visiting the last record before the first makes sure RecordCount covers every row,
            ' because it sizes the table.
            rsCourses.MoveLast()
            rsCourses.MoveFirst()

            Range = Doc.Paragraphs.Add.Range
            ' Rows are header plus records plus one: with 3 courses the table has 5 rows, rows 2
            ' to 4 are filled and row 5 stays empty. The table goes at the selection, not at the
            ' paragraph just added.
            oTable4 = Range.Tables.Add(m_wdApp.Selection.Range, rsCourses.RecordCount + 2, 6)
            oTable4.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable4.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle

            ' The size applies to the selection, which now sits in the new table.
            .ActiveWindow.Selection.Font.Size = 8

            oTable4.Cell(1, 1).Range.Text = rsLanguage!Grid6Coln03
            oTable4.Cell(1, 2).Range.Text = rsLanguage!Grid6Coln04
            oTable4.Cell(1, 3).Range.Text = rsLanguage!Grid6Coln05
            oTable4.Cell(1, 4).Range.Text = rsLanguage!Grid6Coln06
            oTable4.Cell(1, 5).Range.Text = rsLanguage!Grid6Coln07
            oTable4.Cell(1, 6).Range.Text = rsLanguage!Grid6Coln08

            ' Starting at 1 means the increment puts the first record on row 2, under the headers.
            intLine = 1
            rsCourses.MoveFirst()

            While Not rsCourses.EOF
                intLine = intLine + 1
                oTable4.Cell(intLine, 1).Range.Text = Format(rsCourses!CourseDate, m_strDateFormat)
                oTable4.Cell(intLine, 2).Range.Text = rsCourses!CourseText & ""
                ' CInt rounds half to even, so 2.5 hours shows as 2 and 3.5 as 4. A Null in these
                ' fields raises an error that On Error Resume Next passes over, leaving the cell
                ' blank.
                oTable4.Cell(intLine, 3).Range.Text = CInt(rsCourses!CourseDuration)
                oTable4.Cell(intLine, 4).Range.Text = CInt(rsCourses!CourseCost)
                oTable4.Cell(intLine, 5).Range.Text = CInt(rsCourses!CourseExpense)
                oTable4.Cell(intLine, 6).Range.Text = CStr(rsCourses!CourseNotes) & ""
                rsCourses.MoveNext()
            End While

            ' Placing the cursor one past the table end and moving down keeps the next typed text
            ' below the table rather than inside its last cell.
            .Selection.SetRange(oTable4.Range.End + 1, oTable4.Range.End + 1)
            .Selection.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()

            .Selection.TypeParagraph()

        End With

    End Sub

    ''' <summary>
    ''' Adds the benefits section as a six-column table, built the same way as the courses table.
    ''' </summary>
    Private Sub WriteBenefitsWord()

        On Error Resume Next
        ' If the employee has no benefits the whole section is left out, heading included.
        If SelectBenefits() = False Then Exit Sub
        With m_wdApp

            .Selection.TypeParagraph()

            .ActiveWindow.Selection.Font.Bold = True
            .Selection.TypeText(rsLanguage!HeadBenefits)
            .ActiveWindow.Selection.Font.Bold = False
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()

            rsBenefit.MoveLast()
            rsBenefit.MoveFirst()

            Range = Doc.Paragraphs.Add.Range
            ' Sized like the courses table: header row, one row per benefit and one empty row at
            ' the end.
            oTable2 = Range.Tables.Add(m_wdApp.Selection.Range, rsBenefit.RecordCount + 2, 6)
            oTable2.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable2.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle

            .ActiveWindow.Selection.Font.Size = 8

            oTable2.Cell(1, 1).Range.Text = rsLanguage!Grid4Coln1
            oTable2.Cell(1, 2).Range.Text = rsLanguage!Grid4Coln2
            oTable2.Cell(1, 3).Range.Text = rsLanguage!Grid4Coln3
            oTable2.Cell(1, 4).Range.Text = rsLanguage!Grid4Coln4
            oTable2.Cell(1, 5).Range.Text = rsLanguage!Grid4Coln5
            oTable2.Cell(1, 6).Range.Text = rsLanguage!Grid4Coln6

            intLine = 1

            rsBenefit.MoveFirst()

            While Not rsBenefit.EOF
                intLine = intLine + 1
                ' Appending an empty string turns a Null field into empty text before it reaches
                ' the cell.
                oTable2.Cell(intLine, 1).Range.Text = rsBenefit!Benefit & _
                ""
                oTable2.Cell(intLine, 2).Range.Text = _
   Format(rsBenefit!StartDate, m_strDateFormat)
                oTable2.Cell(intLine, 3).Range.Text = _
     Format(rsBenefit!EndDate, m_strDateFormat)
                oTable2.Cell(intLine, 4).Range.Text = _
   CInt(rsBenefit!Number)
                ' CLng drops the fraction with banker's rounding, so an annual value of 1234.5
                ' prints as 1234.
                oTable2.Cell(intLine, 5).Range.Text = _
   CLng(rsBenefit!AnualValue)
                oTable2.Cell(intLine, 6).Range.Text = _
  rsBenefit!Notes & ""
                rsBenefit.MoveNext()
            End While
            ' Moves the selection past the table so the following section starts below it.
            .Selection.SetRange(oTable2.Range.End + 1, oTable2.Range.End + 1)
            .Selection.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With

    End Sub

    ''' <summary>
    ''' Picks the employees to print and writes either the contact listing or the full per-employee
    ''' report.
    ''' </summary>
    Private Sub WriteAllWord()

        On Error Resume Next
        If Me.RadioButton9.Checked = True Then
            ' RadioButton2 limits output to one department; an empty department box beeps, returns
            ' focus and writes nothing.
            If Me.RadioButton2.Checked = True Then
                ' just one department
                If Len(cboDepartment.Text) = 0 Then
                    Beep()
                    cboDepartment.Focus()
                    Exit Sub
                End If

                If rsEmployee.State Then rsEmployee.Close()
                ' The department number comes from lstDepartment.SelectedItem, while the emptiness
                ' check reads cboDepartment.Text. Only employees whose LeftCompany is false are
                ' returned, sorted by first name, then surname.
                strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
                strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)
                strSql = strSql & " " & "AND CBool(LeftCompany) = False"
                strSql = strSql & " " & "ORDER BY FirstName, SurName"

                rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            Else
                If rsEmployee.State Then rsEmployee.Close()
                ' Without a department filter, every employee still with the company is listed in
                ' the same order.
                strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
                strSql = strSql & " " & "ORDER BY FirstName, SurName"
                rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            End If

            ' The listing gets its own heading, written before the first employee.
            WriteHeadingWordNext()


            With rsEmployee
                .MoveLast()
                .MoveFirst()
                While Not .EOF
                    'main info
                    m_wdApp.Selection.TypeText(!FirstName & " " & !SurName)
                    m_wdApp.Selection.TypeParagraph()
                    ' Format with an empty pattern turns Null phone numbers into empty text, and
                    ' the CR/LF pairs break lines inside one typed block.
                    m_wdApp.Selection.TypeText(rsLanguage2!Label21 & " " & Format(!PrivatePhoneNo, "") & Chr(13) & Chr(10) & rsLanguage2!Label55 & " " & Format(!MobilePhoneNo, ""))
                    m_wdApp.Selection.TypeParagraph()
                    m_wdApp.Selection.TypeText(rsLanguage2!Frame5 & ":  " & Format(!Kin1Name, "") & Chr(13) & Chr(10) & rsLanguage2!Label31 & " " & Format(!Kin1HomePhone, "") & Chr(13) & Chr(10) & rsLanguage2!Label32 & " " & Format(!Kin1WorkPhone, ""))
                    m_wdApp.Selection.TypeParagraph()
                    m_wdApp.Selection.TypeText(rsLanguage2!Frame6 & ":  " & Format(!Kin2Name, "") & Chr(13) & Chr(10) & rsLanguage2!Label31 & " " & Format(!Kin2HomePhone, "") & Chr(13) & Chr(10) & rsLanguage2!Label32 & " " & Format(!Kin2WorkPhone, ""))
                    m_wdApp.Selection.TypeParagraph()
                    ' The second paragraph leaves a blank line between employees.
                    m_wdApp.Selection.TypeParagraph()
                    .MoveNext()
                End While
            End With
        Else
            ' The department choice and the query are the same as in the listing branch.
            If Me.RadioButton2.Checked = True Then
                ' just one department
                If Len(cboDepartment.Text) = 0 Then
                    Beep()
                    cboDepartment.Focus()
                    Exit Sub
                End If

                If rsEmployee.State Then rsEmployee.Close()
                strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
                strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)
                strSql = strSql & " " & "AND CBool(LeftCompany) = False"
                strSql = strSql & " " & "ORDER BY FirstName, SurName"
                rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            Else
                If rsEmployee.State Then rsEmployee.Close()
                strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
                strSql = strSql & " " & "ORDER BY FirstName, SurName"
                rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            End If
            ' The report heading goes in once, before the loop over employees.
            WriteHeadingWord()
            With rsEmployee
                ' The loop relies on Open leaving the cursor on the first record, since this
                ' branch does not call MoveFirst.
                While Not .EOF
                    ' LeftCompany is tested again even though the query already excludes those
                    ' rows.
                    If Not CBool(!LeftCompany) Then
                        ' The sections follow this fixed order; a section whose Select function
                        ' finds no data is skipped.
                        WriteHeadEmpWord()
                        WriteEmployeeWord()
                        WriteBenefitsWord()
                        WriteCourseWord()
                        WriteEducationWord()
                        WriteHistoryWord()
                        ' InsertBreak with no argument inserts a page break, so each employee
                        ' starts on a new page.
                        m_wdApp.Selection.InsertBreak()
                    End If

                    .MoveNext()
                End While
            End With

        End If

    End Sub
    ''' <summary>
    ''' Adds the job-history section as a seven-column table, one row per earlier position.
    ''' </summary>
    Private Sub WriteHistoryWord()


        On Error Resume Next
        If SelectJobHistory() = False Then Exit Sub

        With m_wdApp
            .Selection.TypeParagraph()
            .ActiveWindow.Selection.Font.Bold = True
            .Selection.TypeText(rsLanguage!HeadHistory)
            .ActiveWindow.Selection.Font.Bold = False
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            rsJobHistory.MoveLast()
            rsJobHistory.MoveFirst()

            ' Unlike the other writers, this one resets intLine before building the table; the
            ' first record still lands on row 2.
            intLine = 1
            Range = Doc.Paragraphs.Add.Range
            oTable3 = Range.Tables.Add(m_wdApp.Selection.Range, _
            rsJobHistory.RecordCount + 2, 7)
            oTable3.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable3.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle

            .ActiveWindow.Selection.Font.Size = 8

            oTable3.Cell(1, 1).Range.Text = rsLanguage!Grid7Coln1
            oTable3.Cell(1, 2).Range.Text = rsLanguage!Grid7Coln2
            oTable3.Cell(1, 3).Range.Text = rsLanguage!Grid7Coln3
            oTable3.Cell(1, 4).Range.Text = rsLanguage!Grid7Coln4
            oTable3.Cell(1, 5).Range.Text = rsLanguage!Grid7Coln5
            oTable3.Cell(1, 6).Range.Text = rsLanguage!Grid7Coln6
            oTable3.Cell(1, 7).Range.Text = rsLanguage!Grid7Coln7
            rsJobHistory.MoveFirst()

            While Not rsJobHistory.EOF
                intLine = intLine + 1
                oTable3.Cell(intLine, 1).Range.Text = _
                                    Format(rsJobHistory!PeriodFrom, m_strDateFormat)
                oTable3.Cell(intLine, 2).Range.Text = _
         Format(rsJobHistory!PeriodTo, m_strDateFormat)
                oTable3.Cell(intLine, 3).Range.Text = _
                                    rsJobHistory!Company
                oTable3.Cell(intLine, 4).Range.Text = _
                 CStr(rsJobHistory!Position) & ""
                oTable3.Cell(intLine, 5).Range.Text = _
                                            CLng(rsJobHistory!Pay)
                oTable3.Cell(intLine, 6).Range.Text = _
           rsJobHistory!Period & ""
                oTable3.Cell(intLine, 7).Range.Text = _
         rsJobHistory!Notes & ""
                rsJobHistory.MoveNext()
            End While
            ' Moving past the table end leaves the cursor where WriteAllWord inserts the page
            ' break.
            .Selection.SetRange(oTable3.Range.End + 1, oTable3.Range.End + 1)
            .Selection.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With
    End Sub
End Class
