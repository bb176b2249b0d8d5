' Time recording, time bank, hour and work plans, and holidays, through the program's own main window.
<Collection("program")>
Public Class TimeTests
    Implements IDisposable
    ' Folders this test made (Word output, printed files), removed afterwards.
    Private ReadOnly Folders As New List(Of String)

    Public Sub New()
        Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("MASTEREMP_OFFICE_OUT", Nothing)
        For Each made In Folders.Where(AddressOf IO.Directory.Exists)
            IO.Directory.Delete(made, True)
        Next
    End Sub

    Private Function NewFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "TimeTests-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Folders.Add(folder)
        Return folder
    End Function

    ' Two staff members of department 1 besides the administrator.
    Private Sub AddStaff()
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, DepartmentName, HoursADay, LunchHours, SecurityLevel) VALUES " &
               "(2, 'Bob', 'Baker', 1, 'Administration', 7.5, 0.5, 5), (3, 'Cora', 'Cook', 1, 'Administration', 7.5, 0.5, 5)")
    End Sub

    Private Function Main() As MDIEmployee
        Return OpenForm(Of MDIEmployee)()
    End Function

    ' The form just opened, activated as the user's click on it does.
    Private Function Shown(Of T As Form)() As T
        Dim f = OpenForm(Of T)()
        Activate(f)
        Return f
    End Function

    <Fact>
    Public Sub EmployeeClocksInAndOutWithANote()
        AddStaff()
        LogIn()
        Run(Sub()
                Main().ToolStripButton8.PerformClick()
                Pump()
                Dim f = Shown(Of frmLogInOut)()
                ' Nobody chosen: the buttons do nothing.
                f.cmdLogIn.PerformClick()
                Pump()
                Assert.NotNull(OpenForm(Of frmLogInOut)())
                Assert.Equal(3, f.cboEmployee.Items.Count)
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                Assert.True(f.cmdLogIn.Enabled)
                Assert.False(f.cmdLogOut.Enabled)
                f.cmdLogIn.PerformClick()
                Pump()
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn WHERE UserCounter = 2 AND UserName = 'Bob Baker'"))
        Run(Sub()
                Assert.Null(OpenForm(Of frmLogInOut)())
                Main().ToolStripButton8.PerformClick()
                Pump()
                Dim f = Shown(Of frmLogInOut)()
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                Assert.True(f.cmdLogOut.Enabled)
                f.txtMessage.Text = "Dentist at noon"
                f.cmdLogOut.PerformClick()
                Pump()
            End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn WHERE UserCounter = 2"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogInOut WHERE UserCounter = 2 AND DateNote = 'Dentist at noon' AND DATE(DateIn) = CURDATE() AND TimeOut IS NOT NULL"))
    End Sub

    ' A log row of the employee on the given day, from and to as HH:mm.
    Private Sub AddLog(user As Integer, day As Date, timeIn As String, timeOut As String, Optional note As String = Nothing)
        Scalar("INSERT INTO EmployeeLogInOut (UserCounter, UserName, DateIn, TimeIn, TimeOut, DateNote) SELECT UserCounter, CONCAT(FirstName, ' ', SurName), ?, ?, ?, ? FROM Employee WHERE UserCounter = ?",
               day.Date, day.Date.Add(TimeSpan.Parse(timeIn)), day.Date.Add(TimeSpan.Parse(timeOut)), note, user)
    End Sub

    <Fact>
    Public Sub WeekToNowShowsWorkedHoursAgainstThePlanAndTheTimeBank()
        AddStaff()
        Scalar("UPDATE Employee SET TimeBalance = 3.25, LunchTimeStart = '1899-12-30 12:00' WHERE UserCounter = 2")
        Dim week = DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        Scalar("INSERT INTO WorkPlan (UserCounter, UserNameLong, UserDepartment, PlanYear, WeekNo, SumWeekHours) VALUES (2, 'Bob Baker', 1, ?, ?, 37.5)", Year(Now), week)
        AddLog(2, Today, "08:00", "16:30")
        AddLog(2, Today, "17:00", "18:30", "Overtime")
        AddLog(2, Today.AddMonths(-1), "08:00", "16:00")
        AddLog(3, Today, "07:00", "15:00")
        LogIn()
        Run(Sub()
                Main().ToolStripButton8.PerformClick()
                Pump()
                Dim f = Shown(Of frmLogInOut)()
                ' A name typed that is in no list finds no employee record.
                f.cboEmployee.Text = "Bobby"
                f.cmdShowWeek.PerformClick()
                Pump()
                Shown(Of frmShowWeekToNow)()
                Assert.Equal("Sorry - can not find your employee record !", Messages.Last())
                Assert.Null(OpenForm(Of frmShowWeekToNow)())
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                f.cmdShowWeek.PerformClick()
                Pump()
                Dim w = Shown(Of frmShowWeekToNow)()
                ' December 2026 has 23 weekdays; Christmas Day is taken off.
                Assert.Equal(22, w.GetWorkDays(#12/1/2026#, #12/31/2026#))
                ' The week lists take the lunch off every row; the month lists only off a row
                ' spanning the lunch start.
                Assert.Equal({Format(Today, "dd.MM.yyyy"), Format(Today, "dd.MM.yyyy")}, w.List1_0.Items.Cast(Of String)())
                Assert.Equal({"08:00", "17:00"}, w.List1_1.Items.Cast(Of String)())
                Assert.Equal({"16:30", "18:30"}, w.List1_2.Items.Cast(Of String)())
                Assert.Equal({"8.00", "1.00"}, w.List1_3.Items.Cast(Of String)())
                Assert.Equal({"", "Overtime"}, w.List1_4.Items.Cast(Of String)())
                Assert.Equal("9.00", w.txtHoursToNow.Text)
                Assert.Equal("37.50", w.txtWeekHoursToNow.Text)
                Assert.Equal("-28.50", w.txtDifWeekHours.Text)
                Assert.Equal("3.25", w.txtTimeBank.Text)
                Assert.Equal({"8.00", "1.50"}, w.List2_3.Items.Cast(Of String)())
                Assert.Equal({"", "Overtime"}, w.List2_4.Items.Cast(Of String)())
                Assert.Equal("9.50", w.txtMonthHours.Text)
                ' The month's plan is whole working days of HoursADay.
                Dim plan = CDbl(w.txtSumMonthHours.Text)
                Assert.True(plan >= 15 * 7.5 And plan Mod 7.5 = 0, w.txtSumMonthHours.Text)
                Assert.Equal(Format(9.5 - plan, "##0.00"), w.txtMonthDifHours.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub InOutLogOfAMonthIsEditedAndSavedWithoutDuplicates()
        AddStaff()
        Dim march = New Date(2026, 3, 2)
        AddLog(2, march, "08:00", "16:00")
        AddLog(2, march.AddDays(1), "09:00", "17:00", "Training")
        AddLog(3, march, "07:00", "15:00")
        LogIn()
        Run(Sub()
                Main().EditInOutLogToolStripMenuItem.PerformClick()
                Pump()
                Dim f = Shown(Of frmTimeEdit)()
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                f.cboMonth.Text = "3"
                f.txtYear.Text = "2026"
                f.cmdShow.PerformClick()
                Assert.Equal(2, f.Grid1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal({"02/03/2026", "08:00", "16:00", ""}, {f.Grid1.Rows(0).Cells(2).Value, f.Grid1.Rows(0).Cells(3).Value, f.Grid1.Rows(0).Cells(4).Value, f.Grid1.Rows(0).Cells(5).Value})
                f.Grid1.Rows(0).Cells(4).Value = "16:45"
                f.Grid1.Rows(1).Cells(5).Value = "Training day"
                ' A month without rows, then back: the edits are saved by the next Show, once.
                f.cboMonth.Text = "4"
                f.cmdShow.PerformClick()
                Assert.Equal(0, f.Grid1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                ' A year that is no number shows nothing.
                f.txtYear.Text = "20x6"
                f.cmdShow.PerformClick()
                Assert.Equal(0, f.Grid1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                f.txtYear.Text = "2026"
                f.cboMonth.Text = "3"
                f.cmdShow.PerformClick()
                Assert.Equal(2, f.Grid1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            End Sub)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM EmployeeLogInOut WHERE UserCounter = 2"))
        Assert.Equal("16:45", Scalar("SELECT DATE_FORMAT(TimeOut, '%H:%i') FROM EmployeeLogInOut WHERE UserCounter = 2 AND DateIn = '2026-03-02'"))
        Assert.Equal("Training day", Scalar("SELECT DateNote FROM EmployeeLogInOut WHERE UserCounter = 2 AND DateIn = '2026-03-03'"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogInOut WHERE UserCounter = 3"))
        ' A time that is no time is reported when the grid is saved.
        Run(Sub()
                Dim f = OpenForm(Of frmTimeEdit)()
                f.Grid1.Rows(1).Cells(4).Value = "late"
                Dim before = Messages.Count
                f.cmdShow.PerformClick()
                Assert.Equal(before + 1, Messages.Count)
            End Sub)
    End Sub

    ' The standard week: Monday to Friday 7.5 hours, 08:00 to 15:30.
    Private Sub AddHourPlan(user As Integer)
        Scalar("INSERT INTO HourPlan (UserCounter, UserNameLong, UserDepartmentID, UserDepartment) SELECT UserCounter, CONCAT(FirstName, ' ', SurName), Department, DepartmentName FROM Employee WHERE UserCounter = ?", user)
        For Each d In {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday"}
            Scalar("UPDATE HourPlan SET " & d & " = 7.5, " & d & "From = '1899-12-30 08:00', " & d & "To = '1899-12-30 15:30' WHERE UserCounter = ?", user)
        Next
    End Sub

    Private Shared Function Plan(d As Date) As Double
        Return If(d.DayOfWeek = DayOfWeek.Saturday OrElse d.DayOfWeek = DayOfWeek.Sunday, 0, 7.5)
    End Function

    <Fact>
    Public Sub BalanceIsRecalculatedFromLogsHolidaysAbsencesAndCompanyHolidays()
        AddStaff()
        AddHourPlan(2)
        AddHourPlan(3)
        Dim start = Today.AddDays(-14)
        If start.Year <> Today.Year Then start = New Date(Today.Year, 1, 1)
        Scalar("UPDATE Employee SET TimeBalanceStart = ? WHERE UserCounter IN (2, 3)", start)
        ' The working days after the start, up to yesterday.
        Dim days = Enumerable.Range(1, Math.Max(0, (Today - start).Days - 1)).Select(Function(n) start.AddDays(n)).Where(Function(d) Plan(d) > 0).ToList()
        Assert.True(days.Count >= 5, "too early in the year for this test")
        ' Bob is on holiday, sick, off on a company holiday and missing on the first four days, and
        ' works 8.5 hours on the others; Cora works 8 hours on every day but the company holiday.
        Scalar("INSERT INTO Holiday (UserCounter, StartDate) VALUES (2, ?)", days(0))
        Scalar("INSERT INTO Absent (UserCounter, StartDate) VALUES (2, ?)", days(1))
        Scalar("INSERT INTO CompanyHoliday (DateHoliday, HolidayReason) VALUES (?, 'Founders day')", days(2))
        Dim bobDays = {start}.Concat(days.Skip(4)).ToList()
        Dim coraDays = {start}.Concat(days).Where(Function(d) d <> days(2)).ToList()
        bobDays.ForEach(Sub(d) AddLog(2, d, "08:00", "16:30"))
        coraDays.ForEach(Sub(d) AddLog(3, d, "07:00", "15:00"))
        Dim bob = bobDays.Sum(Function(d) 8.5 - Plan(d)) - 7.5
        Dim cora = coraDays.Sum(Function(d) 8 - Plan(d))
        LogIn()
        For Each pass In {1, 2}
            Run(Sub()
                    Main().ToolStripButton7.PerformClick()
                    Pump()
                    Dim f = Shown(Of frmTimeBalance)()
                    Assert.Equal({"Ada  Admin", "Bob  Baker", "Cora  Cook"}, f.List1.Items.Cast(Of String)())
                    f.cmdReCalculate.PerformClick()
                    Pump()
                    f.List1.SelectedIndex = 1
                    Assert.Equal(Format(bob, "0.00"), f.txtBalance.Text)
                    f.Close()
                End Sub)
            Assert.Equal("Finished re-calculating !", Messages.Last())
            Assert.Equal(bob, Scalar("SELECT TimeBalance FROM Employee WHERE UserCounter = 2"))
            Assert.Equal(cora, Scalar("SELECT TimeBalance FROM Employee WHERE UserCounter = 3"))
        Next
        ' The days off and the missing day got a row each, with the plan's times or none.
        Assert.Equal("Holiday 08:00-15:30|Sick 08:00-15:30|Company holiday 08:00-15:30|Missing 00:00-00:00",
                     Scalar("SELECT GROUP_CONCAT(CONCAT(DateNote, ' ', DATE_FORMAT(TimeIn, '%H:%i'), '-', DATE_FORMAT(TimeOut, '%H:%i')) ORDER BY DateIn SEPARATOR '|') FROM EmployeeLogInOut WHERE UserCounter = 2 AND DateNote IS NOT NULL"))
        Assert.Equal("Company holiday", Scalar("SELECT GROUP_CONCAT(DateNote) FROM EmployeeLogInOut WHERE UserCounter = 3 AND DateNote IS NOT NULL"))
    End Sub

    ' Raises a protected event method of a control, as the user's action on it does.
    Private Sub Raise(c As Control, method As String)
        c.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Pump(50)
    End Sub

    <Fact>
    Public Sub ResetArchivesTheBalancesAndTheLogsBeforeTheNewStart()
        AddStaff()
        Dim start = New Date(2026, 1, 5)
        Dim reset = New Date(2026, 2, 2)
        Scalar("UPDATE Employee SET TimeBalance = -1.5, TimeBalanceStart = ? WHERE UserCounter = 2", start)
        Scalar("UPDATE Employee SET TimeBalance = 2, TimeBalanceStart = ? WHERE UserCounter = 3", start)
        AddLog(2, reset.AddDays(-3), "08:00", "16:00", "Before")
        AddLog(3, reset.AddDays(-4), "08:00", "16:00")
        AddLog(2, reset, "08:00", "16:00", "After")
        LogIn()
        Run(Sub()
                Main().ToolStripButton7.PerformClick()
                Pump()
                Dim f = Shown(Of frmTimeBalance)()
                Raise(f.txtDate, "OnClick")
                f.dateReset.Value = reset
                Raise(f.dateReset, "OnCloseUp")
                Assert.Equal("02/02/2026", f.txtDate.Text)
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal("Finished resetting !", Messages.Last())
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Employee WHERE TimeBalance <> 0 OR TimeBalanceStart <> ?", reset))
        Assert.Equal("2 Bob Baker 2026-01-05 2026-02-02 -1.5|3 Cora Cook 2026-01-05 2026-02-02 2",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', UserCounter, UserName, DATE(TimeBalanceFrom), DATE(TimeBalanceTo), TimeBalance) ORDER BY UserCounter SEPARATOR '|') FROM TimeBalance"))
        Assert.Equal("2 Before|3 ", Scalar("SELECT GROUP_CONCAT(CONCAT(UserCounter, ' ', DateNote) ORDER BY UserCounter SEPARATOR '|') FROM EmployeeLogInOutAll"))
        Assert.Equal("After", Scalar("SELECT GROUP_CONCAT(DateNote) FROM EmployeeLogInOut"))
        ' The previous balances of a year; a year with none says so.
        Run(Sub()
                Dim f = OpenForm(Of frmTimeBalance)()
                f.TabControl1.SelectedIndex = 1
                f.txtYear.Text = "2025"
                f.cmdShow.PerformClick()
                Assert.Equal("No Time Balance for this year !", Messages.Last())
                f.txtYear.Text = "2026"
                f.cmdShow.PerformClick()
                Assert.Equal({"2", "Bob Baker", "05/01/2026", "02/02/2026", "-1.50"}, Enumerable.Range(0, 5).Select(Function(c) CStr(f.Grid1.Rows(0).Cells(c).Value)))
                Assert.Equal("Cora Cook", f.Grid1.Rows(1).Cells(1).Value)
            End Sub)
    End Sub

    ' Bob's sheet since 2 March 2026: +0.50 on Monday, -1.00 on Tuesday; an earlier log is left
    ' out. Cora has a balance and an archived one.
    Private Sub AddBalances()
        AddStaff()
        AddHourPlan(2)
        Scalar("UPDATE Employee SET TimeBalance = -0.5, TimeBalanceStart = '2026-03-02' WHERE UserCounter = 2")
        Scalar("UPDATE Employee SET TimeBalance = 2, TimeBalanceStart = '2026-03-02' WHERE UserCounter = 3")
        AddLog(2, New Date(2026, 2, 27), "08:00", "16:30")
        AddLog(2, New Date(2026, 3, 2), "08:00", "16:30", "Early")
        AddLog(2, New Date(2026, 3, 3), "08:00", "15:00")
        Scalar("INSERT INTO TimeBalance (UserCounter, UserName, TimeBalanceFrom, TimeBalanceTo, TimeBalance, Note) VALUES (3, 'Cora Cook', '2025-01-01', '2025-12-31', 4, 'Year end')")
    End Sub

    ' Starts the chosen report (1 complete, 2 sum, 3 previous) on the chosen output (1 printer,
    ' 2 Word, 3 screen).
    Private Sub StartReport(f As frmTimeBalance, report As Integer, output As Integer)
        f.Option1.Checked = report = 1
        f.Option2.Checked = report = 2
        f.Option3.Checked = report = 3
        f.chk1.Checked = output = 1
        f.chk2.Checked = output = 2
        f.chk3.Checked = output = 3
        f.cmdStartPrint.PerformClick()
        Pump()
    End Sub

    Private Function Cells(g As DataGridView) As String
        Return String.Join("|", g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))))
    End Function

    <Fact>
    Public Sub BalanceReportsShowOnTheScreen()
        AddBalances()
        LogIn()
        Run(Sub()
                Main().ToolStripButton7.PerformClick()
                Pump()
                Dim f = Shown(Of frmTimeBalance)()
                f.List1.SelectedIndex = 1
                StartReport(f, 1, 3)
                Dim screen = Shown(Of frmTimeBalanceScreen)()
                screen.cboEmployee.SelectedIndex = 1
                Assert.Equal("02/03/2026 08:00 16:30 8.00 7.50 0.50|03/03/2026 08:00 15:00 6.50 7.50 -1.00|Sum:     -0.50", Cells(screen.Grid1))
                screen.cboEmployee.SelectedIndex = 0
                Assert.Equal("", Cells(screen.Grid1))
                screen.Close()
                StartReport(f, 2, 3)
                Assert.Equal("Employee Time Balance|Bob Baker -0.50|Cora Cook 2.00", Cells(Shown(Of frmTimeBalanceScreen)().Grid2))
                OpenForm(Of frmTimeBalanceScreen)().Close()
                StartReport(f, 3, 3)
                Assert.Equal("Cora Cook 01/01/2025 31/12/2025 4.00 Year end", Cells(Shown(Of frmTimeBalanceScreen)().Grid3))
            End Sub)
    End Sub

    ' A fresh folder for the Word stand-in's output.
    Private Function WordFolder() As String
        Dim folder = NewFolder()
        Environment.SetEnvironmentVariable("MASTEREMP_OFFICE_OUT", folder)
        Return folder
    End Function

    ' The documents the Word stand-in wrote there, oldest first, as text (lines joined by |).
    Private Function Documents(folder As String) As String()
        Return IO.Directory.GetFiles(folder).OrderBy(Function(n) n).Select(Function(n) IO.File.ReadAllText(n).Replace(vbTab, " ").Replace(vbLf, "|").TrimEnd("|"c)).ToArray()
    End Function

    <Fact>
    Public Sub BalanceReportsGoToWord()
        AddBalances()
        Dim folder = WordFolder()
        LogIn()
        Run(Sub()
                Main().ToolStripButton7.PerformClick()
                Pump()
                Dim f = Shown(Of frmTimeBalance)()
                For Each report In {1, 2, 3}
                    StartReport(f, report, 2)
                    Threading.Thread.Sleep(5)
                Next
            End Sub)
        Dim docs = Documents(folder)
        Assert.Equal(3, docs.Length)
        Assert.All(docs, Sub(d) Assert.StartsWith("Example Ltd|1 Example Street|EX1 1AA Exampleton|", d))
        Assert.EndsWith("|Bob Baker|02/03/2026 08:00 16:30 Early 8.00 7.50 0.50|03/03/2026 08:00 15:00  6.50 7.50 -1.00|      |Sum: -0.50", docs(0))
        Assert.EndsWith("|Employee Time Balance|Bob Baker -0.50|Cora Cook 2.00| ", docs(1))
        Assert.EndsWith("|Cora Cook 01/01/2025 31/12/2025 4.00 Year end", docs(2))
    End Sub

    ' Clicks a print button of the form, answers its print dialog with OK and closes the print
    ' preview once its pages are made; gives the number of pages (at most 30, which ends a report
    ' that would never end).
    Private Function PreviewPages(f As Form, click As Action) As Integer
        Dim doc = CType(f.GetType().GetProperty("mPD", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Drawing.Printing.PrintDocument)
        Dim pages = 0, done = False
        Dim begin As Drawing.Printing.PrintEventHandler = Sub(s, e) pages = 0
        Dim page As Drawing.Printing.PrintPageEventHandler = Sub(s, e)
                                                         pages += 1
                                                         If pages >= 30 Then e.HasMorePages = False
                                                     End Sub
        Dim ended As Drawing.Printing.PrintEventHandler = Sub(s, e) done = True
        AddHandler doc.BeginPrint, begin
        AddHandler doc.PrintPage, page
        AddHandler doc.EndPrint, ended
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each w In Application.OpenForms.Cast(Of Form)().ToList()
                                   If TypeOf w Is PrintPreviewDialog Then
                                       If done Then w.Close()
                                   ElseIf w.Modal AndAlso w.GetType().Name <> "MessageBoxForm" Then
                                       w.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        click()
        t.Stop()
        RemoveHandler doc.BeginPrint, begin
        RemoveHandler doc.PrintPage, page
        RemoveHandler doc.EndPrint, ended
        Assert.True(done, "no preview")
        Return pages
    End Function

    ' The form's print document printed to a file, as text (pdftotext's layout, runs of blanks as one).
    Private Function PrintedText(f As Form) As String
        Dim doc = CType(f.GetType().GetProperty("mPD", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Drawing.Printing.PrintDocument)
        Dim ps = IO.Path.Combine(NewFolder(), "report.ps")
        doc.PrinterSettings.PrintToFile = True
        doc.PrinterSettings.PrintFileName = ps
        doc.PrintController = New Drawing.Printing.StandardPrintController
        doc.Print()
        doc.PrinterSettings.PrintToFile = False
        doc.PrintController = Nothing
        Process.Start("ps2pdf", ps & " " & ps & ".pdf").WaitForExit()
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout " & ps & ".pdf -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return System.Text.RegularExpressions.Regex.Replace(text, "[ \t]+", " ")
    End Function

    <Fact>
    Public Sub BalanceReportsArePreviewedPageByPage()
        AddBalances()
        ' Two pages of Bob's days; the sum goes on over the page break.
        For n = 0 To 59
            AddLog(2, New Date(2026, 3, 4).AddDays(n), "08:00", "16:00")
        Next
        LogIn()
        Run(Sub()
                Main().ToolStripButton7.PerformClick()
                Pump()
                Dim f = Shown(Of frmTimeBalance)()
                Assert.Equal(2, PreviewPages(f, Sub() StartReport(f, 1, 1)))
                Dim text = PrintedText(f)
                Assert.Contains("Bob Baker", text)
                Assert.Contains("02/03/2026 08:00 16:30 Early 8.00 7.50 0.50", text)
                Assert.Contains("Sum: 127.00", text)
                Assert.Equal(1, PreviewPages(f, Sub() StartReport(f, 2, 1)))
                text = PrintedText(f)
                Assert.Contains("Bob Baker -0.50", text)
                Assert.Contains("Cora Cook 2.00", text)
                Assert.DoesNotContain("Ada", text)
                Assert.Equal(1, PreviewPages(f, Sub() StartReport(f, 3, 1)))
                Assert.Contains("Cora Cook 01/01/2025 31/12/2025 4.00", PrintedText(f))
            End Sub)
    End Sub

    <Fact>
    Public Sub TimeBankAndLogEditingNeedASecurityLevelBelowThree()
        AddStaff()
        Scalar("UPDATE Employee SET UserID = 'bob', IDThisSystem = 'secret' WHERE UserCounter = 2")
        LogIn("bob", "secret")
        Run(Sub()
                Main().ToolStripButton7.PerformClick()
                Main().EditInOutLogToolStripMenuItem.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmTimeBalance)())
                Assert.Null(OpenForm(Of frmTimeEdit)())
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Sorry, your security is not heigh enough to see this menu item!").Count())
    End Sub

    ' One day of the hour plan form: from, to and hours.
    Private Sub SetDay(f As frmHourPlan, day As String, timeFrom As String, timeTo As String, hours As String)
        CType(f.Frame1.Controls("txt" & day & "From"), TextBox).Text = timeFrom
        CType(f.Frame1.Controls("txt" & day & "To"), TextBox).Text = timeTo
        CType(f.Frame1.Controls("txt" & day & "Hours"), TextBox).Text = hours
    End Sub

    Private Function HourPlanOf(user As Integer) As Object
        Return Scalar("SELECT CONCAT_WS(' ', COUNT(*), Monday, DATE_FORMAT(MondayFrom, '%H:%i'), DATE_FORMAT(MondayTo, '%H:%i'), Friday, DATE_FORMAT(FridayTo, '%H:%i'), UserDepartmentID) FROM HourPlan WHERE UserCounter = ?", user)
    End Function

    <Fact>
    Public Sub HourPlansAreMadeEditedAndDeleted()
        AddStaff()
        AddHourPlan(1)
        LogIn()
        Run(Sub()
                Main().HourPlanToolStripMenuItem.PerformClick()
                Pump()
                Dim f = Shown(Of frmHourPlan)()
                ' The first employee's plan shows at once.
                Assert.Equal("Ada Admin", f.Frame1.Text)
                Assert.Equal({"08:00", "15:30", "7.50"}, {f.txtMondayFrom.Text, f.txtMondayTo.Text, f.txtMondayHours.Text})
                f.List1.SelectedIndex = 1
                Assert.Equal("Employee not registred!", f.Frame1.Text)
                Assert.False(f.Frame1.Enabled)
                f.cmdNew.PerformClick()
                Assert.True(f.Frame1.Enabled)
                Assert.Equal("Administration", f.cboDepartment.Text)
                SetDay(f, "Monday", "08:00", "15:30", "7.5")
                SetDay(f, "Friday", "08:00", "14:00", "6")
                f.List1.SelectedIndex = 2
                f.cmdNew.PerformClick()
                SetDay(f, "Monday", "09:00", "13:00", "4")
                f.Close()
            End Sub)
        Assert.Equal("1 7.5 08:00 15:30 6 14:00 1", HourPlanOf(2))
        Assert.Equal("1 4 09:00 13:00 0 1", HourPlanOf(3))
        Run(Sub()
                Main().HourPlanToolStripMenuItem.PerformClick()
                Pump()
                Dim f = Shown(Of frmHourPlan)()
                f.List1.SelectedIndex = 1
                Assert.Equal({"08:00", "14:00", "6.00"}, {f.txtFridayFrom.Text, f.txtFridayTo.Text, f.txtFridayHours.Text})
                SetDay(f, "Friday", "08:00", "15:30", "7.5")
                f.List1.SelectedIndex = 2
                ' Asked first; No keeps the plan, Yes deletes it.
                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal("0", f.txtMondayHours.Text)
                f.Close()
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Do you really want to delete this Employee Hour Plan ?").Count())
        Assert.Equal("1 7.5 08:00 15:30 7.5 15:30 1", HourPlanOf(2))
        Assert.Equal("0", HourPlanOf(3))
        Assert.Equal("1 7.5 08:00 15:30 7.5 15:30 1", HourPlanOf(1))
    End Sub

    ' A week's plan of the employee in department 1: the given days (Monday = 0) with 7.5 hours,
    ' 08:00 to 15:30.
    Private Sub AddWorkPlan(user As Integer, year As Integer, week As Integer, ParamArray days() As Integer)
        Scalar("INSERT INTO WorkPlan (UserCounter, UserNameLong, UserDepartment, PlanYear, WeekNo, SumWeekHours) SELECT UserCounter, CONCAT(FirstName, ' ', SurName), 1, ?, ?, ? FROM Employee WHERE UserCounter = ?", year, week, 7.5 * days.Length, user)
        For Each d In days
            Dim name = WeekdayName(d + 1, False, FirstDayOfWeek.Monday)
            Scalar("UPDATE WorkPlan SET " & name & " = 7.5, " & name & "From = '1899-12-30 08:00', " & name & "To = '1899-12-30 15:30' WHERE UserCounter = ? AND PlanYear = ? AND WeekNo = ?", user, year, week)
        Next
    End Sub

    Private Function Rows(g As DataGridView) As String()
        Return g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToArray()
    End Function

    <Fact>
    Public Sub WorkWeekShowsTheDepartmentsPlanWithHolidaysAndSickness()
        AddStaff()
        Scalar("UPDATE Employee SET PartTimeWork = 1 WHERE UserCounter = 3")
        ' Week 10 of 2026 runs from Sunday 1 March; Bob has Wednesday off, Cora is sick on Tuesday.
        AddWorkPlan(2, 2026, 10, 0, 1, 2, 3, 4)
        AddWorkPlan(3, 2026, 10, 0, 1, 2)
        AddWorkPlan(2, 2026, 11, 0, 1, 2, 3, 4)
        ' Cora's week 11 in department 2 does not count for department 1.
        Scalar("INSERT INTO WorkPlan (UserCounter, UserNameLong, UserDepartment, PlanYear, WeekNo, SumWeekHours) VALUES (3, 'Cora Cook', 2, 2026, 11, 7.5)")
        Scalar("INSERT INTO Holiday (UserCounter, StartDate) VALUES (2, '2026-03-04')")
        Scalar("INSERT INTO Absent (UserCounter, StartDate) VALUES (3, '2026-03-03')")
        Dim folder = WordFolder()
        LogIn()
        Run(Sub()
                Main().ToolStripButton5.PerformClick()
                Pump()
                Dim f = Shown(Of frmEmployeeWork)()
                Assert.Equal("1 - Administration", f.cboDepartment.Text)
                f.txtYear.Text = "2026"
                f.cboMonth.Text = "3"
                f.cmbWeekNumber.Text = "10"
                f.cmdCalcWeek.PerformClick()
                Assert.Equal({"Bob Baker|08:00 - 15:30|08:00 - 15:30|Holiday|08:00 - 15:30|08:00 - 15:30",
                              "Cora Cook|08:00 - 15:30|Sick|08:00 - 15:30||",
                              "|||||",
                              "Employees at work|2|1|1|1|1",
                              "|||||",
                              "Hours worked|15.0|15.0|15.0|7.5|7.5",
                              "Hours this week|60.0||||"}, Rows(f.Grid1))
                Assert.Equal("Monday" & vbNewLine & "02/03/2026", f.Column2.HeaderText)
                Assert.Equal("Friday" & vbNewLine & "06/03/2026", f.Column6.HeaderText)
                ' From week 10 to week 11: Bob full time two weeks, Cora part time one week, against
                ' two weeks of MyRec's 37.5 hours.
                f.TabControl1.SelectedIndex = 1
                Raise(f.TabPage2, "OnEnter")
                f.txtFromYear.Text = "2026"
                f.txtToYear.Text = "2026"
                f.cboFromWeek.Text = "10"
                f.cboToWeek.Text = "11"
                f.cmdCalc.PerformClick()
                Assert.Equal({"75.00", "22.50", "97.50", "1", "1", "2", "1.30"}, {f.txtHours_0.Text, f.txtHours_1.Text, f.txtHours_2.Text, f.txtNumber_0.Text, f.txtNumber_1.Text, f.txtNumber_2.Text, f.txtHours_3.Text})
                Assert.Equal({"Bob Baker"}, Rows(f.Grid2))
                Assert.Equal({"Cora Cook"}, Rows(f.Grid3))
                f.cmdPrint.PerformClick()
                f.Check2.Checked = True
                f.cmdStartPrint.PerformClick()
                f.TabControl1.SelectedIndex = 0
                Raise(f.TabPage1, "OnEnter")
                f.cmdPrint.PerformClick()
                f.cmdStartPrint.PerformClick()
                Dim docs = Documents(folder)
                Assert.EndsWith("|Department:  1 - Administration|From Week:  10 / 2026  To Week:  11 / 2026|Full time employee: Part time employee:  |   |Bob Baker Cora Cook  |   |Sum Hours fulltime employee: 75.00 Number of full time Employee: 1|Sum Hours parttime employee: 22.50 Number of part time Employee: 1|Sum Hours: 97.50 Total number of Employee: 2|Number Of Work Years: 1.30", docs(0).TrimEnd())
                Assert.EndsWith("|Employee Name Monday Tuesday Wednesday Thursday Friday|Bob Baker 08:00 - 15:30 08:00 - 15:30 Holiday 08:00 - 15:30 08:00 - 15:30|Cora Cook 08:00 - 15:30 Sick 08:00 - 15:30  |     |Employees at work 2 1 1 1 1|     |Hours worked 15.0 15.0 15.0 7.5 7.5|Hours this week 60.0", docs(1).TrimEnd())
                f.TabControl1.SelectedIndex = 1
                Raise(f.TabPage2, "OnEnter")
                f.cmdPrint.PerformClick()
                f.Check1.Checked = True
                Assert.Equal(1, PreviewPages(f, Sub() f.cmdStartPrint.PerformClick()))
                Dim text = PrintedText(f)
                Assert.Contains("Bob Baker Cora Cook", text)
                Assert.Contains("Sum Hours: 97.50", text)
                Assert.Contains("Number Of Work Years: 1.30", text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WorkWeekOfALargeDepartmentPrintsPageByPage()
        AddStaff()
        For n = 1 To 90
            Scalar("INSERT INTO WorkPlan (UserCounter, UserNameLong, UserDepartment, PlanYear, WeekNo, Monday, MondayFrom, MondayTo, SumWeekHours) VALUES (?, ?, 1, 2026, 10, 7.5, '1899-12-30 08:00', '1899-12-30 15:30', 7.5)", 100 + n, "Person " & (100 + n))
        Next
        LogIn()
        Run(Sub()
                Main().ToolStripButton5.PerformClick()
                Pump()
                Dim f = Shown(Of frmEmployeeWork)()
                f.txtYear.Text = "2026"
                f.cboMonth.Text = "3"
                f.cmbWeekNumber.Text = "10"
                f.cmdCalcWeek.PerformClick()
                f.cmdPrint.PerformClick()
                f.Check1.Checked = True
                Assert.Equal(2, PreviewPages(f, Sub() f.cmdStartPrint.PerformClick()))
                ' The second page goes on after the first.
                Dim text = PrintedText(f)
                Assert.Contains("Person 101 08:00 - 15:30", text)
                Assert.Equal(1, System.Text.RegularExpressions.Regex.Matches(text, "Person 101 ").Count)
                Assert.Contains("Person 190 08:00 - 15:30", text)
                Assert.Contains("Hours this week 675.0", text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WorkCalendarPlansADepartmentsWeekFromTheHourPlans()
        AddStaff()
        AddHourPlan(2)
        AddHourPlan(3)
        Scalar("UPDATE HourPlan SET Friday = 0, FridayFrom = NULL, FridayTo = NULL WHERE UserCounter = 3")
        ' Cora already has a plan for the week; a plan of another week stays apart.
        AddWorkPlan(3, 2026, 12, 0)
        AddWorkPlan(2, 2026, 11, 0)
        LogIn()
        Run(Sub()
                Main().ToolStripButton6.PerformClick()
                Pump()
                Dim f = Shown(Of frmWorkCalendar)()
                Assert.Same(Main(), f.MdiParent)
                Assert.Equal("1 - Administration", f.cboDepartment.Text)
                Assert.Equal(CStr(Year(Now)), f.txtYear.Text)
                f.txtYear.Text = "2026"
                f.cboWeek.Text = "12"
                f.cmdShow.PerformClick()
                Assert.Equal({"Cora Cook|08:00 - 15:30 (7.50)|||||7.50"}, Rows(f.Grid1))
                ' A year that is no number does nothing.
                f.txtYear.Text = "year"
                f.cmdCreate.PerformClick()
                Assert.Empty(Rows(f.Grid1))
                f.txtYear.Text = "2026"
                f.cmdCreate.PerformClick()
                Assert.Equal({"Bob Baker|08:00 - 15:30 (7.50)|08:00 - 15:30 (7.50)|08:00 - 15:30 (7.50)|08:00 - 15:30 (7.50)|08:00 - 15:30 (7.50)|37.50",
                              "Cora Cook|08:00 - 15:30 (7.50)|||||7.50"}, Rows(f.Grid1))
            End Sub)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM WorkPlan WHERE PlanYear = 2026 AND WeekNo = 12"))
        Assert.Equal(37.5, Scalar("SELECT SumWeekHours FROM WorkPlan WHERE UserCounter = 2 AND WeekNo = 12"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM WorkPlan WHERE WeekNo = 11"))
    End Sub

    ' Picks a date with the picker under a date box, as the user does.
    Private Sub PickDate(box As TextBox, picker As DateTimePicker, day As Date)
        Raise(box, "OnClick")
        Assert.True(picker.Visible)
        picker.Value = day
        Raise(picker, "OnCloseUp")
    End Sub

    Private Function HolidaysOf(user As Integer) As Object
        Return Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', DATE(StartDate), WhereToReach, OkToCall, CallNumber) ORDER BY StartDate SEPARATOR '|') FROM Holiday WHERE UserCounter = ?", user)
    End Function

    <Fact>
    Public Sub EmployeeHolidaysAreAddedAsARangeEditedAndDeleted()
        AddStaff()
        Scalar("INSERT INTO Holiday (UserCounter, StartDate, WhereToReach, OkToCall, CallNumber) VALUES (2, '2025-07-01', 'Home', 0, ''), (2, '2026-07-01', 'Home', 0, ''), (3, '2026-07-02', 'Away', 0, '')")
        LogIn()
        Run(Sub()
                Main().EmployeeHolidaysToolStripMenuItem.PerformClick()
                Pump()
                Dim f = Shown(Of frmHolidays)()
                f.ListBox1.SelectedIndex = f.ListBox1.Items.IndexOf("Bob Baker")
                f.txtYear.Text = "2026"
                Assert.Equal({"01/07/2026"}, f.List1.Items.Cast(Of String)())
                Assert.Equal("Bob Baker has 1 holiday entries", f.Frame1.Text)
                ' Without New, and with the To date before the From date, nothing is added.
                PickDate(f.txtHolidayFrom, f.dateHolidayFrom, New Date(2026, 8, 3))
                f.txtHolidayTo.Text = "10/08/2026"
                f.cmdCalculate.PerformClick()
                f.cmdNew.PerformClick()
                Assert.True(f.cmdCalculate.Enabled)
                PickDate(f.txtHolidayFrom, f.dateHolidayFrom, New Date(2026, 8, 3))
                Assert.True(f.txtHolidayTo.Enabled)
                PickDate(f.txtHolidayTo, f.dateHolidayTo, New Date(2026, 7, 31))
                f.cmdCalculate.PerformClick()
                Assert.Equal(1, f.List1.Items.Count)
                Assert.False(f.cmdCalculate.Enabled)
                ' Monday 3 to Monday 10 August: six working days.
                f.cmdNew.PerformClick()
                PickDate(f.txtHolidayFrom, f.dateHolidayFrom, New Date(2026, 8, 3))
                PickDate(f.txtHolidayTo, f.dateHolidayTo, New Date(2026, 8, 10))
                f.txtWhere.Text = "Cottage"
                f.chkOKToCall.Checked = True
                f.txtPhone.Text = "555 0100"
                f.cmdCalculate.PerformClick()
                Assert.Equal({"01/07/2026", "03/08/2026", "04/08/2026", "05/08/2026", "06/08/2026", "07/08/2026", "10/08/2026"}, f.List1.Items.Cast(Of String)())
                ' A day is changed, and saved when the next day is picked.
                f.List1.SelectedIndex = 0
                Assert.Equal({"01/07/2026", "Home"}, {f.txtHolidayFrom.Text, f.txtWhere.Text})
                f.txtHolidayFrom.Text = "02/07/2026"
                f.txtWhere.Text = "Abroad"
                f.List1.SelectedIndex = 6
                Assert.Equal({"10/08/2026", "Cottage", "555 0100"}, {f.txtHolidayFrom.Text, f.txtWhere.Text, f.txtPhone.Text})
                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal("Bob Baker has 6 holiday entries", f.Frame1.Text)
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Do you really want to delete this Holiday ?").Count())
        Assert.Equal("2025-07-01 Home 0 |2026-07-02 Abroad 0 |2026-08-03 Cottage 1 555 0100|2026-08-04 Cottage 1 555 0100|2026-08-05 Cottage 1 555 0100|2026-08-06 Cottage 1 555 0100|2026-08-07 Cottage 1 555 0100", HolidaysOf(2))
        Assert.Equal("2026-07-02 Away 0 ", HolidaysOf(3))
    End Sub

    ' The text of the calendar's box for the day of the shown month.
    Private Function DayBox(f As frmHolidayPlace, day As Integer) As TextBox
        Dim first = New Date(CInt(f.txtYear.Text), CInt(f.txtMonthNo.Value), 1)
        Return CType(f.Controls.Find("lstDays" & (day + Weekday(first, FirstDayOfWeek.Monday) - 1), True)(0), TextBox)
    End Function

    <Fact>
    Public Sub HolidayCalendarShowsTheMonthWithHolidaysBirthdaysAndToDos()
        AddStaff()
        Dim month = Today.Month
        Dim company = If(Today.Day = 10, 11, 10)
        Scalar("INSERT INTO CompanyHoliday (DateHoliday, HolidayReason) VALUES (?, 'Staff party')", New Date(Today.Year, month, company))
        Scalar("INSERT INTO Holiday (UserCounter, StartDate) VALUES (2, ?)", New Date(Today.Year, month, 15))
        Scalar("UPDATE Employee SET DateOfBirth = ? WHERE UserCounter = 3", New Date(1990, month, 20))
        Scalar("INSERT INTO ToDo (UserID, DateToDo, TimeToDo, ToDoText) VALUES (1, ?, '1899-12-30 14:30', 'Dentist')", New Date(Today.Year, month, 5))
        Dim name = MonthName(month)
        LogIn()
        Run(Sub()
                Main().ToolStripButton2.PerformClick()
                Pump()
                Dim f = Shown(Of frmHolidayPlace)()
                Assert.Same(Main(), f.MdiParent)
                Assert.Equal({CStr(Today.Year), name}, {f.txtYear.Text, f.txtMonthName.Text})
                Assert.Equal("1. " & name & vbCrLf & vbCrLf, DayBox(f, 1).Text)
                Assert.Equal(company & ". " & name & vbCrLf & "Staff party" & vbCrLf & vbCrLf, DayBox(f, company).Text)
                Assert.Equal(Drawing.Color.OrangeRed, DayBox(f, company).BackColor)
                Assert.Equal("5. " & name & vbCrLf & "Private: 14:30" & vbCrLf & vbCrLf, DayBox(f, 5).Text)
                Assert.Equal("15. " & name & vbCrLf & vbCrLf & "Holiday: Bob Baker" & vbCrLf, DayBox(f, 15).Text)
                Assert.Equal("20. " & name & vbCrLf & vbCrLf & vbCrLf & "Birthday: Cora Cook", DayBox(f, 20).Text)
                Assert.Equal(Drawing.Color.LimeGreen, DayBox(f, Today.Day).BackColor)
                ' The month before and back; the year stays.
                f.cmdPreviousMonth.PerformClick()
                Assert.Equal(Math.Max(1, month - 1), CInt(f.txtMonthNo.Value))
                If month > 1 Then Assert.Equal("15. " & MonthName(month - 1) & vbCrLf & vbCrLf, DayBox(f, 15).Text)
                f.cmdNextMonth.PerformClick()
                If month > 1 Then Assert.Equal(month, CInt(f.txtMonthNo.Value))
                f.txtMonthNo.Value = month
                Assert.Equal("15. " & name & vbCrLf & vbCrLf & "Holiday: Bob Baker" & vbCrLf, DayBox(f, 15).Text)
                ' A row takes the week of its Monday to Saturday: March 2026 starts on a Sunday, after
                ' Saturday 28 February in week 9; January 2027 starts in week 1.
                f.txtYear.Text = "2026"
                f.txtMonthNo.Value = 2
                f.txtMonthNo.Value = 3
                Assert.Equal({"9", "10"}, {f.Label1.Text, f.Label2.Text})
                f.txtYear.Text = "2027"
                f.txtMonthNo.Value = 1
                Assert.Equal({"1", "2"}, {f.Label1.Text, f.Label2.Text})
                f.cmdNewHoliday.PerformClick()
                Pump()
                Assert.True(OpenForm(Of frmHolidays)().Visible)
            End Sub)
    End Sub
End Class
