' Builds an evaluation report for full-time employees, for the whole company or for one
' department, by summing the evaluation key values of each employee's course, education and
' job-history records for two periods, given either as two years or as two date ranges. The report
' goes to a print preview, a Word document or an Excel sheet. Load opens the recordsets, fills the
' department lists and the captions. cmdPrint_Click then picks the employees and one output, and
' each output walks rsEmployee. For each employee, the form fields for start year, leaving year
' and the leaver flag must be set first; then SelectCourse, SelectSchool and SelectJob reopen that
' employee's records, and ReadCourse, ReadSchool and ReadJob turn them into lngEmp1 to lngEmp6.
' Those pairs feed the per-employee lines, the company totals and a department section that totals
' consecutive employees of a department-ordered set.
Imports System.IO
Imports System.Drawing.Printing
Imports ADODB
Imports Word = Microsoft.Office.Interop.Word
Imports Excel = Microsoft.Office.Interop.Excel


Public Class frmCourseEvaluation

    ''' <summary>
    ''' Each Select function rebuilds strSql just before its Open, so the text only reflects the
    ''' latest query.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' intCommenced and intLeft hold the current employee's start and leaving years, and boolLeft
    ''' whether the employee left. Every report loop sets all three before calling ReadCourse,
    ''' ReadSchool or ReadJob, which test them record by record. intLeft defaults to the current
    ''' year and drops to 0 for a leaver without a valid leaving date. intCommenced is 0 without a
    ''' valid start date, which passes every "&lt;=" test.
    ''' </summary>
    Dim intCommenced As Integer, intLeft As Integer, boolFound As Boolean, boolLeft As Boolean
    ''' <summary>
    ''' lngYear1 and lngYear2 hold the first and second period totals over all three record kinds;
    ''' lngLine is the last Excel row written so far.
    ''' </summary>
    Dim lngYear1 As Long, lngYear2 As Long, lngLine As Long
    ''' <summary>
    ''' lngEmp1 to lngEmp6 are one employee's sums in first-period/second-period pairs: 1 and 2 from
    ''' ReadCourse, 3 and 4 from ReadSchool, 5 and 6 from ReadJob. Printed, Word and Excel lines
    ''' show them in that order.
    ''' </summary>
    Dim lngEmp1 As Long, lngEmp2 As Long, lngEmp3 As Long, lngEmp4 As Long
    ''' <summary>
    ''' The lngSum pairs accumulate the matching lngEmp pairs over many employees; every section
    ''' sets them back to zero before its loop.
    ''' </summary>
    Dim lngEmp5 As Long, lngEmp6 As Long, lngSumCourse1 As Long, lngSumCourse2 As Long
    Dim lngSumJob1 As Long, lngSumJob2 As Long, lngSumSchool1 As Long, lngSumSchool2 As Long
    ''' <summary>
    ''' Period labels set by PrintHeading, WriteHeading or WriteHeadingExcel and reused later in the
    ''' "Sum ..." rows, so a heading routine has to run before any sum row is written.
    ''' </summary>
    Dim strDateFrom As String, strDateTo As String
    ''' <summary>
    ''' oTable1 is the one-row column-head table placed in the Word page header; oTable2 is the body
    ''' table that WriteWord sizes in advance and fills row by row.
    ''' </summary>
    Dim intLine As Integer, oTable1 As Word.Table, oTable2 As Word.Table
    Dim Range As Word.Range, Doc As Word.Document
    ''' <summary>
    ''' WriteHeading uses these to turn the logo bytes stored in rsMyRec into a bitmap that can be
    ''' shown and pasted.
    ''' </summary>
    Dim abBytes() As Byte, memStream As MemoryStream, curPicture As Bitmap
    ''' <summary>
    ''' cPrint keeps the print position, bold state and page count for the printed report;
    ''' PrintLine, PrintHeading and PrintCompany all draw through it.
    ''' </summary>
    Dim cPrint As New cPrintClass
    ''' <summary>
    ''' intPage counts PrintPage events since BeginPrint; ePage keeps the current event's arguments
    ''' so PrintHeading can tell which page reaches the paper.
    ''' </summary>
    Dim intPage As Integer, ePage As PrintPageEventArgs
    ''' <summary>
    ''' Declared WithEvents so that mPD_BeginPrint and mPD_PrintPage handle this document's print
    ''' events.
    ''' </summary>
    Private WithEvents mPD As New PrintDocument
    Dim xlApp As Excel.Application, xlBook As Excel.Workbook
    ''' <summary>
    ''' Whichever Select function ran last decides which employees rsEmployee holds for the next
    ''' loop. rsMyRec supplies the company name, address and logo, read from whatever row it stands
    ''' on.
    ''' </summary>
    Dim rsEmployee As ADODB.Recordset, rsMyRec As ADODB.Recordset
    ''' <summary>
    ''' rsCourses, rsJobHistory and rsSchool hold one employee's records at a time and are reopened
    ''' for every employee by SelectCourse, SelectJob and SelectSchool.
    ''' </summary>
    Dim rsCourses As ADODB.Recordset, rsDepartment As ADODB.Recordset, rsJobHistory As ADODB.Recordset, rsSchool As ADODB.Recordset
    ''' <summary>
    ''' ShowText leaves rsLanguage on the row for the current language; every heading routine reads
    ''' its title and column texts from that row.
    ''' </summary>
    Dim rsLanguage As ADODB.Recordset

    ''' <summary>
    ''' Prints the current rsEmployee name at x 30 and the six lngEmp values right-aligned at 250 to
    ''' 1000. Each call except the last one of the row passes True as the third argument. After the
    ''' line, when cPrint.pEndOfPage(0) reports the page end, it prints the footer, starts a new
    ''' page and repeats the heading.
    ''' </summary>
    Private Sub PrintLine()
        ' With Resume Next, a field that cannot be read or printed is skipped and the rest of the
        ' line is still printed.
        On Error Resume Next
        cPrint.pPrint(rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value, 30, True)
        cPrint.pRightJust(lngEmp1, 250, True)
        cPrint.pRightJust(lngEmp2, 400, True)
        cPrint.pRightJust(lngEmp3, 560, True)
        cPrint.pRightJust(lngEmp4, 700, True)
        cPrint.pRightJust(lngEmp5, 850, True)
        cPrint.pRightJust(lngEmp6, 1000, False)
        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            Call PrintHeading()
        End If

    End Sub

    ''' <summary>
    ''' The preview opens only after the user confirms the print dialog, and the page is turned to
    ''' landscape for the columns up to x = 1000. The preview raises BeginPrint and PrintPage, which
    ''' run PrintCompany.
    ''' </summary>
    Private Sub PrintPreview()
        ' With Print Preview
        Dim bDL As Boolean
        ' The dialog only offers a printer choice: page ranges, selection, current page, print to
        ' file and help are all switched off.
        Dim x As New PrintDialog
        With x
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
            ' bDL is True only when the dialog closes with OK; Cancel leaves the report unshown
            ' and nothing is printed.
            bDL = (.ShowDialog = DialogResult.OK)
        End With
        If bDL Then
            mPD.DefaultPageSettings.Landscape = True
            ' ShowDialog on the preview blocks until the preview window closes, so cmdPrint_Click
            ' closes the form only after the user is done with the preview.
            Dim y As New PrintPreviewDialog
            With y
                .WindowState = FormWindowState.Maximized
                .Document = mPD
                .ShowDialog()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sums CourseEvaluationKey over the employee's course records, into lngEmp1 for the first
    ''' period and lngEmp2 for the second, in two passes over rsCourses. In year mode (RadioButton3)
    ''' a record counts when its year is at or before the period year and the employee was still
    ''' present. For a leaver, that means the leaving year is at or after the period year; for
    ''' anyone else, the start year is at or before it. The caller must have run SelectCourse with
    ''' success and set intCommenced, intLeft and boolLeft.
    ''' </summary>
    Private Sub ReadCourse()
        ' read course records
        On Error Resume Next
        ' Both sums restart at zero, so one employee's values never carry into the next through
        ' this routine.
        lngEmp1 = 0
        lngEmp2 = 0
        ' SelectCourse already moved to the first record. Rewinding here lets the routine be
        ' called again on the same set.
        rsCourses.MoveFirst()
        Do While rsCourses.EOF = False
            If RadioButton3.Checked Then
                ' Year mode is cumulative. With From year Y and To year Y+1, a course dated two
                ' years before Y with key 3, for an employee who started earlier and stayed, adds
                ' 3 to both lngEmp1 and lngEmp2. A course dated Y+1 adds only to lngEmp2.
                If Year(rsCourses.Fields("CourseDate").Value) <= CInt(txtFromYear.Text) Then
                    If boolLeft Then
                        ' A leaver with no valid leaving date has intLeft 0, which fails every
                        ' ">=" test here, so such a leaver adds nothing in year mode.
                        If intLeft >= CInt(txtFromYear.Text) Then lngEmp1 = lngEmp1 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtFromYear.Text) Then lngEmp1 = lngEmp1 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    End If
                End If
            Else
                ' In date mode the course date must lie between DateFrom1 and DateFrom2 as
                ' IsDateBetween judges it. Non-leavers count every such record.
                If IsDateBetween(CDate(rsCourses.Fields("CourseDate").Value), DateFrom1.Value, DateFrom2.Value) Then
                    If boolLeft Then
                        ' In date mode a leaver is judged by the start year against the year of
                        ' DateFrom1; the leaving year takes no part in this test.
                        If intCommenced <= Year(DateFrom1.Value) Then lngEmp1 = lngEmp1 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    Else
                        lngEmp1 = lngEmp1 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    End If
                End If
            End If
            rsCourses.MoveNext()
        Loop
        ' The second pass rewinds and repeats the same tests against txtToYear or the DateTo1 to
        ' DateTo2 range.
        rsCourses.MoveFirst()
        Do While rsCourses.EOF = False
            If RadioButton3.Checked Then
                If Year(rsCourses.Fields("CourseDate").Value) <= CInt(txtToYear.Text) Then
                    If boolLeft Then
                        If intLeft >= CInt(txtToYear.Text) Then lngEmp2 = lngEmp2 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtToYear.Text) Then lngEmp2 = lngEmp2 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    End If
                End If
            Else
                If IsDateBetween(CDate(rsCourses.Fields("CourseDate").Value), DateTo1.Value, DateTo2.Value) Then
                    If boolLeft Then
                        ' The second pass compares the start year with the year of DateTo2, the
                        ' end of the second range, where the first pass used DateFrom1, the start
                        ' of its range.
                        If intCommenced <= Year(DateTo2.Value) Then lngEmp2 = lngEmp2 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    Else
                        lngEmp2 = lngEmp2 + CInt(rsCourses.Fields("CourseEvaluationKey").Value)
                    End If
                End If
            End If
            rsCourses.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Follows the same two-pass scheme as ReadCourse on rsJobHistory. It filters on PeriodFrom and
    ''' sums JoblEvaluationKey into lngEmp5 for the first period and lngEmp6 for the second.
    ''' SelectJob must have succeeded first.
    ''' </summary>
    Private Sub ReadJob()
        ' read job records
        On Error Resume Next
        lngEmp5 = 0
        lngEmp6 = 0
        rsJobHistory.MoveFirst()
        Do While rsJobHistory.EOF = False
            If RadioButton3.Checked Then
                ' Only the PeriodFrom date decides. In year mode, a job whose period began in or
                ' before the year counts, however long it ran.
                If Year(rsJobHistory.Fields("PeriodFrom").Value) <= CInt(txtFromYear.Text) Then
                    If boolLeft Then
                        If intLeft >= CInt(txtFromYear.Text) Then lngEmp5 = lngEmp5 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtFromYear.Text) Then lngEmp5 = lngEmp5 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    End If
                End If
            Else
                ' In date mode, PeriodFrom must fall between DateFrom1 and DateFrom2; a period
                ' that began before the range does not count even if it ran into it.
                If IsDateBetween(CDate(rsJobHistory.Fields("PeriodFrom").Value), DateFrom1.Value, DateFrom2.Value) Then
                    If boolLeft Then
                        If intCommenced <= Year(DateFrom1.Value) Then lngEmp5 = lngEmp5 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    Else
                        lngEmp5 = lngEmp5 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    End If
                End If
            End If
            rsJobHistory.MoveNext()
        Loop
        ' The second pass rewinds and applies the same tests for the To year or the DateTo range.
        rsJobHistory.MoveFirst()
        Do While rsJobHistory.EOF = False
            If RadioButton3.Checked Then
                If Year(rsJobHistory.Fields("PeriodFrom").Value) <= CInt(txtToYear.Text) Then
                    If boolLeft Then
                        If intLeft >= CInt(txtToYear.Text) Then lngEmp6 = lngEmp6 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtToYear.Text) Then lngEmp6 = lngEmp6 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    End If
                End If
            Else
                If IsDateBetween(CDate(rsJobHistory.Fields("PeriodFrom").Value), DateTo1.Value, DateTo2.Value) Then
                    If boolLeft Then
                        ' As in ReadCourse, the second-period leaver test uses the year of
                        ' DateTo2.
                        If intCommenced <= Year(DateTo2.Value) Then lngEmp6 = lngEmp6 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    Else
                        lngEmp6 = lngEmp6 + CInt(rsJobHistory.Fields("JoblEvaluationKey").Value)
                    End If
                End If
            End If
            rsJobHistory.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Follows the same two-pass scheme as ReadCourse on rsSchool. It filters on SchoolDateFrom and
    ''' sums SchoolEvaluationKey into lngEmp3 for the first period and lngEmp4 for the second.
    ''' SelectSchool must have succeeded first.
    ''' </summary>
    Private Sub ReadSchool()
        ' read school records
        On Error Resume Next
        lngEmp3 = 0
        lngEmp4 = 0
        rsSchool.MoveFirst()
        Do While rsSchool.EOF = False
            If RadioButton3.Checked Then
                ' Only the start date of the education entry decides whether it falls in the year
                ' test.
                If Year(rsSchool.Fields("SchoolDateFrom").Value) <= CInt(txtFromYear.Text) Then
                    If boolLeft Then
                        If intLeft >= CInt(txtFromYear.Text) Then lngEmp3 = lngEmp3 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtFromYear.Text) Then lngEmp3 = lngEmp3 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    End If
                End If
            Else
                ' In date mode, SchoolDateFrom must fall between DateFrom1 and DateFrom2 as
                ' IsDateBetween judges it.
                If IsDateBetween(CDate(rsSchool.Fields("SchoolDateFrom").Value), DateFrom1.Value, DateFrom2.Value) Then
                    If boolLeft Then
                        If intCommenced <= Year(DateFrom1.Value) Then lngEmp3 = lngEmp3 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    Else
                        lngEmp3 = lngEmp3 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    End If
                End If
            End If
            rsSchool.MoveNext()
        Loop
        ' The second pass rewinds and fills lngEmp4 with the same rules against the To year or the
        ' DateTo range.
        rsSchool.MoveFirst()
        Do While rsSchool.EOF = False
            If RadioButton3.Checked Then
                If Year(rsSchool.Fields("SchoolDateFrom").Value) <= CInt(txtToYear.Text) Then
                    If boolLeft Then
                        If intLeft >= CInt(txtToYear.Text) Then lngEmp4 = lngEmp4 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    Else
                        If intCommenced <= CInt(txtToYear.Text) Then lngEmp4 = lngEmp4 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    End If
                End If
            Else
                If IsDateBetween(CDate(rsSchool.Fields("SchoolDateFrom").Value), DateTo1.Value, DateTo2.Value) Then
                    If boolLeft Then
                        If intCommenced <= Year(DateTo2.Value) Then lngEmp4 = lngEmp4 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    Else
                        lngEmp4 = lngEmp4 + CInt(rsSchool.Fields("SchoolEvaluationKey").Value)
                    End If
                End If
            End If
            rsSchool.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Reopens rsEmployee with every employee not flagged PartTimeWork, ordered by Department. The
    ''' department sections need that order because they total runs of consecutive employees with
    ''' the same Department and write a line at each change. Returns False when the query fails or
    ''' yields no record to move to.
    ''' </summary>
    Private Function SelectAllDepartment() As Boolean
        ' select all departments
        Try
            ' An open Recordset cannot be opened again, so it is closed first; a closed one is
            ' left as it is.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(PartTimeWork) = False " &
                "ORDER BY Department"
            ' No connection is passed here, so rsEmployee must already have been opened with one
            ' in Load.
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Scans rsLanguage for the row whose Language matches m_FileExt and copies its texts to the
    ''' form caption, labels, radio buttons, check boxes and frames.
    ''' </summary>
    Private Sub ShowText()
        ' read text into form
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While .EOF = False
                ' Exit Sub leaves rsLanguage standing on the matching row. PrintHeading,
                ' WriteHeading and WriteHeadingExcel later read HeadLine1 and the HeadTable texts
                ' from it. With Resume Next, a caption that fails to load is skipped and the rest
                ' are still set.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    RadioButton1.Text = .Fields("RadioButton1").Value
                    RadioButton2.Text = .Fields("RadioButton2").Value
                    RadioButton3.Text = .Fields("RadioButton3").Value
                    RadioButton4.Text = .Fields("RadioButton4").Value
                    CheckBox1.Text = .Fields("CheckBox1").Value
                    CheckBox2.Text = .Fields("CheckBox2").Value
                    CheckBox3.Text = .Fields("CheckBox3").Value
                    Frame1.Text = .Fields("Frame1").Value
                    Frame2.Text = .Fields("Frame2").Value
                    Frame3.Text = .Fields("Frame3").Value
                    Frame4.Text = .Fields("Frame4").Value
                    Frame5.Text = .Fields("Frame5").Value
                    Frame6.Text = .Fields("Frame6").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no row matched and the loop ran to EOF; MakeNewRecordset then gets
        ' "English" and m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' Used for whole-company mode: full-time employees ordered by first name, then surname.
    ''' Returns False when the query fails or has no first record.
    ''' </summary>
    Private Function SelectAllEmployee() As Boolean
        ' select all employees
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(PartTimeWork) = False ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills lstDepartment with department numbers and cboDepartment with their texts in the same
    ''' order, so index i names the same department in both lists.
    ''' cboDepartment_SelectedIndexChanged relies on that. There is no error handler here; an error
    ''' lands in Load's Catch, which closes the form.
    ''' </summary>
    Private Sub LoadCombo()
        ' load combo

        cboDepartment.Items.Clear()
        lstDepartment.Items.Clear()
        With rsDepartment
            .MoveFirst()
            Do While .EOF = False
                lstDepartment.Items.Add(.Fields("DepartmentNumber").Value)
                cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' Draws the company block, the title and the column heads at the top of a page. It runs at the
    ''' start of PrintCompany and after every page break. It also sets strDateFrom and strDateTo,
    ''' which the sum rows of PrintCompany print later.
    ''' </summary>
    Private Sub PrintHeading()
        On Error Resume Next
        ' A new page: only the one this PrintPage event prints is drawn on the paper.
        If cPrint.PageNumber = intPage Then cPrint.PrintPage = ePage Else cPrint.PrintPage = New PrintPageEventArgs(Graphics.FromImage(New Bitmap(1, 1)), ePage.MarginBounds, ePage.PageBounds, ePage.PageSettings)
        ' In year mode the labels are the two year boxes; in date mode each is "start - end"
        ' formatted with m_strDateFormat.
        If RadioButton3.Checked Then
            strDateFrom = txtFromYear.Text
            strDateTo = txtToYear.Text
        Else
            strDateFrom = Format(DateFrom1.Value, m_strDateFormat) & " - " & Format(DateFrom2.Value, m_strDateFormat)
            strDateTo = Format(DateTo1.Value, m_strDateFormat) & " - " & Format(DateTo2.Value, m_strDateFormat)
        End If

        cPrint.pPrint("", -1, False)
        cPrint.FontBold = True
        ' rsMyRec is never moved in this form, so the company data comes from the row it stood on
        ' after Load.
        cPrint.pPrint(rsMyRec.Fields("Company").Value, 30, False)
        cPrint.pPrint(rsMyRec.Fields("Adress1").Value, 30, False)
        cPrint.pPrint(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value, 30, False)
        cPrint.pPrint("", -1, False)
        ' The title names either the whole company (the RadioButton1 caption) or the chosen
        ' department text from cboDepartment.
        If RadioButton1.Checked Then
            cPrint.pPrint(rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton1.Text, 30, False)
        Else
            cPrint.pPrint(rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton2.Text & ": " & cboDepartment.Text, 30, False)
        End If
        cPrint.pPrint("", -1, False)
        ' The heads start at x 150 to 900 while PrintLine right-aligns the values to 250 to 1000,
        ' so each number ends 100 to 110 units right of where its head begins. HeadTable2 heads
        ' the course pair, HeadTable3 the school pair and HeadTable4 the job pair.
        cPrint.pPrint(rsLanguage.Fields("HeadTable1").Value, 30, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable2").Value & " " & strDateFrom, 150, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable2").Value & " " & strDateTo, 300, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable3").Value & " " & strDateFrom, 450, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable3").Value & " " & strDateTo, 600, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable4").Value & " " & strDateFrom, 750, True)
        cPrint.pPrint(rsLanguage.Fields("HeadTable4").Value & " " & strDateTo, 900, False)
        cPrint.FontBold = False
        cPrint.pPrint("", -1, False)
        cPrint.pPrint("", -1, False)
    End Sub

    ''' <summary>
    ''' Draws the whole printed report through cPrint. It prints a line per employee of the current
    ''' rsEmployee, a Sum row of the six totals, the two period totals, and then the department
    ''' section. The caller must have opened rsEmployee with SelectAllEmployee or
    ''' SelectDeparmentEmployee. The routine ends with rsEmployee replaced by SelectAllDepartment's
    ''' set, so mPD_PrintPage has to reselect before each call.
    ''' </summary>
    Private Sub PrintCompany()
        PrintHeading()

        lngSumCourse1 = 0
        lngSumCourse2 = 0
        lngSumJob1 = 0
        lngSumJob2 = 0
        lngSumSchool1 = 0
        lngSumSchool2 = 0
        With rsEmployee
            .MoveFirst()
            Do While .EOF = False
                ' Part-time rows are skipped here as well as in the queries.
                If Not CBool(.Fields("PartTimeWork").Value) Then
                    boolFound = False
                    boolLeft = False
                    ' These resets matter because a failed Select skips its Read call. Without
                    ' them, PrintLine would show the previous employee's values for that record
                    ' kind.
                    lngEmp1 = 0 : lngEmp2 = 0 : lngEmp3 = 0
                    lngEmp4 = 0 : lngEmp5 = 0 : lngEmp6 = 0
                    ' intLeft starts at the current year; it is only read in the boolLeft branches
                    ' of the Read routines and of the line filter below.
                    intLeft = Year(Now)
                    If IsDate(.Fields("DateCommenced").Value) Then
                        intCommenced = Year(.Fields("DateCommenced").Value)
                    Else
                        intCommenced = 0
                    End If
                    ' The LeftCompany field value is used directly as the condition, through the
                    ' usual conversion to Boolean.
                    If .Fields("LeftCompany").Value Then
                        boolLeft = True
                        If IsDate(.Fields("DateLeftCompany").Value) Then intLeft = Year(.Fields("DateLeftCompany").Value) Else intLeft = 0
                        ' Debug.Print writes to the debug output and only runs in builds with
                        ' DEBUG defined.
                        Debug.Print(rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value & ":  " & .Fields("DateLeftCompany").Value & "=  " & intLeft)
                    End If

                    ' Each record kind follows the same order: Select reopens the records, Read
                    ' fills the pair, then the pair is added to the totals. When the Select fails,
                    ' nothing is added.
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                    ' This decides only whether the line is printed. The totals above were already
                    ' added, whether or not a line appears for this employee.
                    If RadioButton3.Checked Then
                        If boolLeft Then
                            ' In year mode a leaver appears when the leaving year is at or after
                            ' the From year. A leaver with intLeft 0 never appears.
                            If intLeft >= CInt(txtFromYear.Text) Then Call PrintLine()
                        Else
                            Call PrintLine()
                        End If
                    Else
                        If boolLeft Then
                            If intCommenced <= Year(DateFrom1.Value) Then Call PrintLine()
                        Else
                            Call PrintLine()
                        End If
                    End If
                End If
                .MoveNext()
            Loop
        End With


        ' A page break is checked again before the Sum rows, so the totals do not start past the
        ' page end.
        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            PrintHeading()
        End If
        cPrint.pPrint("", -1, False)
        cPrint.FontBold = True
        cPrint.pPrint("Sum:", 30, True)
        cPrint.pRightJust(lngSumCourse1, 250, True)
        cPrint.pRightJust(lngSumCourse2, 400, True)
        cPrint.pRightJust(lngSumSchool1, 560, True)
        cPrint.pRightJust(lngSumSchool2, 700, True)
        cPrint.pRightJust(lngSumJob1, 850, True)
        cPrint.pRightJust(lngSumJob2, 1000, False)
        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            PrintHeading()
        End If

        ' For example, first-period totals of 5 for courses, 2 for school and 1 for jobs give
        ' lngYear1 = 8.
        lngYear1 = lngSumCourse1 + lngSumSchool1 + lngSumJob1
        lngYear2 = lngSumCourse2 + lngSumSchool2 + lngSumJob2
        cPrint.pPrint("", -1, False)
        cPrint.pPrint("Sum " & strDateFrom & ":", 30, True)
        cPrint.pRightJust(lngYear1, 250, False)
        cPrint.pPrint("Sum " & strDateTo & ":", 30, True)
        cPrint.pRightJust(lngYear2, 250, False)
        cPrint.FontBold = False
        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            PrintHeading()
        End If

        ' Departmebt extra sections
        cPrint.pPrint("", -1, False)
        ' The department section starts under its own bold title, HeadTable5, taken from the
        ' current language row.
        cPrint.FontBold = True
        cPrint.pPrint(rsLanguage.Fields("HeadTable5").Value, 30, False)
        cPrint.FontBold = False

        ' From here rsEmployee holds all full-time employees of every department, ordered by
        ' Department, whatever RadioButton1 or RadioButton2 chose.
        Call SelectAllDepartment()

        ' lngDepartment is the department whose totals are being collected; bFirstTime stays True
        ' until the first group is opened.
        Dim lngDepartment As Long
        Dim bFirstTime As Boolean

        lngDepartment = 0
        bFirstTime = True
        lngSumCourse1 = 0
        lngSumCourse2 = 0
        lngSumJob1 = 0
        lngSumJob2 = 0
        lngSumSchool1 = 0
        lngSumSchool2 = 0
        lngDepartment = 0
        lngYear1 = 0
        lngYear2 = 0
        With rsEmployee
            .MoveFirst()
            Do While .EOF = False
                ' The lngEmp values are not reset in this loop. Each Read routine zeroes its own
                ' pair, and a pair is only added after its Select succeeded, so stale values never
                ' reach the totals.
                boolLeft = False
                intLeft = Year(Now)
                If IsDate(.Fields("DateCommenced").Value) Then intCommenced = Year(.Fields("DateCommenced").Value) Else intCommenced = 0
                If .Fields("LeftCompany").Value Then
                    boolLeft = True
                    If IsDate(.Fields("DateLeftCompany").Value) Then intLeft = Year(.Fields("DateLeftCompany").Value) Else intLeft = 0
                End If
                ' This is a control break on Department. For departments 1, 1, 2, the first
                ' employee opens group 1 through bFirstTime and the second adds to it. The third
                ' finds a change, prints group 1, folds it into lngYear1 and lngYear2, and starts
                ' group 2 with its own values. Group 2 is printed after the loop.
                If CLng(.Fields("Department").Value) = lngDepartment Then

                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If

                ElseIf bFirstTime Then

                    ' The first employee opens the first group without printing anything.
                    lngDepartment = CLng(.Fields("Department").Value)
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                    bFirstTime = False

                Else
                    ' On a department change, the finished group is printed first, then added to
                    ' the grand totals, and the sums are cleared before the current employee
                    ' starts the new group.
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        cPrint.pNewPage()
                        PrintHeading()
                    End If
                    cPrint.pPrint(lngDepartment, 30, True)
                    cPrint.pRightJust(lngSumCourse1, 250, True)
                    cPrint.pRightJust(lngSumCourse2, 400, True)
                    cPrint.pRightJust(lngSumSchool1, 560, True)
                    cPrint.pRightJust(lngSumSchool2, 700, True)
                    cPrint.pRightJust(lngSumJob1, 850, True)
                    cPrint.pRightJust(lngSumJob2, 1000, False)
                    If cPrint.pEndOfPage(0) Then
                        cPrint.pFooter("")
                        cPrint.pNewPage()
                        PrintHeading()
                    End If
                    lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
                    lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
                    lngSumCourse1 = 0
                    lngSumCourse2 = 0
                    lngSumJob1 = 0
                    lngSumJob2 = 0
                    lngSumSchool1 = 0
                    lngSumSchool2 = 0
                    lngDepartment = 0

                    lngDepartment = CLng(.Fields("Department").Value)
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                End If
                .MoveNext()
            Loop
        End With

        ' The last group is still open when the loop ends, so its line is printed here.
        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            PrintHeading()
        End If

        cPrint.pPrint(lngDepartment, 30, True)
        cPrint.pRightJust(lngSumCourse1, 250, True)
        cPrint.pRightJust(lngSumCourse2, 400, True)
        cPrint.pRightJust(lngSumSchool1, 560, True)
        cPrint.pRightJust(lngSumSchool2, 700, True)
        cPrint.pRightJust(lngSumJob1, 850, True)
        cPrint.pRightJust(lngSumJob2, 1000, False)

        If cPrint.pEndOfPage(0) Then
            cPrint.pFooter("")
            cPrint.pNewPage()
            PrintHeading()
        End If

        ' The grand totals now include the last group as well, so they cover every department.
        lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
        lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
        cPrint.pPrint("", -1, False)
        cPrint.pPrint("Sum " & strDateFrom & ":", 30, True)
        cPrint.pRightJust(lngYear1, 250, False)
        cPrint.pPrint("Sum " & strDateTo & ":", 30, True)
        cPrint.pRightJust(lngYear2, 250, False)
        cPrint.FontBold = False

        ' The footer closes the last page, and pEndDoc ends the run that mPD_PrintPage opened with
        ' pStartDoc.
        cPrint.pFooter("")
        cPrint.pEndDoc()

    End Sub

    ''' <summary>
    ''' Reopens rsCourses with the course records whose UserCounter equals the current rsEmployee
    ''' row's value. An employee with UserCounter 17 gives WHERE CLng(UserCounter) ="17". Returns
    ''' False when the query fails or finds nothing, and callers then skip ReadCourse.
    ''' </summary>
    Private Function SelectCourse() As Boolean
        ' select course
        Try
            If rsCourses.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsCourses.Close()
            End If
            strSql = "SELECT * FROM Courses WHERE CLng(UserCounter) ="
            ' Chr(34) is a double quote, so the number is inserted between quotes.
            strSql = strSql & Chr(34) & CLng(rsEmployee.Fields("UserCounter").Value) & Chr(34)
            rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsCourses.MoveFirst()
            Return True
        Catch

            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reopens rsJobHistory for the current employee's UserCounter in the same way. False means no
    ''' job history is added for this employee.
    ''' </summary>
    Private Function SelectJob() As Boolean
        ' select job history record
        Try
            If rsJobHistory.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsJobHistory.Close()
            End If
            strSql = "SELECT * FROM JobHistory WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CLng(rsEmployee.Fields("UserCounter").Value) & Chr(34)
            rsJobHistory.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsJobHistory.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reopens rsSchool from the Education table for the current employee's UserCounter. False
    ''' means no education values are added.
    ''' </summary>
    Private Function SelectSchool() As Boolean
        ' select school education record
        Try
            If rsSchool.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsSchool.Close()
            End If
            strSql = "SELECT * FROM Education WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CLng(rsEmployee.Fields("UserCounter").Value) & Chr(34)
            rsSchool.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsSchool.MoveFirst()
            Return True
        Catch

            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reopens rsEmployee with the full-time employees of the department selected in lstDepartment,
    ''' ordered by name. cboDepartment_SelectedIndexChanged keeps that selection in step with the
    ''' visible combo.
    ''' </summary>
    Private Function SelectDeparmentEmployee() As Boolean
        ' select departmebt records
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
            ' With nothing selected, SelectedItem is Nothing, and CLng(Nothing) gives 0, so the
            ' query asks for department "0".
            strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)
            strSql = strSql & " AND CBool(PartTimeWork) = False"
            strSql = strSql & " ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves lngLine down one row and writes the current employee's name and six values to columns
    ''' A to G of the active sheet. WriteExcel sets lngLine to 4 first, so the first employee lands
    ''' in row 5.
    ''' </summary>
    Private Sub WriteExcelLine()
        ' writes one line to excel
        On Error Resume Next
        lngLine = lngLine + 1
        With xlApp
            .Cells(lngLine, "A") = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
            .Cells(lngLine, "B") = lngEmp1
            .Cells(lngLine, "C") = lngEmp2
            .Cells(lngLine, "D") = lngEmp3
            .Cells(lngLine, "E") = lngEmp4
            .Cells(lngLine, "F") = lngEmp5
            .Cells(lngLine, "G") = lngEmp6
        End With

    End Sub


    ''' <summary>
    ''' Starts a new Excel instance with one new, visible workbook. It writes the bold, shadowed
    ''' Arial 12 title to A1 and the six period heads to row 3, and sets every column A to G to a
    ''' width of 20. It also sets strDateFrom and strDateTo for the sum rows WriteExcel writes.
    ''' </summary>
    Private Sub WriteHeadingExcel()
        ' write heading to excel
        On Error Resume Next
        xlApp = CreateObject("Excel.Application")
        xlBook = xlApp.Workbooks.Add()
        If RadioButton3.Checked Then
            strDateFrom = txtFromYear.Text
            strDateTo = txtToYear.Text
        Else
            strDateFrom = Format(DateFrom1.Value, m_strDateFormat) & " - " & Format(DateFrom2.Value, m_strDateFormat)
            strDateTo = Format(DateTo1.Value, m_strDateFormat) & " - " & Format(DateTo2.Value, m_strDateFormat)
        End If

        With xlApp
            .Visible = True
            ' Each head cell is selected first, because its bold font is set through Selection and
            ' its text through ActiveCell.
            .Range("A1").Select()
            .Selection.Font.Bold = True
            .Selection.Font.Name = "Arial"
            .Selection.Font.Size = 12
            .Selection.Font.Shadow = True
            If RadioButton1.Checked Then
                .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton1.Text
            Else
                .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton2.Text & ": " & cboDepartment.Text
            End If
            .Range("A3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable1").Value
            .Range("B3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable2").Value & " " & strDateFrom
            .Range("C3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable2").Value & " " & strDateTo
            .Range("D3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable3").Value & " " & strDateFrom
            .Range("E3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable3").Value & " " & strDateTo
            .Range("F3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable4").Value & " " & strDateFrom
            .Range("G3").Select()
            .Selection.Font.Bold = True
            .ActiveCell.FormulaR1C1 = rsLanguage.Fields("HeadTable4").Value & " " & strDateTo
            ' The heads sit in row 3 and row 4 stays empty, as WriteExcelLine writes its first
            ' line to row 5.
            .Columns("A:G").ColumnWidth = 20
            .Range("A3:G3").Select()
        End With
    End Sub


    ''' <summary>
    ''' Starts Word, adds a document and switches to the page header. There it builds a
    ''' right-aligned logo and company block, a left-aligned title and a one-row, seven-column
    ''' bordered table of heads. Because all of this lives in the header, it repeats on every page.
    ''' The view returns to the main document at the end, so WriteWord's body table goes into the
    ''' body.
    ''' </summary>
    Private Sub WriteHeading()
        On Error Resume Next
        m_wdApp = CreateObject("word.application")
        With m_wdApp
            .Application.Visible = True
            Doc = .Documents.Add
            .ActiveWindow.ActivePane.View.Type = Word.WdViewType.wdPrintView
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekCurrentPageHeader
            .ActiveWindow.Selection.Font.Bold = True
            If RadioButton3.Checked Then
                strDateFrom = txtFromYear.Text
                strDateTo = txtToYear.Text
            Else
                strDateFrom = Format(DateFrom1.Value, m_strDateFormat) & " - " & Format(DateFrom2.Value, m_strDateFormat)
                strDateTo = Format(DateTo1.Value, m_strDateFormat) & " - " & Format(DateTo2.Value, m_strDateFormat)
            End If

            .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphRight
            ' The logo is only used when the Picture field is not DBNull. Its bytes are read
            ' through a MemoryStream into a Bitmap.
            If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
                abBytes = rsMyRec.Fields("Picture").Value
                memStream = New MemoryStream(abBytes)
                curPicture = New Bitmap(System.Drawing.Image.FromStream(memStream))
                Picture1.Image = curPicture
                ' Picture1 receives the bitmap before StretchSourcePictureFromPicture runs on it,
                ' and its image is what goes to the clipboard.
                StretchSourcePictureFromPicture(curPicture, Picture1)
                ' The clipboard is cleared and set to the logo so that Selection.Paste can insert
                ' it; whatever the user had on the clipboard is replaced.
                My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetImage(Picture1.Image)
                .Selection.Paste()
            Else
                Picture1.Image = Nothing
            End If
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Company").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Adress1").Value)
            .Selection.TypeParagraph()
            .Selection.TypeText(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value)
            .Selection.TypeParagraph()
            .Selection.TypeParagraph()
            If RadioButton1.Checked Then
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.TypeText(rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton1.Text)
            Else
                .Selection.ParagraphFormat.Alignment = Word.WdParagraphAlignment.wdAlignParagraphLeft
                .Selection.TypeText(rsLanguage.Fields("HeadLine1").Value & " - " & RadioButton2.Text & ": " & cboDepartment.Text)
            End If
            .Selection.TypeParagraph()
            Range = Doc.Paragraphs.Add.Range
            ' The head table is built at the selection, which still lies in the page header here.
            oTable1 = Range.Tables.Add(.Selection.Range, 1, 7)
            With oTable1
                .Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                .Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
                .Cell(1, 1).Range.Text = rsLanguage.Fields("HeadTable1").Value
                .Cell(1, 2).Range.Text = rsLanguage.Fields("HeadTable2").Value & " " & strDateFrom
                .Cell(1, 3).Range.Text = rsLanguage.Fields("HeadTable2").Value & " " & strDateTo
                .Cell(1, 4).Range.Text = rsLanguage.Fields("HeadTable3").Value & " " & strDateFrom
                .Cell(1, 5).Range.Text = rsLanguage.Fields("HeadTable3").Value & " " & strDateTo
                .Cell(1, 6).Range.Text = rsLanguage.Fields("HeadTable4").Value & " " & strDateFrom
                .Cell(1, 7).Range.Text = rsLanguage.Fields("HeadTable4").Value & " " & strDateTo
            End With
            .ActiveWindow.ActivePane.View.SeekView = Word.WdSeekView.wdSeekMainDocument
        End With
    End Sub

    ''' <summary>
    ''' Writes the Word report. WriteHeading builds the header, then a borderless body table
    ''' oTable2, sized in advance, receives the employee lines, the Sum row and the period totals.
    ''' In whole-company mode a department section follows, grouped the same way as in PrintCompany.
    ''' When the filters skip employees, the rows set aside for them stay empty at the end of the
    ''' table.
    ''' </summary>
    Private Function WriteWord() As Object
        ' write word
        Dim intLine As Integer

        On Error Resume Next
        Call WriteHeading()

        lngSumCourse1 = 0
        lngSumCourse2 = 0
        lngSumJob1 = 0
        lngSumJob2 = 0
        lngSumSchool1 = 0
        lngSumSchool2 = 0

        ' Department mode needs one row per employee plus 6: a blank row, Sum, a blank row, the
        ' two period sums and a closing blank row. Twelve employees give 18 rows.
        If RadioButton2.Checked Then
            SelectDeparmentEmployee()
            ' MoveLast followed by MoveFirst walks the whole set so RecordCount covers it, and
            ' leaves the cursor back at the start.
            rsEmployee.MoveLast()
            rsEmployee.MoveFirst()
            Range = Doc.Paragraphs.Add.Range
            oTable2 = Range.Tables.Add(m_wdApp.Selection.Range, rsEmployee.RecordCount + 6, 7)
            With oTable2
                .Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleNone
                .Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleNone
            End With
        Else
            ' Whole-company mode needs n employee rows, the same 6 rows, a HeadTable5 row, one row
            ' per department d, a blank row and the two period sums, which makes n + d + 10.
            ' Twenty employees in four departments give 34 rows.
            rsDepartment.MoveLast()
            rsDepartment.MoveFirst()
            Dim lngRec As Long
            lngRec = rsDepartment.RecordCount
            ' SelectAllDepartment replaces the name-ordered set that cmdPrint_Click opened, so in
            ' this mode the employee lines come in department order.
            SelectAllDepartment()
            rsEmployee.MoveLast()
            rsEmployee.MoveFirst()
            Range = Doc.Paragraphs.Add.Range
            oTable2 = Range.Tables.Add(m_wdApp.Selection.Range, CInt(rsEmployee.RecordCount + lngRec + 10), 7)
            With oTable2
                .Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleNone
                .Borders.InsideLineStyle = Word.WdLineStyle.wdLineStyleNone
            End With
        End If
        intLine = 0
        With rsEmployee
            .MoveFirst()
            Do While .EOF = False
                boolLeft = False
                intLeft = Year(Now)
                If IsDate(.Fields("DateCommenced").Value) Then
                    intCommenced = Year(.Fields("DateCommenced").Value)
                Else
                    intCommenced = 0
                End If
                If CBool(.Fields("LeftCompany").Value) Then
                    boolLeft = True
                    If IsDate(.Fields("DateLeftCompany").Value) Then
                        intLeft = Year(.Fields("DateLeftCompany").Value)
                    Else
                        intLeft = 0
                    End If
                End If
                ' Zeroing all six values shows 0 in a column whose Select failed, instead of the
                ' previous employee's value.
                lngEmp1 = 0 : lngEmp2 = 0 : lngEmp3 = 0
                lngEmp4 = 0 : lngEmp5 = 0 : lngEmp6 = 0
                If SelectCourse() Then
                    ReadCourse()
                    lngSumCourse1 = lngSumCourse1 + lngEmp1
                    lngSumCourse2 = lngSumCourse2 + lngEmp2
                End If
                If SelectSchool() Then
                    ReadSchool()
                    lngSumSchool1 = lngSumSchool1 + lngEmp3
                    lngSumSchool2 = lngSumSchool2 + lngEmp4
                End If
                If SelectJob() Then
                    ReadJob()
                    lngSumJob1 = lngSumJob1 + lngEmp5
                    lngSumJob2 = lngSumJob2 + lngEmp6
                End If
                ' This is the same line filter as PrintCompany, but here a passing employee also
                ' advances intLine, so rows are only used for the lines actually written.
                If RadioButton3.Checked Then
                    If boolLeft Then
                        If intLeft >= CInt(txtFromYear.Text) Then
                            intLine = intLine + 1
                            oTable2.Cell(intLine, 1).Range.Text = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                            oTable2.Cell(intLine, 2).Range.Text = lngEmp1
                            oTable2.Cell(intLine, 3).Range.Text = lngEmp2
                            oTable2.Cell(intLine, 4).Range.Text = lngEmp3
                            oTable2.Cell(intLine, 5).Range.Text = lngEmp4
                            oTable2.Cell(intLine, 6).Range.Text = lngEmp5
                            oTable2.Cell(intLine, 7).Range.Text = lngEmp6
                        End If
                    Else
                        intLine = intLine + 1
                        oTable2.Cell(intLine, 1).Range.Text = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                        oTable2.Cell(intLine, 2).Range.Text = lngEmp1
                        oTable2.Cell(intLine, 3).Range.Text = lngEmp2
                        oTable2.Cell(intLine, 4).Range.Text = lngEmp3
                        oTable2.Cell(intLine, 5).Range.Text = lngEmp4
                        oTable2.Cell(intLine, 6).Range.Text = lngEmp5
                        oTable2.Cell(intLine, 7).Range.Text = lngEmp6
                    End If
                Else
                    If boolLeft Then
                        If intCommenced <= Year(DateFrom1.Value) Then
                            intLine = intLine + 1
                            oTable2.Cell(intLine, 1).Range.Text = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                            oTable2.Cell(intLine, 2).Range.Text = lngEmp1
                            oTable2.Cell(intLine, 3).Range.Text = lngEmp2
                            oTable2.Cell(intLine, 4).Range.Text = lngEmp3
                            oTable2.Cell(intLine, 5).Range.Text = lngEmp4
                            oTable2.Cell(intLine, 6).Range.Text = lngEmp5
                            oTable2.Cell(intLine, 7).Range.Text = lngEmp6
                        End If
                    Else
                        intLine = intLine + 1
                        oTable2.Cell(intLine, 1).Range.Text = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value
                        oTable2.Cell(intLine, 2).Range.Text = lngEmp1
                        oTable2.Cell(intLine, 3).Range.Text = lngEmp2
                        oTable2.Cell(intLine, 4).Range.Text = lngEmp3
                        oTable2.Cell(intLine, 5).Range.Text = lngEmp4
                        oTable2.Cell(intLine, 6).Range.Text = lngEmp5
                        oTable2.Cell(intLine, 7).Range.Text = lngEmp6
                    End If
                End If
                .MoveNext()
            Loop
        End With

        ' The period totals are sums of the three record kinds, as in PrintCompany.
        lngYear1 = lngSumCourse1 + lngSumSchool1 + lngSumJob1
        lngYear2 = lngSumCourse2 + lngSumSchool2 + lngSumJob2
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = ""
        oTable2.Cell(intLine, 2).Range.Text = ""
        oTable2.Cell(intLine, 3).Range.Text = ""
        oTable2.Cell(intLine, 4).Range.Text = ""
        oTable2.Cell(intLine, 5).Range.Text = ""
        oTable2.Cell(intLine, 6).Range.Text = ""
        oTable2.Cell(intLine, 7).Range.Text = ""
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = "Sum:"
        oTable2.Cell(intLine, 2).Range.Text = lngSumCourse1
        oTable2.Cell(intLine, 3).Range.Text = lngSumCourse2
        oTable2.Cell(intLine, 4).Range.Text = lngSumSchool1
        oTable2.Cell(intLine, 5).Range.Text = lngSumSchool2
        oTable2.Cell(intLine, 6).Range.Text = lngSumJob1
        oTable2.Cell(intLine, 7).Range.Text = lngSumJob2
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = ""
        oTable2.Cell(intLine, 2).Range.Text = ""
        oTable2.Cell(intLine, 3).Range.Text = ""
        oTable2.Cell(intLine, 4).Range.Text = ""
        oTable2.Cell(intLine, 5).Range.Text = ""
        oTable2.Cell(intLine, 6).Range.Text = ""
        oTable2.Cell(intLine, 7).Range.Text = ""
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = "Sum " & strDateFrom & ":"
        oTable2.Cell(intLine, 2).Range.Text = lngYear1
        oTable2.Cell(intLine, 3).Range.Text = ""
        oTable2.Cell(intLine, 4).Range.Text = ""
        oTable2.Cell(intLine, 5).Range.Text = ""
        oTable2.Cell(intLine, 6).Range.Text = ""
        oTable2.Cell(intLine, 7).Range.Text = ""
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = "Sum " & strDateTo & ":"
        oTable2.Cell(intLine, 2).Range.Text = lngYear2
        oTable2.Cell(intLine, 3).Range.Text = ""
        oTable2.Cell(intLine, 4).Range.Text = ""
        oTable2.Cell(intLine, 5).Range.Text = ""
        oTable2.Cell(intLine, 6).Range.Text = ""
        oTable2.Cell(intLine, 7).Range.Text = ""
        ' department
        intLine = intLine + 1
        oTable2.Cell(intLine, 1).Range.Text = ""
        oTable2.Cell(intLine, 2).Range.Text = ""
        oTable2.Cell(intLine, 3).Range.Text = ""
        oTable2.Cell(intLine, 4).Range.Text = ""
        oTable2.Cell(intLine, 5).Range.Text = ""
        oTable2.Cell(intLine, 6).Range.Text = ""
        oTable2.Cell(intLine, 7).Range.Text = ""


        ' The department section is only written in whole-company mode; department mode ends after
        ' the period sums and the blank row.
        If RadioButton1.Checked Then
            intLine = intLine + 1
            oTable2.Cell(intLine, 1).Range.Text = rsLanguage.Fields("HeadTable5").Value
            oTable2.Cell(intLine, 2).Range.Text = ""
            oTable2.Cell(intLine, 3).Range.Text = ""
            oTable2.Cell(intLine, 4).Range.Text = ""
            oTable2.Cell(intLine, 5).Range.Text = ""
            oTable2.Cell(intLine, 6).Range.Text = ""
            oTable2.Cell(intLine, 7).Range.Text = ""


            lngSumCourse1 = 0
            lngSumCourse2 = 0
            lngSumJob1 = 0
            lngSumJob2 = 0
            lngSumSchool1 = 0
            lngSumSchool2 = 0
            lngYear1 = 0
            lngYear2 = 0

            lngEmp1 = 0
            lngEmp2 = 0
            lngEmp3 = 0
            lngEmp4 = 0
            lngEmp5 = 0
            lngEmp6 = 0

            Dim lngDepartment As Long
            Dim bFirstTime As Boolean

            lngDepartment = 0
            bFirstTime = True
            With rsEmployee
                .MoveFirst()
                Do While .EOF = False
                    boolLeft = False
                    intLeft = Year(Now)
                    If IsDate(.Fields("DateCommenced").Value) Then intCommenced = Year(.Fields("DateCommenced").Value) Else intCommenced = 0
                    If .Fields("LeftCompany").Value Then
                        boolLeft = True
                        If IsDate(.Fields("DateLeftCompany").Value) Then
                            intLeft = Year(.Fields("DateLeftCompany").Value)
                        Else
                            intLeft = 0
                        End If
                    End If
                    ' This is the same control break on Department as in PrintCompany. At each
                    ' change, the finished group's row goes into the next table row before the
                    ' sums restart with the current employee.
                    If CLng(.Fields("Department").Value) = lngDepartment Then

                        If SelectCourse() Then
                            ReadCourse()
                            lngSumCourse1 = lngSumCourse1 + lngEmp1
                            lngSumCourse2 = lngSumCourse2 + lngEmp2
                        End If
                        If SelectSchool() Then
                            ReadSchool()
                            lngSumSchool1 = lngSumSchool1 + lngEmp3
                            lngSumSchool2 = lngSumSchool2 + lngEmp4
                        End If
                        If SelectJob() Then
                            ReadJob()
                            lngSumJob1 = lngSumJob1 + lngEmp5
                            lngSumJob2 = lngSumJob2 + lngEmp6
                        End If

                    ElseIf bFirstTime Then

                        lngDepartment = CLng(.Fields("Department").Value)
                        If SelectCourse() Then
                            ReadCourse()
                            lngSumCourse1 = lngSumCourse1 + lngEmp1
                            lngSumCourse2 = lngSumCourse2 + lngEmp2
                        End If
                        If SelectSchool() Then
                            ReadSchool()
                            lngSumSchool1 = lngSumSchool1 + lngEmp3
                            lngSumSchool2 = lngSumSchool2 + lngEmp4
                        End If
                        If SelectJob() Then
                            ReadJob()
                            lngSumJob1 = lngSumJob1 + lngEmp5
                            lngSumJob2 = lngSumJob2 + lngEmp6
                        End If
                        bFirstTime = False

                    Else

                        intLine = intLine + 1
                        oTable2.Cell(intLine, 1).Range.Text = lngDepartment
                        oTable2.Cell(intLine, 2).Range.Text = lngSumCourse1
                        oTable2.Cell(intLine, 3).Range.Text = lngSumCourse2
                        oTable2.Cell(intLine, 4).Range.Text = lngSumSchool1
                        oTable2.Cell(intLine, 5).Range.Text = lngSumSchool2
                        oTable2.Cell(intLine, 6).Range.Text = lngSumJob1
                        oTable2.Cell(intLine, 7).Range.Text = lngSumJob2

                        lngDepartment = CLng(.Fields("Department").Value)
                        lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
                        lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
                        lngSumCourse1 = 0
                        lngSumCourse2 = 0
                        lngSumJob1 = 0
                        lngSumJob2 = 0
                        lngSumSchool1 = 0
                        lngSumSchool2 = 0

                        If SelectCourse() Then
                            ReadCourse()
                            lngSumCourse1 = lngSumCourse1 + lngEmp1
                            lngSumCourse2 = lngSumCourse2 + lngEmp2
                        End If
                        If SelectSchool() Then
                            ReadSchool()
                            lngSumSchool1 = lngSumSchool1 + lngEmp3
                            lngSumSchool2 = lngSumSchool2 + lngEmp4
                        End If
                        If SelectJob() Then
                            ReadJob()
                            lngSumJob1 = lngSumJob1 + lngEmp5
                            lngSumJob2 = lngSumJob2 + lngEmp6
                        End If
                    End If
                    .MoveNext()
                Loop
            End With

            ' The last open group is written after the loop, then added to the grand totals shown
            ' in the two rows that follow.
            intLine = intLine + 1
            oTable2.Cell(intLine, 1).Range.Text = lngDepartment
            oTable2.Cell(intLine, 2).Range.Text = lngSumCourse1
            oTable2.Cell(intLine, 3).Range.Text = lngSumCourse2
            oTable2.Cell(intLine, 4).Range.Text = lngSumSchool1
            oTable2.Cell(intLine, 5).Range.Text = lngSumSchool2
            oTable2.Cell(intLine, 6).Range.Text = lngSumJob1
            oTable2.Cell(intLine, 7).Range.Text = lngSumJob2
            lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
            lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
            intLine = intLine + 1
            oTable2.Cell(intLine, 1).Range.Text = ""
            oTable2.Cell(intLine, 2).Range.Text = ""
            oTable2.Cell(intLine, 3).Range.Text = ""
            oTable2.Cell(intLine, 4).Range.Text = ""
            oTable2.Cell(intLine, 5).Range.Text = ""
            oTable2.Cell(intLine, 6).Range.Text = ""
            oTable2.Cell(intLine, 7).Range.Text = ""
            intLine = intLine + 1
            oTable2.Cell(intLine, 1).Range.Text = "Sum " & strDateFrom & ":"
            oTable2.Cell(intLine, 2).Range.Text = lngYear1
            oTable2.Cell(intLine, 3).Range.Text = ""
            oTable2.Cell(intLine, 4).Range.Text = ""
            oTable2.Cell(intLine, 5).Range.Text = ""
            oTable2.Cell(intLine, 6).Range.Text = ""
            oTable2.Cell(intLine, 7).Range.Text = ""
            intLine = intLine + 1
            oTable2.Cell(intLine, 1).Range.Text = "Sum " & strDateTo & ":"
            oTable2.Cell(intLine, 2).Range.Text = lngYear2
            oTable2.Cell(intLine, 3).Range.Text = ""
            oTable2.Cell(intLine, 4).Range.Text = ""
            oTable2.Cell(intLine, 5).Range.Text = ""
            oTable2.Cell(intLine, 6).Range.Text = ""
            oTable2.Cell(intLine, 7).Range.Text = ""
        End If

        ' Dropping the reference does not close Word, so the generated document stays open and
        ' visible for the user.
        m_wdApp = Nothing

    End Function

    ''' <summary>
    ''' Writes the same two-part report as PrintCompany into the Excel sheet that WriteHeadingExcel
    ''' opened: employee lines, a Sum row and the period totals, then a department section on
    ''' SelectAllDepartment's set. Unlike WriteWord, the department section is written in both
    ''' modes.
    ''' </summary>
    Private Sub WriteExcel()
        ' write excel
        On Error Resume Next
        Dim lngDepartment As Long
        Call WriteHeadingExcel()

        lngSumCourse1 = 0
        lngSumCourse2 = 0
        lngSumJob1 = 0
        lngSumJob2 = 0
        lngSumSchool1 = 0
        lngSumSchool2 = 0
        ' Row 3 holds the heads, so starting at 4 puts the first employee line in row 5.
        lngLine = 4
        With rsEmployee
            .MoveFirst()
            Do While .EOF = False
                ' Part-time rows are skipped here as well as in the queries.
                If Not CBool(.Fields("PartTimeWork").Value) Then
                    boolFound = False
                    boolLeft = False
                    lngEmp1 = 0 : lngEmp2 = 0 : lngEmp3 = 0
                    lngEmp4 = 0 : lngEmp5 = 0 : lngEmp6 = 0
                    intLeft = Year(Now)
                    If IsDate(.Fields("DateCommenced").Value) Then
                        intCommenced = Year(.Fields("DateCommenced").Value)
                    Else
                        intCommenced = 0
                    End If
                    If .Fields("LeftCompany").Value Then
                        boolLeft = True
                        If IsDate(.Fields("DateLeftCompany").Value) Then
                            intLeft = Year(.Fields("DateLeftCompany").Value)
                        Else
                            intLeft = 0
                        End If
                    End If
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                    ' This is the same line filter as PrintCompany; the totals above already
                    ' include this employee whether or not a row is written.
                    If RadioButton3.Checked Then
                        If boolLeft Then
                            If intLeft >= CInt(txtFromYear.Text) Then Call WriteExcelLine()
                        Else
                            WriteExcelLine()
                        End If
                    Else
                        If boolLeft Then
                            If intCommenced <= Year(DateFrom1.Value) Then Call WriteExcelLine()
                        Else
                            WriteExcelLine()
                        End If
                    End If
                End If
                .MoveNext()
            Loop
        End With

        lngYear1 = lngSumCourse1 + lngSumSchool1 + lngSumJob1
        lngYear2 = lngSumCourse2 + lngSumSchool2 + lngSumJob2
        ' With three employee lines in rows 5 to 7, the Sum row goes to 9, the two period sums to
        ' 11 and 12, and the HeadTable5 title to 14. lngLine then becomes 15, so the first
        ' department row lands in 16.
        lngLine = lngLine + 2
        With xlApp
            .Cells(lngLine, "A") = "Sum"
            .Cells(lngLine, "B") = lngSumCourse1
            .Cells(lngLine, "C") = lngSumCourse2
            .Cells(lngLine, "D") = lngSumSchool1
            .Cells(lngLine, "E") = lngSumSchool2
            .Cells(lngLine, "F") = lngSumJob1
            .Cells(lngLine, "G") = lngSumJob2
        End With
        lngLine = lngLine + 2
        With xlApp
            .Cells(lngLine, "A") = "Sum " & strDateFrom & ":"
            .Cells(lngLine, "B") = lngYear1
        End With
        lngLine = lngLine + 1
        With xlApp
            .Cells(lngLine, "A") = "Sum " & strDateTo & ":"
            .Cells(lngLine, "B") = lngYear2
        End With

        Dim bFirstTime As Boolean

        lngDepartment = 0
        bFirstTime = True

        lngLine = lngLine + 2
        With xlApp
            .Cells(lngLine, "A") = rsLanguage.Fields("HeadTable5").Value
        End With
        lngLine = lngLine + 1

        ' rsEmployee now holds all full-time employees ordered by Department, which the grouping
        ' below depends on.
        Call SelectAllDepartment()

        lngSumCourse1 = 0
        lngSumCourse2 = 0
        lngSumJob1 = 0
        lngSumJob2 = 0
        lngSumSchool1 = 0
        lngSumSchool2 = 0
        lngYear1 = 0
        lngYear2 = 0

        With rsEmployee
            .MoveFirst()
            Do While .EOF = False
                boolLeft = False
                intLeft = Year(Now)
                If IsDate(.Fields("DateCommenced").Value) Then intCommenced = Year(.Fields("DateCommenced").Value) Else intCommenced = 0
                If .Fields("LeftCompany").Value Then
                    boolLeft = True
                    If IsDate(.Fields("DateLeftCompany").Value) Then intLeft = Year(.Fields("DateLeftCompany").Value) Else intLeft = 0
                End If
                ' This is a control break on Department, as in PrintCompany: the first employee
                ' opens a group, later employees of the same department add to it, and a change
                ' writes the finished group to a new row before restarting the sums.
                If CLng(.Fields("Department").Value) = lngDepartment Then

                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                ElseIf bFirstTime Then

                    lngDepartment = CLng(.Fields("Department").Value)
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                    bFirstTime = False
                Else
                    lngLine = lngLine + 1
                    With xlApp
                        .Cells(lngLine, "A") = lngDepartment
                        .Cells(lngLine, "B") = lngSumCourse1
                        .Cells(lngLine, "C") = lngSumCourse2
                        .Cells(lngLine, "D") = lngSumSchool1
                        .Cells(lngLine, "E") = lngSumSchool2
                        .Cells(lngLine, "F") = lngSumJob1
                        .Cells(lngLine, "G") = lngSumJob2

                    End With
                    lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
                    lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
                    lngSumCourse1 = 0
                    lngSumCourse2 = 0
                    lngSumJob1 = 0
                    lngSumJob2 = 0
                    lngSumSchool1 = 0
                    lngSumSchool2 = 0

                    lngDepartment = CLng(.Fields("Department").Value)
                    If SelectCourse() Then
                        ReadCourse()
                        lngSumCourse1 = lngSumCourse1 + lngEmp1
                        lngSumCourse2 = lngSumCourse2 + lngEmp2
                    End If
                    If SelectSchool() Then
                        ReadSchool()
                        lngSumSchool1 = lngSumSchool1 + lngEmp3
                        lngSumSchool2 = lngSumSchool2 + lngEmp4
                    End If
                    If SelectJob() Then
                        ReadJob()
                        lngSumJob1 = lngSumJob1 + lngEmp5
                        lngSumJob2 = lngSumJob2 + lngEmp6
                    End If
                End If

                .MoveNext()
            Loop
        End With
        ' The last group is still open after the loop and is written here, before the grand totals
        ' two rows further down.
        lngLine = lngLine + 1
        With xlApp
            .Cells(lngLine, "A") = lngDepartment
            .Cells(lngLine, "B") = lngSumCourse1
            .Cells(lngLine, "C") = lngSumCourse2
            .Cells(lngLine, "D") = lngSumSchool1
            .Cells(lngLine, "E") = lngSumSchool2
            .Cells(lngLine, "F") = lngSumJob1
            .Cells(lngLine, "G") = lngSumJob2
        End With
        lngYear1 = lngYear1 + lngSumCourse1 + lngSumSchool1 + lngSumJob1
        lngYear2 = lngYear2 + lngSumCourse2 + lngSumSchool2 + lngSumJob2
        lngLine = lngLine + 2
        With xlApp
            .Cells(lngLine, "A") = "Sum " & strDateFrom & ":"
            .Cells(lngLine, "B") = lngYear1
        End With
        lngLine = lngLine + 1
        With xlApp
            .Cells(lngLine, "A") = "Sum " & strDateTo & ":"
            .Cells(lngLine, "B") = lngYear2
        End With

        ' Dropping the references does not quit Excel, so the visible workbook stays open for the
        ' user.
        xlApp = Nothing
        xlBook = Nothing

    End Sub

    ''' <summary>
    ''' Passes the form name to frmHelp through its Label1 text, then shows frmHelp.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        On Error Resume Next
        With frmHelp
            .Label1.Text = "frmCourseEvaluation"
            .Show()
        End With

    End Sub

    ''' <summary>
    ''' Opens the employee set for the chosen scope, then runs the first checked output of CheckBox1
    ''' (preview), CheckBox2 (Word) and CheckBox3 (Excel). If none is checked, nothing is produced.
    ''' The form closes in every case, which fires FormClosing and closes the recordsets.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        On Error Resume Next
        If RadioButton1.Checked Then
            ' WriteWord's department mode and the first part of WriteExcel walk the set chosen
            ' here. The preview reselects on every PrintPage itself.
            SelectAllEmployee()
        Else
            SelectDeparmentEmployee()
        End If

        If CheckBox1.Checked Then
            PrintPreview()
        ElseIf CheckBox2.Checked Then
            WriteWord()
        ElseIf CheckBox3.Checked Then
            WriteExcel()
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes all seven recordsets. Resume Next lets the rest still close when one was never
    ''' opened, for instance after Load failed partway.
    ''' </summary>
    Private Sub frmCourseEvaluation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' all recordsets closed
        On Error Resume Next
        rsEmployee.Close()
        rsCourses.Close()
        rsJobHistory.Close()
        rsSchool.Close()
        rsDepartment.Close()
        rsMyRec.Close()
        rsLanguage.Close()
    End Sub

    ''' <summary>
    ''' Opens each table by name on m_ConEmployee, then the language table, then fills the lists and
    ''' captions. Any failure shows the message and closes the form. The year boxes default to the
    ''' previous and the current year.
    ''' </summary>
    Private Sub frmCourseEvaluation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' load datasource open
        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsCourses = New ADODB.Recordset
            rsCourses.Open("Courses", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsJobHistory = New ADODB.Recordset
            rsJobHistory.Open("JobHistory", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsSchool = New ADODB.Recordset
            rsSchool.Open("Education", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsLanguage = New ADODB.Recordset
            ' The language texts come from a table named after this form, on the separate
            ' m_ConLanguage connection.
            rsLanguage.Open("frmCourseEvaluation", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            ' LoadCombo and ShowText need rsDepartment and rsLanguage open, so they come after all
            ' the Open calls.
            Call LoadCombo()
            Call ShowText()

            txtFromYear.Text = Year(Now) - 1
            txtToYear.Text = Year(Now)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try


    End Sub


    ''' <summary>
    ''' Each preview or print run starts its page count from zero, so the first PrintPage event is
    ''' page 1.
    ''' </summary>
    Private Sub mPD_BeginPrint(sender As Object, e As PrintEventArgs) Handles mPD.BeginPrint
        cPrint.pStartDoc()
        intPage = 0
    End Sub

    ''' <summary>
    ''' The whole report is drawn at every PrintPage event, from the employees cmdPrint chose, and
    ''' PrintHeading puts only this event's page on the paper.
    ''' </summary>
    Private Sub mPD_PrintPage(sender As Object, e As PrintPageEventArgs) Handles mPD.PrintPage
        ' intPage is the page this event puts on paper. ePage keeps the event's arguments so
        ' PrintHeading can pass the real graphics only on this page.
        intPage = intPage + 1
        ePage = e
        cPrint.pStartDoc()
        ' PrintCompany ends with rsEmployee holding the all-department set, so the chosen
        ' employees are selected again before each run.
        If RadioButton1.Checked Then SelectAllEmployee() Else SelectDeparmentEmployee()
        Call PrintCompany()
        ' If the run reaches cPrint.PageNumber 3, the first event sets HasMorePages to True
        ' because 3 > 1, and the third sets it to False, which ends the job.
        e.HasMorePages = cPrint.PageNumber > intPage
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        ' The two time blocks lie over the year boxes.
        Frame5.Visible = RadioButton4.Checked
    End Sub

    ''' <summary>
    ''' Moves lstDepartment to the same index as the combo, because SelectDeparmentEmployee reads
    ''' the department number from lstDepartment and LoadCombo filled both lists in the same order.
    ''' </summary>
    Private Sub cboDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDepartment.SelectedIndexChanged
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
    End Sub
End Class
