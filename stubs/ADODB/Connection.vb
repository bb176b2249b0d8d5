' Stand-in for ADO (COM) doing the work on MariaDB: the Jet connection string's Data Source file
' name (EmployeeData, EmployeeLang) names the database; the server comes from MASTEREMP_MYSQL.

Public Class Connection
    Public Property ConnectionString As String
    Friend Db As MySqlConnection

    Public Sub Open()
        Dim strSource As String = ""
        For Each strPart As String In ConnectionString.Split(";"c)
            If strPart.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then strSource = strPart.Split("="c)(1)
        Next
        strSource = strSource.Substring(strSource.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        If strSource.Contains(".") Then strSource = strSource.Substring(0, strSource.LastIndexOf("."c))
        Dim b As New MySqlConnectionStringBuilder(If(Environment.GetEnvironmentVariable("MASTEREMP_MYSQL"),
            "Server=/run/mysqld/mysqld.sock;Protocol=Unix;User ID=masteremp;Password=masteremp"))
        b.Database = strSource
        Db = New MySqlConnection(b.ConnectionString)
        Db.Open()
    End Sub

    Public Sub Close()
        Db.Close()
    End Sub
End Class
