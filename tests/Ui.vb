' Test helpers: the program's forms run on one thread of their own (as in the program, where the
' forms' default instances belong to the thread that made them); message boxes are closed and their
' text kept; the MariaDB databases are read and set back to their first state.
Public Module Ui
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private UiThread As Threading.Thread
    Private WithEvents Closer As Timer
    Private Stuck As Boolean
    ''' <summary>Texts of the message boxes shown so far.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers given to the next message boxes (OK where none is queued).</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))

    ''' <summary>Runs body on the forms' thread and waits for it, passing on what it throws.</summary>
    Public Sub Run(body As Action)
        If Stuck Then Throw New TimeoutException("the forms' thread is still held by an earlier test")
        If UiThread Is Nothing Then
            UiThread = New Threading.Thread(Sub()
                                                Closer = New Timer With {.Interval = 50}
                                                Closer.Start()
                                                For Each a In Work.GetConsumingEnumerable()
                                                    a()
                                                Next
                                            End Sub)
            UiThread.SetApartmentState(Threading.ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(180000) Then
            Stuck = True
            Throw New TimeoutException("the forms' thread did not answer")
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Lets the forms handle their events for a while.</summary>
    Public Sub Pump(Optional ms As Integer = 200)
        Dim until = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < until
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Activates a form as a user's click does (bare Xvfb has no window manager to raise Activated).</summary>
    Public Sub Activate(f As Form)
        f.Activate()
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>The open form of the given type, or Nothing.</summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>Closes every form and sets both databases back to their first state.</summary>
    Public Sub Reset()
        Run(Sub()
                ' Nothing that closes now may end the test runner (frmLogIn and frmRegister call End).
                m_boolValid = True
                m_TrialEnd = False
                m_ProgramInvalid = False
                For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                    f.Close()
                    f.Dispose()
                Next
                Pump(50)
            End Sub)
        Messages.Clear()
        Answers.Clear()
        Mysql("-e ""DROP DATABASE IF EXISTS EmployeeData; DROP DATABASE IF EXISTS EmployeeLang""")
        Shell("bash " & IO.Path.Combine(Root, "scripts/services.sh"))
    End Sub

    Public Sub Mysql(args As String)
        Shell("mysql " & args)
    End Sub

    Private Sub Shell(command As String)
        Dim p = Process.Start(New ProcessStartInfo("bash", "-c '" & command.Replace("'", "'\''") & "'") With {.UseShellExecute = False})
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception(command & " failed")
    End Sub

    ''' <summary>The first column of the first row of a query on EmployeeData (Nothing when none).</summary>
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using con As New MySqlConnector.MySqlConnection("Server=/run/mysqld/mysqld.sock;Protocol=Unix;User ID=masteremp;Password=masteremp;Database=EmployeeData")
            con.Open()
            Using cmd As New MySqlConnector.MySqlCommand(sql, con)
                For Each v In values
                    cmd.Parameters.Add(New MySqlConnector.MySqlParameter With {.Value = v})
                Next
                Dim r = cmd.ExecuteScalar()
                Return If(TypeOf r Is DBNull, Nothing, r)
            End Using
        End Using
    End Function

    ''' <summary>Starts the program as My.Application does: the main window's default instance.</summary>
    Public Sub StartProgram()
        Run(Sub()
                Global.MasterEmp.My.MyProject.Forms.MDIEmployee.Show()
                Pump(500)
            End Sub)
    End Sub

    ''' <summary>Starts the program and logs in through the login form.</summary>
    Public Sub LogIn(Optional user As String = "admin", Optional password As String = "admin")
        StartProgram()
        Run(Sub()
                Dim f = OpenForm(Of frmLogIn)()
                f.txtUserID.Text = user
                f.txtPassword.Text = password
                f.cmdOK.PerformClick()
                Pump()
            End Sub)
    End Sub

    ''' <summary>A 20x20 picture of one colour, as PNG bytes.</summary>
    Public Function Png(colour As Drawing.Color) As Byte()
        Using picture As New Drawing.Bitmap(20, 20), g = Drawing.Graphics.FromImage(picture), stream As New IO.MemoryStream
            g.Clear(colour)
            picture.Save(stream, Drawing.Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function
End Module
