''' <summary>
''' Main MDI window of an employee-records application. On load it opens two Jet databases through
''' ADO and opens the recordsets the window keeps for its whole lifetime. It then runs a startup
''' sequence that sets the screen language and date/time formats, checks the registration or trial,
''' opens birthday cards and shows the login form. Toolbar buttons and menu items open other forms,
''' and several of them are gated by a security level. On closing, the current user's login row is
''' moved into the in/out log with a sign-out time, and then the recordsets and both connections are
''' closed.
''' </summary>
Public Class MDIEmployee
    Private boolFirst As Boolean
    ''' <summary>
    ''' Used by FormClosing to build its login query; ShowBirthdays declares a local of the same
    ''' name and never touches this one.
    ''' </summary>
    Private strSql As String
    Private m_ChildFormNumber As Integer
    ''' <summary>
    ''' Opened and closed only inside ShowBirthdays.
    ''' </summary>
    Private rsEmployee As ADODB.Recordset
    ''' <summary>
    ''' Open for the window's lifetime on the EmployeeLogInOut table; FormClosing appends the
    ''' sign-out row to it.
    ''' </summary>
    Private rsOut As ADODB.Recordset
    ''' <summary>
    ''' Opened on the whole EmployeeLogIn table in Load, then closed and reopened in FormClosing on
    ''' just the current user's rows.
    ''' </summary>
    Private rsIn As ADODB.Recordset
    ''' <summary>
    ''' Caption rows from the language database's MDIEmployee table, one row per language, scanned
    ''' by ReadText.
    ''' </summary>
    Private rsLanguage As ADODB.Recordset
    ''' <summary>
    ''' Settings record from the MyRec table; only its current row (the first after opening) is read
    ''' and updated, for the screen language, install date and registration key.
    ''' </summary>
    Private rsMyRec As ADODB.Recordset

    ''' <summary>
    ''' Opens a separate card for each current employee whose day and month of birth equal today's,
    ''' ignoring the year. Day and month are cut from date strings by position, so the code expects
    ''' the current culture to print dates with a two-digit day first and a two-digit month at
    ''' characters 4 and 5. Example: today 14 March gives day 14 and month 3; a birth date printed
    ''' as 14.03.1980 gives Left = "14" and Mid(4,2) = "03", so it matches.
    ''' </summary>
    Private Sub ShowBirthdays()
        '-- find and print birthdays for a specific day
        Dim intMonth As Integer
        Dim intDay As Integer
        Dim intMonth2 As Integer
        Dim intDay2 As Integer
        Dim intDayNo As Integer
        Dim strSql As String
        Dim strBirth As String
        Dim strMonth As String
        Dim strDay As String

        Try
            ' CBool on LeftCompany keeps only employees still with the company; ascending
            ' DateOfBirth order opens the cards oldest employee first.
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER BY DateOfBirth"
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open(strSql, m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            '-- Finner aktuell MÕned
            intDayNo = 0

            strBirth = DateAdd("d", intDayNo, Now)
            strDay = Microsoft.VisualBasic.Left(strBirth, 2)
            ' Today's day comes from the first two characters of Now as a string, and the month
            ' from Month(Now), matching how birth dates are sliced below.
            strDay = Microsoft.VisualBasic.Left(Now, 2)
            intDay = CInt(strDay)
            intMonth2 = Month(Now)
            With rsEmployee
                .MoveFirst()
                Do Until .EOF
                    ' Null and non-date values are skipped, so the CDate conversion below is not
                    ' reached for them.
                    If IsDBNull(.Fields("DateOfBirth").Value) = False Then
                        If IsDate(.Fields("DateOfBirth").Value) = True Then
                            ' The converted date is assigned to a String, so it is turned back
                            ' into culture-formatted text before it is sliced.
                            strBirth = CDate(.Fields("DateOfBirth").Value)
                            strDay = Microsoft.VisualBasic.Left(strBirth, 2)
                            intDay2 = CInt(strDay)
                            '-- FĂ„ finne MÂned
                            strMonth = Microsoft.VisualBasic.Mid(strBirth, 4, 2)
                            intMonth = CInt(strMonth)
                            If intMonth2 = intMonth Then
                                If intDay = intDay2 Then
                                    ' A card of its own for each match (the default instance would
                                    ' show only the last one).
                                    Dim frmBirthdays As New frmBirthdays
                                    ' The new card receives the employee's UserCounter key through
                                    ' its text box, and its caption is the employee's full name.
                                    frmBirthdays.txtEmployeeID.Text = CLng(.Fields("UserCounter").Value)
                                    frmBirthdays.Text = .Fields("FirstName").Value & " " & .Fields("SurName").Value
                                    frmBirthdays.Show()
                                End If
                            End If
                        End If
                    End If
                    .MoveNext()
                Loop
            End With
            rsEmployee.Close()
        Catch
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Me_Activate stores this pattern in m_strDateFormat, which is then used to write
    ''' DateInstalled.
    ''' </summary>
    Private Function GetShortDateFormat() As String
        Return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Function

    ''' <summary>
    ''' Me_Activate stores this pattern in m_strTimeFormat, which FormClosing uses to format
    ''' TimeOut.
    ''' </summary>
    Private Function GetShortTimeFormat() As String
        Return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern
    End Function

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    ''' <summary>
    ''' Sets the window title and the menu and toolbar captions from the first rsLanguage row whose
    ''' Language equals m_FileExt, so m_FileExt must be set before the call. On Error Resume Next
    ''' means a missing column or null value skips only that one caption, which keeps its earlier
    ''' text. If the loop reaches the end without a match, MakeNewRecordset is called with
    ''' rsLanguage, "English" and m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do Until .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Me.FileMenu.Text = .Fields("FileMenu").Value
                    Me.UserRecordToolStripMenuItem.Text = .Fields("UserRecordToolStripMenuItem").Value
                    Me.WriteToMeToolStripMenuItem.Text = .Fields("WriteToMeToolStripMenuItem").Value
                    Me.ChangeLanguageToolStripMenuItem.Text = .Fields("ChangeLanguageToolStripMenuItem").Value
                    Me.EditScreenTextToolStripMenuItem.Text = .Fields("EditScreenTextToolStripMenuItem").Value
                    Me.UpdateProgramToolStripMenuItem.Text = .Fields("UpdateProgramToolStripMenuItem").Value
                    Me.ExitToolStripMenuItem.Text = .Fields("ExitToolStripMenuItem").Value
                    Me.HelpMenu.Text = .Fields("HelpMenu").Value
                    Me.ContentsToolStripMenuItem.Text = .Fields("ContentsToolStripMenuItem").Value
                    Me.IndexToolStripMenuItem.Text = .Fields("IndexToolStripMenuItem").Value
                    Me.ToolStripMenuItem1.Text = .Fields("ToolStripMenuItem1").Value
                    Me.SearchToolStripMenuItem.Text = .Fields("SearchToolStripMenuItem").Value
                    Me.EmailGroupsToolStripMenuItem.Text = .Fields("EmailGroupsToolStripMenuItem").Value
                    Me.MeetingGroupsToolStripMenuItem.Text = .Fields("MeetingGroupsToolStripMenuItem").Value
                    Me.EvaluationsToolStripMenuItem.Text = .Fields("EvaluationsToolStripMenuItem").Value
                    Me.EmployeeEvaluationToolStripMenuItem.Text = .Fields("EmployeeEvaluationToolStripMenuItem").Value
                    Me.EvaluationToolStripMenuItem.Text = .Fields("EvaluationToolStripMenuItem").Value
                    Me.EvaluationQuestionsToolStripMenuItem.Text = .Fields("EvaluationQuestionsToolStripMenuItem").Value
                    Me.CompanyHolidaysToolStripMenuItem.Text = .Fields("CompanyHolidaysToolStripMenuItem").Value
                    Me.TimesToolStripMenuItem.Text = .Fields("TimesToolStripMenuItem").Value
                    Me.EditInOutLogToolStripMenuItem.Text = .Fields("EditInOutLogToolStripMenuItem").Value
                    Me.ReportsToolStripMenuItem.Text = .Fields("ReportsToolStripMenuItem").Value
                    Me.AbsentStatisticToolStripMenuItem.Text = .Fields("AbsentStatisticToolStripMenuItem").Value
                    Me.TimeStatisticToolStripMenuItem.Text = .Fields("TimeStatisticToolStripMenuItem").Value
                    Me.HelpToolStripMenuItem.Text = .Fields("HelpToolStripMenuItem").Value
                    Me.AboutToolStripMenuItem.Text = .Fields("AboutToolStripMenuItem").Value
                    Me.HelpToolStripMenuItem1.Text = .Fields("HelpToolStripMenuItem1").Value
                    Me.ToolStripButton1.Text = .Fields("ToolStripButton1").Value
                    Me.ToolStripButton2.Text = .Fields("ToolStripButton2").Value
                    Me.ToolStripButton3.Text = .Fields("ToolStripButton3").Value
                    Me.ToolStripButton4.Text = .Fields("ToolStripButton4").Value
                    Me.ToolStripButton5.Text = .Fields("ToolStripButton5").Value
                    Me.ToolStripButton6.Text = .Fields("ToolStripButton6").Value
                    Me.ToolStripButton7.Text = .Fields("ToolStripButton7").Value
                    Me.ToolStripButton8.Text = .Fields("ToolStripButton8").Value
                    Me.ToolStripButton9.Text = .Fields("ToolStripButton9").Value
                    Me.CompanyHolidaysToolStripMenuItem1.Text = .Fields("CompanyHolidaysToolStripMenuItem1").Value
                    Me.EmployeeHolidaysToolStripMenuItem.Text = .Fields("EmployeeHolidaysToolStripMenuItem").Value
                    Me.PrintEmployeeToolStripMenuItem.Text = .Fields("PrintEmployeeToolStripMenuItem").Value
                    ' Leaving here skips the MakeNewRecordset call below once a matching row has
                    ' been applied.
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm

    End Sub


    ''' <summary>
    ''' Each toolbar handler first closes every MDI child, so screens opened from earlier choices
    ''' are gone before the new one appears; this one shows the default frmEmployee instance.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm

        frmEmployee.Show()

    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        frmBank.Show()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        frmDepartment.Show()
    End Sub


    ''' <summary>
    ''' Startup sequence, called once from Load after every recordset is open. The order matters:
    ''' m_FileExt must be read before ReadText, and m_strDateFormat must be set before an install
    ''' date can be written. It then decides the registration state: with no key it runs as a trial,
    ''' and with a key that key must pass MatchRegistration. Afterwards it shows birthdays,
    ''' maximises the window, puts the program folder in the status bar and opens the login form.
    ''' </summary>
    Private Sub Me_Activate()
        m_boolValid = False
        m_FileExt = Trim(rsMyRec.Fields("LanguageScreen").Value)
        m_strDateFormat = GetShortDateFormat()
        m_strTimeFormat = GetShortTimeFormat()
        boolFirst = False
        m_FileExt = Trim(rsMyRec.Fields("LanguageScreen").Value)
        ReadText()

        ' A null RegistrationKey means an unregistered copy; the register form opens in every
        ' branch of this block, and only m_TrialEnd and m_FirstTimeUsed differ between them.
        If IsDBNull(rsMyRec.Fields("RegistrationKey").Value) Then
            If IsDate(rsMyRec.Fields("DateInstalled").Value) Then
                Dim intday As Integer = 0
                ' Example: installed 1 March and today 24 March gives 23 days, which is more than
                ' 21, so the trial has ended; at exactly 21 days it is still running.
                intday = DateDiff(DateInterval.Day, CDate(rsMyRec.Fields("DateInstalled").Value), Now)
                If intday > 21 Then
                    m_TrialEnd = True
                    m_FirstTimeUsed = False
                    frmRegister.Show()
                Else
                    m_TrialEnd = False
                    m_FirstTimeUsed = False
                    frmRegister.Show()
                End If
            Else
                ' A missing or unreadable install date counts as first use: today's date is stored
                ' in the culture's short date format, and later starts count the trial from it.
                m_FirstTimeUsed = True
                rsMyRec.Fields("DateInstalled").Value = Format(Now, m_strDateFormat)
                rsMyRec.Update()
                frmRegister.Show()
            End If
        Else
            ' A stored key that does not equal this machine's computed key disables the main
            ' window and treats the trial as ended.
            If MatchRegistration() = False Then
                Beep()
                MsgBox("It look like you for some reason have got a wrong registration key in the database." & vbCrLf _
                       & "Please either register with the registration key we mailed you, or send us an Email" & vbCrLf _
                       & "with an explanation of this problem! (support@mailhost.example)" & vbCrLf & vbCrLf _
                       & "Please include the SoftwareKey in the message!")
                m_TrialEnd = True
                m_FirstTimeUsed = False
                Me.Enabled = False
                frmRegister.Show()
            End If
        End If

        ' m_FirstTimeUsed is assigned only in the branches above; when a stored key matches, it
        ' keeps whatever value it already had.
        If m_FirstTimeUsed Then
            MsgBox("You can change to another screen language by:" & vbCrLf _
                   & "Select: Files/Select New Language." & vbCrLf _
                   & "Then select the language you want to use from the list." & vbCrLf _
                   & "Please observe that not all languages are implemented in the language database," & vbCrLf _
                   & "and you will get the English language as default (you can change the text yourself" & vbCrLf _
                   & "later on) if you select a language not in the database!")
        End If

        ' Birthday cards open before the window is maximised and before the login form appears.
        Call ShowBirthdays()
        Me.WindowState = FormWindowState.Maximized
        ToolStripStatusLabel1.Text = m_Path
        frmLogIn.Show()

    End Sub

    ''' <summary>
    ''' Recomputes this machine's key and compares it with the stored one. It hashes the C: drive
    ''' serial joined with the fixed text "MasterEmp_Net" and keeps the first 16 characters. It then
    ''' hashes that result joined with the same text and again keeps 16 characters. Both sides are
    ''' trimmed, so surrounding spaces in the stored key do not affect the match.
    ''' </summary>
    Private Function MatchRegistration() As Boolean
        Dim SoftwareKey As String = ""
        Dim DriveSerial As String = ""
        Dim pString As String = GetHDSerial("C:\") + "MasterEmp_Net"
        DriveSerial = Microsoft.VisualBasic.Left(Hash(pString), 16)

        pString = DriveSerial + "MasterEmp_Net"
        SoftwareKey = Microsoft.VisualBasic.Left(Hash(pString), 16)
        If Trim(SoftwareKey) = Trim(rsMyRec.Fields("RegistrationKey").Value) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Signs the current user out: it reads their EmployeeLogIn row, appends a copy to
    ''' EmployeeLogInOut with TimeOut set to now, then deletes their rows from EmployeeLogIn. Errors
    ''' in these steps are swallowed, so closing always goes on to release the recordsets and both
    ''' connections.
    ''' </summary>
    Private Sub MDIEmployee_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim rs As ADODB.Recordset

        Try

            ' State is nonzero while open, so the table-wide recordset from Load is closed before
            ' it is reopened on a query.
            If rsIn.State Then rsIn.Close()
            strSql = "SELECT * FROM EmployeeLogIn WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(m_lngUser) & Chr(34)
            ' No connection is passed here; the recordset keeps the ActiveConnection it was given
            ' in Load.
            rsIn.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            ' Only the first matching row is copied; if there is none, MoveFirst raises and the
            ' Catch jumps straight to cleanup.
            rsIn.MoveFirst()

            ' rs is only another reference to rsOut, so setting rs to Nothing later leaves rsOut
            ' open for the Close below.
            rs = rsOut
            rs.AddNew()
            rs.Fields("UserCounter").Value = rsIn.Fields("UserCounter").Value
            rs.Fields("DateIn").Value = rsIn.Fields("DateIn").Value
            rs.Fields("TimeIn").Value = rsIn.Fields("TimeIn").Value
            rs.Fields("TimeOut").Value = Format(Now, m_strTimeFormat)
            rs.Fields("UserName").Value = rsIn.Fields("UserName").Value
            rs.Update()

            rs = Nothing

            ' Every row the query returned for this user is deleted, so the user no longer appears
            ' in the login table.
            rs = rsIn
            rs.MoveFirst()
            Do Until rs.EOF
                rs.Delete()
                rs.MoveNext()
            Loop

            rs = Nothing
        Catch
            Err.Clear()
        End Try

        ' Cleanup sits outside the Try, so it runs whatever happened during sign-out.
        rsMyRec.Close()
        If rsIn.State Then rsIn.Close()
        rsOut.Close()
        rsLanguage.Close()
        m_ConLanguage.Close()
        m_ConEmployee.Close()

    End Sub

    ''' <summary>
    ''' Sets m_Path to the program folder and opens the employee and language databases with the Jet
    ''' OLE DB provider. It then opens the four long-lived recordsets and runs Me_Activate. Any
    ''' failure shows the error text and closes the window.
    ''' </summary>
    Private Sub MDIEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ex As Exception

        m_Path = My.Application.Info.DirectoryPath
        Try

            m_ConEmployee = New ADODB.Connection
            Dim strPath As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_Path & "\EmployeeData.mdb;" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            m_ConEmployee.ConnectionString = strPath
            m_ConEmployee.Open()

            m_ConLanguage = New ADODB.Connection
            strPath = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_Path & "\EmployeeLang.mdb;"
            m_ConLanguage.ConnectionString = strPath
            m_ConLanguage.Open()

            rsIn = New ADODB.Recordset
            ' Static cursors with pessimistic locking on whole tables; rsIn and rsOut stay open
            ' until FormClosing.
            rsIn.Open("EmployeeLogIn", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsOut = New ADODB.Recordset
            rsOut.Open("EmployeeLogInOut", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("MDIEmployee", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            ' Me_Activate reads rsMyRec and rsLanguage, so it must run after they are opened.
            Call Me_Activate()

        Catch ex
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Unlike the default instances shown by most handlers, a new frmHolidayPlace is created on
    ''' each click and made a child of this window before it is shown.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm
        ' Create new instance of a child form
        Dim newChild As New frmHolidayPlace()
        ' Make it a child of this MDI form before showing
        newChild.MdiParent = Me
        newChild.Show()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm
        ' Only security levels below 3 may open this form: level 2 opens frmAbsent, while level 3
        ' gets the message; open children are closed either way.
        If m_intSecurity < 3 Then
            frmAbsent.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If


    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm

        ' Shows the default frmUpcomingCourses instance after the children are closed.
        frmUpcomingCourses.Show()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm

        ' Shows the default frmEmployeeWork instance after the children are closed.
        frmEmployeeWork.Show()

    End Sub

    ''' <summary>
    ''' Like ToolStripButton2, this creates a fresh frmWorkCalendar as an MDI child on every click.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm
        ' Create new instance of a child form
        Dim newChild As New frmWorkCalendar()
        ' Make it a child of this MDI form before showing
        newChild.MdiParent = Me
        newChild.Show()

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm
        ' The same below-3 security rule guards the time balance form.
        If m_intSecurity < 3 Then
            frmTimeBalance.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If


    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm

        ' Shows the default frmLogInOut instance after the children are closed.
        frmLogInOut.Show()

    End Sub

    ''' <summary>
    ''' Menu handlers, unlike toolbar buttons, leave open children in place; this one still applies
    ''' the below-3 security rule.
    ''' </summary>
    Private Sub UserRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserRecordToolStripMenuItem.Click
        If m_intSecurity < 3 Then
            frmUser.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If
    End Sub


    Private Sub WriteToMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteToMeToolStripMenuItem.Click
        frmWriteToMe.Show()
    End Sub

    Private Sub ChangeLanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeLanguageToolStripMenuItem.Click
        ' Opens frmCountry with no security check.
        frmCountry.Show()

    End Sub

    Private Sub EditScreenTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditScreenTextToolStripMenuItem.Click
        ' Editing screen text needs a security level below 3.
        If m_intSecurity < 3 Then
            frmScreenText.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If

    End Sub


    Private Sub UpdateProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateProgramToolStripMenuItem.Click
        frmUpdate.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same form and security rule as EvaluationToolStripMenuItem, but this handler first closes
    ''' the open children.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim objChildForm As Form
        For Each objChildForm In Me.MdiChildren
            objChildForm.Close()
        Next objChildForm
        If m_intSecurity < 3 Then
            frmEvaluation.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If

    End Sub

    Private Sub EditInOutLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditInOutLogToolStripMenuItem.Click
        ' Editing the in/out log needs a security level below 3.
        If m_intSecurity < 3 Then
            frmTimeEdit.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If
    End Sub

    Private Sub HourPlanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HourPlanToolStripMenuItem.Click
        frmHourPlan.Show()
    End Sub

    Private Sub EvaluationQuestionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvaluationQuestionsToolStripMenuItem.Click
        frmEvaluationLanguage.Show()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        frmCarrier.Show()
    End Sub

    Private Sub AbsentStatisticToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsentStatisticToolStripMenuItem.Click
        If m_intSecurity < 3 Then
            frmAbsentStatistic.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If
    End Sub

    Private Sub EmailGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailGroupsToolStripMenuItem.Click
        frmEmailGroup.Show()
    End Sub

    Private Sub MeetingGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeetingGroupsToolStripMenuItem.Click
        frmMeetingGroups.Show()
    End Sub

    ''' <summary>
    ''' No message is shown here: at level 3 or above the click does nothing.
    ''' </summary>
    Private Sub CompetenceEvaluationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompetenceEvaluationToolStripMenuItem.Click
        If m_intSecurity < 3 Then
            frmCourseEvaluation.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same security rule as ToolStripButton9, without closing open children.
    ''' </summary>
    Private Sub EvaluationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvaluationToolStripMenuItem.Click
        If m_intSecurity < 3 Then
            frmEvaluation.Show()
        Else
            MsgBox("Sorry, your security is not heigh enough to see this menu item!")
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Opens frmPrintEmployee with no security check.
    ''' </summary>
    Private Sub PrintEmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintEmployeeToolStripMenuItem.Click
        frmPrintEmployee.Show()
    End Sub

    Private Sub CompanyHolidaysToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyHolidaysToolStripMenuItem1.Click
        frmCompanyHolidays.Show()
    End Sub

    Private Sub EmployeeHolidaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeHolidaysToolStripMenuItem.Click
        frmHolidays.Show()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAbout.Show()
    End Sub

End Class
