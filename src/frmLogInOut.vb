' Records employees' log-in and log-out times in an ADO database. Load opens the recordsets and
' sets the captions for the current language. The first activation fills a name combo box, with a
' hidden parallel list that holds each employee's UserCounter at the same index. Choosing a name
' looks for that employee's row in EmployeeLogIn and enables either log in or log out. Log out
' copies that row, with the current time, into EmployeeLogInOut and then deletes it. rsIn is
' shared: the selection handler leaves it filtered to the chosen employee, and both buttons reuse
' or reopen it.
Imports Excel = Microsoft.Office.Interop.Excel
Imports word = Microsoft.Office.Interop.Word
Imports ADODB
Public Class frmLogInOut

    ''' <summary>
    ''' Set to True only after Load succeeds. Activated fires each time the form regains focus, so
    ''' this flag makes sure the employee lists are filled only once instead of growing on every
    ''' activation.
    ''' </summary>
    Private boolFirst As Boolean
    Private bookmarkEmployee() As Object
    Private strSql As String
    Private rsUser As ADODB.Recordset
    Private rsEmployee As ADODB.Recordset
    Private rsMyRec As ADODB.Recordset
    Private rsIn As ADODB.Recordset
    Private rsOut As ADODB.Recordset
    Private rsLanguage As ADODB.Recordset


    ''' <summary>
    ''' Reopens rsEmployee with only the employees whose LeftCompany is false, sorted by first name
    ''' and then surname. Each name and its UserCounter are added in the same pass, so index i in
    ''' cboEmployee and lstEmployee is always the same employee. Errors are skipped rather than
    ''' reported.
    ''' </summary>
    Private Sub LoadEmployee()
        On Error Resume Next
        If rsEmployee.State Then rsEmployee.Close()
        strSql = "SELECT * FROM Employee WHERE " _
        & "CBool(LeftCompany) = False " _
        & "ORDER BY FirstName, SurName"
        rsEmployee.Open(strSql, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        rsEmployee.MoveFirst()

        With rsEmployee
            Do While Not .EOF
                cboEmployee.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub

    ''' <summary>
    ''' The date and time are stored as text in the app's configured formats, and the form closes
    ''' afterwards.
    ''' </summary>
    Private Sub cmdLogIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogIn.Click
        If Len(cboEmployee.Text) = 0 Then Exit Sub

        ' rsIn is usually still open from the selection handler, filtered to this employee. It is
        ' reopened on the whole table only if that handler left it closed.
        If rsIn.State = ObjectStateEnum.adStateClosed Then
            strSql = "SELECT * FROM EmployeeLogIn"
            rsIn.Open(strSql, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsIn.MoveFirst()
        End If
        With rsIn
            .AddNew()
            .Fields("UserCounter").Value = CLng(lstEmployee.SelectedItem)
            .Fields("UserName").Value = Trim(cboEmployee.SelectedItem)
            .Fields("DateIn").Value = Format(Now, m_strDateFormat)
            .Fields("TimeIn").Value = Format(Now, m_strTimeFormat)

            .Update()

        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs an existing log-in row for the selected employee. When there is none, the filtered
    ''' reopen and MoveFirst raise an error, which the Catch reports.
    ''' </summary>
    Private Sub cmdLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogOut.Click
        If Len(cboEmployee.Text) = 0 Then Exit Sub
        Try
            If Not rsIn.State = ObjectStateEnum.adStateClosed Then rsIn.Close()
            strSql = "SELECT * FROM EmployeeLogIn WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(lstEmployee.SelectedItem)) & Chr(34)
            rsIn.Open(strSql, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsIn.MoveFirst()
            ' Only the first matching log-in row is copied. DateNote is set only when a message
            ' was typed.
            With rsOut
                .AddNew()
                .Fields("UserCounter").Value = rsIn.Fields("UserCounter").Value
                .Fields("DateIn").Value = rsIn.Fields("DateIn").Value
                .Fields("TimeIn").Value = rsIn.Fields("TimeIn").Value
                .Fields("TimeOut").Value = Format(Now, m_strTimeFormat)
                .Fields("UserName").Value = rsIn.Fields("UserName").Value

                If Not Len(txtMessage.Text) = 0 Then .Fields("DateNote").Value = Trim(txtMessage.Text)

                .Update()
            End With

            ' Runs only after the log-out row has been saved, so a failed Update deletes nothing.
            ' Removing the rows makes the employee show as logged out on the next selection.
            With rsIn
                .MoveFirst()
                Do While Not .EOF
                    .Delete(AffectEnum.adAffectCurrent)
                    .MoveNext()
                Loop
            End With
        Catch ex As Exception
            ' Any failure, including having no log-in row, is shown and the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub frmLogInOut_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        If boolFirst Then
            boolFirst = False
            LoadEmployee()
        End If
        ' Refreshed on every activation, so the date stays current when the form is reused.
        Frame1.Text = Format(Now, m_strDateFormat)
    End Sub

    Private Sub frmLogInOut_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Lets each close run even if an earlier one fails, for example when Load stopped before
        ' opening every recordset.
        On Error Resume Next
        rsEmployee.Close()
        rsIn.Close()
        rsOut.Close()
        rsMyRec.Close()
        rsLanguage.Close()
    End Sub


    ''' <summary>
    ''' If any open fails, the message is shown and the form closes with boolFirst still False, so
    ''' the lists are never filled.
    ''' </summary>
    Private Sub frmLogInOut_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsIn = New ADODB.Recordset
            rsIn.Open("EmployeeLogIn", m_ConEmployee, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsOut = New ADODB.Recordset
            rsOut.Open("EmployeeLogInOut", m_ConEmployee, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsMyRec = New ADODB.Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmLogInOut", m_ConLanguage, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            ReadText()
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub

    Private Sub ReadText()
        On Error Resume Next
        ' When no row matches m_FileExt, MakeNewRecordset is called and the designer captions stay
        ' unchanged.
        rsLanguage.Find("Language = '" & m_FileExt & "'")
        If Not rsLanguage.EOF Then
            Me.Text = rsLanguage.Fields("Form").Value
            Frame2.Text = rsLanguage.Fields("Frame2").Value
            cmdLogOut.Text = rsLanguage.Fields("cmdLogOut").Value
            cmdShowWeek.Text = rsLanguage.Fields("cmdShowWeek").Value
            cmdLogIn.Text = rsLanguage.Fields("cmdLogIn").Value
        Else
            MakeNewRecordset(Me.rsLanguage, "English", m_FileExt)
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, m_strTimeFormat)
    End Sub

    Private Sub cmdShowWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowWeek.Click
        If Len(cboEmployee.Text) = 0 Then Exit Sub
        With frmShowWeekToNow
            ' Passes the selected employee's UserCounter to frmShowWeekToNow through its txtUser
            ' box.
            .txtUser.Text = CLng(lstEmployee.SelectedItem)
            .Show()
        End With

    End Sub

    Private Sub cboEmployee_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectedIndexChanged
        ' Keeps both lists on the same index, so lstEmployee.SelectedItem gives this employee's
        ' UserCounter.
        lstEmployee.SelectedIndex = cboEmployee.SelectedIndex
        Try
            If Not rsIn.State = ObjectStateEnum.adStateClosed Then rsIn.Close()
            strSql = "SELECT * FROM EmployeeLogIn WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(lstEmployee.SelectedItem)) & Chr(34)
            rsIn.Open(strSql, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            ' Throws when this employee has no log-in row, so the Catch enables only log in. A
            ' found row enables only log out.
            rsIn.MoveFirst()
            cmdLogOut.Enabled = True
            cmdLogIn.Enabled = False
        Catch
            cmdLogOut.Enabled = False
            cmdLogIn.Enabled = True
        End Try

    End Sub
End Class
