' A form that shows one employee's logged working hours for the current week and month, next to
' planned hours and a time balance. Load opens ADO recordsets and fills the captions from the
' language table. The first Activated event loads the employee row and then fills the week lists
' and the month lists. Each list group is filtered by re-querying the shared rsOut recordset. A
' timer keeps the parallel list columns scrolled together.
Imports ADODB
Imports MasterEmp.modEmployee


Public Class frmShowWeekToNow

    Private strSql As String
    ''' <summary>
    ''' Set True in Load and cleared after the first Activated event, so the lists are filled only
    ''' once per form instance.
    ''' </summary>
    Private boolFirst As Boolean
    ''' <summary>
    ''' Current week number, set in ShowList1 and read by SelectWorkPlan, so ShowList1 must set it
    ''' before the plan lookup.
    ''' </summary>
    Private WeekNo As Long
    Private myWeekNo As Long
    ''' <summary>
    ''' Shared by SelectEmployeeWeek and SelectEmployeeMonth; each closes and reopens it, so
    ''' ShowList2 replaces the rows ShowList1 read.
    ''' </summary>
    Private rsOut As Recordset
    Private rsHourPlan As Recordset
    Private rsEmployee As Recordset
    Private rsWorkPlan As Recordset
    Private rsLanguage As Recordset

    ''' <summary>
    ''' Returns weekdays from StartDay to EndDay minus the holidays below. Example: 01.03.2024
    ''' (Friday) to 31.03.2024 (Sunday) gives 31 days, minus 4 whole weeks × 2 = 23, minus 2 because
    ''' Sunday (1) &lt; Friday (6) = 21, with no holidays in March.
    ''' </summary>
    Public Function GetWorkDays(ByVal StartDay As Date, ByVal EndDay As Date) As Integer
        Dim SaveDate As Date
        Dim RunToDay As Date
        Dim I As Integer
        Dim TempOne As Integer
        Dim RunToMonth As Long, SaveMonth As Long
        Dim TempDate As String
        Dim CheckDay As String, CheckYear As String

        ' Each date is rebuilt as a yyyymmdd number, so 01.03.2024 becomes 20240301. Within one
        ' month, the difference of two such numbers is the day difference.
        CheckDay = Format(StartDay, "dd.mm.yyyy")
        TempDate = Format(EndDay, "dd.mm.yyyy")
        CheckYear = Strings.Right(CheckDay, 4)
        CheckYear = CheckYear & Mid(CheckDay, 4, 2)
        CheckYear = CheckYear & Strings.Left(CheckDay, 2)
        SaveMonth = CheckYear

        CheckYear = Strings.Right(TempDate, 4)
        CheckYear = CheckYear & Mid(TempDate, 4, 2)
        CheckYear = CheckYear & Strings.Left(TempDate, 2)
        RunToMonth = CheckYear

        On Error Resume Next 'If an error occurs proceed to the next statement
        TempOne = 0 ' Assume no holiday

        ' Days in range, less two per whole week. When the range is not whole weeks and the end
        ' weekday number is below the start's, it takes off two more. It takes off one more when
        ' the range starts on a Sunday or ends on a Saturday.
        GetWorkDays = RunToMonth - SaveMonth + 1 - _
                Int((RunToMonth - SaveMonth + 1) / 7) * 2 - _
                IIf(Int((RunToMonth - SaveMonth + 1) / 7) = _
                    (RunToMonth - SaveMonth + 1) / 7, 0, _
                    IIf(Weekday(EndDay, vbSunday) < _
                        Weekday(StartDay, vbSunday), 2, 0)) - _
                IIf(Weekday(StartDay, vbSunday) = 1 Or _
                               Weekday(EndDay, vbSunday) = 7, 1, 0)

        ' Every calendar day from StartDay to EndDay is checked for holidays.
        For I = 0 To RunToMonth - SaveMonth
            RunToDay = DateAdd("d", I, StartDay)
            Select Case RunToDay
                Case DateSerial(Year(RunToDay), 1, 1) '            New Years Day
                    ' A fixed-date holiday is not counted only when it is a Saturday and is also
                    ' the first day of the range, since RunToDay is never before StartDay. In
                    ' every other case it is counted.
                    If Weekday(RunToDay, vbSunday) = 7 And StartDay >= RunToDay Then
                    Else
                        TempOne = TempOne + 1
                    End If
                Case DateSerial(Year(RunToDay), 12, 25) '            Christmas Day
                    If Weekday(RunToDay, vbSunday) = 7 And StartDay >= RunToDay Then
                    Else
                        TempOne = TempOne + 1
                    End If
                Case DateSerial(Year(RunToDay), 7, 4) '            Independence Day
                    If Weekday(RunToDay, vbSunday) = 7 And StartDay >= RunToDay Then
                    Else
                        TempOne = TempOne + 1
                    End If
                Case Else
                    Select Case Month(RunToDay)
                        Case 5 '            Memorial Day
                            ' Memorial Day is found by stepping back from 31 May to the last
                            ' Monday.
                            SaveDate = DateSerial(Year(RunToDay), 5, 31)
                            While Weekday(SaveDate, vbSunday) <> 2  'Work Backwards to a Monday
                                SaveDate = DateAdd("d", -1, SaveDate)
                            End While
                            If RunToDay = SaveDate Then
                                TempOne = TempOne + 1
                            End If
                        Case 9 '            Labor Day
                            ' Labor Day is the first Monday found by stepping forward from 1
                            ' September.
                            SaveDate = DateSerial(Year(RunToDay), 9, 1)
                            While Weekday(SaveDate, vbSunday) <> 2  'Work Forwards to a Monday
                                SaveDate = DateAdd("d", 1, SaveDate)
                            End While
                            If RunToDay = SaveDate Then
                                TempOne = TempOne + 1
                            End If
                        Case 11 '            thanksgiving

                            SaveDate = DateSerial(Year(RunToDay), 11, 1)
                            While Weekday(SaveDate, vbSunday) <> 5  'Work Forwards to Thursday
                                SaveDate = DateAdd("d", 1, SaveDate)
                            End While
                            ' The first Thursday of November plus 21 days is the fourth Thursday.
                            ' That date takes two days off the count.
                            SaveDate = DateAdd("d", 21, SaveDate)  '4th Thursday
                            If RunToDay = SaveDate Then
                                TempOne = TempOne + 2
                            End If
                    End Select
            End Select
        Next I

        ' The holidays are taken off, so 21 weekdays with one holiday returns 20.
        GetWorkDays = GetWorkDays - TempOne
    End Function

    ''' <summary>
    ''' Loads the employee row whose UserCounter matches txtUser. A non-numeric entry makes CLng
    ''' throw, and an empty result makes MoveFirst throw. Either way the function returns False, so
    ''' True means at least one row.
    ''' </summary>
    Private Function SelectEmployee() As Boolean
        Try
            If rsEmployee.State <> ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)
            ' No connection is passed, so this relies on the recordset having been opened in Load
            ' first.
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsEmployee.MoveFirst()
            SelectEmployee = True
        Catch
            Err.Clear()
            SelectEmployee = False
        End Try
    End Function

    ''' <summary>
    ''' Reloads rsOut with this user's log rows for the current calendar month, in date and time
    ''' order. It returns False when there are none or txtUser is not numeric.
    ''' </summary>
    Private Function SelectEmployeeMonth() As Boolean
        Try
            If rsOut.State <> ObjectStateEnum.adStateClosed Then rsOut.Close()
            strSql = "SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)
            strSql = strSql & " AND Year(DateIn) = Year(Now())"
            strSql = strSql & " AND Month(DateIn) = Month(Now())"
            strSql = strSql & " ORDER BY DateIn, TimeIn"
            rsOut.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsOut.MoveFirst()
            SelectEmployeeMonth = True
        Catch
            Err.Clear()
            SelectEmployeeMonth = False
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole current year of log rows for the user. The week filter is applied row by row
    ''' in ShowList1.
    ''' </summary>
    Private Function SelectEmployeeWeek() As Boolean
        Try
            If rsOut.State <> ObjectStateEnum.adStateClosed Then rsOut.Close()
            strSql = "SELECT * FROM EmployeeLogInOut WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)
            strSql = strSql & " AND Year(DateIn) = Year(Now())"
            strSql = strSql & " ORDER BY DateIn, TimeIn"
            rsOut.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsOut.MoveFirst()
            SelectEmployeeWeek = True
        Catch
            Err.Clear()
            SelectEmployeeWeek = False
        End Try
    End Function

    ''' <summary>
    ''' Fallback plan lookup: reads WorkPlan rows for the user with no week filter and leaves the
    ''' cursor on the first one.
    ''' </summary>
    Private Function SelectHourPlan() As Boolean
        Try
            If rsHourPlan.State <> ObjectStateEnum.adStateClosed Then rsHourPlan.Close()
            strSql = "SELECT * FROM " _
               & "WorkPlan WHERE CLng(UserCounter) ="

            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)

            With rsHourPlan
                .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                .MoveFirst()

            End With
            SelectHourPlan = True
        Catch
            SelectHourPlan = False
            Err.Clear()
        End Try

    End Function

    ''' <summary>
    ''' Looks up the WorkPlan row for the current WeekNo and user. It returns False when none
    ''' exists, which sends ShowList1 to SelectHourPlan.
    ''' </summary>
    Private Function SelectWorkPlan() As Boolean

        Try
            If rsWorkPlan.State <> ObjectStateEnum.adStateClosed Then rsWorkPlan.Close()
            strSql = "SELECT * FROM " _
               & "WorkPlan WHERE CLng(WeekNo) ="

            strSql = strSql & Chr(34) & CStr(WeekNo) & Chr(34)
            strSql = strSql & " AND CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)

            With rsWorkPlan
                .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                .MoveFirst()

            End With
            SelectWorkPlan = True
        Catch
            SelectWorkPlan = False
            Err.Clear()
        End Try

    End Function
    ''' <summary>
    ''' Runs its body only on the first activation after a successful Load. If the employee row is
    ''' missing, it shows a message and closes the form instead of filling the lists.
    ''' </summary>
    Private Sub frmShowWeekToNow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If boolFirst = False Then Return
        If SelectEmployee() Then
            ShowList1()
            ShowList2()
        Else
            MsgBox("Sorry - can not find your employee record !")
            Me.Close()
        End If
        boolFirst = False
    End Sub

    Private Sub frmShowWeekToNow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Errors from recordsets that are already closed or were never opened are ignored by On
        ' Error Resume Next.
        rsOut.Close()
        rsEmployee.Close()
        rsHourPlan.Close()
        rsWorkPlan.Close()
        rsLanguage.Close()
    End Sub

    ''' <summary>
    ''' Fills the week lists and totals. txtHoursToNow is the logged hours, txtWeekHoursToNow the
    ''' planned hours, txtDifWeekHours the logged minus the planned, and txtTimeBank the employee's
    ''' TimeBalance.
    ''' </summary>
    Private Sub ShowList1()
        On Error Resume Next
        Dim tmpHours As Double, sumHours As Double

        SelectEmployeeWeek()
        List1_0.Items.Clear()
        List1_1.Items.Clear()
        List1_2.Items.Clear()
        List1_3.Items.Clear()
        List1_4.Items.Clear()
        sumHours = 0

        ' The week counts from Sunday, with the week containing 1 January as week 1. The same rule
        ' is used for each row at the filter below so the numbers match.
        WeekNo = DatePart(DateInterval.WeekOfYear, Now(), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' Reads MsgWeek from whichever language row ReadText left the cursor on.
        Me.Text = Me.Text & " - " & rsLanguage.Fields("MsgWeek").Value & " " & WeekNo

        With rsOut

            .MoveFirst()
            Do While .EOF = False
                ' Only rows whose DateIn falls in the current week are listed, because the query
                ' returned the whole year.
                If DatePart(DateInterval.WeekOfYear, CDate(.Fields("DateIn").Value), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) = WeekNo Then
                    If Not IsDBNull(rsEmployee.Fields("LunchHours").Value) Or (Not Len(rsEmployee.Fields("LunchHours").Value) = 0) Then
                        ' Spans are in minutes and LunchHours (hours) is subtracted as minutes
                        ' before dividing by 60. Example: a 510-minute span with LunchHours 0.5
                        ' lists 8.00 and adds 480 to sumHours.
                        tmpHours = DateDiff("n", Format(.Fields("TimeIn").Value, "HH:mm"), Format(.Fields("TimeOut").Value, "HH:mm"))
                        tmpHours = tmpHours - rsEmployee.Fields("LunchHours").Value * 60
                        sumHours = sumHours + tmpHours
                        tmpHours = tmpHours / 60
                    Else
                        tmpHours = DateDiff("n", Format(.Fields("TimeIn").Value, "HH:mm"), Format(.Fields("TimeOut").Value, "HH:mm"))
                        sumHours = sumHours + tmpHours
                        tmpHours = tmpHours / 60
                    End If
                    List1_0.Items.Add(Format(.Fields("DateIn").Value, "dd.MM.yyyy"))
                    List1_1.Items.Add(Format(.Fields("TimeIn").Value, "HH:mm"))
                    List1_2.Items.Add(Format(.Fields("TimeOut").Value, "HH:mm"))
                    List1_3.Items.Add(Format(tmpHours, "##0.00"))
                    List1_4.Items.Add(.Fields("DateNote").Value & "")
                End If
                .MoveNext()
            Loop
        End With

        ' sumHours is in minutes. Example: 2430 minutes gives 40.5, which is then reformatted to
        ' "40.50".
        txtHoursToNow.Text = sumHours / 60
        txtHoursToNow.Text = Format(CDbl(txtHoursToNow.Text), "##0.00")

        ' A plan for this exact week takes priority. Otherwise the first WorkPlan row for the user
        ' supplies SumWeekHours.
        If SelectWorkPlan() = False Then
            If SelectHourPlan() Then

                txtWeekHoursToNow.Text = Format(rsHourPlan.Fields("SumWeekHours").Value, "##0.00")

            End If

        Else
            txtWeekHoursToNow.Text = Format(rsWorkPlan.Fields("SumWeekHours").Value, "##0.00")
        End If
        ' Positive means more hours logged than planned so far this week. Example: 40.50 - 37.50 =
        ' 3.00.
        txtDifWeekHours.Text = Format(CDbl(txtHoursToNow.Text) - CDbl(txtWeekHoursToNow.Text), "##0.00")

        txtTimeBank.Text = CDbl(rsEmployee.Fields("TimeBalance").Value)

    End Sub

    ''' <summary>
    ''' Fills the month lists, then compares logged hours with a target of HoursADay times the
    ''' month's working days from GetWorkDays.
    ''' </summary>
    Private Sub ShowList2()
        On Error Resume Next
        Dim tmpHours As Double, sumHours As Double

        If SelectEmployeeMonth() Then
            List2_0.Items.Clear()
            List2_1.Items.Clear()
            List2_2.Items.Clear()
            List2_3.Items.Clear()
            List2_4.Items.Clear()

            sumHours = 0
            With rsOut
                .MoveFirst()
                Do While .EOF = False
                    ' LunchHours is subtracted only when LunchTimeStart holds a date and
                    ' compareDates returns 2 for TimeIn and 1 for TimeOut against it. Otherwise
                    ' the full span counts.
                    If IsDate(rsEmployee.Fields("LunchTimeStart").Value) Then
                        If compareDates(Format(.Fields("TimeIn").Value, "HH:mm"), Format(rsEmployee.Fields("LunchTimeStart").Value, "HH:mm")) = 2 And compareDates(Format(.Fields("TimeOut").Value, "HH:mm"), Format(rsEmployee.Fields("LunchTimeStart").Value, "HH:mm")) = 1 Then
                            tmpHours = DateDiff("n", Format(.Fields("TimeIn").Value, "HH:mm"), Format(.Fields("TimeOut").Value, "HH:mm"))
                            tmpHours = tmpHours - rsEmployee.Fields("LunchHours").Value * 60
                            sumHours = sumHours + tmpHours
                            tmpHours = tmpHours / 60
                        Else
                            tmpHours = DateDiff("n", Format(.Fields("TimeIn").Value, "HH:mm"), Format(.Fields("TimeOut").Value, "HH:mm"))
                            sumHours = sumHours + tmpHours
                            tmpHours = tmpHours / 60
                        End If
                    Else
                        tmpHours = DateDiff("n", Format(.Fields("TimeIn").Value, "HH:mm"), Format(.Fields("TimeOut").Value, "HH:mm"))
                        sumHours = sumHours + tmpHours
                        tmpHours = tmpHours / 60
                    End If
                    List2_0.Items.Add(Format(.Fields("DateIn").Value, "dd.MM.yyyy"))
                    List2_1.Items.Add(Format(.Fields("TimeIn").Value, "HH:mm"))
                    List2_2.Items.Add(Format(.Fields("TimeOut").Value, "HH:mm"))
                    List2_3.Items.Add(Format(tmpHours, "##0.00"))
                    List2_4.Items.Add(.Fields("DateNote").Value & "")
                    .MoveNext()
                Loop
            End With
        End If
        ' When no month rows were found, sumHours stays 0 and the total shows 0.00.
        txtMonthHours.Text = sumHours / 60
        txtMonthHours.Text = Format(CDbl(txtMonthHours.Text), "##0.00")

        Dim dblSumMonthHour As Double
        Dim workdays As Long
        Dim StartMonth As Date, EndMonth As String

        dblSumMonthHour = rsEmployee.Fields("HoursADay").Value
        ' The first of the month is built as a dd.MM.yyyy string and converted to Date on
        ' assignment.
        StartMonth = "01." & Month(Now()) & "." & Year(Now())
        ' Day 0 of the next month is the last day of the current month, so DateSerial(2024, 4, 0)
        ' gives 31.03.2024.
        EndMonth = DateSerial(Year(Now()), Month(Now()) + 1, 0)

        workdays = GetWorkDays(StartMonth, EndMonth)
        ' Example: HoursADay 7.5 over 21 working days gives a target of 157.50.
        dblSumMonthHour = dblSumMonthHour * workdays
        txtSumMonthHours.Text = Format(dblSumMonthHour, "##0.00")
        ' Logged month hours minus the target; a negative result means fewer hours than the
        ' target.
        txtMonthDifHours.Text = Format(CDbl(txtMonthHours.Text) - CDbl(txtSumMonthHours.Text), "##0.00")
    End Sub

    ''' <summary>
    ''' Opens each recordset on its whole table so the Select functions can later close and reopen
    ''' it without a connection argument. Any failure shows the message and closes the form. In that
    ''' case boolFirst stays False, so Activated does nothing.
    ''' </summary>
    Private Sub frmShowWeekToNow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            rsOut = New Recordset
            ' m_ConEmployee comes from modEmployee, which is imported above.
            rsOut.Open("EmployeeLogInOut", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsEmployee = New Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsHourPlan = New Recordset
            rsHourPlan.Open("HourPlan", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsWorkPlan = New Recordset
            rsWorkPlan.Open("WorkPlan", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsLanguage = New Recordset
            rsLanguage.Open("frmShowWeekToNow", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            Call ReadText()

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Scans the language rows for the one whose Language equals m_FileExt and copies its captions
    ''' onto the form. On a match it jumps past MakeNewRecordset and leaves the cursor on that row.
    ''' </summary>
    Private Sub ReadText()

        With rsLanguage
            .MoveFirst()
            Do While .EOF = False
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("label1").Value
                    Label2.Text = .Fields("label2").Value
                    Label3.Text = .Fields("label3").Value
                    Label4.Text = .Fields("label4").Value
                    Label5.Text = .Fields("label5").Value
                    Label6.Text = .Fields("label6").Value
                    Label7.Text = .Fields("label7").Value
                    Label8.Text = .Fields("label8").Value
                    Label9.Text = .Fields("label9").Value
                    Label10.Text = .Fields("label10").Value
                    Label11.Text = .Fields("label11").Value
                    Label12.Text = .Fields("label12").Value
                    Label13.Text = .Fields("label13").Value
                    Label14.Text = .Fields("label14").Value
                    Label15.Text = .Fields("label15").Value
                    Label16.Text = .Fields("label16").Value
                    Label17.Text = .Fields("label17").Value
                    Label18.Text = .Fields("label18").Value
                    ' Labels 19 to 24 all take their text from the label18 field.
                    Label19.Text = .Fields("label18").Value
                    Label20.Text = .Fields("label18").Value
                    Label21.Text = .Fields("label18").Value
                    Label22.Text = .Fields("label18").Value
                    Label23.Text = .Fields("label18").Value
                    Label24.Text = .Fields("label18").Value
                    Me.Frame1.Text = .Fields("Frame1").Value
                    Me.Frame2.Text = .Fields("Frame2").Value
                    GoTo Skip_Label
                Else
                    .MoveNext()
                End If
            Loop
        End With
        ' Reached only when no row matched m_FileExt.
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
skip_label:
    End Sub

    ''' <summary>
    ''' Each tick copies the first list's scroll position to the other columns in its group, so the
    ''' date, times, hours and note of one entry stay on one visual row.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        List1_1.TopIndex = List1_0.TopIndex
        List1_2.TopIndex = List1_0.TopIndex
        List1_3.TopIndex = List1_0.TopIndex
        List1_4.TopIndex = List1_0.TopIndex
        List2_1.TopIndex = List2_0.TopIndex
        List2_2.TopIndex = List2_0.TopIndex
        List2_3.TopIndex = List2_0.TopIndex
        List2_4.TopIndex = List2_0.TopIndex

    End Sub
End Class
