Option Strict Off
Option Explicit On

Imports ADODB

Public Class frmLogIn
    ''' <summary>
    ''' strSql holds the query text that SelectEmployee builds; the four recordsets below are opened
    ''' in Load and closed in FormClosing.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Load opens this on the whole Employee table, then SelectEmployee reopens it on only the row
    ''' matching the typed credentials, which cmdOK_Click reads.
    ''' </summary>
    Dim rsEmployee As Recordset ' pointer to Employee record
    Dim rsMyRec As Recordset ' pointer Global record
    ''' <summary>
    ''' Each successful login adds one new row here.
    ''' </summary>
    Dim rsIn As Recordset ' pointer to EmployeeLogIn record
    Dim rsLanguage As Recordset 'use language filename to find language in use

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the cursor goes back to the user ID box
    ''' every time.
    ''' </summary>
    Private Sub frmLogIn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtUserID.Focus()
    End Sub

    Private Sub frmLogIn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Resume Next lets every Close run even when Load failed before some recordsets were
        ' opened.
        On Error Resume Next

        rsEmployee.Close()
        rsIn.Close()
        rsMyRec.Close()
        rsLanguage.Close()

        ' Closing without a successful login ends the whole application; only after cmdOK_Click
        ' sets m_boolValid are the MDI parent's toolbar and menus enabled.
        If Not m_boolValid Then
            End
        Else
            MDIEmployee.ToolStrip.Enabled = True
            MDIEmployee.FileMenu.Enabled = True
            MDIEmployee.HelpMenu.Enabled = True
            MDIEmployee.ReportsToolStripMenuItem.Enabled = True
            MDIEmployee.HelpToolStripMenuItem.Enabled = True
        End If

    End Sub

    Private Sub frmLogIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Exception

        Try

            rsEmployee = New Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsIn = New Recordset
            rsIn.Open("EmployeeLogIn", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsMyRec = New Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsLanguage = New Recordset
            rsLanguage.Open("frmLogIn", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' ReadText reads rsLanguage, so it must run after the Open calls above.
            ReadText()

            'start up rs in auto-number order, as we wait for user login

            With rsEmployee
                ' The cursor goes to the last row and back to the first before RecordCount is
                ' read; when the table holds exactly one employee, that UserID is filled in for
                ' the user.
                .MoveLast()
                .MoveFirst()

                If .RecordCount = 1 Then
                    txtUserID.Text = .Fields("UserID").Value
                End If

            End With

            ' This stays False until cmdOK_Click succeeds, so closing the form now ends the
            ' program.
            m_boolValid = False

        Catch x
            ' If any Open fails, the message is shown and the form closes, and FormClosing then
            ' acts on the current m_boolValid.
            MsgBox(x.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Close()
        End Try
    End Sub

    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            ' The first row whose Language equals m_FileExt supplies the form caption, both labels
            ' and the button text.
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    ' make this language current
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    cmdOK.Text = .Fields("cmdOK").Value
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop
        End With

        ' if here, default language, meaning rs addnew
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ' see if Password and UserID are in MDB. If so,
    ' then EmployeeFile string var == Employee field values
    Private Function SelectEmployee() As Boolean

        Try
            ' The table-wide recordset opened in Load is closed so the same variable can be
            ' reopened on the query result.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsEmployee.Close()
            End If

            strSql = "SELECT * FROM Employee WHERE Trim(UserID) ="
            strSql = strSql & " ?"
            strSql = strSql & " AND Trim(IDThisSystem) ="
            strSql = strSql & " ?"

            Dim cmdEmployee As New ADODB.Command
            cmdEmployee.ActiveConnection = rsEmployee.ActiveConnection
            cmdEmployee.CommandText = strSql
            ' Both values are passed as parameters and trimmed, just as the SQL trims the stored
            ' columns, so typed "bob " matches stored " bob". The password text is compared with
            ' the IDThisSystem column.
            cmdEmployee.Parameters.Append(cmdEmployee.CreateParameter("UserID", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, Trim(txtUserID.Text)))
            cmdEmployee.Parameters.Append(cmdEmployee.CreateParameter("IDThisSystem", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, Trim(txtPassword.Text)))

            rsEmployee.Open(cmdEmployee, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' BOF and EOF both being true means no row matched.
            If rsEmployee.BOF And rsEmployee.EOF Then
                SelectEmployee = False
                Exit Function
            End If
            rsEmployee.MoveFirst()
            SelectEmployee = True

        Catch ex As Exception

            ' Any error shows its message and is treated as a failed login.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            SelectEmployee = False

        End Try

    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If SelectEmployee() Then
            ' save name of user for Employee form
            MDIEmployee.Text = (MDIEmployee.Text + " - " & rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value)
            ' Session globals are filled from the matched row; the & "" after EMail turns a Null
            ' value into an empty string.
            m_intSecurity = rsEmployee.Fields("SecurityLevel").Value
            m_strMailAddress = (rsEmployee.Fields("EMail").Value & "")
            m_strUser = rsEmployee.Fields("FirstName").Value & " " & rsEmployee.Fields("SurName").Value & ""
            m_lngUser = rsEmployee.Fields("UserCounter").Value

            'this preps for the logInfile, like ensureadd
            m_boolValid = True

        Else
            ' On failure both boxes are cleared and the Sub exits, so no EmployeeLogIn row is
            ' written and the form stays open.
            Beep()
            MsgBox("invalid User Name or Password!")
            m_boolValid = False
            txtUserID.Text = ""
            txtPassword.Text = ""
            txtUserID.Focus()
            Exit Sub
        End If

        ' update table with info from employee table
        With rsIn
            ' After a login succeeds, the code appends a row with the current date and time,
            ' formatted by m_strDateFormat and m_strTimeFormat. It then closes the form, and
            ' FormClosing, seeing m_boolValid True, enables the MDI menus.
            .AddNew()
            .Fields("UserCounter").Value = m_lngUser
            .Fields("UserName").Value = m_strUser
            .Fields("DateIn").Value = Format(Now, m_strDateFormat)
            .Fields("TimeIn").Value = Format(Now, m_strTimeFormat)
            .Update()
        End With

        ' clean up
        Me.Close()

    End Sub
End Class
