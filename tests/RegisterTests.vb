' The registers of the Database and Groups menus: departments (with their tree and print), locations,
' banks, company holidays, e-mail groups and meeting groups, each through its own form.
<Collection("program")>
Public Class RegisterTests
    Public Sub New()
        Reset()
    End Sub

    Private Shared Function Main() As MDIEmployee
        Return OpenForm(Of MDIEmployee)()
    End Function

    ''' <summary>Raises a protected On... event method, as the user's mouse or window would.</summary>
    Private Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Brings the form to the front. No window manager runs on the Xvfb display, so
    ''' Activate() raises no Activated event there, and it is raised as a click on the window would.</summary>
    ''' <summary>Clicks a menu item and returns the form it opened, activated.</summary>
    Private Shared Function Open(Of T As Form)(item As ToolStripMenuItem) As T
        item.PerformClick()
        Pump()
        Dim f = OpenForm(Of T)()
        Activate(f)
        Return f
    End Function

    ''' <summary>Closes the form as its close box does.</summary>
    Private Shared Sub Close(f As Form)
        f.Close()
        Pump()
    End Sub

    Private Shared Function AddEmployee(first As String, last As String, mail As String, phone As String) As Long
        Scalar("INSERT INTO Employee (FirstName, SurName, EMail, InternalPhoneNo) VALUES (?, ?, ?, ?)", first, last, mail, phone)
        Return CLng(Scalar("SELECT UserCounter FROM Employee WHERE FirstName = ?", first))
    End Function

    ' ---- Departments ----

    <Fact>
    Public Sub DepartmentIsAddedWithItsManagerEditedAndDeleted()
        Dim bob = AddEmployee("Bob", "Baker", "bob@example.com", "201")
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmDepartment)(Main().ContentsToolStripMenuItem)
                ' The first department is shown on opening.
                Assert.Equal("1", f.txtNumber.Text)
                Assert.Equal("Administration", f.txtName.Text)
                Assert.Equal("Ada Admin", f.cboHead.Text)

                f.cmdNew.PerformClick()
                f.txtNumber.Text = "20"
                f.txtName.Focus()
                f.txtName.Text = "Sales"
                f.cboHead.Focus()
                f.cboHead.SelectedIndex = f.cboHead.Items.IndexOf("Bob Baker")
                Assert.Equal({"1 - Administration", "Sales"}, f.List1.Items.Cast(Of String)())
                f.List1.SelectedIndex = 1
                Assert.Equal("Sales", f.txtName.Text)
                Assert.Equal("Bob Baker", f.cboHead.Text)

                f.txtName.Text = "Sales and Marketing"
                Close(f)
            End Sub)
        Assert.Equal("Sales and Marketing", Scalar("SELECT DepartmentText FROM Department WHERE DepartmentNumber = 20"))
        Assert.Equal("Bob Baker", Scalar("SELECT DepartmentResponsible FROM Department WHERE DepartmentNumber = 20"))
        Assert.Equal(bob, CLng(Scalar("SELECT DepartmentResponsibleID FROM Department WHERE DepartmentNumber = 20")))

        Run(Sub()
                Dim f = Open(Of frmDepartment)(Main().ContentsToolStripMenuItem)
                f.List1.SelectedIndex = 1
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Pump()
                Assert.Equal({"1 - Administration"}, f.List1.Items.Cast(Of String)())
                Assert.Equal("Administration", f.txtName.Text)
            End Sub)
        Assert.Contains("Do you really want to delete this Department ?", Messages)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Department WHERE DepartmentNumber = 20"))
    End Sub

    <Fact>
    Public Sub NewDepartmentNeedsANumberMayLackAManagerAndDeleteAsks()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmDepartment)(Main().ContentsToolStripMenuItem)
                f.cmdNew.PerformClick()
                f.txtName.Focus()
                ' An empty number keeps the focus (with a beep) and adds nothing.
                Assert.True(f.txtNumber.Focused)

                f.txtNumber.Text = "30"
                f.txtName.Focus()
                f.txtName.Text = "Support"
                f.List1.Focus()
                f.List1.SelectedIndex = 1
                Assert.Equal("Support", f.txtName.Text)
                Assert.Equal("", f.cboHead.Text)

                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Close(f)
            End Sub)
        Assert.Contains("Do you really want to delete this Department ?", Messages)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM Department"))
        Assert.Equal(0L, CLng(Scalar("SELECT DepartmentResponsibleID FROM Department WHERE DepartmentNumber = 30")))
    End Sub

    <Fact>
    Public Sub SubDepartmentsAreLinkedShownInTheTreeAndUnlinked()
        Scalar("INSERT INTO Department (DepartmentNumber, DepartmentText) VALUES (20, 'Sales')")
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmDepartment)(Main().ContentsToolStripMenuItem)
                f.cmdNew.PerformClick()
                f.txtNumber.Text = "30"
                f.txtName.Focus()
                f.txtName.Text = "Support"
                f.List1.Focus()
                f.List1.SelectedIndex = 1
                f.List1.SelectedIndex = 0
                Assert.Equal("Administration", f.txtName.Text)
                f.cmdNewSubDepartment.PerformClick()
                Assert.True(f.Frame3.Enabled)
                f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf("20 - Sales")
                f.cmdSaveSubDepartment.PerformClick()
                f.cboDepartment.SelectedIndex = f.cboDepartment.Items.IndexOf("30 - Support")
                f.cmdSaveSubDepartment.PerformClick()
                Assert.Equal({"20 - Sales", "30 - Support"}, f.List2_1.Items.Cast(Of String)())

                f.cmdTree.PerformClick()
                Pump()
                Dim tree = OpenForm(Of frmDepartmentTree)()
                Activate(tree)
                Dim company = tree.TreeView1.Nodes("Example Ltd")
                Assert.Equal({"1 - Administration - Ada Admin", "20 - Sales - ", "30 - Support - "}, company.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                Assert.Equal({"20 - Sales", "30 - Support"}, company.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text.Substring(n.Text.IndexOf(" - ") + 3)))
                Close(tree)

                f.List2_1.SelectedIndex = 0
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDeleteSubDepartment.PerformClick()
                Assert.Equal({"30 - Support"}, f.List2_1.Items.Cast(Of String)())
            End Sub)
        Assert.Contains("Do you really want to delete this Sub-Department ?", Messages)
        Assert.Equal("30 - Support", Scalar("SELECT ConsistName FROM DepartmentStructure WHERE DepartmentNumber = 1"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM DepartmentStructure"))
    End Sub

    <Fact>
    Public Sub DepartmentListPrintsInAPreviewPageByPage()
        For i = 1 To 100
            Scalar("INSERT INTO Department (DepartmentNumber, DepartmentText) VALUES (?, ?)", 100 + i, "Team " & i)
        Next
        LogIn()
        Dim pages = 0
        Run(Sub()
                Dim f = Open(Of frmDepartment)(Main().ContentsToolStripMenuItem)
                Dim t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       Dim dlg = OpenForm(Of PrintPreviewDialog)()
                                       If dlg Is Nothing Then Return
                                       t.Stop()
                                       ' The document shown is printed again, to a preview, counting its pages.
                                       dlg.Document.PrintController = New Drawing.Printing.PreviewPrintController()
                                       AddHandler dlg.Document.PrintPage, Sub(s, e) pages += 1
                                       dlg.Document.Print()
                                       dlg.Close()
                                   End Sub
                t.Start()
                f.cmdPrint.PerformClick()
                t.Dispose()
            End Sub)
        Assert.Equal(2, pages)
    End Sub

    ' ---- Locations ----

    <Fact>
    Public Sub LocationsAreAddedEditedAndDeleted()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmCarrier)(Main().IndexToolStripMenuItem)
                Assert.Empty(f.List1.Items)
                f.cmdNew.PerformClick()
                f.txtName.Text = "London"
                f.txtDescription.Focus()
                f.txtDescription.Text = "Head office"
                f.cmdNew.PerformClick()
                f.txtName.Text = "Leeds"
                f.txtDescription.Focus()
                f.txtDescription.Text = "Warehouse"
                Close(f)
            End Sub)
        Assert.Equal("Head office", Scalar("SELECT CarrierDescription FROM Carrier WHERE CarrierName = 'London'"))
        Assert.Equal("Warehouse", Scalar("SELECT CarrierDescription FROM Carrier WHERE CarrierName = 'Leeds'"))

        Run(Sub()
                Dim f = Open(Of frmCarrier)(Main().IndexToolStripMenuItem)
                Assert.Equal({"Leeds", "London"}, f.List1.Items.Cast(Of String)())
                f.List1.SelectedIndex = 1
                Assert.Equal("Head office", f.txtDescription.Text)
                f.txtName.Text = "London City"
                f.List1.SelectedIndex = 0
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal({"London City"}, f.List1.Items.Cast(Of String)())
                Assert.Equal("London City", f.txtName.Text)
            End Sub)
        Assert.Contains("Do you really want to delete this Company Branch ?", Messages)
        Assert.Equal("London City", Scalar("SELECT GROUP_CONCAT(CarrierName) FROM Carrier"))
    End Sub

    <Fact>
    Public Sub NewLocationNeedsAName()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmCarrier)(Main().IndexToolStripMenuItem)
                f.cmdNew.PerformClick()
                f.txtDescription.Focus()
                Assert.True(f.txtName.Focused)
                Assert.Empty(f.List1.Items)
            End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Carrier"))
    End Sub

    ' ---- Banks ----

    <Fact>
    Public Sub BanksAreAddedEditedAndDeleted()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmBank)(Main().ToolStripMenuItem1)
                f.cmdNew.PerformClick()
                f.txtBankReg.Text = "40-11-22"
                f.txtBankName.Focus()
                f.txtBankName.Text = "First Bank"
                f.txtAddress1.Focus()
                f.txtTown.Text = "Leeds"
                f.txtCountry.SelectedIndex = f.txtCountry.Items.IndexOf("United Kingdom")
                f.txtEmail.Text = "info@first.example"
                f.cmdNew.PerformClick()
                f.txtBankReg.Text = "50-33-44"
                f.txtBankName.Focus()
                f.txtBankName.Text = "Second Bank"
                f.txtAddress1.Focus()
                f.txtIban.Text = "GB00 SECO 5033 4400 0000 01"
                Close(f)
            End Sub)
        Assert.Equal("Leeds", Scalar("SELECT BankTown FROM Bank WHERE BankName = 'First Bank'"))
        Assert.Equal("United Kingdom", Scalar("SELECT BankCountry FROM Bank WHERE BankNumber = '40-11-22'"))
        Assert.Equal("GB00 SECO 5033 4400 0000 01", Scalar("SELECT BankIBAN FROM Bank WHERE BankNumber = '50-33-44'"))

        Run(Sub()
                Dim f = Open(Of frmBank)(Main().ToolStripMenuItem1)
                ' The first bank is shown on opening.
                Assert.Equal("First Bank", f.txtBankName.Text)
                Assert.Equal("info@first.example", f.txtEmail.Text)
                f.List1.SelectedIndex = 1
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal({"First Bank"}, f.List1.Items.Cast(Of String)())
                Assert.Equal("Leeds", f.txtTown.Text)
                f.txtTown.Text = "York"
                Close(f)
            End Sub)
        Assert.Contains("Do you really want to delete this Bank Record ?", Messages)
        Assert.Equal("First Bank York", Scalar("SELECT GROUP_CONCAT(BankName, ' ', BankTown) FROM Bank"))
    End Sub

    <Fact(Skip:="Debian's Mono 6.8 finds xdg-open for a mailto: address but never runs it (Process.Start gives ""Cannot find the specified file"")")>
    Public Sub BankMailButtonsHandAMailtoAddressToTheDesktopOpener()
        Scalar("INSERT INTO Bank (BankNumber, BankName, BankEmail, BankContactMail) VALUES ('40-11-22', 'First Bank', 'info@first.example', 'jo@first.example')")
        Dim opened = "/var/tmp/masteremp/opened.txt"
        Dim before = If(IO.File.Exists(opened), IO.File.ReadAllLines(opened).Length, 0)
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmBank)(Main().ToolStripMenuItem1)
                f.cmdBankMail.PerformClick()
                f.cmdContactMail.PerformClick()
            End Sub)
        Dim lines As String() = {}
        For i = 1 To 50
            If IO.File.Exists(opened) Then lines = IO.File.ReadAllLines(opened).Skip(before).ToArray()
            If lines.Length >= 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({"mailto:info@first.example", "mailto:jo@first.example"}, lines.OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub NewBankNeedsARegistrationNumber()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmBank)(Main().ToolStripMenuItem1)
                f.cmdNew.PerformClick()
                f.txtBankName.Focus()
                Assert.True(f.txtBankReg.Focused)
                Assert.Empty(f.List1.Items)
            End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Bank"))
    End Sub

    ' ---- Company holidays ----

    <Fact>
    Public Sub CompanyHolidaysAreAddedEditedAndDeleted()
        Dim y = Now.Year
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmCompanyHolidays)(Main().CompanyHolidaysToolStripMenuItem1)
                Assert.Equal(CStr(y), f.txtYear.Text)
                For Each h In {New With {.Day = New Date(y, 12, 24), .Reason = "Christmas Eve", .Hours = "4"},
                               New With {.Day = New Date(y, 12, 31), .Reason = "New Year's Eve", .Hours = "3.5"}}
                    f.cmdNew.PerformClick()
                    Raise(f.txtHolidayFrom, "OnClick", EventArgs.Empty)
                    f.dateHolidayFrom.Value = h.Day
                    Raise(f.dateHolidayFrom, "OnCloseUp", EventArgs.Empty)
                    f.txtReason.Text = h.Reason
                    f.txtHours.Text = h.Hours
                Next
                Close(f)
            End Sub)
        Assert.Equal(4.0, Scalar("SELECT HoursHoliday FROM CompanyHoliday WHERE DateHoliday = ?", New Date(y, 12, 24)))
        Assert.Equal("New Year's Eve", Scalar("SELECT HolidayReason FROM CompanyHoliday WHERE DateHoliday = ?", New Date(y, 12, 31)))
        Assert.Equal(3.5, Scalar("SELECT HoursHoliday FROM CompanyHoliday WHERE DateHoliday = ?", New Date(y, 12, 31)))

        Run(Sub()
                Dim f = Open(Of frmCompanyHolidays)(Main().CompanyHolidaysToolStripMenuItem1)
                Assert.Equal({New Date(y, 12, 24).ToString(m_strDateFormat), New Date(y, 12, 31).ToString(m_strDateFormat)}, f.List1.Items.Cast(Of String)())
                f.List1.SelectedIndex = 0
                Assert.Equal("Christmas Eve", f.txtReason.Text)
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal({New Date(y, 12, 31).ToString(m_strDateFormat)}, f.List1.Items.Cast(Of String)())
            End Sub)
        Assert.Contains("Do you really want to delete this Company Holiday ?", Messages)
        Assert.Equal("New Year's Eve", Scalar("SELECT GROUP_CONCAT(HolidayReason) FROM CompanyHoliday"))
    End Sub

    <Fact>
    Public Sub CompanyHolidayListFollowsTheYearTyped()
        Dim y = Now.Year
        Scalar("INSERT INTO CompanyHoliday (DateHoliday, HolidayReason, HoursHoliday) VALUES (?, 'Boxing Day', 7.5), (?, 'New Year', 7.5)", New Date(y, 12, 26), New Date(y + 1, 1, 1))
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmCompanyHolidays)(Main().CompanyHolidaysToolStripMenuItem1)
                Assert.Equal({New Date(y, 12, 26).ToString(m_strDateFormat)}, f.List1.Items.Cast(Of String)())
                f.txtYear.Text = CStr(y + 1)
                Assert.Equal({New Date(y + 1, 1, 1).ToString(m_strDateFormat)}, f.List1.Items.Cast(Of String)())
                f.txtYear.Text = "1999"
                Assert.Empty(f.List1.Items)
                f.txtYear.Text = "next"
                Assert.Empty(f.List1.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub NewCompanyHolidayTakesTodayAndAnEmptyOneShowsAgain()
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmCompanyHolidays)(Main().CompanyHolidaysToolStripMenuItem1)
                f.cmdNew.PerformClick()
                Assert.Equal(Now.ToString(m_strDateFormat), f.txtHolidayFrom.Text)
                f.txtReason.Text = "Staff outing"
                f.cmdNew.PerformClick()
                Assert.Equal("", f.txtReason.Text)
                f.List1.SelectedIndex = 0
                Assert.Equal("Staff outing", f.txtReason.Text)
                f.List1.SelectedIndex = 1
                Assert.Equal("", f.txtReason.Text)
            End Sub)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM CompanyHoliday WHERE DateHoliday = CURDATE()"))
    End Sub

    ' ---- E-mail groups ----

    <Fact>
    Public Sub EmailGroupsAreCreatedGivenMembersAndDeleted()
        AddEmployee("Bob", "Baker", "bob@example.com", "201")
        AddEmployee("Cara", "Cole", "cara@example.com", "202")
        AddEmployee("Dan", "Dee", Nothing, "203")
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmEmailGroup)(Main().EmailGroupsToolStripMenuItem)
                ' Only employees with an e-mail address are offered.
                Assert.Equal({"Ada Admin", "Bob Baker", "Cara Cole"}, f.cboEmployee.Items.Cast(Of String)())
                f.TabControl1.SelectedTab = f.TabPage2
                For Each name In {"Team A", "Team B"}
                    f.cmdNew.PerformClick()
                    f.txtGroupName2.Text = name
                    f.List2.Focus()
                Next
                f.TabControl1.SelectedTab = f.TabPage1
                Assert.Equal({"Team A", "Team B"}, f.List1.Items.Cast(Of String)())
                f.List1.SelectedIndex = 0
                For Each who In {"Bob Baker", "Cara Cole"}
                    f.cboEmployee.SelectedIndex = f.cboEmployee.Items.IndexOf(who)
                    f.cmdAdd.PerformClick()
                Next
                f.List1.SelectedIndex = 1
                f.cboEmployee.SelectedIndex = 0
                f.cmdAdd.PerformClick()
                Close(f)
            End Sub)
        Assert.Equal("Team A:Bob:bob@example.com,Team A:Cara:cara@example.com,Team B:Ada:admin@localhost",
                     Scalar("SELECT GROUP_CONCAT(p.GroupName, ':', GroupParticipantFirstName, ':', GroupParticipantEMail ORDER BY p.GroupName, GroupParticipantFirstName) FROM EMailGroupParticipants p JOIN EMailGroup g ON g.GroupID = p.GroupID AND g.GroupName = p.GroupName"))
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM EMailGroupParticipants"))

        Run(Sub()
                Dim f = Open(Of frmEmailGroup)(Main().EmailGroupsToolStripMenuItem)
                Assert.Equal("Team A", f.txtGroupName.Text)
                Assert.Equal({"Bob", "Cara"}, f.Grid1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)))
                Raise(f.Grid1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 30, 0))
                f.Grid1.Rows.RemoveAt(0)
                f.TabControl1.SelectedTab = f.TabPage2
                f.List2.SelectedIndex = 1
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal({"Team A"}, f.List2.Items.Cast(Of String)())
                Assert.Equal({"Team A"}, f.List1.Items.Cast(Of String)())
                Close(f)
            End Sub)
        Assert.Contains("Do you really want to delete this Email Group ?", Messages)
        Assert.Equal("Team A", Scalar("SELECT GROUP_CONCAT(GroupName) FROM EMailGroup"))
        Assert.Equal("Cara", Scalar("SELECT GROUP_CONCAT(GroupParticipantFirstName) FROM EMailGroupParticipants WHERE GroupName = 'Team A'"))
    End Sub

    ' ---- Meeting groups ----

    <Fact>
    Public Sub MeetingGroupsAreCreatedGivenMembersAndDeleted()
        AddEmployee("Bob", "Baker", "bob@example.com", "201")
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmMeetingGroups)(Main().MeetingGroupsToolStripMenuItem)
                f.TabControl1.SelectedTab = f.TabPage2
                For Each name In {"Board", "Staff"}
                    f.cmdNew.PerformClick()
                    f.txtGroupName2.Text = name
                    f.List2.Focus()
                Next
                f.TabControl1.SelectedTab = f.TabPage1
                f.List1.SelectedIndex = 0
                f.cmdAdd.PerformClick()
                ' Nothing chosen: nothing added.
                Assert.Equal(1, f.Grid1.RowCount)
                f.cboEmployee.SelectedIndex = 1
                f.cmdAdd.PerformClick()
                f.List1.SelectedIndex = 1
                f.cboEmployee.SelectedIndex = 0
                f.cmdAdd.PerformClick()
                f.cboEmployee.SelectedIndex = 1
                f.cmdAdd.PerformClick()
                f.List1.SelectedIndex = 0
                Assert.Equal("Bob Baker 201 bob@example.com", String.Join(" ", Enumerable.Range(2, 4).Select(Function(i) f.Grid1.Rows(0).Cells(i).Value)))
                Close(f)
            End Sub)
        Assert.Equal("Board:Bob:201,Staff:Ada:,Staff:Bob:201",
                     Scalar("SELECT GROUP_CONCAT(p.GroupName, ':', FirstName, ':', IFNULL(Phone, '') ORDER BY p.GroupName, FirstName) FROM MeetingGroupParticipant p JOIN MeetingGroup g ON g.GroupID = p.GroupID AND g.GroupName = p.GroupName"))
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM MeetingGroupParticipant"))

        Run(Sub()
                Dim f = Open(Of frmMeetingGroups)(Main().MeetingGroupsToolStripMenuItem)
                f.List1.SelectedIndex = 1
                Assert.Equal(3, f.Grid1.RowCount)
                Raise(f.Grid1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 30, 0))
                f.Grid1.Rows.RemoveAt(1)
                f.TabControl1.SelectedTab = f.TabPage2
                f.List2.SelectedIndex = 0
                Answers.Enqueue(DialogResult.No)
                f.cmdDelete.PerformClick()
                Answers.Enqueue(DialogResult.Yes)
                f.cmdDelete.PerformClick()
                Assert.Equal({"Staff"}, f.List1.Items.Cast(Of String)())
                Close(f)
            End Sub)
        Assert.Equal(2, Messages.Where(Function(m) m = "Do you really want to delete this Meeting Group ?").Count())
        Assert.Equal("Staff", Scalar("SELECT GROUP_CONCAT(GroupName) FROM MeetingGroup"))
        Assert.Equal("Ada", Scalar("SELECT GROUP_CONCAT(FirstName) FROM MeetingGroupParticipant WHERE GroupName = 'Staff'"))
    End Sub

    <Fact>
    Public Sub MeetingGroupHelpShowsItsText()
        Scalar("UPDATE EmployeeLang.frmMeetingGroups SET Help = ? WHERE Language = 'English'", "{\rtf1\ansi Meeting groups list who is asked to a meeting.\par}")
        LogIn()
        Run(Sub()
                Dim f = Open(Of frmMeetingGroups)(Main().MeetingGroupsToolStripMenuItem)
                f.btnHelp.PerformClick()
                Pump()
                Dim h = OpenForm(Of frmHelp)()
                Activate(h)
                Assert.Equal("frmMeetingGroups", h.Label1.Text)
                Assert.Contains("Meeting groups list who is asked to a meeting.", h.Text1.Text)
            End Sub)
    End Sub
End Class
