' Shows a department's work plans in two ways. The weekly tab lists each employee's Monday to
' Friday shift times for one week, with holiday and sickness marks laid over them and daily counts
' and hours below. The range tab totals week hours for full-time and part-time staff between two
' week/year bounds. Load opens the recordsets, Activated fills the selectors, and the two Calc
' buttons re-query the shared recordsets to fill the grids and totals. Printing, either to Word or
' through PrintDocument and cPrint, reads those grids and text boxes, so a Calc must run before
' printing.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop

Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class frmEmployeeWork
    ''' <summary>
    ''' Shared SQL buffer. Each Select and Show function rebuilds it from scratch just before
    ''' reopening its recordset.
    ''' </summary>
    Private strSql As String

    Private lngWeekFrom As Long
    Private lngWeekTo As Long
    ''' <summary>
    ''' The selected week number. Activated and cmbWeekNumber_SelectedIndexChanged keep it in step
    ''' with cmbWeekNumber, and SelectAllWeeks, ShowWork and ShowSicknes filter on it.
    ''' </summary>
    Private lngWeekNo As Long
    ''' <summary>
    ''' Scratch value: the week number of the holiday or absence record being examined.
    ''' </summary>
    Private WeekNo As Long
    ''' <summary>
    ''' Scratch weekday of a record's start date, 1 for Monday through 7 for Sunday.
    ''' </summary>
    Private iWeekDay As Integer
    ''' <summary>
    ''' Cell text for the employee row being built, indexed 1 for Monday to 5 for Friday, with index
    ''' 0 unused. An empty string means the day is still free, and every fill-in step tests for that
    ''' before writing.
    ''' </summary>
    Private aWeekDay(5) As String
    ''' <summary>
    ''' Per-day count of working employees, held as strings and converted with CDbl for arithmetic.
    ''' It is a running total over all rows of the week and is not reset per employee.
    ''' </summary>
    Private aWeekSum(5) As String
    ''' <summary>
    ''' Per-day sum of planned hours over all rows of the week, indexed 1 to 5 like aWeekDay.
    ''' </summary>
    Private aWeekHours(5) As Double
    Private iStartWeek As Integer
    Private iEndWeek As Integer
    Private iMonth As Integer
    Private iYear As Integer
    Private sStartdate As Date
    Private sEndDate As Date
    ''' <summary>
    ''' Set by ShowHoliday, ShowSicknes and ShowWork when they matched something; cmdCalcWeek clears
    ''' it after each row.
    ''' </summary>
    Private boolFound As Boolean
    ''' <summary>
    ''' Index of the first Grid1 row that the next weekly print page starts with; mPD_BeginPrint
    ''' sets it back to 0.
    ''' </summary>
    Private intLine As Integer
    'MS Word
    Dim oTable1 As Word.Table
    ''' <summary>
    ''' Word table objects shared by the two Word export routines.
    ''' </summary>
    Dim oTable2 As Word.Table
    ''' <summary>
    ''' Paragraph range from the document body; the export routines call Tables.Add through it.
    ''' </summary>
    Dim Range As Word.Range

    'Print with default printer
    Private cPrint As New cPrintClass
    ''' <summary>
    ''' Declared WithEvents so mPD_BeginPrint and mPD_PrintPage below are wired to it; print preview
    ''' and printing both render through this one document.
    ''' </summary>
    Private WithEvents mPD As New PrintDocument

    'Database objects
    Private rsWorkPlan As ADODB.Recordset
    ''' <summary>
    ''' Reopened by FindUser with a single employee; cmdCalc then reads PartTimeWork and the name
    ''' from its current row.
    ''' </summary>
    Private rsEmployee As ADODB.Recordset
    Private rsAbsent As ADODB.Recordset
    Private rsHoliday As ADODB.Recordset
    ''' <summary>
    ''' Opened on the table named after this form. ReadText leaves it on the row for the current
    ''' language, and every later read of captions and messages uses that row.
    ''' </summary>
    Private rsLanguage As ADODB.Recordset
    Private rsDepartment As ADODB.Recordset
    ''' <summary>
    ''' The form only reads fields of this recordset's current row (company details, preferred
    ''' department, WeekWorkHours) and never moves it.
    ''' </summary>
    Private rsMyRec As ADODB.Recordset

    ''' <summary>
    ''' Runs every time the form becomes active, not only the first time, so each return to the form
    ''' resets the year boxes, month, department and week to today's values. The week combo is set
    ''' to the current Sunday-based week of the year minus one: a day in week 10 selects 9, and in
    ''' week 1 the value would be 0, which is not among the items 1 to 53. The department is taken
    ''' from rsMyRec's preferred department.
    ''' </summary>
    Private Sub frmEmployeWork_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' A failing step, such as a missing rsMyRec field, is skipped and the remaining selectors
        ' are still set.
        On Error Resume Next
        'Load combo box
        LoadMonth()

        'Set current year
        iYear = DatePart(DateInterval.Year, Now)
        ' iYear is the current year, so txtYear and both range bounds start on it.
        txtYear.Text = iYear
        ' The range tab starts on the current year at both ends, covering weeks 1 to 52 as set by
        ' LoadMonth.
        txtFromYear.Text = iYear
        txtToYear.Text = iYear

        'Set current month
        iMonth = DatePart(DateInterval.Month, Now)
        ' The combo gets the month number as text, matching the integer items added by LoadMonth.
        cboMonth.Text = iMonth

        'Load week numbers
        LoadWeekNumber()

        'Load department
        LoadDepartment()

        'Set current department as first department
        cboDepartment.Text = CLng(rsMyRec.Fields("PrefferedDepartmentID").Value) & " - " & rsMyRec.Fields("PreferredDepartmentName").Value

        '52 weeks inthe year
        cmbWeekNumber.Text = Format(DatePart _
            (DateInterval.WeekOfYear, Now, _
             FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)) - 1

            'Name the week number for selected year
            lngWeekNo = cmbWeekNumber.Text

    End Sub

    ''' <summary>
    ''' Opens every table this form uses before the first Activated, which reads rsMyRec and
    ''' rsDepartment. The work tables use m_ConEmployee and the captions use m_ConLanguage. Any
    ''' failure shows the message and closes the form.
    ''' </summary>
    Private Sub frmEmployeWork_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each recordset opens on the whole table by name. Several are later closed and
            ' reopened with filtered SQL, so after first use they no longer hold the full table.
            rsHoliday = New ADODB.Recordset
            rsHoliday.Open("Holiday", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsWorkPlan = New ADODB.Recordset
            rsWorkPlan.Open("WorkPlan", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsAbsent = New ADODB.Recordset
            rsAbsent.Open("Absent", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            'Read all text from database
            rsLanguage = New ADODB.Recordset
            ' The language table shares this form's name, and each row holds one language's
            ' captions.
            rsLanguage.Open("frmEmployeeWork", m_ConLanguage, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            ' Must follow the rsLanguage open, because it positions that recordset on the row the
            ' rest of the form reads.
            ReadText()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            ' Closing inside Load ends the form before it is shown.
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Reopens rsEmployee on the one employee whose UserCounter matches rsWorkPlan's current row,
    ''' so rsWorkPlan must be on a valid row. It returns False when the query fails or returns no
    ''' row, because MoveFirst on an empty ADO recordset raises an error that the Catch turns into
    ''' False.
    ''' </summary>
    Private Function FindUser() As Boolean
        Try
            ' ADO cannot Open a recordset that is already open, so it is closed first.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE Clng(UserCounter) ="
            ' The number is wrapped in double quotes inside the SQL, so UserCounter 17 yields
            ' ...CLng(UserCounter) ="17".
            strSql = strSql & Chr(34) & CLng(rsWorkPlan.Fields("UserCounter").Value) & Chr(34)

            ' No connection is passed, so Open reuses the connection the recordset was first
            ' opened on in Load.
            rsEmployee.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Opens rsWorkPlan on the selected department's rows, ordered by UserCounter, PlanYear and
    ''' WeekNo. cmdCalc depends on that order to see each employee's rows together. It returns False
    ''' on error or an empty result.
    ''' </summary>
    Private Function SelectYear() As Boolean
        Try
            If rsWorkPlan.State <> ADODB.ObjectStateEnum.adStateClosed Then rsWorkPlan.Close()
            strSql = "SELECT * FROM WorkPlan WHERE CLng(UserDepartment) ="
            ' lstDepartment's selected item is the department number that matches cboDepartment's
            ' choice. With no selection, CLng of Nothing gives 0.
            strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)

            ' The year test is PlanYear = from OR PlanYear <= to. With from 2024 and to 2025, a
            ' 2023 row passes here and is dropped later by cmdCalc's own lower-bound check.
            strSql = strSql & " AND (CInt(PlanYear) ="
            strSql = strSql & Chr(34) & CInt(txtFromYear.Text) & Chr(34)

            strSql = strSql & " OR CInt(PlanYear) <="
            strSql = strSql & Chr(34) & CInt(txtToYear.Text) & Chr(34) & ")"

            ' Sorting by UserCounter first is what makes cmdCalc's lngCounter grouping work.
            strSql = strSql & " ORDER BY UserCounter, PlanYear, WeekNo"
            rsWorkPlan.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            ' Throws on an empty result, and the Catch then returns False, so callers only loop
            ' when at least one row exists.
            rsWorkPlan.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Turns a year, week and weekday into a date. Weeks are counted as WorkPlan.WeekNo is: they
    ''' start on Sunday and week 1 holds 1 January. eWeekDay 1 is Monday.
    ''' </summary>
    Private Function WeekNum2Date(ByVal iYear As Integer, _
                                  ByVal iWeekNum As Integer, _
                                  ByVal eWeekDay As Integer) As Date
        ' Example: 1 January 2026 is a Thursday (5), so week 1 starts on Sunday 28 December 2025,
        ' and year 2026, week 10, eWeekDay 1 gives 1 January + 63 + 1 + 1 - 5 days, Monday 2 March.
        WeekNum2Date = DateAdd("d", 7 * (iWeekNum - 1) + eWeekDay + 1 - Weekday(DateSerial(iYear, 1, 1), vbSunday), DateSerial(iYear, 1, 1))
    End Function

    ''' <summary>
    ''' Sets Grid1's column titles from rsLanguage and adds the Monday to Friday dates of the
    ''' selected year and week under the day titles. The dates are kept as strings and converted
    ''' back to dates for each addition. sdate indexes 1 to 5 are used.
    ''' </summary>
    Private Sub ShowDates()
        Dim sdate(6) As String
        ' Non-numeric year or week text makes the date steps fail, and the remaining header
        ' assignments still run.
        On Error Resume Next
        ' see function WeekNum2Date
        sdate(1) = WeekNum2Date(txtYear.Text, cmbWeekNumber.Text, 1)
        ' Each day is the previous one plus one day; a Monday of 2 March gives Tuesday 3 March
        ' through Friday 6 March.
        For iError As Integer = 2 To 5
            sdate(iError) = DateAdd("d", 1, sdate(iError - 1)) 'Add 1 day to the previous day
        Next iError

        Column1.HeaderText = rsLanguage.Fields("Grid1Coln0").Value
        Column2.HeaderText = rsLanguage.Fields("Grid1Coln1").Value & vbNewLine & sdate(1)
        Column3.HeaderText = rsLanguage.Fields("Grid1Coln2").Value & vbNewLine & sdate(2)
        Column4.HeaderText = rsLanguage.Fields("Grid1Coln3").Value & vbNewLine & sdate(3)
        Column5.HeaderText = rsLanguage.Fields("Grid1Coln4").Value & vbNewLine & sdate(4)
        Column6.HeaderText = rsLanguage.Fields("Grid1Coln5").Value & vbNewLine & sdate(5)

        'Set header names
        Column7.HeaderText = rsLanguage.Fields("Grid1Coln0").Value
        ' Column7 and Column8 get the same title as the name column.
        Column8.HeaderText = rsLanguage.Fields("Grid1Coln0").Value
    End Sub

    ''' <summary>
    ''' Builds two lists from rsDepartment in the same order. cboDepartment shows "number - text"
    ''' and lstDepartment holds only the number, so equal indexes name the same department;
    ''' cboDepartment_SelectedIndexChanged depends on this.
    ''' </summary>
    Private Sub LoadDepartment()
        On Error Resume Next
        Dim rs As ADODB.Recordset
        cboDepartment.Items.Clear()
        ' rs is another reference to rsDepartment, not a copy, so this loop moves rsDepartment
        ' itself through to EOF.
        rs = rsDepartment
        rs.MoveFirst()
        Do Until rs.EOF
            cboDepartment.Items.Add(CLng(rs.Fields("DepartmentNumber").Value) & " - " _
                 & rs.Fields("DepartmentText").Value)
            lstDepartment.Items.Add(rs.Fields("DepartmentNumber").Value)
            rs.MoveNext()
        Loop
        ' Only the local reference is dropped; rsDepartment stays open.
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Fills the month list 1 to 12 and both range week lists 1 to 52, then sets the range to weeks
    ''' 1 to 52. The range lists stop at 52, while cmbWeekNumber offers 53.
    ''' </summary>
    Private Sub LoadMonth()
        Dim i As Integer
        cboMonth.Items.Clear()
        For i = 1 To 12
            cboMonth.Items.Add(i)
        Next i

        'Empty the combobox
        cboFromWeek.Items.Clear()
        cboToWeek.Items.Clear()
        For i = 1 To 52
            cboFromWeek.Items.Add(i)
            cboToWeek.Items.Add(i)
        Next i

        'Set week numbers
        cboFromWeek.Text = 1
        lngWeekFrom = 1
        cboToWeek.Text = 52
        lngWeekTo = 52

    End Sub

    ''' <summary>
    ''' Opens rsWorkPlan on the selected department's rows for txtYear and lngWeekNo, sorted by
    ''' UserNameLong. Each returned row becomes one Grid1 row in cmdCalcWeek, in name order.
    ''' </summary>
    Private Function SelectAllWeeks() As Boolean
        Try
            'Select the week 
            If rsWorkPlan.State <> ADODB.ObjectStateEnum.adStateClosed Then rsWorkPlan.Close()
            strSql = "SELECT * FROM WorkPlan WHERE CLng(UserDepartment) ="
            strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)

            strSql = strSql & " AND CInt(PlanYear) ="
            strSql = strSql & Chr(34) & CInt(txtYear.Text) & Chr(34)

            strSql = strSql & " AND CLng(WeekNo) ="
            strSql = strSql & Chr(34) & lngWeekNo & Chr(34)

            strSql = strSql & " ORDER BY UserNameLong"
            rsWorkPlan.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsWorkPlan.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens rsEmployee on the selected department's employees whose LeftCompany is false, ordered
    ''' by first name and surname. It returns False on error or an empty result.
    ''' </summary>
    Private Function SelectEmployee() As Boolean
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
            strSql = strSql & Chr(34) & CLng(lstDepartment.SelectedItem) & Chr(34)

            strSql = strSql & "AND Cbool(LeftCompany) = False"

            strSql = strSql & " ORDER BY FirstName,SurName"
            rsEmployee.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()
            Return True
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For one employee, reads holidays starting in the selected month and year and keeps those
    ''' whose start date falls in the selected week. It writes the Msg2 text into that weekday's
    ''' cell and returns True when any weekday cell was marked. Only StartDate is examined, so a
    ''' holiday is marked on its first day only, and a week that crosses into another month only
    ''' sees holidays starting in cboMonth's month.
    ''' </summary>
    Private Function ShowHoliday(ByVal lngUser As Long) As Boolean
        Try
            If rsHoliday.State <> ADODB.ObjectStateEnum.adStateClosed Then rsHoliday.Close()
            strSql = "SELECT * FROM Holiday WHERE Month(StartDate) ="
            strSql = strSql & Chr(34) & CInt(cboMonth.Text) & Chr(34)

            strSql = strSql & " AND Year(StartDate) ="
            strSql = strSql & Chr(34) & CInt(txtYear.Text) & Chr(34)

            strSql = strSql & " AND CLng(UserCounter) ="
            strSql = strSql & Chr(34) & lngUser & Chr(34)

            strSql = strSql & " ORDER BY StartDate"

            rsHoliday.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsHoliday.MoveFirst()
            boolFound = False
            Do While Not (rsHoliday.EOF)

                ' Uses the same Sunday-first, 1 January rule as the week combo and WeekNum2Date. A
                ' start date of Monday 2 March 2026 gives week 10 and matches when week 10 is
                ' selected.
                WeekNo = DatePart(DateInterval.WeekOfYear, CDate(rsHoliday.Fields("StartDate").Value), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                If WeekNo = CLng(cmbWeekNumber.Text) Then
                    iWeekDay = Format(DatePart(DateInterval.Weekday, CDate(rsHoliday.Fields("StartDate").Value), FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1))

                    ' DatePart with Monday first gives 1 for Monday up to 7 for Sunday. Only
                    ' values 1 to 5 are kept, and they are used directly as the index into
                    ' aWeekDay.
                    If iWeekDay < 6 Then
                        If aWeekDay(iWeekDay) = "" Then 'Found a holiday
                            aWeekDay(iWeekDay) = rsLanguage.Fields("Msg2").Value
                        Else
                            ' The cell already held a shift, and that shift had raised the day's
                            ' count, so the count goes back down. A Monday count of 3 becomes 2,
                            ' and the cell then shows the holiday text instead of the times.
                            aWeekSum(iWeekDay) = CDbl(aWeekSum(iWeekDay)) - 1 'Cange number
                            aWeekDay(iWeekDay) = rsLanguage.Fields("Msg2").Value
                        End If
                        ' A weekend start (6 or 7) is skipped and does not set boolFound.
                        boolFound = True
                    End If
                End If
                rsHoliday.MoveNext()
            Loop

            ' The result reflects only whether a weekday in this week was marked, not how many.
            If boolFound = True Then
                Return True
            Else
                Return False
            End If
        Catch
            Err.Clear()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ShowHoliday, but reads the Absent table and writes Msg4. cmdCalcWeek calls
    ''' it after ShowHoliday, so a sickness starting on a day already marked as a holiday replaces
    ''' the holiday text in that cell.
    ''' </summary>
    Private Function ShowSicknes(ByVal lngUser As Long) As Boolean
        Try
            If rsAbsent.State <> ADODB.ObjectStateEnum.adStateClosed Then rsAbsent.Close()
            strSql = "SELECT * FROM Absent WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & lngUser & Chr(34)

            strSql = strSql & " AND Year(StartDate) ="
            strSql = strSql & Chr(34) & CInt(txtYear.Text) & Chr(34)

            strSql = strSql & " AND Month(StartDate) ="
            strSql = strSql & Chr(34) & CInt(cboMonth.Text) & Chr(34)

            strSql = strSql & " ORDER BY StartDate"

            'get the records
            rsAbsent.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsAbsent.MoveFirst()
            'Filter the week number
            boolFound = False
            Do While Not (rsAbsent.EOF)
                ' Formatted to text and converted back into the Long WeekNo; the result is the
                ' Sunday-first week number of the start date.
                WeekNo = Format(DatePart(DateInterval.WeekOfYear, _
                                         CDate(rsAbsent.Fields("StartDate").Value), _
                                         FirstDayOfWeek.Sunday, _
                                         FirstWeekOfYear.Jan1))
                ' Compared with lngWeekNo here, whereas ShowHoliday compares with the combo text;
                ' both follow cmbWeekNumber.
                If WeekNo = lngWeekNo Then
                    'Get the week day number (monday = 1, sunday = 7, ...)
                    iWeekDay = Format(DatePart(DateInterval.Weekday, _
                                               CDate(rsAbsent.Fields("StartDate").Value), _
                                               FirstDayOfWeek.Monday, _
                                               FirstWeekOfYear.Jan1))
                    ' Saturday and Sunday starts are ignored, so weekday values 1 to 5 index
                    ' aWeekDay directly.
                    If iWeekDay < 6 Then
                        boolFound = True
                        If aWeekDay(iWeekDay) = "" Then 'Found a sicknes
                            aWeekDay(iWeekDay) = rsLanguage.Fields("Msg4").Value
                        Else
                            ' Undoes the working count that a shift in this cell had added, as in
                            ' ShowHoliday.
                            aWeekSum(iWeekDay) = CDbl(aWeekSum(iWeekDay)) - 1 'Cange number
                            aWeekDay(iWeekDay) = rsLanguage.Fields("Msg4").Value
                        End If

                    End If
                End If
                rsAbsent.MoveNext()
            Loop

            If boolFound = True Then
                Return True
            Else
                Return False
            End If
        Catch
            Err.Clear()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Sunday-first week numbers with 1 January in week 1 can go past 52, so the list runs to 53.
    ''' The contents do not depend on the month.
    ''' </summary>
    Private Sub LoadWeekNumber()
        Dim i As Integer
        cmbWeekNumber.Items.Clear()
        For i = 1 To 53
            cmbWeekNumber.Items.Add(i)
        Next i
    End Sub

    ''' <summary>
    ''' Fills the still-empty day cells from the first WorkPlan row for one user, the selected year
    ''' and week, and the department on rsDepartment's current row. It raises each filled day's
    ''' count. Unlike cmdCalcWeek, it adds no hours.
    ''' </summary>
    Private Function ShowWork(ByVal lngUser As Long) As Boolean
        Try
            If rsWorkPlan.State <> ADODB.ObjectStateEnum.adStateClosed Then rsWorkPlan.Close()

            strSql = "SELECT * FROM WorkPlan WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & lngUser & Chr(34)

            strSql = strSql & " AND CInt(PlanYear) ="
            strSql = strSql & Chr(34) & CInt(txtYear.Text) & Chr(34)

            strSql = strSql & " AND CLng(WeekNo) ="
            strSql = strSql & Chr(34) & lngWeekNo & Chr(34)

            strSql = strSql & " AND CLng(UserDepartment) ="
            ' The department comes from rsDepartment's current row, not from lstDepartment.
            strSql = strSql & Chr(34) & CLng(rsDepartment.Fields("DepartmentNumber").Value) & Chr(34)

            rsWorkPlan.Open(strSql, , _
                           ADODB.CursorTypeEnum.adOpenDynamic, _
                           ADODB.LockTypeEnum.adLockOptimistic)
            rsWorkPlan.MoveFirst()

            With rsWorkPlan
                ' A day with nonzero planned hours and an empty cell gets "from - to" in
                ' m_strTimeFormat, and its count rises by one. A cell that is already filled is
                ' left alone.
                If aWeekDay(1) = "" And CDbl(.Fields("Monday").Value) <> 0 Then
                    aWeekDay(1) = Format(.Fields("MondayFrom").Value, m_strTimeFormat) & " - " & _
                          Format(.Fields("MondayTo").Value, m_strTimeFormat)
                    aWeekSum(1) = CDbl(aWeekSum(1)) + 1
                End If
                If aWeekDay(2) = "" And CDbl(.Fields("Tuesday").Value) <> 0 Then
                    aWeekDay(2) = Format(.Fields("TuesdayFrom").Value, m_strTimeFormat) & " - " & _
                          Format(.Fields("TuesdayTo").Value, m_strTimeFormat)
                    aWeekSum(2) = CDbl(aWeekSum(2)) + 1
                End If
                If aWeekDay(3) = "" And CDbl(.Fields("Wednesday").Value) <> 0 Then
                    aWeekDay(3) = Format(.Fields("WednesdayFrom").Value, m_strTimeFormat) & " - " & _
                          Format(.Fields("WednesdayTo").Value, m_strTimeFormat)
                    aWeekSum(3) = CDbl(aWeekSum(3)) + 1
                End If
                If aWeekDay(4) = "" And CDbl(.Fields("Thursday").Value) <> 0 Then
                    aWeekDay(4) = Format(.Fields("ThursdayFrom").Value, m_strTimeFormat) & " - " & _
                          Format(.Fields("ThursdayTo").Value, m_strTimeFormat)
                    aWeekSum(4) = CDbl(aWeekSum(4)) + 1
                End If
                If aWeekDay(5) = "" And CDbl(.Fields("Friday").Value) <> 0 Then
                    aWeekDay(5) = Format(.Fields("FridayFrom").Value, m_strTimeFormat) & " - " & _
                          Format(.Fields("FridayTo").Value, m_strTimeFormat)
                    aWeekSum(5) = CDbl(aWeekSum(5)) + 1
                End If
                boolFound = True
            End With
        Catch
            Err.Clear()
        End Try

    End Function

    ''' <summary>
    ''' Scans rsLanguage for the row whose Language equals m_FileExt, copies its captions onto the
    ''' form's controls, and exits with the recordset still on that row. All later caption and
    ''' message reads depend on that position. If no row matches, MakeNewRecordset is called with
    ''' "English" and m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        ' A missing column skips just that caption, and the control keeps its designer text.
        On Error Resume Next
        Dim rs As ADODB.Recordset
        rs = rsLanguage
        rs.MoveFirst()
        While Not rs.EOF

            ' The first matching row wins.
            If rs.Fields("Language").Value = m_FileExt Then
                Me.Text = rs.Fields("Form").Value

                Label1.Text = rs.Fields("Label1").Value
                Label2.Text = rs.Fields("Label2").Value
                Label3.Text = rs.Fields("Label3").Value
                Label4.Text = rs.Fields("Label4").Value
                Label5.Text = rs.Fields("Label5").Value
                Label6.Text = rs.Fields("Label6").Value
                Label7.Text = rs.Fields("Label7").Value
                Label8.Text = rs.Fields("Label8").Value
                Label9.Text = rs.Fields("Label9").Value
                Label10.Text = rs.Fields("Label10").Value
                Label11.Text = rs.Fields("Label11").Value
                Label12.Text = rs.Fields("Label12").Value
                Label13.Text = rs.Fields("Label13").Value

                TabPage1.Text = rs.Fields("TabPage1").Value
                TabPage2.Text = rs.Fields("TabPage2").Value

                cmdCalc.Text = rs.Fields("cmdCalc").Value
                cmdCalcWeek.Text = rs.Fields("cmdCalcWeek").Value
                cmdStartPrint.Text = rs.Fields("cmdStartPrint").Value

                Frame4.Text = rs.Fields("Frame4").Value
                Frame5.Text = rs.Fields("Frame5").Value

                Check1.Text = rs.Fields("Check1").Value
                Check2.Text = rs.Fields("Check2").Value
                'Ok we got the language so exit the function
                Exit Sub
            Else
                rs.MoveNext()
            End If
        End While

        'That language is not in the database so add it en use engelish as default
        rs = Nothing
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub

    ''' <summary>
    ''' Totals the date-range tab. It walks SelectYear's rows sorted by employee and keeps rows
    ''' inside the year and week bounds. The first kept row of each employee counts that employee
    ''' once, as full-time (Grid2) or part-time (Grid3). Every kept row adds its SumWeekHours to
    ''' that group and to the overall total. The average compares total hours with the planned hours
    ''' for the week span. When SelectYear finds nothing, the previous totals and grids stay, and
    ''' only the average is recomputed from them.
    ''' </summary>
    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        ' A bad year or week text, or an unconvertible field, skips that statement and the loop
        ' continues.
        On Error Resume Next
        Dim lngCounter As Long

        Dim dblWeekPlan As Double = 0
        Dim iCount0 As Integer
        Dim iCount1 As Integer
        ' Totals and grids are reset only when there are rows to process.
        If SelectYear() = True Then
            txtHours_0.Text = 0
            txtHours_1.Text = 0
            txtHours_2.Text = 0
            txtNumber_0.Text = 0
            txtNumber_1.Text = 0
            txtNumber_2.Text = 0
            txtHours_3.Text = 0

            Grid2.Rows.Clear()
            Grid3.Rows.Clear()
            ' Group by user
            lngCounter = 0
            iCount1 = 0
            iCount0 = 0
            With rsWorkPlan
                .MoveFirst() 'Just for sure
                While Not .EOF

                    ' Week bounds are checked inside each year on their own. From week 10/2024 to
                    ' week 20/2025 keeps weeks 10 to 20 of each year, so a 2024 week 30 row fails
                    ' the upper week check.
                    If CInt(.Fields("PlanYear").Value) >= CInt(txtFromYear.Text) And _
                            CInt(.Fields("WeekNo").Value) >= CInt(cboFromWeek.Text) Then

                        If CInt(.Fields("PlanYear").Value) <= CInt(txtToYear.Text) And _
                            CInt(.Fields("WeekNo").Value) <= CInt(cboToWeek.Text) Then

                            ' Same user as the previous kept row. rsEmployee is still on that user
                            ' from FindUser, so its PartTimeWork decides the group.
                            If CLng(.Fields("UserCounter").Value) = lngCounter Then 'Next week 
                                If CBool(rsEmployee.Fields("PartTimeWork").Value) = True Then 'Part time employee
                                    txtHours_1.Text = Format(CDbl(txtHours_1.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")

                                Else 'Full time employee
                                    txtHours_0.Text = Format(CDbl(txtHours_0.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")

                                End If

                                'Sum All hours 
                                txtHours_2.Text = Format(CDbl(txtHours_2.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")

                            Else 'New user
                                ' Repeats the department filter already applied by SelectYear's
                                ' query.
                                If CLng(.Fields("UserDepartment").Value) = CLng(lstDepartment.SelectedItem) Then
                                    ' If FindUser fails, lngCounter is not updated, so this row
                                    ' adds nothing and the next row of that user is again treated
                                    ' as new.
                                    If FindUser() Then
                                        'Save the user counter
                                        lngCounter = CLng(.Fields("UserCounter").Value)

                                        If CBool(rsEmployee.Fields("PartTimeWork").Value) = True Then 'Part time employee
                                            txtHours_1.Text = Format(CDbl(txtHours_1.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")
                                            ' The count boxes hold numbers as text and are
                                            ' converted on each increment.
                                            txtNumber_1.Text = CLng(txtNumber_1.Text) + 1
                                            Grid3.Rows.Add()
                                            ' iCount1 is the index of the row just added, because
                                            ' Grid3 was cleared at the start; iCount0 plays the
                                            ' same role for Grid2.
                                            Grid3.Rows(iCount1).Cells(0).Value = rsEmployee.Fields("FirstName").Value & " " _
                                                & rsEmployee.Fields("SurName").Value
                                            iCount1 = iCount1 + 1
                                        Else 'Full time employee
                                            txtHours_0.Text = Format(CDbl(txtHours_0.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")
                                            txtNumber_0.Text = CLng(txtNumber_0.Text) + 1
                                            Grid2.Rows.Add()
                                            Grid2.Rows(iCount0).Cells(0).Value = rsEmployee.Fields("FirstName").Value & " " _
                                                & rsEmployee.Fields("SurName").Value
                                            iCount0 = iCount0 + 1
                                        End If

                                        'Sum All hours 
                                        txtHours_2.Text = Format(CDbl(txtHours_2.Text) + CDbl(.Fields("SumWeekHours").Value), "0.00")
                                        ' txtNumber_2 counts every employee found, full-time and
                                        ' part-time together.
                                        txtNumber_2.Text = CLng(txtNumber_2.Text) + 1
                                    End If
                                End If

                            End If


                        End If
                    End If
                    .MoveNext()
                End While
            End With

        End If
        Grid2.Refresh()
        Grid3.Refresh()
        'Calculate average
        dblWeekPlan = (CInt(cboToWeek.Text) - CInt(cboFromWeek.Text) + 1) * CDbl(rsMyRec.Fields("WeekWorkHours").Value)
        'Prevent div by zero
        If dblWeekPlan <> 0 And txtHours_2.Text <> 0 Then
            ' Weeks in the span times WeekWorkHours gives the planned hours. Weeks 1 to 4 at 37.5
            ' hours plan 150, so a 600-hour total shows 4.00. The span counts weeks from the two
            ' week combos only, not the years.
            txtHours_3.Text = Format(CDbl(txtHours_2.Text) / dblWeekPlan, "0.00")
        End If
    End Sub

    Private Sub cboFromWeek_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromWeek.SelectedIndexChanged
        lngWeekFrom = CLng(cboFromWeek.Text)
    End Sub

    Private Sub cboToWeek_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToWeek.SelectedIndexChanged
        lngWeekTo = CLng(cboToWeek.Text)
    End Sub

    ''' <summary>
    ''' A new month rebuilds the week list and selects its first item. That raises
    ''' cmbWeekNumber_SelectedIndexChanged and sets lngWeekNo to 1 whatever the month.
    ''' </summary>
    Private Sub cboMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonth.SelectedIndexChanged
        iMonth = CInt(cboMonth.Text)
        LoadWeekNumber()
        cmbWeekNumber.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Keeps lngWeekNo equal to the chosen week for the queries that read the field rather than the
    ''' combo.
    ''' </summary>
    Private Sub cmbWeekNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWeekNumber.SelectedIndexChanged
        lngWeekNo = CLng(cmbWeekNumber.Text)
    End Sub
    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        ' The parallel order built by LoadDepartment lets the same index select the department
        ' number in lstDepartment.
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
    End Sub

    ''' <summary>
    ''' Disables the weekly selectors on the range tab. cmdStartPrint_Click tests cboMonth.Enabled
    ''' to choose which Word export runs, so this also routes printing.
    ''' </summary>
    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Enter
        Label2.Enabled = False
        Label3.Enabled = False
        Label4.Enabled = False
        cboMonth.Enabled = False
        cmbWeekNumber.Enabled = False
        txtYear.Enabled = False
        cmdCalcWeek.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the weekly selectors, which makes cmdStartPrint_Click pick the weekly Word
    ''' export.
    ''' </summary>
    Private Sub TabPage1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Enter
        Label2.Enabled = True
        Label3.Enabled = True
        Label4.Enabled = True
        cboMonth.Enabled = True
        cmbWeekNumber.Enabled = True
        txtYear.Enabled = True
        cmdCalcWeek.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the weekly grid. For each WorkPlan row of the week it fills the day cells with shift
    ''' times, adds to the day counts and hours, overlays holidays and sickness, and writes one
    ''' Grid1 row. Then it appends a blank row, a counts row (Msg5), a blank row, an hours-per-day
    ''' row (Msg6) and a week-total row (Msg7). With 3 employees these take rows 0–2, then 3 blank,
    ''' 4 counts, 5 blank, 6 hours and 7 total.
    ''' </summary>
    Private Sub cmdCalcWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalcWeek.Click
        ' A failing step is skipped and the grid is still built from what succeeded.
        On Error Resume Next
        Dim dblWeekHours As Double
        Dim i As Integer

        For i = 1 To 5
            ' All three per-day arrays start empty for this run; aWeekSum gets the text "0".
            aWeekDay(i) = ""
            aWeekSum(i) = 0
            aWeekHours(i) = 0
        Next i

        'Clear the grid
        Grid1.Rows.Clear()

        'Set the headers
        ShowDates()

        'Set up function filter
        i = 0
        ' With no rows, the grid stays empty under the new headers.
        If SelectAllWeeks() Then

            With rsWorkPlan
                .MoveFirst()

                Do Until .EOF

                    'Monday

                    If aWeekDay(1) = "" And CDbl(.Fields("Monday").Value) <> 0 Then
                        aWeekDay(1) = Format(.Fields("MondayFrom").Value, m_strTimeFormat) & " - " & _
                              Format(.Fields("MondayTo").Value, m_strTimeFormat)
                        aWeekSum(1) = CDbl(aWeekSum(1)) + 1
                        ' Hours are added only when the cell was free, so the same condition
                        ' governs cells, counts and hours.
                        aWeekHours(1) = aWeekHours(1) + CDbl(.Fields("Monday").Value)
                    End If

                    If aWeekDay(2) = "" And CDbl(.Fields("Tuesday").Value) <> 0 Then
                        aWeekDay(2) = Format(.Fields("TuesdayFrom").Value, m_strTimeFormat) & " - " & _
                              Format(.Fields("TuesdayTo").Value, m_strTimeFormat)
                        aWeekSum(2) = CDbl(aWeekSum(2)) + 1
                        aWeekHours(2) = aWeekHours(2) + CDbl(.Fields("Tuesday").Value)
                    End If

                    If aWeekDay(3) = "" And CDbl(.Fields("Wednesday").Value) <> 0 Then
                        aWeekDay(3) = Format(.Fields("WednesdayFrom").Value, m_strTimeFormat) & " - " & _
                              Format(.Fields("WednesdayTo").Value, m_strTimeFormat)
                        aWeekSum(3) = CDbl(aWeekSum(3)) + 1
                        aWeekHours(3) = aWeekHours(3) + CDbl(.Fields("Wednesday").Value)
                    End If

                    If aWeekDay(4) = "" And CDbl(.Fields("Thursday").Value) <> 0 Then
                        aWeekDay(4) = Format(.Fields("ThursdayFrom").Value, m_strTimeFormat) & " - " & _
                              Format(.Fields("ThursdayTo").Value, m_strTimeFormat)
                        aWeekSum(4) = CDbl(aWeekSum(4)) + 1
                        aWeekHours(4) = aWeekHours(4) + CDbl(.Fields("Thursday").Value)
                    End If

                    If aWeekDay(5) = "" And CDbl(.Fields("Friday").Value) <> 0 Then
                        aWeekDay(5) = Format(.Fields("FridayFrom").Value, m_strTimeFormat) & " - " & _
                              Format(.Fields("FridayTo").Value, m_strTimeFormat)
                        aWeekSum(5) = CDbl(aWeekSum(5)) + 1
                        aWeekHours(5) = aWeekHours(5) + CDbl(.Fields("Friday").Value)
                    End If

                    'Check fpr holiday
                    ShowHoliday(.Fields("UserCounter").Value)
                    'Check sicknes
                    ShowSicknes(.Fields("UserCounter").Value)


                    'Print the name
                    Grid1.Rows.Add()

                    ' i tracks Grid1's row index because the grid was cleared at the start; the
                    ' name goes in column 0 and the days in columns 1 to 5.
                    Grid1.Rows(i).Cells(0).Value = .Fields("UserNameLong").Value & ""
                    Grid1.Rows(i).Cells(1).Value = aWeekDay(1)
                    Grid1.Rows(i).Cells(2).Value = aWeekDay(2)
                    Grid1.Rows(i).Cells(3).Value = aWeekDay(3)
                    Grid1.Rows(i).Cells(4).Value = aWeekDay(4)
                    Grid1.Rows(i).Cells(5).Value = aWeekDay(5)

                    i = i + 1

                    ' The day texts are cleared so the next employee starts with free cells, while
                    ' aWeekSum and aWeekHours keep their running totals.
                    For iError As Integer = 1 To 5
                        aWeekDay(iError) = ""
                    Next iError
                    boolFound = False


                    .MoveNext()
                Loop
            End With

            Grid1.Rows.Add()
            Grid1.Rows(i).Cells(0).Value = ""
            i = i + 1

            Grid1.Rows.Add()
            ' Per-day counts of employees with a shift, less those whose day was marked as a
            ' holiday or sickness.
            Grid1.Rows(i).Cells(0).Value = rsLanguage.Fields("Msg5").Value
            Grid1.Rows(i).Cells(1).Value = aWeekSum(1)
            Grid1.Rows(i).Cells(2).Value = aWeekSum(2)
            Grid1.Rows(i).Cells(3).Value = aWeekSum(3)
            Grid1.Rows(i).Cells(4).Value = aWeekSum(4)
            Grid1.Rows(i).Cells(5).Value = aWeekSum(5)

            i = i + 1
            Grid1.Rows.Add()
            Grid1.Rows(i).Cells(0).Value = ""
            i = i + 1
            Grid1.Rows.Add()
            Grid1.Rows(i).Cells(0).Value = rsLanguage.Fields("Msg6").Value
            ' The format groups thousands and keeps one decimal, so 1234.5 shows as 1,234.5 with
            ' the culture's separators.
            Grid1.Rows(i).Cells(1).Value = Format(aWeekHours(1), "###,##0.0")
            Grid1.Rows(i).Cells(2).Value = Format(aWeekHours(2), "###,##0.0")
            Grid1.Rows(i).Cells(3).Value = Format(aWeekHours(3), "###,##0.0")
            Grid1.Rows(i).Cells(4).Value = Format(aWeekHours(4), "###,##0.0")
            Grid1.Rows(i).Cells(5).Value = Format(aWeekHours(5), "###,##0.0")


            i = i + 1
            dblWeekHours = 0
            For iError As Integer = 1 To 5
                ' The week total is the sum of the five daily hour totals.
                dblWeekHours = dblWeekHours + aWeekHours(iError)
            Next iError
            'Print the sum
            Grid1.Rows.Add()
            Grid1.Rows(i).Cells(0).Value = rsLanguage.Fields("Msg7").Value
            Grid1.Rows(i).Cells(1).Value = Format(dblWeekHours, "###,##0.0")
            Grid1.Refresh()
        End If
    End Sub

#Region "MS Word print"
    ''' <summary>
    ''' Starts a visible Word instance and a new document, then types the company block into the
    ''' page header, right aligned at 8 points, followed by department and range lines. It then
    ''' builds a 4-column table: a heading row, a blank row, full-time names in column 1 and
    ''' part-time names in column 2 from row 3, and four summary rows at the bottom. It reads Grid2,
    ''' Grid3 and the totals text boxes, so cmdCalc must have run first.
    ''' </summary>
    Private Sub WriteSumHoursWord()
        ' Any failing Word call is skipped and the export continues with the next step.
        On Error Resume Next
        m_wdApp = CreateObject("word.application")
        Dim i As Integer
        Dim j As Integer
        Dim wdDoc As Word.Document
        m_wdApp.Application.Visible = True
        wdDoc = m_wdApp.Documents.Add

        ' Print view with the header pane active makes the typed text go into the page header
        ' until SeekView returns to the main document.
        m_wdApp.ActiveWindow.ActivePane.View.Type = _
            Word.WdViewType.wdPrintView
        m_wdApp.ActiveWindow.ActivePane.View.SeekView = _
           Word.WdSeekView.wdSeekCurrentPageHeader
        m_wdApp.Selection.ParagraphFormat.Alignment = _
            Word.WdParagraphAlignment.wdAlignParagraphRight

        m_wdApp.ActiveWindow.Selection.Font.Size = 8

        m_wdApp.Selection.TypeText(rsMyRec.Fields("Company").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeText(rsMyRec.Fields("Adress1").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeText(rsMyRec.Fields("Zip").Value & " " _
                                   & rsMyRec.Fields("Town").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeParagraph()

        m_wdApp.Selection.TypeText(rsLanguage.Fields("Label1").Value _
                                   & "  " & cboDepartment.Text)
        m_wdApp.Selection.TypeParagraph()

        m_wdApp.Selection.TypeText(rsLanguage.Fields("Label5").Value _
                                   & "  " & cboFromWeek.Text _
                                   & " / " & txtFromYear.Text _
                                   & "  " & rsLanguage.Fields("Label6").Value _
                                   & "  " & cboToWeek.Text _
                                   & " / " & txtToYear.Text)
        m_wdApp.Selection.TypeParagraph()

        m_wdApp.ActiveWindow.ActivePane.View.SeekView = _
          Word.WdSeekView.wdSeekMainDocument

        ' The table gets the longer name list plus 7 rows, for the heading, the blank row, the
        ' summary rows and spacing.
        If Grid3.RowCount > Grid2.RowCount Then
            j = Grid3.RowCount + 7
        Else
            j = Grid2.RowCount + 7
        End If
        'Print table
        Range = wdDoc.Paragraphs.Add.Range
        ' The table is anchored at the current selection, which by now is back in the main
        ' document body.
        oTable1 = Range.Tables.Add(m_wdApp.Selection.Range, j, 4)

        oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
        ' First Row (Heading text)
        oTable1.Cell(1, 1).Range.Text = rsLanguage.Fields("Frame4").Value
        oTable1.Cell(1, 2).Range.Text = rsLanguage.Fields("Frame5").Value
        oTable1.Cell(2, 1).Range.Text = ""
        oTable1.Cell(2, 2).Range.Text = ""

        'First column = full time employee
        If Grid2.RowCount >= 1 Then
            For i = 0 To Grid2.RowCount - 1
                oTable1.Cell(i + 3, 1).Range.Text = Grid2.Rows(i).Cells(0).Value
            Next i
        End If
        If Grid3.RowCount >= 1 Then
            For i = 0 To Grid3.RowCount - 1
                oTable1.Cell(i + 3, 2).Range.Text = Grid3.Rows(i).Cells(0).Value
            Next i
        End If
        ' Moves j to the first summary row. With Grid2 at 3 rows and Grid3 at 5, j is 12, names
        ' fill rows 3 to 7, summaries take rows 9 to 12, and row 8 stays blank.
        j = (j - 5)
        j = j + 2
        'Last four rows
        oTable1.Cell(j, 1).Range.Text = rsLanguage.Fields("Label7").Value
        oTable1.Cell(j, 2).Range.Text = txtHours_0.Text
        oTable1.Cell(j, 3).Range.Text = rsLanguage.Fields("Label10").Value
        oTable1.Cell(j, 4).Range.Text = txtNumber_0.Text
        j = j + 1
        oTable1.Cell(j, 1).Range.Text = rsLanguage.Fields("Label8").Value
        oTable1.Cell(j, 2).Range.Text = txtHours_1.Text
        oTable1.Cell(j, 3).Range.Text = rsLanguage.Fields("Label11").Value
        oTable1.Cell(j, 4).Range.Text = txtNumber_1.Text
        j = j + 1
        oTable1.Cell(j, 1).Range.Text = rsLanguage.Fields("Label9").Value
        oTable1.Cell(j, 2).Range.Text = txtHours_2.Text
        oTable1.Cell(j, 3).Range.Text = rsLanguage.Fields("Label12").Value
        oTable1.Cell(j, 4).Range.Text = txtNumber_2.Text
        j = j + 1
        oTable1.Cell(j, 1).Range.Text = rsLanguage.Fields("Label13").Value
        oTable1.Cell(j, 2).Range.Text = txtHours_3.Text

        'Clean up
        m_wdApp = Nothing
    End Sub

    ''' <summary>
    ''' Exports Grid1 to a new visible Word document. The page header holds the company block and
    ''' department, and the body holds a 6-column table with the day titles in row 1. Grid row i
    ''' goes to table row i+2, so the layout follows what cmdCalcWeek built.
    ''' </summary>
    Private Sub WriteWeeklyPlan()
        On Error Resume Next
        m_wdApp = CreateObject("word.application")
        Dim oDoc As Word.Document
        Dim i As Integer

        m_wdApp.Application.Visible = True
        oDoc = m_wdApp.Documents.Add

        m_wdApp.ActiveWindow.ActivePane.View.Type = _
            Word.WdViewType.wdPrintView
        m_wdApp.ActiveWindow.ActivePane.View.SeekView = _
           Word.WdSeekView.wdSeekCurrentPageHeader
        m_wdApp.Selection.ParagraphFormat.Alignment = _
            Word.WdParagraphAlignment.wdAlignParagraphRight

        m_wdApp.ActiveWindow.Selection.Font.Size = 8

        m_wdApp.Selection.TypeText(rsMyRec.Fields("Company").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeText(rsMyRec.Fields("Adress1").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeText(rsMyRec.Fields("Zip").Value & " " _
                                   & rsMyRec.Fields("Town").Value)
        m_wdApp.Selection.TypeParagraph()
        m_wdApp.Selection.TypeParagraph()

        m_wdApp.Selection.TypeText(rsLanguage.Fields("Label1").Value _
                                   & "  " & cboDepartment.Text)

        'Print table
        m_wdApp.ActiveWindow.ActivePane.View.SeekView = _
           Word.WdSeekView.wdSeekMainDocument
        Range = oDoc.Paragraphs.Add.Range
        ' The table row count comes from Grid1's row count.
        oTable1 = Range.Tables.Add(m_wdApp.Selection.Range, _
            Grid1.RowCount, 6)

        oTable1.Borders.OutsideLineStyle = Word.WdLineStyle.wdLineStyleSingle
        ' First Row (Heading text)
        oTable1.Cell(1, 1).Range.Text = rsLanguage.Fields("Grid1Coln0").Value
        oTable1.Cell(1, 2).Range.Text = rsLanguage.Fields("Grid1Coln1").Value
        oTable1.Cell(1, 3).Range.Text = rsLanguage.Fields("Grid1Coln2").Value
        oTable1.Cell(1, 4).Range.Text = rsLanguage.Fields("Grid1Coln3").Value
        oTable1.Cell(1, 5).Range.Text = rsLanguage.Fields("Grid1Coln4").Value
        oTable1.Cell(1, 6).Range.Text = rsLanguage.Fields("Grid1Coln5").Value

        ' Row 2 is cleared here and then written again by the loop with grid row 0.
        oTable1.Cell(2, 1).Range.Text = ""

        'First column name of the employee
        'Second column Monday
        'Third column Tuesday
        'Fourth column Wednesday
        'Fifth column Thursday
        'Sixth column Friday
        For i = 0 To Grid1.RowCount - 1
            oTable1.Cell(i + 2, 1).Range.Text = Grid1.Rows(i).Cells(0).Value
            oTable1.Cell(i + 2, 2).Range.Text = Grid1.Rows(i).Cells(1).Value
            oTable1.Cell(i + 2, 3).Range.Text = Grid1.Rows(i).Cells(2).Value
            oTable1.Cell(i + 2, 4).Range.Text = Grid1.Rows(i).Cells(3).Value
            oTable1.Cell(i + 2, 5).Range.Text = Grid1.Rows(i).Cells(4).Value
            oTable1.Cell(i + 2, 6).Range.Text = Grid1.Rows(i).Cells(5).Value

        Next i

    End Sub

#End Region

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Shows the frame where the user picks Windows printing or Word; cmdStartPrint_Click hides
        ' it again.
        Frame6.Visible = True
    End Sub

    ''' <summary>
    ''' Check1 selects printing through PrintDocument; otherwise Word is used. Which Word export
    ''' runs depends on cboMonth.Enabled, which the tab Enter handlers set.
    ''' </summary>
    Private Sub cmdStartPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartPrint.Click
        If Check1.Checked = True Then 'Windows printing
            PrintPreview()
        Else 'Ms Word
            If cboMonth.Enabled = True Then 'Weekly
                WriteWeeklyPlan()
            Else 'Datum till datum
                WriteSumHoursWord()
            End If
        End If
        Frame6.Visible = False
    End Sub

    ''' <summary>
    ''' Shows a printer dialog bound to mPD and, on OK, a maximized preview of the same document.
    ''' The preview raises mPD's BeginPrint and PrintPage events to render the pages. Cancelling the
    ''' dialog prints nothing.
    ''' </summary>
    Private Sub PrintPreview()
        Dim PD As New PrintDialog
        With PD
            .Document = mPD
            .AllowPrintToFile = False
            .AllowSomePages = False
            .AllowSelection = False
            .AllowCurrentPage = False
            .ShowHelp = False
            .ShowNetwork = True
            If .ShowDialog = DialogResult.OK Then
                'Force the printing to be on portrait
                mPD.DefaultPageSettings.Landscape = False
                Dim PPV As New PrintPreviewDialog
                With PPV
                    .WindowState = FormWindowState.Maximized
                    .Document = mPD
                    .ShowDialog()
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Raised at the start of each rendering, so a preview and a later print each restart at Grid1
    ''' row 0.
    ''' </summary>
    Private Sub mPD_BeginPrint(ByVal sender As Object, _
                               ByVal e As System.Drawing.Printing.PrintEventArgs) _
                               Handles mPD.BeginPrint
        cPrint.pStartDoc()
        intLine = 0
    End Sub

    Private Sub mPD_PrintPage(ByVal sender As Object, _
          ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
          Handles mPD.PrintPage
        ' cPrint receives this page's PrintPageEventArgs before any of the print calls below.
        cPrint.PrintPage = e

        ' The tab as in cmdStartPrint_Click, read from the tab control: while the modal preview is
        ' open, Mono gives Enabled False for every control of this form.
        If TabControl1.SelectedIndex = 0 Then   'weekly
            PrintWeeklyPlan()
        Else ' from date to date
            PrintFromTo()
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the weekly plan: company block, department, a rule, day titles at fixed x
    ''' positions, another rule, then Grid1 rows starting at intLine. Each row is a series of
    ''' positioned pPrint calls, with True passed for every column except the last. When pEndOfPage
    ''' reports the page full, the method stores the next row, prints the footer, calls pNewPage and
    ''' stops, and the next PrintPage call continues from that row.
    ''' </summary>
    Private Sub PrintWeeklyPlan()
        Dim i As Integer
        With cPrint
            .pPrint("")
            .FontBold = True
            .FontSize = 10
            .pRightJust(rsMyRec.Fields("Company").Value, .PageWidth - 30)
            .pRightJust(rsMyRec.Fields("Adress1").Value, .PageWidth - 30)
            .pRightJust(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value, .PageWidth - 30)
            .FontBold = False
            .pPrint("")
            .pRightJust(rsLanguage.Fields("Label1").Value & "  " & cboDepartment.Text, .PageWidth - 30)

            .pPrint("")
            .FontSize = 8

            .pLine(30, .PageWidth - 30, 1, True)

            .pPrint(rsLanguage.Fields("Grid1Coln0").Value, 30, True)
            .pPrint(rsLanguage.Fields("Grid1Coln1").Value, 200, True)
            .pPrint(rsLanguage.Fields("Grid1Coln2").Value, 300, True)
            .pPrint(rsLanguage.Fields("Grid1Coln3").Value, 400, True)
            .pPrint(rsLanguage.Fields("Grid1Coln4").Value, 500, True)
            .pPrint(rsLanguage.Fields("Grid1Coln5").Value, 600)
            .pLine(30, .PageWidth - 30, 1, True)

            For i = intLine To Grid1.RowCount - 1
                .pPrint(Grid1.Rows(i).Cells(0).Value, 30, True)
                .pPrint(Grid1.Rows(i).Cells(1).Value, 200, True)
                .pPrint(Grid1.Rows(i).Cells(2).Value, 300, True)
                .pPrint(Grid1.Rows(i).Cells(3).Value, 400, True)
                .pPrint(Grid1.Rows(i).Cells(4).Value, 500, True)
                .pPrint(Grid1.Rows(i).Cells(5).Value, 600)
                ' If the page fills after row 29, intLine becomes 30, and the next page repeats
                ' the heading and then starts with grid row 30.
                If .pEndOfPage Then
                    ' The next page goes on with the next row.
                    intLine = i + 1
                    .pFooter()
                    .pNewPage()
                    Exit For
                End If
            Next i

            ' The footer and end-of-document calls run only when cPrint has no further page
            ' pending.
            If Not .HasMorePages Then
                .pFooter()
                .pEndDoc()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Draws the range report on one page. Full-time names are printed at x 30, then part-time
    ''' names at x 400 starting from the same height, so the two lists sit side by side. The summary
    ''' rows print below the longer list. No page-end check is made while printing.
    ''' </summary>
    Private Sub PrintFromTo()
        Dim i As Integer


        Dim lngStart As Long
        Dim lngGrid1 As Long
        Dim lngGrid2 As Long

        With cPrint

            .pPrint("")
            .FontBold = True
            .FontSize = 10
            .pRightJust(rsMyRec.Fields("Company").Value, .PageWidth - 30)
            .pRightJust(rsMyRec.Fields("Adress1").Value, .PageWidth - 30)
            .pRightJust(rsMyRec.Fields("Zip").Value & " " & rsMyRec.Fields("Town").Value, .PageWidth - 30)
            .FontBold = False
            .pPrint("")
            .pRightJust(rsLanguage.Fields("Label1").Value & "  " & cboDepartment.Text, .PageWidth - 30)
            .pRightJust(rsLanguage.Fields("Label5").Value & "  " & cboFromWeek.Text & " / " & txtFromYear.Text & "  " & rsLanguage.Fields("Label6").Value & "  " & cboToWeek.Text & " / " & txtToYear.Text, .PageWidth - 30)
            .pPrint("")


            .pLine(30, .PageWidth - 30, 1, True)
            .FontSize = 8
            .pPrint(rsLanguage.Fields("Frame4").Value, 30, True)
            .pPrint(rsLanguage.Fields("Frame5").Value, 400)
            .pLine(30, .PageWidth - 30, 1, True)
            .pPrint("")

            ' Saved so the second list can start at the same height as the first.
            lngStart = .CurrentY
            If Grid2.RowCount >= 1 Then
                For i = 0 To Grid2.RowCount - 1
                    .pPrint(Grid2.Rows(i).Cells(0).Value, 30)
                Next i
                lngGrid1 = .CurrentY
            End If
            If Grid3.RowCount >= 1 Then
                .CurrentY = lngStart
                For i = 0 To Grid3.RowCount - 1
                    .pPrint(Grid3.Rows(i).Cells(0).Value, 400)
                Next i
                lngGrid2 = .CurrentY
            End If
            ' The lower of the two list ends is used. When one grid is empty its end stays 0, so
            ' the other list's end is used.
            If lngGrid1 >= lngGrid2 Then
                .CurrentY = lngGrid1
            Else
                .CurrentY = lngGrid2
            End If

            .pPrint("")
            .pPrint("")

            ' Each summary line prints a caption and its value, then a second caption and value at
            ' x 300 and 400, with the last call on the line passing no True.
            .pPrint(rsLanguage.Fields("Label7").Value, 30, True)
            .pPrint(txtHours_0.Text, 200, True)
            .pPrint(rsLanguage.Fields("Label10").Value, 300, True)
            .pPrint(txtNumber_0.Text, 400)
            .pPrint(rsLanguage.Fields("Label8").Value, 30, True)
            .pPrint(txtHours_1.Text, 200, True)
            .pPrint(rsLanguage.Fields("Label11").Value, 300, True)
            .pPrint(txtNumber_1.Text, 400)

            .pPrint(rsLanguage.Fields("Label9").Value, 30, True)
            .pPrint(txtHours_2.Text, 200, True)
            .pPrint(rsLanguage.Fields("Label12").Value, 300, True)
            .pPrint(txtNumber_2.Text, 400)

            .pPrint(rsLanguage.Fields("Label13").Value, 30, True)
            .pPrint(txtHours_3.Text, 200)

            If Not .HasMorePages Then
                .pFooter()
                .pEndDoc()
            End If
        End With

    End Sub


    ''' <summary>
    ''' Keeps Check1 and Check2 opposite. The change made here raises Check2's handler, which sets
    ''' Check1 to the value it already has; CheckedChanged then does not fire again, so the exchange
    ''' stops.
    ''' </summary>
    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        If Check1.Checked = True Then
            Check2.Checked = False
        Else
            Check2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Check1_CheckedChanged. Either box can be clicked, and exactly one stays checked
    ''' after the exchange.
    ''' </summary>
    Private Sub Check2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2.CheckedChanged
        If Check2.Checked = True Then
            Check1.Checked = False
        Else
            Check1.Checked = True
        End If
    End Sub

End Class
