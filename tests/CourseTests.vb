' Absence, upcoming courses, competence and performance evaluations, through the program's own
' main window and forms.
<Collection("program")>
Public Class CourseTests
    Public Sub New()
        Reset()
    End Sub

    ' The open form of that type, activated as a click into it would do: on Xvfb with no window
    ' manager neither Show nor Activate() raises Activated, where these forms load their lists.
    Private Shared Function Active(Of T As Form)() As T
        Dim f = OpenForm(Of T)()
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Pump()
        Return f
    End Function

    ' A date picked in a date picker's drop-down, which raises CloseUp when it shuts.
    Private Shared Sub PickDate(picker As DateTimePicker, value As Date)
        picker.Value = value
        GetType(DateTimePicker).GetMethod("OnCloseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(picker, {EventArgs.Empty})
    End Sub

    Private Shared Function AddEmployee(first As String, sur As String, Optional user As String = Nothing, Optional security As Integer = 1) As Integer
        Scalar("INSERT INTO Employee (UserID, IDThisSystem, FirstName, SurName, Department, DepartmentName, PositionInCompany, SecurityLevel, EvaluationTypeNo) VALUES (?, ?, ?, ?, 1, 'Administration', 'Clerk', ?, 1)", user, user, first, sur, security)
        Return CInt(Scalar("SELECT MAX(UserCounter) FROM Employee"))
    End Function

    Private Shared Function Absences() As String
        Return CStr(Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', UserName, DATE_FORMAT(StartDate, '%d.%m'), AbsenceWhy, UserDepartment, AbsenceWDoc + 0) ORDER BY StartDate SEPARATOR '; ') FROM Absent"))
    End Function

    <Fact>
    Public Sub SicknessDaysAreRecordedEditedDeletedAndPrinted()
        AddEmployee("Bob", "Baker")
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton3.PerformClick()
                Dim f = Active(Of frmAbsent)()
                f.txtYear.Text = "2024"
                f.List1.SelectedIndex = f.List1.Items.IndexOf("Bob Baker")
                f.cmdNew.PerformClick()
                f.txtReason.Text = "Flu"
                f.chkWDocu.Checked = True
                f.dateAbsent.Value = #6/7/2024#
                PickDate(f.dateAbsentTo, #6/11/2024#)
                f.cmdCalculate.PerformClick()
                f.List1.SelectedIndex = f.List1.Items.IndexOf("Ada Admin")
                f.List1.SelectedIndex = f.List1.Items.IndexOf("Bob Baker")
                Assert.Equal("Bob Baker has been absent 3 times", f.Frame1.Text)
                f.List2.SelectedIndex = 1
                Assert.Equal("Flu", f.txtReason.Text)
                f.txtReason.Text = "Flu, day two"
                f.List2.SelectedIndex = 0
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Pump()
                Assert.Equal("Bob Baker has been absent 2 times", f.Frame1.Text)
                f.cmdPrint.PerformClick()
                Assert.NotNull(OpenForm(Of frmAbsentStatistic)())
            End Sub)
        Assert.Contains("Do you really want to delete this Absent Record ?", Messages)
        Assert.Equal("Bob Baker 10.06 Flu, day two Administration 1; Bob Baker 11.06 Flu Administration 1", Absences())
    End Sub

    <Fact>
    Public Sub ReversedRangeAddsNothingAndNoKeepsTheDay()
        AddEmployee("Bob", "Baker")
        Scalar("INSERT INTO Absent (UserCounter, UserName, StartDate) VALUES (2, 'Bob Baker', '2024-06-07')")
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton3.PerformClick()
                Dim f = Active(Of frmAbsent)()
                f.txtYear.Text = "2024"
                f.List1.SelectedIndex = f.List1.Items.IndexOf("Bob Baker")
                f.cmdNew.PerformClick()
                f.dateAbsent.Value = #6/11/2024#
                PickDate(f.dateAbsentTo, #6/10/2024#)
                f.cmdCalculate.PerformClick()
                Assert.Equal(1, f.List2.Items.Count)
                f.List2.SelectedIndex = 0
                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Pump()
            End Sub)
        Assert.Equal("Bob Baker 07.06 0", Absences())
    End Sub

    <Fact>
    Public Sub AbsentStatisticCountsDaysAndAbsencesPerKind()
        Dim bob = AddEmployee("Bob", "Baker")
        ' Friday and Monday with a certificate make one absence; then one day without, and child care.
        Scalar("INSERT INTO Absent (UserCounter, UserName, StartDate, AbsenceWDoc, AbsenceWODoc, AbsenceChild) VALUES " &
               "(?, 'Bob Baker', '2024-06-07 09:30', 1, 0, 0), (?, 'Bob Baker', '2024-06-10', 1, 0, 0), (?, 'Bob Baker', '2024-06-12', 0, 1, 0), " &
               "(?, 'Bob Baker', '2024-06-20', 0, 0, 1), (?, 'Bob Baker', '2023-06-20', 1, 0, 0), (1, 'Ada Admin', '2024-03-01', 0, 0, 0)", bob, bob, bob, bob, bob)
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().AbsentStatisticToolStripMenuItem.PerformClick()
                Dim f = Active(Of frmAbsentStatistic)()
                f.txtYear.Text = "2024"
                f.cmdShow.PerformClick()
                Dim rows = f.Grid1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))).ToList()
                Assert.Equal({"Ada Admin 0 0 0 0 0 0 1 1", "Bob Baker 2 1 1 1 1 1 4 3"}, rows)
                f.txtYear.Text = "twenty"
                f.cmdShow.PerformClick()
                Assert.Equal(0, f.Grid1.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub LowSecurityUserIsRefusedAbsenceAndStatistic()
        AddEmployee("Carl", "Clerk", "carl", 3)
        LogIn("carl", "carl")
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton3.PerformClick()
                OpenForm(Of MDIEmployee)().AbsentStatisticToolStripMenuItem.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmAbsent)())
                Assert.Null(OpenForm(Of frmAbsentStatistic)())
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Sorry, your security is not heigh enough to see this menu item!").Count())
    End Sub
End Class
