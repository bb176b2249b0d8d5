' Edits a weekly hour plan for each active employee: a from time, a to time and an hour count for
' every weekday, plus a department. Load opens four recordsets on the shared m_ConEmployee and
' m_ConLanguage connections. The first Activated fills the department controls, applies captions
' for m_FileExt and fills List1 with names and List1_1 with the matching UserCounter at the same
' index. Selecting an employee saves the current plan row, clears the boxes, reopens rsHourPlan
' filtered to that employee and shows it. rsHourPlan stays on the row being edited, and
' SaveHourPlan, cmdDelete and the next selection all act on that row.
Imports ADODB
Public Class frmHourPlan

    ''' <summary>
    ''' Set True only by a Load that succeeds; while True, Activated performs setup and List1
    ''' selection changes are ignored.
    ''' </summary>
    Dim boolFirst As Boolean
    ''' <summary>
    ''' Shared SQL buffer, overwritten by each Select method before its Open.
    ''' </summary>
    Dim strSql As String
    Dim boolNewRecord As Boolean
    ''' <summary>
    ''' Each recordset is created and first opened in Load and closed in FormClosing; the Select
    ''' methods close and reopen them with a query and no connection argument, relying on the
    ''' connection set in Load.
    ''' </summary>
    Dim rsLanguage As ADODB.Recordset
    Dim rsDepartment As ADODB.Recordset
    Dim rsHourPlan As ADODB.Recordset
    Dim rsEmployee As ADODB.Recordset
    ''' <summary>
    ''' Runs its setup only once, on the first activation after a successful Load. boolFirst is
    ''' cleared before the first employee is selected, so that selection loads the employee's plan.
    ''' </summary>
    Private Sub frmHourPlan_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        On Error Resume Next

        ' Later activations stop here, so setup runs once per Load; with On Error Resume Next any
        ' failure in setup is passed over silently.
        If boolFirst = False Then Exit Sub

        LoadDepartment()
        ReadText()

        boolFirst = False
        ' SelectEmployees returns False when no active employee exists, because MoveFirst raises
        ' on an empty recordset; the list is then left empty and nothing is selected.
        If SelectEmployees() = True Then
            LoadList1()
            List1.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Fills cboDepartment with names and lstDepartment with numbers in the same order, so a combo
    ''' index maps to a department number.
    ''' </summary>
    Private Sub LoadDepartment()

        Try

            If rsDepartment.State <> ObjectStateEnum.adStateClosed Then rsDepartment.Close()

            strSql = "SELECT * FROM Department ORDER BY DepartmentText"
            rsDepartment.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' On an empty Department table this raises before the Clear calls, so the Catch keeps
            ' whatever items the lists already held.
            rsDepartment.MoveFirst()
            cboDepartment.Items.Clear()
            lstDepartment.Items.Clear()

            With rsDepartment
                .MoveFirst()

                Do While Not .EOF
                    cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                    lstDepartment.Items.Add(.Fields("DepartmentNumber").Value)
                    .MoveNext()
                Loop
            End With

        Catch
            Err.Clear()

        End Try

    End Sub
    Private Sub frmHourPlan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        ' Writes pending edits on the current plan row before the recordsets are closed; errors
        ' are ignored so closing always proceeds.
        SaveHourPlan()

        rsDepartment.Close()
        rsEmployee.Close()
        rsHourPlan.Close()
        rsLanguage.Close()

    End Sub
    ''' <summary>
    ''' Writes only weekdays whose hour box reads non-zero; a day left at 0 keeps its stored values.
    ''' For example Monday 7.5 from 08:00 to 15:30 with all other days at 0 sets three Monday
    ''' fields, sets i and updates.
    ''' </summary>
    Private Sub SaveHourPlan()
        On Error Resume Next

        Dim i As Integer = 0

        With rsHourPlan

            If CDbl(txtMondayHours.Text) <> 0 Then
                .Fields("MondayFrom").Value = CDate(txtMondayFrom.Text)
                .Fields("MondayTo").Value = CDate(txtMondayTo.Text)
                .Fields("Monday").Value = txtMondayHours.Text
                i = 1
            End If

            If CDbl(txtTuesdayHours.Text) <> 0 Then
                .Fields("TuesdayFrom").Value = CDate(txtTuesdayFrom.Text)
                .Fields("TuesdayTo").Value = CDate(txtTuesdayTo.Text)
                .Fields("Tuesday").Value = txtTuesdayHours.Text
                i = 1
            End If

            If CDbl(txtWednesdayHours.Text) <> 0 Then
                .Fields("WednesdayFrom").Value = CDate(txtWednesdayFrom.Text)
                .Fields("WednesdayTo").Value = CDate(txtWednesdayTo.Text)
                .Fields("Wednesday").Value = txtWednesdayHours.Text
                i = 1
            End If

            If CDbl(txtThursdayHours.Text) <> 0 Then
                .Fields("ThursdayFrom").Value = CDate(txtThursdayFrom.Text)
                .Fields("ThursdayTo").Value = CDate(txtThursdayTo.Text)
                .Fields("Thursday").Value = txtThursdayHours.Text
                i = 1
            End If

            If CDbl(txtFridayHours.Text) <> 0 Then
                .Fields("FridayFrom").Value = CDate(txtFridayFrom.Text)
                .Fields("FridayTo").Value = CDate(txtFridayTo.Text)
                .Fields("Friday").Value = txtFridayHours.Text
                i = 1
            End If

            If CDbl(txtSaturdayHours.Text) <> 0 Then
                .Fields("SaturdayFrom").Value = CDate(txtSaturdayFrom.Text)
                .Fields("SaturdayTo").Value = CDate(txtSaturdayTo.Text)
                .Fields("Saturday").Value = txtSaturdayHours.Text
                i = 1
            End If

            If CDbl(txtSundayHours.Text) <> 0 Then
                .Fields("SundayFrom").Value = CDate(txtSundayFrom.Text)
                .Fields("SundayTo").Value = CDate(txtSundayTo.Text)
                .Fields("Sunday").Value = txtSundayHours.Text
                i = 1
            End If

            ' Department fields are written and Update is called only when at least one day had
            ' hours, so an all-zero form changes nothing in the row.
            If i = 1 Then
                .Fields("UserDepartmentID").Value = CLng(txtDepartmentID.Text)
                .Fields("UserDepartment").Value = cboDepartment.Text
                .Update()
            End If

        End With
    End Sub
    ''' <summary>
    ''' Copies the current rsHourPlan row into the boxes: times through m_strTimeFormat, hours with
    ''' two decimals, so 7.5 shows as 7.50.
    ''' </summary>
    Private Sub ShowHourPlan()

        On Error Resume Next

        With rsHourPlan

            txtMondayFrom.Text = Format(.Fields("MondayFrom").Value, m_strTimeFormat)
            txtTuesdayFrom.Text = Format(.Fields("TuesdayFrom").Value, m_strTimeFormat)
            txtWednesdayFrom.Text = Format(.Fields("WednesdayFrom").Value, m_strTimeFormat)
            txtThursdayFrom.Text = Format(.Fields("ThursdayFrom").Value, m_strTimeFormat)
            txtFridayFrom.Text = Format(.Fields("FridayFrom").Value, m_strTimeFormat)
            txtSaturdayFrom.Text = Format(.Fields("SaturdayFrom").Value, m_strTimeFormat)
            txtSundayFrom.Text = Format(.Fields("SundayFrom").Value, m_strTimeFormat)

            txtMondayTo.Text = Format(.Fields("MondayTo").Value, m_strTimeFormat)
            txtTuesdayTo.Text = Format(.Fields("TuesdayTo").Value, m_strTimeFormat)
            txtWednesdayTo.Text = Format(.Fields("WednesdayTo").Value, m_strTimeFormat)
            txtThursdayTo.Text = Format(.Fields("ThursdayTo").Value, m_strTimeFormat)
            txtFridayTo.Text = Format(.Fields("FridayTo").Value, m_strTimeFormat)
            txtSaturdayTo.Text = Format(.Fields("SaturdayTo").Value, m_strTimeFormat)
            txtSundayTo.Text = Format(.Fields("SundayTo").Value, m_strTimeFormat)

            txtMondayHours.Text = Format(.Fields("Monday").Value, "0.00")
            txtTuesdayHours.Text = Format(.Fields("Tuesday").Value, "0.00")
            txtWednesdayHours.Text = Format(.Fields("Wednesday").Value, "0.00")
            txtThursdayHours.Text = Format(.Fields("Thursday").Value, "0.00")
            txtFridayHours.Text = Format(.Fields("Friday").Value, "0.00")
            txtSaturdayHours.Text = Format(.Fields("Saturday").Value, "0.00")
            txtSundayHours.Text = Format(.Fields("Sunday").Value, "0.00")

            ' CLng raises on a Null department ID; Resume Next then leaves the box at the 0 set by
            ' ClearFields.
            txtDepartmentID.Text = CLng(.Fields("UserDepartmentID").Value)
            ' Appending an empty string turns a Null field into an empty string for the combo
            ' text.
            cboDepartment.Text = .Fields("UserDepartment").Value & ""
        End With

    End Sub
    ''' <summary>
    ''' Hour boxes and the department ID are reset to 0 rather than empty, so SaveHourPlan's CDbl
    ''' reads zero and skips untouched days.
    ''' </summary>
    Private Sub ClearFields()

        txtMondayFrom.Text = ""
        txtTuesdayFrom.Text = ""
        txtWednesdayFrom.Text = ""
        txtThursdayFrom.Text = ""
        txtFridayFrom.Text = ""
        txtSaturdayFrom.Text = ""
        txtSundayFrom.Text = ""

        txtMondayTo.Text = ""
        txtTuesdayTo.Text = ""
        txtWednesdayTo.Text = ""
        txtThursdayTo.Text = ""
        txtFridayTo.Text = ""
        txtSaturdayTo.Text = ""
        txtSundayTo.Text = ""

        txtMondayHours.Text = 0
        txtTuesdayHours.Text = 0
        txtWednesdayHours.Text = 0
        txtThursdayHours.Text = 0
        txtFridayHours.Text = 0
        txtSaturdayHours.Text = 0
        txtSundayHours.Text = 0

        cboDepartment.Text = ""
        txtDepartmentID.Text = 0

    End Sub
    ' Load the list with Employee Data
    Private Sub LoadList1()

        ' The two lists stay index-aligned: List1 shows names and List1_1 holds each UserCounter;
        ' reading starts at the current row of rsEmployee, which SelectEmployees leaves on the
        ' first row.
        List1.Items.Clear()
        List1_1.Items.Clear()

        With rsEmployee

            Do While Not .EOF

                List1.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                List1_1.Items.Add(CLng(.Fields("UserCounter").Value))

                .MoveNext()
            Loop

        End With
    End Sub
    ''' <summary>
    ''' Reopens rsHourPlan with only the selected employee's rows; counter 42 gives the condition
    ''' CLng(UserCounter) ="42". Returns False when the query fails or finds no row, since MoveFirst
    ''' then raises.
    ''' </summary>
    Private Function SelectHourPlan() As Boolean

        Try

            If rsHourPlan.State <> ObjectStateEnum.adStateClosed Then rsHourPlan.Close()

            strSql = "SELECT * FROM HourPlan WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(List1_1.SelectedItem)) & Chr(34)
            rsHourPlan.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsHourPlan.MoveFirst()

            Return True

        Catch
            Err.Clear()
            Return False

        End Try

    End Function
    Private Function SelectEmployees() As Boolean

        Try

            If rsEmployee.State <> ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            ' Only rows whose LeftCompany converts to False are listed, ordered by first name then
            ' surname.
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()

            Return True

        Catch
            Err.Clear()
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Replaces the full employee list in rsEmployee with the one selected employee, so cmdNew can
    ''' read that employee's department.
    ''' </summary>
    Private Function SelectEmployee() As Boolean

        Try

            If rsEmployee.State <> ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) = "
            strSql = strSql & Chr(34) & CStr(CLng(List1_1.SelectedItem)) & Chr(34)
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()

            Return True

        Catch
            Err.Clear()
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Opening each table by name also sets the connection the later queries reuse; rsLanguage
    ''' opens the table named frmHourPlan on the language connection.
    ''' </summary>
    Private Sub frmHourPlan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            rsHourPlan = New ADODB.Recordset
            rsHourPlan.Open("HourPlan", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmHourPlan", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            boolFirst = True

        Catch ex As Exception
            ' On failure boolFirst stays False, so Activated does no setup while the form closes.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")

            Err.Clear()
            Me.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Scans for the row whose Language equals m_FileExt, applies its captions and returns at once.
    ''' </summary>
    Private Sub ReadText()

        On Error Resume Next

        With rsLanguage

            .MoveFirst()

            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Label4.Text = .Fields("Label4").Value
                    Label5.Text = .Fields("Label5").Value
                    Label6.Text = .Fields("Label6").Value
                    Label7.Text = .Fields("Label7").Value
                    Label8.Text = .Fields("Label8").Value
                    Label9.Text = .Fields("Label9").Value
                    Label10.Text = .Fields("Label10").Value
                    Label11.Text = .Fields("Label11").Value
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop

        End With

        ' Reached when the scan finds no row for m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub
    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged

        ' Ignored during setup, so the index set in Activated after boolFirst is cleared is the
        ' first selection handled here.
        If boolFirst = True Then Exit Sub

        ' Saves into the row still current in rsHourPlan, which belongs to the previously selected
        ' employee, before that recordset is replaced.
        SaveHourPlan()
        ClearFields()

        ' Aligns the hidden list so List1_1.SelectedItem gives the counter SelectHourPlan and
        ' cmdNew read.
        List1_1.SelectedIndex = List1.SelectedIndex

        If SelectHourPlan() = True Then
            Frame1.Text = List1.SelectedItem
            Frame1.Enabled = True

            ShowHourPlan()
        Else
            ' Editing is disabled when the employee has no plan row; cmdNew creates one.
            Frame1.Text = "Employee not registred!"
            Frame1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the current row, then appends a plan row for the selected employee, copying the
    ''' department from the employee record when SelectEmployee finds it.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        SaveHourPlan()
        ClearFields()

        With rsHourPlan
            .AddNew()
            .Fields("UserCounter").Value = CLng(List1_1.SelectedItem)
            .Fields("UserNameLong").Value = List1.SelectedItem

            If SelectEmployee() = True Then
                .Fields("UserDepartmentID").Value = CLng(rsEmployee.Fields("Department").Value)
                .Fields("UserDepartment").Value = rsEmployee.Fields("DepartmentName").Value & ""
            End If

            .Update()
            ' Leaves rsHourPlan on its last row, which later saves and deletes act on.
            .MoveLast()
        End With

        Frame1.Enabled = True
        Frame1.Text = List1.SelectedItem
        ' Shows the department read from rsEmployee, which SelectEmployee reduced to the selected
        ' employee.
        cboDepartment.Text = rsEmployee.Fields("DepartmentName").Value & ""
        txtDepartmentID.Text = CLng(rsEmployee.Fields("Department").Value)

        cboDepartment.Focus()

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        On Error Resume Next

        Dim i, intMessage, Title

        i = vbYesNo + vbQuestion + vbDefaultButton2
        Title = "Delete Record"
        intMessage = MsgBox("Do you really want to delete this Employee Hour Plan ?", i, Title)

        If intMessage = vbYes Then
            ' Deletes the current rsHourPlan row; ClearFields then sets every day to 0, so a later
            ' save writes nothing.
            rsHourPlan.Delete(AffectEnum.adAffectCurrent)
            ClearFields()
        End If

    End Sub

    ''' <summary>
    ''' frmHelp receives the form name through its Label1 text before it is shown.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With My.Forms.frmHelp
            .Label1.Text = CStr("frmHourPlan")
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Uses the index alignment from LoadDepartment: choosing the third department selects index 2
    ''' in lstDepartment and copies its number into txtDepartmentID, which SaveHourPlan writes as
    ''' UserDepartmentID.
    ''' </summary>
    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
        txtDepartmentID.Text = lstDepartment.SelectedItem
    End Sub
End Class
