' The start, the log-in and the log-out, through the program's own main window and login form.
<Collection("program")>
Public Class StartTests
    Public Sub New()
        Reset()
    End Sub

    <Fact>
    Public Sub StartOpensBothDatabasesAndShowsTheLoginForm()
        StartProgram()
        Run(Sub()
                Assert.Equal(Scalar("SELECT Form FROM EmployeeLang.frmLogIn WHERE Language = 'English'"), OpenForm(Of frmLogIn)().Text)
                Assert.NotNull(OpenForm(Of frmRegister)())
            End Sub)
        Assert.NotNull(Scalar("SELECT DateInstalled FROM MyRec"))
    End Sub

    <Fact>
    Public Sub AdministratorLogsInAndOut()
        LogIn()
        Run(Sub()
                Assert.Null(OpenForm(Of frmLogIn)())
                Assert.EndsWith(" - Ada Admin", OpenForm(Of MDIEmployee)().Text)
                Assert.Equal(1, m_intSecurity)
            End Sub)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn WHERE UserName = 'Ada Admin'"))
        Run(Sub() OpenForm(Of MDIEmployee)().Close())
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn"))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM EmployeeLogInOut WHERE UserName = 'Ada Admin' AND TimeOut IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        LogIn(password:="wrong")
        Run(Sub() Assert.NotNull(OpenForm(Of frmLogIn)()))
        Assert.Contains("invalid User Name or Password!", Messages)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM EmployeeLogIn"))
    End Sub
End Class
