' The start, the trial and the licence check, the log-in and the log-out, through the program's own
' main window, register form and login form.
<Collection("program")>
Public Class StartTests
    Public Sub New()
        Reset()
    End Sub

    <Fact>
    Public Sub FirstStartStoresTheInstallDateAndShowsTheTrial()
        StartProgram()
        Run(Sub()
                Assert.Equal(Scalar("SELECT Form FROM EmployeeLang.frmLogIn WHERE Language = 'English'"), OpenForm(Of frmLogIn)().Text)
                Dim register = OpenForm(Of frmRegister)()
                Assert.Equal("0", register.txtProgramUsed.Text)
                Assert.Matches("^[0-9A-F]{16}$", register.txtSoftwareCode.Text)
                Assert.True(register.cmdTrial.Enabled)
                register.cmdTrial.PerformClick()
                Pump()
                Assert.Null(OpenForm(Of frmRegister)())
                Assert.NotNull(OpenForm(Of MDIEmployee)())
                Assert.NotNull(OpenForm(Of frmLogIn)())
            End Sub)
        Assert.Equal(Today, CDate(Scalar("SELECT DateInstalled FROM MyRec")).Date)
        Assert.Contains(Messages, Function(m) m.StartsWith("You can change to another screen language by:"))
    End Sub

    ' Installed 21 days ago the trial goes on; 22 days ago it has ended: the supplier is told by mail
    ' and "Continue trial" is off. (Closing the register form then ends the program, not done here.)
    <Theory>
    <InlineData(21, True)>
    <InlineData(22, False)>
    Public Sub TrialEndsAfter21Days(days As Integer, goesOn As Boolean)
        Scalar("UPDATE MyRec SET DateInstalled = NOW() - INTERVAL ? DAY", days)
        Dim before = SinkMail.Files()
        StartProgram()
        Run(Sub()
                Dim register = OpenForm(Of frmRegister)()
                Assert.Equal(CStr(days), register.txtProgramUsed.Text)
                Assert.Equal(goesOn, register.cmdTrial.Enabled)
                Assert.Equal(Not goesOn, m_ProgramInvalid)
            End Sub)
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("You can change to another screen language by:"))
        Dim sent = SinkMail.Since(before)
        If goesOn Then
            Assert.Empty(sent)
        Else
            Dim m = Assert.Single(sent)
            Assert.Contains("To: supplier@localhost", m)
            Assert.Contains("have used the MasterEmp_Net program for more than 21 days!", m)
        End If
    End Sub

    <Fact>
    Public Sub StoredKeyThatDoesNotMatchDisablesTheMainWindow()
        Scalar("UPDATE MyRec SET DateInstalled = NOW(), RegistrationKey = 'NOT-A-VALID-KEY'")
        StartProgram()
        Run(Sub()
                Assert.False(OpenForm(Of MDIEmployee)().Enabled)
                Assert.False(OpenForm(Of frmRegister)().cmdTrial.Enabled)
            End Sub)
        Assert.Contains(Messages, Function(m) m.StartsWith("It look like you for some reason have got a wrong registration key in the database."))
    End Sub

    <Fact>
    Public Sub AdministratorLogsInAndOut()
        LogIn()
        Run(Sub()
                Assert.Null(OpenForm(Of frmLogIn)())
                Assert.EndsWith(" - Ada Admin", OpenForm(Of MDIEmployee)().Text)
                Assert.Equal(1, m_intSecurity)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn WHERE UserName = 'Ada Admin' AND UserCounter = 1 AND DateIn = CURDATE()"))
        Run(Sub() OpenForm(Of MDIEmployee)().ExitToolStripMenuItem.PerformClick())
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogInOut WHERE UserName = 'Ada Admin' AND UserCounter = 1 AND TimeOut IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        LogIn(password:="wrong")
        Run(Sub()
                Dim f = OpenForm(Of frmLogIn)()
                Assert.NotNull(f)
                Assert.Equal("", f.txtUserID.Text)
            End Sub)
        Assert.Contains("invalid User Name or Password!", Messages)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn"))
    End Sub
End Class

' The SMTP sink's Maildir.
Public Module SinkMail
    Public ReadOnly Folder As String = "/var/tmp/masteremp/mail/new"

    Public Function Files() As String()
        Return If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), New String() {})
    End Function

    ''' <summary>The messages stored since the given listing was taken.</summary>
    Public Function Since(before As String()) As List(Of String)
        Return Files().Except(before).Select(Function(f) IO.File.ReadAllText(f)).ToList()
    End Function

End Module
