' Builds employee reports in two forms: a schooling table written into a Word document through
' m_wdApp, and paged printouts of schooling, courses and benefits drawn through cPrint. SelectAll
' opens rsEmployee with the active employees, and the three print routines walk that recordset.
' For each employee they fill a detail recordset with SelectSchool, SelectTraining or
' SelectBenefits and print one line per detail row. The print routines print one page per call.
' They rely on boolOut and on the positions of rsEmployee and the detail recordsets lasting from
' one call to the next, so that each new page picks up where the last one stopped.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmPrintEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Word table holding the schooling rows. It is kept at class level, and each call to
    ''' WriteEducationWord replaces it.
    ''' </summary>
    Dim oTable5 As Microsoft.Office.Interop.Word.Table

    ''' <summary>
    ''' Writes a bold heading, then a bordered table: a header row, one row per school of the
    ''' current selection, and an empty row at the end. The cursor is then left below the table so
    ''' that later text follows it.
    ''' </summary>
    Private Sub WriteEducationWord()
        ' Any Word or recordset call that fails is skipped, and the method carries on with the
        ' next line.
        On Error Resume Next
        ' If SelectSchool returns False, nothing is written, not even the heading.
        If SelectSchool() = False Then
            Exit Sub
        End If

        With m_wdApp
            .Selection.TypeParagraph()
            ' In Word automation -1 means True, so only the heading text is bold. Bold is switched
            ' off again with 0 right after it.
            .ActiveWindow.Selection.Font.Bold = -1
            .Selection.TypeText(rsLanguage.Fields("HeadEducation").Value)
            .ActiveWindow.Selection.Font.Bold = 0
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            rsSchool.MoveLast()
            rsSchool.MoveFirst()
            Range = Doc.Paragraphs.Add.Range
            ' The table is sized RecordCount + 2 rows by 4 columns. For example, with 3 schools it
            ' gets 5 rows: row 1 for the header, rows 2 to 4 for the schools, and row 5 left
            ' empty.
            oTable5 = Range.Tables.Add(.Selection.Range, (rsSchool.RecordCount + 2), 4)
            oTable5.Borders.OutsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            oTable5.Borders.InsideLineStyle = Microsoft.Office.Interop.Word.WdLineStyle.wdLineStyleSingle
            .ActiveWindow.Selection.Font.Size = 8
            oTable5.Cell(1, 1).Range.Text = rsLanguage.Fields("Grid8Coln1").Value
            oTable5.Cell(1, 2).Range.Text = rsLanguage.Fields("Grid8Coln2").Value
            oTable5.Cell(1, 3).Range.Text = rsLanguage.Fields("Grid8Coln3").Value
            oTable5.Cell(1, 4).Range.Text = rsLanguage.Fields("Grid8Coln4").Value
            ' intLine starts on the header row and is raised before each write, so the first
            ' school lands in row 2.
            intLine = 1
            rsSchool.MoveFirst()
            Do While rsSchool.EOF = False
                intLine = intLine + 1
                oTable5.Cell(intLine, 1).Range.Text = VB.Format(rsSchool.Fields("SchoolDateFrom").Value, m_strDateFormat)
                oTable5.Cell(intLine, 2).Range.Text = VB.Format(rsSchool.Fields("SchoolDateTo").Value, m_strDateFormat)
                ' Appending an empty string turns a Null name or note into empty text before it is
                ' assigned to the cell.
                oTable5.Cell(intLine, 3).Range.Text = rsSchool.Fields("SchoolName").Value & ""
                oTable5.Cell(intLine, 4).Range.Text = rsSchool.Fields("SchoolNote").Value & ""
                rsSchool.MoveNext()
            Loop
            ' Moves the selection to just past the table's end, collapses it, steps down and adds
            ' a paragraph. Without this, later typing would land inside the last cell.
            .Selection.SetRange(oTable5.Range.End + 1, oTable5.Range.End + 1)
            .Selection.Collapse(Microsoft.Office.Interop.Word.WdCollapseDirection.wdCollapseEnd)
            .Selection.MoveDown()
            .Selection.TypeParagraph()
        End With

    End Sub

    ''' <summary>
    ''' Prints one page of the schooling report for all employees. It starts with the company logo
    ''' and address, then the heading, a header row and a rule, then one line per school row with
    ''' the employee name first and the grade last.
    ''' </summary>
    Private Sub PrintEducation()
        On Error Resume Next
        With cPrint
            ' The logo is printed only when a picture is stored. Its bytes are wrapped in a
            ' MemoryStream so an Image can be built from them at 30,10 with size 50 by 50.
            If IsDBNull(rsMyREc.Fields("Picture").Value) = False Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                .pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50, False, True)
            End If
            ' Each address line is right-aligned to PageWidth - 30, the same margin that the rule
            ' below keeps on the right. Adress2 and Adress3 are skipped when they are Null.
            .pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
            If IsDBNull(rsMyREc.Fields("Adress2").Value) = False Then .pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
            If IsDBNull(rsMyREc.Fields("Adress3").Value) = False Then .pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)

            .FontBold = True
            .pPrint(rsLanguage.Fields("HeadEducation").Value, 30, False)
            ' Bold stays on through the column header row and is turned off at the rule, so only
            ' the heading and the column titles are bold.
            .FontSize = 10
            .pPrint("", -1, False)
            ' The header x positions 30, 250, 350, 500 and 700 match the x positions of the data
            ' cells printed in the loop below.
            .pPrint(rsLanguage.Fields("PhoneName").Value, 30, True)
            .pPrint(rsLanguage.Fields("Grid8Coln1").Value, 250, True)
            .pPrint(rsLanguage.Fields("Grid8Coln2").Value, 350, True)
            .pPrint(rsLanguage.Fields("Grid8Coln3").Value, 500, True)
            .pPrint("School Grade", 700, False)
            .pLine(30, .PageWidth - 30, 1, True)
            .FontBold = False
            .pPrint("", -1, False)

            ' boolOut carries a page break out of the inner loop so the employee loop stops as
            ' well. It stays set for the next call, whose page goes on with this employee's next
            ' row instead of selecting the schools again.
            Do While rsEmployee.EOF = False
                ' When SelectSchool returns False for an employee, no rows are printed and the
                ' loop moves on to the next employee.
                If boolOut OrElse SelectSchool() = True Then
                    boolOut = False
                    Do While rsSchool.EOF = False
                        .pPrint(rsSchool.Fields("UserName").Value & "", 30, True)
                        .pPrint(VB.Format(rsSchool.Fields("SchoolDateFrom").Value, m_strDateFormat), 250, True)
                        .pPrint(VB.Format(rsSchool.Fields("SchoolDateTo").Value, m_strDateFormat), 350, True)
                        .pPrint(rsSchool.Fields("SchoolName").Value & "", 500, True)
                        .pPrint(rsSchool.Fields("SchoolGrade").Value & "", 700, False)
                        ' Checked after each row. When the page is full, it gets a footer and a
                        ' new page is started, and both loops stop.
                        If .pEndOfPage(0) = True Then
                            .pFooter("")
                            .pNewPage()
                            boolOut = True
                            Exit Do
                        End If
                        rsSchool.MoveNext()
                    Loop
                End If
                If boolOut = True Then
                    Exit Do
                End If
                rsEmployee.MoveNext()
            Loop


            ' When more pages follow, the routine returns with rsSchool one row further on and
            ' resumes from there on the next call. The footer, pEndDoc and the rewind are left
            ' for the final call.
            If .HasMorePages = True Then
                rsSchool.MoveNext()
                Exit Sub
            End If
            .pFooter("")
            .pEndDoc()

        End With
        rsEmployee.MoveFirst()

    End Sub

    ''' <summary>
    ''' Prints one page of the course report. The header block and the paging pattern are the same
    ''' as in PrintEducation, but rows come from SelectTraining and rsCourses.
    ''' </summary>
    Private Sub PrintCourse()
        On Error Resume Next
        With cPrint
            If IsDBNull(rsMyREc.Fields("Picture").Value) = False Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                .pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50, False, True)
            End If
            .pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
            If IsDBNull(rsMyREc.Fields("Adress2").Value) = False Then .pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
            If IsDBNull(rsMyREc.Fields("Adress3").Value) = False Then .pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
            .pPrint("", -1, False)

            .FontBold = True
            .pPrint(rsLanguage.Fields("HeadCourse").Value, 30, False)
            .pPrint("", -1, False)
            .pPrint(rsLanguage.Fields("PhoneName").Value, 30, True)
            .pPrint(rsLanguage.Fields("Grid6Coln03").Value, 250, True)
            .pPrint(rsLanguage.Fields("Grid6Coln04").Value, 350, True)
            ' These headers start at 700, 850 and 1000. The matching values below are
            ' right-aligned to 750, 900 and 1050, so each value ends 50 units after its column
            ' title begins.
            .pPrint(rsLanguage.Fields("Grid6Coln05").Value, 700, True)
            .pPrint(rsLanguage.Fields("Grid6Coln06").Value, 850, True)
            .pPrint(rsLanguage.Fields("Grid6Coln07").Value, 1000, False)
            .pLine(30, .PageWidth - 30, 1, True)

            .FontBold = False
            .pPrint("", -1, False)

            ' boolOut set by the last page means this employee's courses go on from the next row.
            Do While rsEmployee.EOF = False
                ' As in the schooling report, an employee with no training selected is passed over
                ' without printing.
                If boolOut OrElse SelectTraining() = True Then
                    boolOut = False
                    Do While rsCourses.EOF = False
                        .pPrint(rsCourses.Fields("UserName").Value, 30, True)
                        .pPrint(VB.Format(rsCourses.Fields("CourseDate").Value, m_strDateFormat), 250, True)
                        .pPrint(VB.Format(rsCourses.Fields("CourseText").Value, ""), 350, True)
                        ' CInt rounds the duration and cost to whole numbers using banker's
                        ' rounding: 2.5 prints as 2 and 3.5 as 4. The expense on the last line is
                        ' printed as stored.
                        .pRightJust(CInt(rsCourses.Fields("CourseDuration").Value) & " " & rsCourses.Fields("CourseDurationDim").Value & "", 750, True)
                        .pRightJust(CInt(rsCourses.Fields("CourseCost").Value) & " " & rsCourses.Fields("CourseCostDim").Value & "", 900, True)
                        .pRightJust(rsCourses.Fields("CourseExpense").Value & " " & rsCourses.Fields("CourseExpenseDim").Value & "", 1050, False)
                        ' When the page is full, it gets a footer and a new page is started.
                        ' boolOut then stops both loops so that the next call resumes this
                        ' employee's courses.
                        If .pEndOfPage(0) Then
                            .pFooter("")
                            .pNewPage()
                            boolOut = True
                            Exit Do
                        End If
                        rsCourses.MoveNext()
                    Loop
                End If
                If boolOut = True Then
                    Exit Do
                End If
                rsEmployee.MoveNext()
            Loop

            ' This follows the schooling report: when more pages follow, the routine moves
            ' rsCourses one row on and returns. The footer, pEndDoc and the employee rewind happen
            ' only on the last page.
            If .HasMorePages = True Then
                rsCourses.MoveNext()
                Exit Sub
            End If
            .pFooter("")
            .pEndDoc()

        End With

        rsEmployee.MoveFirst()


    End Sub

    ''' <summary>
    ''' Prints one page of the benefits report, with the same logo, address and paging pattern as
    ''' the other reports, using SelectBenefits and rsBenefit for the rows.
    ''' </summary>
    Private Sub PrintBenefits()
        ' As in the schooling and course reports, a failing line (such as Format of an empty
        ' date) is skipped and the rest of the page still prints.
        On Error Resume Next
        With cPrint
            If IsDBNull(rsMyREc.Fields("Picture").Value) = False Then
                abBytes = rsMyREc.Fields("Picture").Value
                memStream = New System.IO.MemoryStream(abBytes)
                .pPrintPicture(System.Drawing.Image.FromStream(memStream), 30, 10, 50, 50, False, True)
            End If
            .pRightJust(rsMyREc.Fields("Company").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Adress1").Value, .PageWidth - 30, False)
            If IsDBNull(rsMyREc.Fields("Adress2").Value) = False Then
                .pRightJust(rsMyREc.Fields("Adress2").Value, .PageWidth - 30, False)
            End If
            If IsDBNull(rsMyREc.Fields("Adress3").Value) = False Then
                .pRightJust(rsMyREc.Fields("Adress3").Value, .PageWidth - 30, False)
            End If
            .pRightJust(rsMyREc.Fields("Zip").Value & " " & rsMyREc.Fields("Town").Value, .PageWidth - 30, False)
            .pRightJust(rsMyREc.Fields("Country").Value, .PageWidth - 30, False)
            ' The column titles sit at 30, 250, 450, 550, 700 and 800. The annual value below is
            ' right-aligned to 850 with its currency appended.
            .pPrint(rsLanguage.Fields("HeadBenefits").Value, 30, False)
            .pPrint("", -1, False)
            .pPrint(rsLanguage.Fields("PhoneName").Value, 30, True)
            .pPrint(rsLanguage.Fields("Grid4Coln1").Value, 250, True)
            .pPrint(rsLanguage.Fields("Grid4Coln2").Value, 450, True)
            .pPrint(rsLanguage.Fields("Grid4Coln3").Value, 550, True)
            .pPrint(rsLanguage.Fields("Grid4Coln4").Value, 700, True)
            .pPrint(rsLanguage.Fields("Grid4Coln5").Value, 800, False)
            .pLine(30, .PageWidth - 30, 1, True)
            .FontBold = False
            .pPrint("", -1, False)

            ' boolOut set by the last page means this employee's benefits go on from the next row.
            Do While rsEmployee.EOF = False
                ' An employee for whom SelectBenefits returns False adds no lines to the page.
                If boolOut OrElse SelectBenefits() = True Then
                    boolOut = False
                    Do While rsBenefit.EOF = False
                        .pPrint(rsBenefit.Fields("UserName").Value & "", 30, True)
                        .pPrint(rsBenefit.Fields("Benefit").Value, 250, True)
                        .pPrint(VB.Format(rsBenefit.Fields("StartDate").Value, m_strDateFormat), 450, True)
                        .pPrint(VB.Format(rsBenefit.Fields("EndDate").Value, m_strDateFormat), 550, True)
                        ' The benefit count is passed through CInt, so a fractional count prints
                        ' rounded to a whole number.
                        .pPrint(CInt(rsBenefit.Fields("Number").Value), 700, True)
                        .pRightJust(rsBenefit.Fields("AnualValue").Value & " " & rsBenefit.Fields("ValueCurrency").Value & "", 850, False)
                        If cPrint.pEndOfPage(0) = True Then
                            .pFooter("")
                            .pNewPage()
                            boolOut = True
                            Exit Do
                        End If
                        rsBenefit.MoveNext()
                    Loop
                End If
                If boolOut = True Then
                    Exit Do
                End If
                rsEmployee.MoveNext()
            Loop

            ' When more pages follow, rsBenefit is moved one row on and the routine returns,
            ' leaving the footer, pEndDoc and the rewind of rsEmployee to the final page.
            If .HasMorePages = True Then
                rsBenefit.MoveNext()
                Exit Sub
            End If
            .pFooter("")
            .pEndDoc()

        End With
        rsEmployee.MoveFirst()

    End Sub

    ''' <summary>
    ''' Reopens rsEmployee with employees whose LeftCompany value is False, sorted by first name and
    ''' then surname. When RadioButton2 is checked, the query is limited to one department.
    ''' </summary>
    Private Function SelectAll() As Boolean

        If RadioButton2.Checked = True Then
            ' An empty department box gives a beep, moves focus to the box and leaves rsEmployee
            ' as it was.
            If Len(cboDepartment.Text) = 0 Then
                Beep()
                cboDepartment.Focus()
                Exit Function
            End If
            ' An open recordset must be closed before Open can run a new query on it.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
            ' The department code is taken from lstDepartment's selected item, turned into a Long,
            ' and placed in double quotes in the SQL text.
            strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)
            strSql = strSql & " AND CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            ' A static cursor gives a fixed snapshot that the print loops can walk forward and
            ' rewind with MoveFirst.
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        Else
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        End If

    End Function

End Class
