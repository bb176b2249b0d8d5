' The employee form (toolbar "Employee") and the forms it opens: browse, edit, new, pictures,
' benefits and the other records, documents, bank, mail, rights and print.
<Collection("program")>
Public Class EmployeeTests
    Private Const Opened As String = "/var/tmp/masteremp/opened.txt"

    Public Sub New()
        Reset()
        Scalar("INSERT INTO Department (LineCounter, DepartmentNumber, DepartmentText) VALUES (2, 20, 'Sales')")
        Scalar("INSERT INTO Bank (BankID, BankName, BankAddress1, BankTown, BankPhone) VALUES (5, 'First Bank', '9 Money Lane', 'Banktown', '0100'), (6, 'Second Bank', '1 Coin Road', 'Mintby', '0200')")
        Scalar("INSERT INTO Employee (UserCounter, UserID, IDThisSystem, FirstName, SurName, SocialSecurityNo, Department, PartTimeWork, SexMale, BankID, BankName, SecurityLevel, EMail, PrivateMailNo, Address1, DateCommenced) " &
               "VALUES (2, 'bob', 'pw-bob', 'Bob', 'Baker', 'SSN-22', 2, 1, 1, 5, 'First Bank', 3, 'bob@work.test', 'bob@home.test', '2 High Street', '2020-04-01')")
        Scalar("INSERT INTO Employee (UserCounter, UserID, IDThisSystem, FirstName, SurName, Department, LeftCompany, DateLeftCompany, ReasonWhy, SecurityLevel) " &
               "VALUES (3, 'carl', 'pw-carl', 'Carl', 'Cole', 2, 1, '2023-06-30', 'Moved away', 5)")
    End Sub

    ''' <summary>A mouse click on a control that has no PerformClick (a text box).</summary>
    Private Shared Sub ClickOn(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next file dialog: types the path into its File name box and presses Open.</summary>
    Private Shared Sub ChooseFile(path As String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                               If d Is Nothing Then Return
                               t.Stop()
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>A small one-colour PNG file, made here.</summary>
    Private Shared Function Png(name As String, colour As Drawing.Color) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllBytes(path, Ui.Png(colour))
        Return path
    End Function

    ''' <summary>Logs in and opens the employee form from the main window's "Employee" toolbar button.</summary>
    Private Shared Function OpenEmployees(Optional user As String = "admin", Optional password As String = "admin") As frmEmployee
        LogIn(user, password)
        Dim f As frmEmployee = Nothing
        Run(Sub()
                OpenForm(Of MDIEmployee)().ToolStripButton1.PerformClick()
                Pump()
                f = OpenForm(Of frmEmployee)()
                Activate(f)
            End Sub)
        Return f
    End Function

    ''' <summary>Clicks an employee's name in the list.</summary>
    Private Shared Sub Pick(f As frmEmployee, name As String)
        f.List1.SelectedIndex = f.List1.Items.IndexOf(name)
        Pump()
    End Sub

    ''' <summary>Shows a tab of the employee form and clicks one of its buttons.</summary>
    Private Shared Sub Press(f As frmEmployee, tab As TabPage, button As Button)
        f.TabControl1.SelectedTab = tab
        Pump(50)
        button.PerformClick()
        Pump()
    End Sub

    ''' <summary>Opens one of the employee's record forms from its button on the employee form.</summary>
    Private Shared Function Editor(Of T As Form)(f As frmEmployee, tab As TabPage, button As Button) As T
        Press(f, tab, button)
        Dim e = OpenForm(Of T)()
        Activate(e)
        Return e
    End Function

    Private Shared Function Names(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray()
    End Function

    <Fact>
    Public Sub BrowseListsStaffByFilterAndSelectingFillsEveryTab()
        Scalar("UPDATE Employee SET EmployeePicture = ?, SignaturePic = ? WHERE UserCounter = 2",
               IO.File.ReadAllBytes(Png("face.png", Drawing.Color.Red)), IO.File.ReadAllBytes(Png("sign.png", Drawing.Color.Blue)))
        Scalar("INSERT INTO Benefits (UserCounter, UserName, Benefit, StartDate, EndDate, Number, AnualValue, ValueCurrency, Notes) VALUES (2, 'Bob Baker', 'Company phone', '2021-01-01', '2021-12-31', 1, 300, 'GBP', 'Work phone')")
        Scalar("INSERT INTO Grievance (UserCounter, UserName, GrievanceDate, Details, ActionDescription, FollowUpNote, CheckPeriodBefore, PersonName, PersonInChargeMail) VALUES (2, 'Bob Baker', '2022-05-02', 'Noisy office', '', '', '', '', '')")
        Scalar("INSERT INTO JobHistory (UserCounter, UserName, PeriodFrom, PeriodTo, Company, Position, Pay) VALUES (2, 'Bob Baker', '2015-01-01', '2019-12-31', 'Old Works', 'Clerk', 18000)")
        Scalar("INSERT INTO Courses (UserCounter, UserName, CourseDate, CourseText, Internal) VALUES (2, 'Bob Baker', '2021-03-04', 'First aid', 1)")
        Scalar("INSERT INTO Education (UserCounter, UserName, SchoolDateFrom, SchoolDateTo, SchoolName) VALUES (2, 'Bob Baker', '2008-09-01', '2011-06-30', 'Town College')")
        Scalar("INSERT INTO MedicalInfo (UserCounter, UserName, Allergies) VALUES (2, 'Bob Baker', 'Pollen')")
        Dim f = OpenEmployees()
        Run(Sub()
                Assert.Equal({"Ada Admin", "Bob Baker"}, Names(f.List1))
                Assert.Equal("Ada", f.txtFirstName.Text)
                Assert.Null(f.picEmployee.Image)
                Pick(f, "Bob Baker")
                Assert.Equal({"bob", "pw-bob", "Bob", "Baker", "SSN-22", "01/04/2020", "bob@work.test", "bob@home.test", "2 High Street"},
                             {f.txtUserID.Text, f.txtIDThisSystem.Text, f.txtFirstName.Text, f.txtLastName.Text, f.txtSSN.Text, f.txtStarted.Text, f.txtWEmail.Text, f.txtPrivEmail.Text, f.txtPrivAddress1.Text})
                Assert.True(f.chkPartTime.Checked)
                Assert.True(f.rdoSexMale.Checked)
                Assert.Equal({"First Bank", "9 Money Lane", "Banktown", "0100"}, {f.cboBankName.Text, f.txtBankAddress1.Text, f.txtBankTown.Text, f.txtBankPhone.Text})
                Assert.NotNull(f.picEmployee.Image)
                Assert.NotNull(f.picSignature.Image)
                Press(f, f.TabPage8, f.cmdLoadBenefits)
                Press(f, f.TabPage9, f.cmdLoadGrievance)
                Press(f, f.TabPage10, f.cmdShowJobHistory)
                Press(f, f.TabPage11, f.cmdShowTraining)
                Press(f, f.TabPage12, f.cmdShowEducation)
                Press(f, f.TabPage13, f.cmdShowMedical)
                Assert.Equal({"Company phone", "Noisy office", "Old Works", "First aid", "Town College", "Pollen"},
                             {f.GridBenefits.Rows(0).Cells(0).Value, f.GridGrievance.Rows(0).Cells(1).Value, f.GridJobbHistory.Rows(0).Cells(2).Value,
                              f.GridTraining.Rows(0).Cells(1).Value, f.GridEducation.Rows(0).Cells(2).Value, f.GridMedical.Rows(0).Cells(0).Value})

                f.CheckBox3.Checked = True
                Pump()
                Assert.Equal({"Carl Cole"}, Names(f.List1))
                Assert.Equal({"Carl", "Moved away", "30/06/2023"}, {f.txtFirstName.Text, f.txtReason.Text, f.txtDateLeft.Text})
                Assert.True(f.chkLeftCompany.Checked)
                f.CheckBox4.Checked = True
                f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf("Sales")
                Pump()
                Assert.Equal({"Bob Baker", "Carl Cole"}, Names(f.List1))
                Assert.Equal("Bob", f.txtFirstName.Text)
                f.CheckBox1.Checked = True
                Pump()
                Assert.Equal({"Ada Admin", "Bob Baker", "Carl Cole"}, Names(f.List1))
            End Sub)
        Assert.Empty(Messages.Where(Function(m) m.Contains("SELECT")))
    End Sub

    <Fact>
    Public Sub AFilterWithNobodyInItLeavesAnEmptyList()
        Scalar("UPDATE Employee SET LeftCompany = 0 WHERE UserCounter = 3")
        Dim f = OpenEmployees()
        Run(Sub()
                f.CheckBox3.Checked = True
                Pump()
                Assert.Empty(f.List1.Items)
                f.CheckBox2.Checked = True
                Pump()
                Assert.Equal({"Ada Admin", "Bob Baker", "Carl Cole"}, Names(f.List1))
            End Sub)
    End Sub

    <Fact>
    Public Sub EditsOnEveryTabAreSavedOnSelectingAnotherAndOnClose()
        Scalar("UPDATE Employee SET RecruitmentCost = 1234.5 WHERE UserCounter = 2")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.txtFirstName.Text = "Robert"
                f.txtBirthday.Text = "12/03/1990"
                f.chkPartTime.Checked = False
                f.rdoSexFemale.Checked = True
                f.txtDependants.Text = "2"
                f.txtPrivAddress1.Text = "5 Low Road"
                f.txtPrivTown.Text = "Lowtown"
                f.txtPosition.Text = "Buyer"
                f.TabControl1.SelectedTab = f.TabPage4
                ClickOn(f.txtStarted)
                Assert.True(f.dateStarted.Visible)
                f.dateStarted.Value = New Date(2021, 5, 17)
                Assert.Equal("17/05/2021", f.txtStarted.Text)
                f.txtWageHour.Text = "15.50"
                f.txtHoursPer.Text = "160"
                f.txtPayments.Text = "32000"
                f.txtSickWDays.Text = "4"
                f.txtSickWNumb.Text = "2"
                f.txtUnionNo.Text = "U-77"
                f.cboUnion.SelectedIndex = 0
                f.chkLeftCompany.Checked = True
                f.TabControl1.SelectedTab = f.TabPage14
                ClickOn(f.txtDateLeft)
                f.dateLeft.Value = New Date(2024, 8, 31)
                f.txtReason.Text = "Retired"
                f.txtNotes.Text = "Likes tea"
                Pick(f, "Ada Admin")
            End Sub)
        Assert.Equal("Robert|1990-03-12|0|0|2|5 Low Road|Lowtown|Buyer|2021-05-17|15.5|160|32000|4|2|U-77|Example Union|1|2024-08-31|Retired|Likes tea",
                     Scalar("SELECT CONCAT_WS('|', FirstName, DATE(DateOfBirth), PartTimeWork, SexMale, Dependants, Address1, Town, PositionInCompany, DATE(DateCommenced), " &
                            "WagesAnHour, HoursAPeriod, GrossWageYear, SickDaysWDocu, SickDaysWDocuNo, UnionNumber, UnionName, LeftCompany, DATE(DateLeftCompany), ReasonWhy, Notes) FROM Employee WHERE UserCounter = 2"))
        Run(Sub()
                Pick(f, "Bob Baker")
                Assert.Equal({"Robert", "5 Low Road", "17/05/2021", "15.50", "U-77", "Example Union", "31/08/2024", "Retired"},
                             {f.txtFirstName.Text, f.txtPrivAddress1.Text, f.txtStarted.Text, f.txtWageHour.Text, f.txtUnionNo.Text, f.cboUnion.Text, f.txtDateLeft.Text, f.txtReason.Text})
                Assert.False(f.chkPartTime.Checked)
                Assert.True(f.rdoSexFemale.Checked)
                f.chkPartTime.Checked = True
                f.rdoSexMale.Checked = True
                f.txtMobPhone.Text = "07700 900123"
                f.Close()
                Pump()
            End Sub)
        Assert.Equal("1|1|07700 900123|1234.5", Scalar("SELECT CONCAT_WS('|', PartTimeWork, SexMale, MobilePhoneNo, RecruitmentCost) FROM Employee WHERE UserCounter = 2"))
    End Sub

    <Fact>
    Public Sub WithoutAPasswordAnEmployeeIsNotSaved()
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.txtIDThisSystem.Text = ""
                f.txtFirstName.Text = "Robert"
                Pick(f, "Ada Admin")
            End Sub)
        Assert.Equal("Bob|pw-bob", Scalar("SELECT CONCAT_WS('|', FirstName, IDThisSystem) FROM Employee WHERE UserCounter = 2"))
    End Sub

    <Fact>
    Public Sub NewAddsAnEmployeeThatIsEditedAndListedLikeAnyOther()
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.txtPosition.Text = "Buyer"
                f.cmdNew.PerformClick()
                Pump()
                Assert.Equal(3, f.List1.Items.Count)
                Assert.Equal(2, f.List1.SelectedIndex)
                Assert.Equal("", f.txtFirstName.Text)
                Assert.Equal("", f.txtUserID.Text)
                f.txtFirstName.Text = "Dora"
                f.txtLastName.Text = "Dean"
                f.txtIDThisSystem.Text = "pw-dora"
                f.txtWEmail.Text = "dora@work.test"
                Pick(f, "Bob Baker")
            End Sub)
        Assert.Equal("Buyer", Scalar("SELECT PositionInCompany FROM Employee WHERE UserCounter = 2"))
        Assert.Equal("|Dean|pw-dora|dora@work.test|0", Scalar("SELECT CONCAT_WS('|', IFNULL(UserID, ''), SurName, IDThisSystem, EMail, LeftCompany) FROM Employee WHERE FirstName = 'Dora'"))
        Run(Sub()
                f.Close()
                OpenForm(Of MDIEmployee)().ToolStripButton1.PerformClick()
                Pump()
                f = OpenForm(Of frmEmployee)()
                Activate(f)
                Assert.Equal({"Ada Admin", "Bob Baker", "Dora Dean"}, Names(f.List1))
                Pick(f, "Dora Dean")
                Assert.Equal("dora@work.test", f.txtWEmail.Text)
            End Sub)
    End Sub
    <Fact>
    Public Sub BenefitsAreEditedAddedAndDeletedForTheSelectedEmployee()
        Scalar("INSERT INTO Benefits (UserCounter, UserName, Benefit, StartDate, EndDate, Number, AnualValue, ValueCurrency, Notes) VALUES (2, 'Bob Baker', 'Company phone', '2021-01-01', '2021-12-31', 1, 300, 'GBP', '')")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim b = Editor(Of frmBenefit)(f, f.TabPage8, f.cmdUpdateBenefits)
                Assert.Equal("Company phone", b.txtBenefit.Text)
                b.txtValue.Text = "360"
                b.cmdNew.PerformClick()
                b.txtBenefit.Text = "Pension"
                b.txtQuantity.Focus()
                b.dateFrom.Value = New Date(2024, 1, 1)
                b.txtValue.Text = "1200.5"
                b.txtNote.Text = "Employer pays 5%"
                b.Close()
            End Sub)
        Assert.Equal("Company phone|360;Pension|2024-01-01|1200.5|Employer pays 5%",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', Benefit, IF(Benefit = 'Pension', DATE(StartDate), NULL), AnualValue, NULLIF(Notes, '')) ORDER BY Benefit SEPARATOR ';') FROM Benefits WHERE UserCounter = 2"))
        Run(Sub()
                Dim b = Editor(Of frmBenefit)(f, f.TabPage8, f.cmdUpdateBenefits)
                Answers.Enqueue(DialogResult.Yes)
                b.cmdDelete.PerformClick()
                Pump()
                Assert.Equal({"Pension"}, Names(b.List1))
                Assert.Equal("Pension", b.txtBenefit.Text)
                b.Close()
                Press(f, f.TabPage8, f.cmdLoadBenefits)
                Assert.Equal("Pension", f.GridBenefits.Rows(0).Cells(0).Value)
                Assert.Equal("1200", f.GridBenefits.Rows(0).Cells(4).Value)
            End Sub)
        Assert.Contains("Do you really want to delete this Benefit Record ?", Messages)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Benefits"))
        Assert.Equal(1200.5, Scalar("SELECT AnualValue FROM Benefits"))
    End Sub

    <Fact>
    Public Sub GrievancesAreEditedAddedAndDeletedForTheSelectedEmployee()
        Scalar("INSERT INTO Grievance (UserCounter, UserName, GrievanceDate, Details, ActionDescription, FollowUpNote, CheckPeriodBefore, PersonName, PersonInChargeMail) VALUES (2, 'Bob Baker', '2022-05-02', 'Noisy office', '', '', '', '', '')")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim shown = Messages.Count
                Dim g = Editor(Of frmGrievance)(f, f.TabPage9, f.cmdEditGrievance)
                Assert.Equal(shown, Messages.Count)
                Assert.Equal("Noisy office", g.txtDetails.Text)
                g.txtAction.Text = "Moved desk"
                g.chkClosed.Checked = True
                g.cmdNew.PerformClick()
                Pump()
                Assert.Equal(2, g.List1.Items.Count)
                Assert.Equal("?????????????", g.txtDetails.Text)
                g.txtDetails.Text = "Late pay"
                g.txtFollowUp.Text = "Check in May"
                g.Close()
            End Sub)
        Assert.Equal("Noisy office|Moved desk|1;Late pay|Check in May|0",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', Details, NULLIF(ActionDescription, ''), NULLIF(FollowUpNote, ''), GrievanceClosed) ORDER BY GrievanceDate SEPARATOR ';') FROM Grievance WHERE UserCounter = 2"))
        Run(Sub()
                Dim g = Editor(Of frmGrievance)(f, f.TabPage9, f.cmdEditGrievance)
                Answers.Enqueue(DialogResult.Yes)
                g.cmdDelete.PerformClick()
                Pump()
                Assert.Equal("Late pay", g.txtDetails.Text)
                g.Close()
                Press(f, f.TabPage9, f.cmdLoadGrievance)
                Assert.Equal("Late pay", f.GridGrievance.Rows(0).Cells(1).Value)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Grievance"))
    End Sub

    <Fact>
    Public Sub JobHistoryIsEditedAddedAndDeletedForTheSelectedEmployee()
        Scalar("INSERT INTO JobHistory (UserCounter, UserName, PeriodFrom, PeriodTo, Company, Position, Pay, Period, ReferanseName, Notes) VALUES (2, 'Bob Baker', '2015-01-01', '2019-12-31', 'Old Works', 'Clerk', 18000, '', '', '')")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim j = Editor(Of frmJobHistory)(f, f.TabPage10, f.cmdEditJobHistory)
                Assert.Equal("Old Works", j.txtCompany.Text)
                j.txtPosition.Text = "Senior clerk"
                j.cmdNew.PerformClick()
                Pump()
                Assert.Equal(2, j.List1.Items.Count)
                Assert.Equal("?????????????", j.txtCompany.Text)
                j.txtCompany.Text = "New Works"
                j.datePeriodTo.Value = New Date(2020, 3, 31)
                j.txtYearlyPay.Text = "21000.5"
                j.Close()
            End Sub)
        Assert.Equal("Old Works|Senior clerk|2019-12-31;New Works|2020-03-31|21000.5",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', Company, IF(Company = 'Old Works', Position, NULL), DATE(PeriodTo), IF(Company = 'New Works', Pay, NULL)) ORDER BY PeriodFrom SEPARATOR ';') FROM JobHistory WHERE UserCounter = 2"))
        Run(Sub()
                Dim j = Editor(Of frmJobHistory)(f, f.TabPage10, f.cmdEditJobHistory)
                Answers.Enqueue(DialogResult.Yes)
                j.cmdDelete.PerformClick()
                Pump()
                Assert.Equal("New Works", j.txtCompany.Text)
                j.Close()
                Press(f, f.TabPage10, f.cmdShowJobHistory)
                Assert.Equal("New Works", f.GridJobbHistory.Rows(0).Cells(2).Value)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM JobHistory"))
        Assert.Equal(21000.5, Scalar("SELECT Pay FROM JobHistory"))
    End Sub

    <Fact>
    Public Sub TrainingIsEditedAddedAndDeletedForTheSelectedEmployee()
        Scalar("INSERT INTO Courses (UserCounter, UserName, CourseDate, CourseText, Internal, CourseInstructor, CourseGrade, CourseNotes) VALUES (2, 'Bob Baker', '2021-03-04', 'First aid', 1, '', '', '')")
        Scalar("UPDATE Courses SET CourseCost = 12.5, CourseExpense = 7.25")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim t = Editor(Of frmTraining)(f, f.TabPage11, f.cmdEditTraining)
                Assert.Equal("First aid", t.txtCourseText.Text)
                t.txtInstructor.Text = "Red Cross"
                t.cmdNew.PerformClick()
                Pump()
                Assert.Equal(2, t.List1.Items.Count)
                Assert.Equal("?????????????", t.txtCourseText.Text)
                t.txtCourseText.Text = "Forklift"
                t.dateCource.Value = New Date(2024, 2, 5)
                t.txtCost.Text = "450"
                ' A duration that is no number is reported; the rest is saved.
                t.txtDuration.Text = "two days"
                Dim before = Messages.Count
                t.Close()
                Assert.Equal(before + 1, Messages.Count)
            End Sub)
        Assert.Equal("12.5|7.25", Scalar("SELECT CONCAT_WS('|', CourseCost, CourseExpense) FROM Courses WHERE CourseText = 'First aid'"))
        Assert.Equal("First aid|Red Cross;Forklift|2024-02-05|450|bob@work.test",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', CourseText, NULLIF(CourseInstructor, ''), IF(CourseText = 'Forklift', DATE(CourseDate), NULL), IF(CourseText = 'Forklift', CourseCost, NULL), UserEmail) ORDER BY CourseDate SEPARATOR ';') FROM Courses WHERE UserCounter = 2"))
        Run(Sub()
                Dim t = Editor(Of frmTraining)(f, f.TabPage11, f.cmdEditTraining)
                Answers.Enqueue(DialogResult.Yes)
                t.cmdDelete.PerformClick()
                Pump()
                Assert.Equal("Forklift", t.txtCourseText.Text)
                t.Close()
                Press(f, f.TabPage11, f.cmdShowTraining)
                Assert.Equal("Forklift", f.GridTraining.Rows(0).Cells(1).Value)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Courses"))
    End Sub

    <Fact>
    Public Sub EducationIsEditedAddedAndDeletedForTheSelectedEmployee()
        Scalar("INSERT INTO Education (UserCounter, UserName, SchoolDateFrom, SchoolDateTo, SchoolName, SchoolGrade, SchoolNote) VALUES (2, 'Bob Baker', '2008-09-01', '2011-06-30', 'Town College', '', '')")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim s = Editor(Of frmEducation)(f, f.TabPage12, f.cmdEditEducation)
                Assert.Equal("Town College", s.txtSchoolName.Text)
                s.txtGrade.Text = "Merit"
                s.cmdNew.PerformClick()
                Pump()
                Assert.Equal(2, s.List1.Items.Count)
                Assert.Equal("?????????????", s.txtSchoolName.Text)
                s.txtSchoolName.Text = "Night School"
                s.dateTo.Value = New Date(2023, 6, 30)
                s.Close()
            End Sub)
        Assert.Equal("Town College|Merit|2011-06-30;Night School|2023-06-30",
                     Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', SchoolName, NULLIF(SchoolGrade, ''), DATE(SchoolDateTo)) ORDER BY SchoolDateFrom SEPARATOR ';') FROM Education WHERE UserCounter = 2"))
        Run(Sub()
                Dim s = Editor(Of frmEducation)(f, f.TabPage12, f.cmdEditEducation)
                Answers.Enqueue(DialogResult.Yes)
                s.cmdDelete.PerformClick()
                Pump()
                Assert.Equal("Night School", s.txtSchoolName.Text)
                s.Close()
                Press(f, f.TabPage12, f.cmdShowEducation)
                Assert.Equal("Night School", f.GridEducation.Rows(0).Cells(2).Value)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Education"))
    End Sub

    <Fact>
    Public Sub MedicalInformationIsAddedEditedAndDeletedForTheSelectedEmployee()
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Dim m = Editor(Of frmMedical)(f, f.TabPage13, f.cmdEditMedical)
                Assert.True(m.cmdNew.Enabled)
                m.cmdNew.PerformClick()
                Assert.False(m.cmdNew.Enabled)
                m.txtAlergies.Text = "Pollen"
                m.txtMedications.Text = "Antihistamine"
                m.Close()
                m = Editor(Of frmMedical)(f, f.TabPage13, f.cmdEditMedical)
                Assert.False(m.cmdNew.Enabled)
                Assert.Equal("Pollen", m.txtAlergies.Text)
                m.txtNotes.Text = "Carries an inhaler"
                m.Close()
                Press(f, f.TabPage13, f.cmdShowMedical)
                Assert.Equal({"Pollen", "Antihistamine", "Carries an inhaler"}, {f.GridMedical.Rows(0).Cells(0).Value, f.GridMedical.Rows(0).Cells(1).Value, f.GridMedical.Rows(0).Cells(2).Value})
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM MedicalInfo WHERE UserCounter = 2 AND UserName = 'Bob Baker'"))
        Run(Sub()
                Dim m = Editor(Of frmMedical)(f, f.TabPage13, f.cmdEditMedical)
                Answers.Enqueue(DialogResult.No)
                m.cmdDelete.PerformClick()
                Pump()
                Assert.NotNull(OpenForm(Of frmMedical)())
                Answers.Enqueue(DialogResult.Yes)
                m.cmdDelete.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmMedical)())
            End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM MedicalInfo"))
    End Sub

    <Fact>
    Public Sub PictureAndSignatureAreLoadedCopiedAndDeletedWithTheEmployee()
        Dim face = Png("face.png", Drawing.Color.Red)
        Dim sign = Png("sign.png", Drawing.Color.Blue)
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                ChooseFile(face)
                f.cmdNewPic.PerformClick()
                Pump()
                ChooseFile(sign)
                f.cmdNewSign.PerformClick()
                Pump()
                Assert.NotNull(f.picEmployee.Image)
                Assert.NotNull(f.picSignature.Image)
                f.cmdCopyPic.PerformClick()
                Assert.True(Clipboard.ContainsImage())
                Clipboard.Clear()
                f.cmdPastePic.PerformClick()
                Pump()
            End Sub)
        Assert.Equal(IO.File.ReadAllBytes(face), Scalar("SELECT EmployeePicture FROM Employee WHERE UserCounter = 2"))
        Assert.Equal(IO.File.ReadAllBytes(sign), Scalar("SELECT SignaturePic FROM Employee WHERE UserCounter = 2"))
        Assert.Contains("The Clipbord does not contain any valid image!", Messages)
        Run(Sub()
                Pick(f, "Ada Admin")
                Assert.Null(f.picEmployee.Image)
                Pick(f, "Bob Baker")
                Assert.NotNull(f.picEmployee.Image)
                Assert.NotNull(f.picSignature.Image)
                Answers.Enqueue(DialogResult.No)
                f.cmfDeletePic.PerformClick()
                Pump()
                Assert.NotNull(f.picEmployee.Image)
                Answers.Enqueue(DialogResult.Yes)
                f.cmfDeletePic.PerformClick()
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDeleteSign.PerformClick()
                Pump()
                Assert.Null(f.picEmployee.Image)
                Assert.Null(f.picSignature.Image)
            End Sub)
        Assert.Contains("Do you really want to delete this Employee Signature ?", Messages)
        Assert.Equal(2L, Scalar("SELECT (EmployeePicture IS NULL) + (SignaturePic IS NULL) FROM Employee WHERE UserCounter = 2"))
    End Sub

    <Fact>
    Public Sub ADocumentIsStoredListedShownAndDeleted()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "contract.txt")
        IO.File.Delete(IO.Path.Combine(m_Path, "Contract.txt"))
        IO.File.WriteAllText(file, "Bob's contract")
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.cmdDokuments.PerformClick()
                Pump()
                Dim d = OpenForm(Of frmEmployeeDocuments)()
                Activate(d)
                Assert.Empty(d.List1.Items)
                d.cmdNew.PerformClick()
                d.txtDocuName.Text = "Contract"
                d.txtDocNote.Focus()
                Pump()
                d.txtDocNote.Text = "Signed 2020"
                ChooseFile(file)
                d.cmdNewDoc.PerformClick()
                Pump()
                d.Close()
            End Sub)
        Assert.Equal("Contract|txt|Signed 2020|Bob's contract", Scalar("SELECT CONCAT_WS('|', DocumentName, DocumentType, DocumentNote, CAST(Document AS CHAR)) FROM EmpDocuments WHERE UserCounter = 2"))
        Run(Sub()
                f.cmdDokuments.PerformClick()
                Pump()
                Dim d = OpenForm(Of frmEmployeeDocuments)()
                Activate(d)
                d.cmdShow.PerformClick()
                Assert.Equal({"Contract"}, Names(d.List1))
                d.List1.SelectedIndex = 0
                Pump()
                Assert.Equal("txt", d.txtDocType.Text)
                ' The document is written out beside the program; Process.Start then fails on this Mono (see the mail test).
                Record.Exception(Sub() d.cmdShow.PerformClick())
            End Sub)
        Assert.Equal("Bob's contract", IO.File.ReadAllText(IO.Path.Combine(m_Path, "Contract.txt")))
        Scalar("INSERT INTO EmpDocuments (UserCounter, DocumentName, DocumentType) VALUES (2, 'Payslip', 'pdf')")
        Run(Sub()
                Dim d = OpenForm(Of frmEmployeeDocuments)()
                Answers.Enqueue(DialogResult.Yes)
                d.cmdDelete.PerformClick()
                Pump()
                Assert.Equal({"Payslip"}, Names(d.List1))
                d.cmdNew.PerformClick()
                d.txtDocuName.Text = "Letter"
                d.txtDocNote.Focus()
                Pump()
                Assert.Equal({"Payslip", "Letter"}, Names(d.List1))
            End Sub)
        Assert.Equal("Payslip,Letter", Scalar("SELECT GROUP_CONCAT(DocumentName ORDER BY Counter) FROM EmpDocuments"))
    End Sub

    <Fact>
    Public Sub TheChosenBankIsStoredAndTheBankRegisterOpensBesideTheForm()
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.TabControl1.SelectedTab = f.TabPage5
                f.cboBankName.SelectedIndex = f.cboBankName.Items.IndexOf("Second Bank")
                Assert.Equal({"1 Coin Road", "Mintby", "0200"}, {f.txtBankAddress1.Text, f.txtBankTown.Text, f.txtBankPhone.Text})
                f.txtBankAccount.Text = "12345678"
                f.chkBankTrans.Checked = True
                f.chkBankCheck.Checked = True
                Pick(f, "Ada Admin")
            End Sub)
        Assert.Equal("6|Second Bank|12345678|0|1|0", Scalar("SELECT CONCAT_WS('|', BankID, BankName, BankAccountNo, BankTransfer, BankCheck, BankCash) FROM Employee WHERE UserCounter = 2"))
        Run(Sub()
                Pick(f, "Bob Baker")
                Assert.Equal({"Second Bank", "1 Coin Road", "12345678"}, {f.cboBankName.Text, f.txtBankAddress1.Text, f.txtBankAccount.Text})
                OpenForm(Of MDIEmployee)().ToolStripMenuItem1.PerformClick()
                Pump()
                Assert.NotNull(OpenForm(Of frmBank)())
                Assert.NotNull(OpenForm(Of frmEmployee)())
            End Sub)
    End Sub

    <Fact(Skip:="Debian's Mono 6.8 finds xdg-open but never runs it for a shell start (w32process-unix.c leaves ret False); Process.Start says ""Cannot find the specified file""")>
    Public Sub MailButtonsHandAMailtoAddressToTheDesktop()
        Dim before = If(IO.File.Exists(Opened), IO.File.ReadAllLines(Opened).Length, 0)
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                Press(f, f.TabPage4, f.cmdMail)
                Press(f, f.TabPage2, f.cmdPrivateMail)
                f.txtWEmail.Text = ""
                Press(f, f.TabPage4, f.cmdMail)
                Pump(1000)
            End Sub)
        Assert.Equal({"mailto:bob@work.test", "mailto:bob@home.test"}, IO.File.ReadAllLines(Opened).Skip(before))
    End Sub

    <Fact>
    Public Sub AUserOfLevelThreeSeesOthersRestrictedAndThemselvesInFull()
        Dim f = OpenEmployees("bob", "pw-bob")
        Run(Sub()
                Assert.Equal(3, m_intSecurity)
                Assert.Equal("Ada", f.txtFirstName.Text)
                Assert.False(f.txtSSN.Visible)
                Assert.False(f.Frame2.Enabled)
                Assert.False(f.cmdNew.Enabled)
                Assert.False(f.cmdDokuments.Enabled)
                Assert.False(f.cmdPrint.Enabled)
                f.TabControl1.SelectedTab = f.TabPage5
                Assert.False(f.Frame12.Visible)
                Pick(f, "Bob Baker")
                Assert.True(f.Frame12.Visible)
                f.TabControl1.SelectedTab = f.TabPage1
                Assert.True(f.txtSSN.Visible)
                Assert.True(f.Frame2.Enabled)
                Assert.True(f.cmdNew.Enabled)
                Assert.True(f.cmdDokuments.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintOpensPrintEmployeeForTheSelectedEmployee()
        Dim f = OpenEmployees()
        Run(Sub()
                Pick(f, "Bob Baker")
                f.cmdPrint.PerformClick()
                Pump()
                Assert.Equal("2", OpenForm(Of frmPrintEmployee)().txtUser.Text)
            End Sub)
    End Sub
End Class
