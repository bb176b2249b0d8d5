' Absence, upcoming courses, competence and performance evaluations, through the program's own
' main window and forms.
<Collection("program")>
Public Class CourseTests
    Implements IDisposable
    ' Folders this test made (Word and Excel output, files to load), removed afterwards.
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
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "CourseTests-" & Guid.NewGuid().ToString("N"))
        Folders.Add(folder)
        Return folder
    End Function

    ' A fresh folder for the Word and Excel stand-ins' output.
    Private Function NewOfficeFolder() As String
        Dim folder = NewFolder()
        Environment.SetEnvironmentVariable("MASTEREMP_OFFICE_OUT", folder)
        Return folder
    End Function

    ' The text of the newest Word or Excel document there.
    Private Shared Function OfficeText(folder As String) As String
        Return IO.File.ReadAllText(IO.Directory.GetFiles(folder).OrderBy(Function(f) IO.File.GetLastWriteTimeUtc(f)).Last())
    End Function

    ' A small text file to load as a course document.
    Private Function Agenda() As String
        Dim folder = NewFolder()
        IO.Directory.CreateDirectory(folder)
        Dim file = IO.Path.Combine(folder, "agenda.txt")
        IO.File.WriteAllText(file, "Agenda: bandages")
        Return file
    End Function

    ' The open form of that type, activated as the user's click on it does.
    Private Shared Function Active(Of T As Form)() As T
        Dim f = OpenForm(Of T)()
        Activate(f)
        Return f
    End Function

    ' A date picked in a date picker's drop-down, which raises CloseUp when it shuts.
    Private Shared Sub PickDate(picker As DateTimePicker, value As Date)
        picker.Value = value
        GetType(DateTimePicker).GetMethod("OnCloseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(picker, {EventArgs.Empty})
    End Sub

    ' Runs act on the next shown form whose type name contains name (the print, file and preview
    ' dialogs are modal, so this runs from a timer while they wait).
    Private Shared Sub OnDialog(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        Dim seen As Integer
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name.Contains(name))
                               If d Is Nothing Then Return
                               seen += 1
                               If seen < 3 Then Return
                               t.Stop()
                               act(d)
                           End Sub
        t.Start()
    End Sub

    ' What the desktop opener stand-in was asked to open since the given line count.
    Private Shared Function Opened(Optional since As Integer = 0) As String()
        Dim file = "/var/tmp/masteremp/opened.txt"
        If Not IO.File.Exists(file) Then Return {}
        Return IO.File.ReadAllLines(file).Skip(since).ToArray()
    End Function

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
                f.cmdNew.PerformClick()
                f.dateAbsent.Value = #6/14/2024#
                f.List2.SelectedIndex = 1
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
        Scalar("INSERT INTO Absent (UserCounter, UserName, StartDate, AbsenceWhy, UserDepartment, UserDepartmentID) VALUES (1, 'Ada Admin', '2010-03-15', 'Cold', 'Administration', 1)")
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton3.PerformClick()
                Dim f = Active(Of frmAbsent)()
                Assert.Equal({"15/03/2010", "Cold"}, {f.txtDate.Text, f.txtReason.Text})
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
        Assert.Equal("Ada Admin 15.03 Cold Administration 0; Bob Baker 07.06 0", Absences())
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

    ' A course with the fields a user fills in; the first New of a fresh group.
    Private Shared Sub NewCourse(f As frmUpcomingCourses, name As String, supplier As String)
        f.cmdNew.PerformClick()
        f.txtName.Text = name
        f.txtSupplier.Text = supplier
        f.txtDuration.Text = "2"
        f.cboDimension.Text = "Days"
        f.txtCost.Text = "12500"
        f.cboCurrency.Text = "GBP"
    End Sub

    ' Types the path into the open file dialog's File name box and presses Open.
    Private Shared Sub ChooseFile(path As String)
        OnDialog("DialogForm", Sub(d)
                                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                               End Sub)
    End Sub

    <Fact>
    Public Sub UpcomingCoursesAreKeptWithDocumentsParticipantsAndPrinted()
        AddEmployee("Bob", "Baker")
        Dim doc = Agenda()
        Dim office = NewOfficeFolder()
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton4.PerformClick()
                Dim f = Active(Of frmUpcomingCourses)()
                f.cboGroup0.SelectedIndex = 0
                NewCourse(f, "First aid", "Red Cross")
                f.txtEmail.Text = "courses@redcross.example"
                NewCourse(f, "Fire safety", "Fire Brigade")
                f.List1.SelectedIndex = 0
                Assert.Equal("Red Cross", f.txtSupplier.Text)
                f.txtLocation.Text = "Hall B"
                f.TabControl1.SelectedTab = f.TabPage3
                f.cmdAddEmployee.PerformClick()
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Bob Baker")
                f.cmdAddEmployee.PerformClick()
                f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf("Ada Admin")
                f.cmdAddEmployee.PerformClick()
                f.List3.SelectedIndex = 0
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelteParticipants.PerformClick()
                f.TabControl1.SelectedTab = f.TabPage2
                f.txtDocumentName.Text = "Agenda"
                ChooseFile(doc)
                f.cmdOpen.PerformClick()
                f.List1.SelectedIndex = 1
                Assert.Equal(0, f.List3.Items.Count + f.List4.Items.Count)
                f.List1.SelectedIndex = 0
                Assert.Equal({"Ada Admin"}, f.List3.Items.Cast(Of String)())
                Assert.Equal({"Agenda"}, f.List4.Items.Cast(Of String)())
                f.List4.SelectedIndex = 0
                f.cmdShow.PerformClick()
                Assert.Equal("Agenda: bandages", IO.File.ReadAllText(IO.Path.Combine(m_Path, "TempFile.txt")))
                IO.File.Delete(IO.Path.Combine(m_Path, "TempFile.txt"))
                f.TabControl1.SelectedTab = f.TabPage1
                f.cmdPrint.PerformClick()
                f.chk2.Checked = True
                f.cmdStartPrint.PerformClick()
                f.List1.SelectedIndex = 1
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal(1, f.List1.Items.Count)
            End Sub)
        Assert.Equal("Red Cross|Hall B|2|Days|12500|GBP|courses@redcross.example", Scalar("SELECT CONCAT_WS('|', CourseCompany, CourseWhere, CourseDuration, CourseDurationDim, CourseCost, CourseCostDim, CourseEmail) FROM CoursesUpcoming"))
        Assert.Equal("Ada Admin", Scalar("SELECT GROUP_CONCAT(CoursesUpcomingParticipants) FROM CoursesUpcomingParticipants"))
        Assert.Equal("Agenda txt 16", Scalar("SELECT CONCAT_WS(' ', CoursesUpcomingFileName, CoursesUpcomingFileDocType, LENGTH(CoursesUpcomingFile)) FROM CoursesUpcomingFiles"))
        Dim word = OfficeText(office)
        Assert.Contains("Upcoming Courses", word)
        Assert.Matches("First aid\tRed Cross\t2 Days\t\t12,500 GBP\tAda Admin", word)
        Assert.Matches("Fire safety\tFire Brigade\t2 Days\t\t12,500 GBP\t\n", word)
    End Sub

    ' Answers the print dialog with its accept button; then draws the document of the print preview
    ' twice more, as its Print button and a second preview do, and closes it. Returns the page
    ' counts of those two runs.
    Private Shared Function PreviewPages(start As Action) As Integer()
        Dim pages As New List(Of Integer)
        Run(Sub()
                OnDialog("DialogForm", Sub(d) d.AcceptButton.PerformClick())
                OnDialog("PrintPreviewDialog", Sub(d)
                                                   Dim doc = DirectCast(d, PrintPreviewDialog).Document
                                                   For i = 1 To 2
                                                       Dim preview As New Drawing.Printing.PreviewPrintController
                                                       doc.PrintController = preview
                                                       doc.Print()
                                                       pages.Add(preview.GetPreviewPageInfo().Length)
                                                   Next
                                                   d.Close()
                                               End Sub)
                start()
            End Sub)
        Return pages.ToArray()
    End Function

    <Fact>
    Public Sub CoursePrintPreviewGoesOnOverAPageBreak()
        For i = 1 To 60
            Scalar("INSERT INTO CoursesUpcoming (CoursesGroupID, CoursesGroupName, CourseDate, CourseName, CourseCompany) VALUES (1, 'General', ?, ?, 'Supplier')", #1/1/2027#.AddDays(i), "Course " & i.ToString("00"))
        Next
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton4.PerformClick()
                Dim f = Active(Of frmUpcomingCourses)()
                f.cboGroup0.SelectedIndex = 0
                f.List1.SelectedIndex = 1
                f.cmdPrint.PerformClick()
            End Sub)
        Assert.Equal({2, 2}, PreviewPages(Sub() OpenForm(Of frmUpcomingCourses)().cmdStartPrint.PerformClick()))
        ' The course shown during the preview is saved into its own row on choosing another.
        Run(Sub() OpenForm(Of frmUpcomingCourses)().List1.SelectedIndex = 2)
        Assert.Equal(60L, Scalar("SELECT COUNT(DISTINCT CourseName) FROM CoursesUpcoming"))
    End Sub

    <Fact>
    Public Sub CourseDeleteAnsweredNoKeepsItAndAnEmptyGroupPrintsAnEmptyTable()
        Dim office = NewOfficeFolder()
        Scalar("INSERT INTO CoursesGroups (CourseGroupID, CourseGroupName, Language) VALUES (2, 'Safety', 'English')")
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton4.PerformClick()
                Dim f = Active(Of frmUpcomingCourses)()
                f.cboGroup0.SelectedIndex = 0
                f.cmdNew.PerformClick()
                f.List1.SelectedIndex = 0
                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Assert.Equal(1, f.List1.Items.Count)
                f.cboGroup0.SelectedIndex = 1
                f.cmdPrint.PerformClick()
                f.radBut2.Checked = True
                f.chk2.Checked = True
                f.cmdStartPrint.PerformClick()
            End Sub)
        Assert.Contains("Do you really want to delete this comming Course ?", Messages)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM CoursesUpcoming"))
        Assert.EndsWith("Course Participants" & vbLf, OfficeText(office))
    End Sub

    <Fact(Skip:="Debian's Mono 6.8 finds xdg-open but never runs it for a shell start (Process.Start says ""Cannot find the specified file"")")>
    Public Sub SupplierMailWebPageAndDocumentGoToTheDesktopOpener()
        Dim doc = Agenda()
        Dim before = Opened().Length
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton4.PerformClick()
                Dim f = Active(Of frmUpcomingCourses)()
                f.cboGroup0.SelectedIndex = 0
                NewCourse(f, "First aid", "Red Cross")
                f.txtEmail.Text = "courses@redcross.example"
                f.txtInternet.Text = "http://www.redcross.example/"
                f.cmdMail.PerformClick()
                f.cmdInternet.PerformClick()
                f.TabControl1.SelectedTab = f.TabPage2
                ChooseFile(doc)
                f.cmdOpen.PerformClick()
                f.cmdShow.PerformClick()
                Pump(1000)
            End Sub)
        Assert.Equal({"mailto:courses@redcross.example", "http://www.redcross.example/", m_Path & "\TempFile.txt"}, Opened(before))
    End Sub

    ' Staff with course, school and job scores: Ada (department 1, no commence date) and Bob (none)
    ' in 1, Carl and Lee (left in 2023) in 2 "Sales", Pat part-time (left out).
    Private Shared Sub AddScores()
        Scalar("INSERT INTO Department (LineCounter, DepartmentNumber, DepartmentText) VALUES (2, 2, 'Sales')")
        Scalar("INSERT INTO Employee (UserCounter, FirstName, SurName, Department, DateCommenced, LeftCompany, DateLeftCompany, PartTimeWork) VALUES " &
               "(2, 'Bob', 'Baker', 1, '2015-01-01', 0, NULL, 0), (3, 'Carl', 'Cole', 2, '2016-01-01', 0, NULL, 0), " &
               "(4, 'Lee', 'Leaver', 2, '2010-01-01', 1, '2023-06-30', 0), (5, 'Pat', 'Part', 1, '2010-01-01', 0, NULL, 1)")
        Scalar("INSERT INTO Courses (UserCounter, CourseDate, CourseEvaluationKey) VALUES (1, '2022-05-01', 3), (1, '2024-03-01', 5), (3, '2024-02-01', 1), (5, '2023-01-01', 9)")
        Scalar("INSERT INTO Education (UserCounter, SchoolDateFrom, SchoolEvaluationKey) VALUES (1, '2020-09-01', 4)")
        Scalar("INSERT INTO JobHistory (UserCounter, PeriodFrom, JoblEvaluationKey) VALUES (3, '2023-04-01', 2), (4, '2019-01-01', 5)")
    End Sub

    Private Shared Function OpenCompetence(fromYear As String, toYear As String) As frmCourseEvaluation
        OpenForm(Of MDIEmployee)().CompetenceEvaluationToolStripMenuItem.PerformClick()
        Dim f = Active(Of frmCourseEvaluation)()
        f.txtFromYear.Text = fromYear
        f.txtToYear.Text = toYear
        Return f
    End Function

    <Fact>
    Public Sub CompetenceFiguresGoToExcelPerEmployeeAndToWordForADepartment()
        AddScores()
        Dim office = NewOfficeFolder()
        Dim excel, word As String
        LogIn()
        Run(Sub()
                Dim f = OpenCompetence("2023", "2024")
                f.RadioButton1.Checked = True
                f.CheckBox2.Checked = False
                f.CheckBox3.Checked = True
                f.cmdPrint.PerformClick()
                Assert.Null(OpenForm(Of frmCourseEvaluation)())
            End Sub)
        excel = OfficeText(office)
        Run(Sub()
                Dim f = OpenCompetence("2023", "2024")
                f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf("Sales")
                f.cmdPrint.PerformClick()
            End Sub)
        word = OfficeText(office)
        Assert.Equal(String.Join(vbLf, {"Course Evaluation - Whole Company", "",
                                        "Employee" & vbTab & "Courses 2023" & vbTab & "Courses 2024" & vbTab & "Education 2023" & vbTab & "Education 2024" & vbTab & "Job History 2023" & vbTab & "Job History 2024", "",
                                        "Ada Admin|3|8|4|4|0|0", "Bob Baker|0|0|0|0|0|0", "Carl Cole|0|1|0|0|2|2", "Lee Leaver|0|0|0|0|5|0", "",
                                        "Sum|3|9|4|4|7|2", "", "Sum 2023:|14", "Sum 2024:|15", "", "Departments", "",
                                        "1|3|8|4|4|0|0", "2|0|1|0|0|7|2", "", "Sum 2023:|14", "Sum 2024:|15", ""}).Replace("|", vbTab), excel)
        Assert.Contains("Course Evaluation - One Department: Sales", word)
        Assert.Contains(String.Join(vbLf, {"Carl Cole|0|1|0|0|2|2", "Lee Leaver|0|0|0|0|5|0", "||||||", "Sum:|0|1|0|0|7|2", "||||||", "Sum 2023:|7|||||", "Sum 2024:|3|||||"}).Replace("|", vbTab), word)
    End Sub

    <Fact>
    Public Sub CompetencePrintPreviewShowsEveryPageAndPrintsAgain()
        AddScores()
        For i = 1 To 50
            Scalar("INSERT INTO Employee (FirstName, SurName, Department) VALUES ('Temp', ?, 1)", "No " & i)
        Next
        LogIn()
        Run(Sub()
                Dim f = OpenCompetence("2023", "2024")
                f.RadioButton1.Checked = True
                f.CheckBox1.Checked = True
            End Sub)
        Assert.Equal({2, 2}, PreviewPages(Sub() OpenForm(Of frmCourseEvaluation)().cmdPrint.PerformClick()))
    End Sub

    <Fact>
    Public Sub CompetenceOverTwoDateBlocksToWordKeepsTheDepartmentTotals()
        AddScores()
        Dim office = NewOfficeFolder()
        LogIn()
        Run(Sub()
                Dim f = OpenCompetence("", "")
                f.RadioButton1.Checked = True
                f.RadioButton4.Checked = True
                Assert.True(f.Frame5.Visible)
                f.DateFrom1.Value = #1/1/2022#
                f.DateFrom2.Value = #12/31/2023#
                f.DateTo1.Value = #1/1/2024#
                f.DateTo2.Value = #12/31/2024#
                f.cmdPrint.PerformClick()
            End Sub)
        Dim word = OfficeText(office)
        Assert.Contains("Courses 01/01/2022 - 31/12/2023|Courses 01/01/2024 - 31/12/2024".Replace("|", vbTab), word)
        Assert.EndsWith(String.Join(vbLf, {"Ada Admin|3|5|0|0|0|0", "Bob Baker|0|0|0|0|0|0", "Carl Cole|0|1|0|0|2|0", "Lee Leaver|0|0|0|0|0|0", "||||||",
                                           "Sum:|3|6|0|0|2|0", "||||||", "Sum 01/01/2022 - 31/12/2023:|5|||||", "Sum 01/01/2024 - 31/12/2024:|6|||||", "||||||",
                                           "Departments||||||", "1|3|5|0|0|0|0", "2|0|1|0|0|2|0", "||||||",
                                           "Sum 01/01/2022 - 31/12/2023:|5|||||", "Sum 01/01/2024 - 31/12/2024:|6|||||", ""}).Replace("|", vbTab), word)
    End Sub

    ' Two questions of evaluation type 1 in English, one in German, and one of type 2.
    Private Shared Sub AddQuestions()
        Scalar("INSERT INTO EvaluationQuestions (Language, EvaluationType, EvaluationNo, EvaluationHead, EvaluationText) VALUES " &
               "('English', 1, 1, 'Teamwork', 'How does the employee work in a team?'), ('English', 1, 2, 'Punctuality', 'Is the employee on time?'), " &
               "('German', 1, 1, 'Teamarbeit', 'Wie arbeitet der Mitarbeiter im Team?'), ('English', 2, 1, 'Leadership', 'Does the employee lead?')")
    End Sub

    Private Shared Function AnswerRows() As String
        Return CStr(Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', EvaluationKey, EvaluationHead, EvaluationPoints, EvaluationAnswer) ORDER BY EvaluationKey SEPARATOR '; ') FROM PerformanceEvaluationText"))
    End Function

    <Fact>
    Public Sub PerformanceEvaluationIsAnsweredSavedPrintedAndDeleted()
        AddEmployee("Bob", "Baker")
        AddQuestions()
        Dim office = NewOfficeFolder()
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton9.PerformClick()
                Dim f = Active(Of frmEvaluation)()
                f.cboEmployee0.SelectedIndex = f.cboEmployee0.Items.IndexOf("Bob Baker")
                f.cmdNew.PerformClick()
                Assert.Equal({"1 - Teamwork", "2 - Punctuality"}, f.List2.Items.Cast(Of String)())
                f.List2.SelectedIndex = 0
                Assert.Equal("How does the employee work in a team?", f.txtEvaluationQuestion.Text)
                f.txtEvaluationAnswer.Text = "Works well with others"
                f.cboEvaluation.Text = "4"
                f.List2.SelectedIndex = 1
                f.txtEvaluationAnswer.Text = "Always on time"
                f.cboEvaluation.SelectedIndex = f.cboEvaluation.Items.IndexOf(5)
                f.cboManager.SelectedIndex = f.cboManager.Items.IndexOf("Ada Admin")
                f.TabControl1.SelectedTab = f.TabPage2
                f.txtReview.Text = "A good year"
                f.CheckBox1.Checked = True
                f.txtReviewDate.Text = "01/03/2027"
                f.cmdPrint.PerformClick()
                f.List1.SelectedIndex = 0
                Assert.Equal({"9", "10"}, {f.txtPoints.Text, f.txtPointsPos.Text})
            End Sub)
        Assert.Equal("Bob Baker|Clerk|1|1|Ada Admin|1|2027-03-01|A good year", Scalar("SELECT CONCAT_WS('|', UserName, UserPosition, ReviewType, ReviewOfficerID, ReviewOfficer, ReviewFollowUp + 0, DATE(ReviewFollowUpDate), ReviewNote) FROM PerformanceEvaluation"))
        Assert.Equal("1 Teamwork 4 Works well with others; 2 Punctuality 5 Always on time", AnswerRows())
        Dim word = OfficeText(office)
        Assert.Contains("Employee Name: Bob Baker" & vbLf & "Position in Company: Clerk", word)
        Assert.Contains("1 - Teamwork: How does the employee work in a team?" & vbTab & "4" & vbTab & "Works well with others", word)
        Assert.Contains("2 - Punctuality: Is the employee on time?" & vbTab & "5" & vbTab & "Always on time", word)
        Assert.Contains("Employee Signature:" & vbTab & "Manager Signature:", word)
        Run(Sub()
                OpenForm(Of frmEvaluation)().Close()
                OpenForm(Of MDIEmployee)().ToolStripButton9.PerformClick()
                Dim f = Active(Of frmEvaluation)()
                f.cboEmployee0.SelectedIndex = f.cboEmployee0.Items.IndexOf("Bob Baker")
                f.List1.SelectedIndex = 0
                Assert.Equal({"9", "10"}, {f.txtPoints.Text, f.txtPointsPos.Text})
                f.cmdDelete.PerformClick()
                Assert.Equal(0, f.List1.Items.Count)
            End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM PerformanceEvaluation") + Scalar("SELECT COUNT(*) FROM PerformanceEvaluationText"))
    End Sub

    <Fact>
    Public Sub AReviewWithoutAnswersGetsThemFromItsQuestionsWhenOpened()
        Dim bob = AddEmployee("Bob", "Baker")
        AddQuestions()
        Scalar("INSERT INTO PerformanceEvaluation (UserCounter, UserName, UserPosition, ReviewDate, ReviewType) VALUES (?, 'Bob Baker', 'Clerk', '2024-05-01', 1)", bob)
        Dim office = NewOfficeFolder()
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().EvaluationToolStripMenuItem.PerformClick()
                Dim f = Active(Of frmEvaluation)()
                f.cboEmployee0.SelectedIndex = f.cboEmployee0.Items.IndexOf("Bob Baker")
                f.cmdPrint.PerformClick()
                f.List1.SelectedIndex = 0
                Assert.Equal({"1 - Teamwork", "2 - Punctuality"}, f.List2.Items.Cast(Of String)())
                f.List2.SelectedIndex = 1
                f.txtEvaluationAnswer.Text = "Always on time"
                f.cboEvaluation.Text = "5"
                f.List2.SelectedIndex = 0
                f.List2.SelectedIndex = 1
                Assert.Equal("Always on time", f.txtEvaluationAnswer.Text)
            End Sub)
        Assert.False(IO.Directory.Exists(office))
        Assert.Equal("1 Teamwork 0  ; 2 Punctuality 5 Always on time", AnswerRows())
    End Sub

    <Fact>
    Public Sub LowSecurityUserIsRefusedTheEvaluations()
        AddEmployee("Carl", "Clerk", "carl", 3)
        LogIn("carl", "carl")
        Run(Sub()
                Dim m = OpenForm(Of MDIEmployee)()
                m.ToolStripButton9.PerformClick()
                m.EvaluationToolStripMenuItem.PerformClick()
                m.CompetenceEvaluationToolStripMenuItem.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmEvaluation)())
                Assert.Null(OpenForm(Of frmCourseEvaluation)())
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Sorry, your security is not heigh enough to see this menu item!").Count())
    End Sub

    Private Shared Function Questions() As String
        Return CStr(Scalar("SELECT GROUP_CONCAT(CONCAT_WS(' ', Language, EvaluationType, EvaluationNo, EvaluationHead, EvaluationText) ORDER BY EvaluationNo SEPARATOR '; ') FROM EvaluationQuestions"))
    End Function

    <Fact>
    Public Sub EvaluationQuestionsAreAddedEditedPrintedAndDeleted()
        Scalar("INSERT INTO EvaluationQuestions (Language, EvaluationType, EvaluationNo, EvaluationHead) VALUES ('German', 1, 1, 'Teamarbeit')")
        Dim office = NewOfficeFolder()
        LogIn()
        Run(Sub()
                OpenForm(Of MDIEmployee)().EvaluationQuestionsToolStripMenuItem.PerformClick()
                Dim f = Active(Of frmEvaluationLanguage)()
                Assert.Equal("English", f.cboLanguage.Text)
                f.cmdNew.PerformClick()
                Assert.Equal("German 1 1 Teamarbeit", Questions())
                f.cboType.SelectedIndex = 0
                Assert.Contains("No evaluation questions found for this type and language.", Messages)
                f.cmdNew.PerformClick()
                f.List1.SelectedIndex = 0
                f.txtHeading.Text = "Teamwork"
                f.txtQuestions.Text = "How does the employee work in a team?"
                f.cmdNew.PerformClick()
                Assert.Equal({"0 - ??", "1 - Teamwork"}, f.List1.Items.Cast(Of String)())
                f.List1.SelectedIndex = 0
                f.txtHeading.Text = "Punctuality"
                f.txtSortNo.Value = 2
                f.txtQuestions.Text = "Is the employee on time?"
                f.List1.SelectedIndex = 1
                f.txtHeading.Text = "Team work"
                f.cmdPrint.PerformClick()
                f.List1.SelectedIndex = 0
                f.cmdDelete.PerformClick()
                Assert.Equal({"1 - Team work"}, f.List1.Items.Cast(Of String)())
                ' A type's description typed into the grid, as the keyboard commits it.
                f.Grid1.Rows(0).Cells(1).Value = "Yearly review"
                f.Close()
            End Sub)
        Assert.Equal("Yearly review", Scalar("SELECT PerformanceDescription FROM PerformanceType WHERE PerformanceTypeNo = 1"))
        Dim word = OfficeText(office)
        Assert.Contains("1 - Team work:  How does the employee work in a team?" & vbTab & vbTab, word)
        Assert.Contains("2 - Punctuality:  Is the employee on time?" & vbTab & vbTab, word)
        Assert.Contains("Employee Signature:" & vbTab & vbLf & "Manager Signature:" & vbTab, word)
        Assert.Equal("English 1 1 Team work How does the employee work in a team?; German 1 1 Teamarbeit", Questions())
    End Sub
End Class
