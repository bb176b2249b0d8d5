' Time recording, time bank, hour and work plans, and holidays, through the program's own main window.
<Collection("program")>
Public Class TimeTests
    Public Sub New()
        Reset()
    End Sub

    ' Two staff members of department 1 besides the administrator.
    Private Sub AddStaff()
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, DepartmentName, HoursADay, LunchHours, SecurityLevel) VALUES " &
               "(2, 'Bob', 'Baker', 1, 'Administration', 7.5, 0.5, 5), (3, 'Cora', 'Cook', 1, 'Administration', 7.5, 0.5, 5)")
    End Sub

    Private Function Main() As MDIEmployee
        Return OpenForm(Of MDIEmployee)()
    End Function

    ' The form just opened, activated as the user's click on it does (Mono on a bare Xvfb raises no
    ' Activated itself).
    Private Function Shown(Of T As Form)() As T
        Dim f = OpenForm(Of T)()
        Activate(f)
        Return f
    End Function

    Private Sub Activate(f As Form)
        f.Activate()
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Pump()
    End Sub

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
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                f.cmdShowWeek.PerformClick()
                Pump()
                Dim w = Shown(Of frmShowWeekToNow)()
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
    End Sub
End Class
