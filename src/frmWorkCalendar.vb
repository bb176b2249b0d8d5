Public Class frmWorkCalendar
    Private boolFirst As Boolean
    Private strSql As String
    Private aDays() As String = {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday"}

    Private rsLanguage As ADODB.Recordset
    Private rsDepartment As ADODB.Recordset
    Private rsWorkPlan As ADODB.Recordset
    Private rsHourPlan As ADODB.Recordset

    Private Sub frmWorkCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("SELECT * FROM Department ORDER BY DepartmentText", m_ConEmployee, _
                          ADODB.CursorTypeEnum.adOpenStatic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            rsWorkPlan = New ADODB.Recordset
            rsHourPlan = New ADODB.Recordset

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmWorkCalendar", m_ConLanguage, _
                          ADODB.CursorTypeEnum.adOpenDynamic, _
                          ADODB.LockTypeEnum.adLockOptimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Starts on the first department and the current week. Week numbers are counted as
    ''' frmShowWeekToNow and frmEmployeeWork read WorkPlan.WeekNo: weeks start on Sunday and week
    ''' 1 holds 1 January.
    ''' </summary>
    Private Sub frmWorkCalendar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim i As Integer

        If Not boolFirst Then
            Exit Sub
        End If
        ReadText()
        LoadDepartment()

        txtYear.Text = Year(Now)
        cboWeek.Items.Clear()
        For i = 1 To 53
            cboWeek.Items.Add(i)
        Next i
        cboWeek.Text = DatePart(DateInterval.WeekOfYear, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        If cboDepartment.Items.Count > 0 Then cboDepartment.SelectedIndex = 0
        boolFirst = False
        ShowWeek()
    End Sub

    Private Sub frmWorkCalendar_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        rsWorkPlan.Close()
        rsHourPlan.Close()
        rsDepartment.Close()
        rsLanguage.Close()
    End Sub

    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do Until .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    cmdShow.Text = .Fields("cmdShow").Value
                    cmdCreate.Text = .Fields("cmdCreate").Value
                    Column1.HeaderText = .Fields("Coln0").Value
                    Column2.HeaderText = .Fields("Coln1").Value
                    Column3.HeaderText = .Fields("Coln2").Value
                    Column4.HeaderText = .Fields("Coln3").Value
                    Column5.HeaderText = .Fields("Coln4").Value
                    Column6.HeaderText = .Fields("Coln5").Value
                    Column7.HeaderText = .Fields("Coln6").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With

        'Language record not found, re-create
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub LoadDepartment()
        On Error Resume Next
        cboDepartment.Items.Clear()
        lstDepartment.Items.Clear()
        With rsDepartment
            .MoveFirst()
            Do Until .EOF
                ' Shown as "number - name" like frmEmployeeWork; lstDepartment keeps the number at
                ' the same index.
                cboDepartment.Items.Add(CLng(.Fields("DepartmentNumber").Value) & " - " & .Fields("DepartmentText").Value)
                lstDepartment.Items.Add(CLng(.Fields("DepartmentNumber").Value))
                .MoveNext()
            Loop
        End With
    End Sub

    Private Sub AddParameter(ByVal cmdSql As ADODB.Command, ByVal strName As String, ByVal varValue As Object)
        cmdSql.Parameters.Append(cmdSql.CreateParameter(strName, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(varValue)))
    End Sub

    ''' <summary>
    ''' Opens rsWorkPlan on the chosen week's rows, of the department (lngUser = 0) or of one
    ''' employee in any department. Returns False when there are none.
    ''' </summary>
    Private Function SelectWorkPlan(ByVal lngUser As Long) As Boolean
        If rsWorkPlan.State <> ADODB.ObjectStateEnum.adStateClosed Then rsWorkPlan.Close()

        Dim cmdWorkPlan As New ADODB.Command
        cmdWorkPlan.ActiveConnection = m_ConEmployee
        If lngUser = 0 Then
            strSql = "SELECT * FROM WorkPlan WHERE UserDepartment = ? AND PlanYear = ? AND WeekNo = ? ORDER BY UserNameLong"
            AddParameter(cmdWorkPlan, "UserDepartment", CLng(lstDepartment.SelectedItem))
        Else
            strSql = "SELECT * FROM WorkPlan WHERE UserCounter = ? AND PlanYear = ? AND WeekNo = ?"
            AddParameter(cmdWorkPlan, "UserCounter", lngUser)
        End If
        cmdWorkPlan.CommandText = strSql
        AddParameter(cmdWorkPlan, "PlanYear", CInt(txtYear.Text))
        AddParameter(cmdWorkPlan, "WeekNo", CInt(cboWeek.Text))
        rsWorkPlan.Open(cmdWorkPlan, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        Return Not rsWorkPlan.EOF
    End Function

    Private Function IsWeekChosen() As Boolean
        Return lstDepartment.SelectedIndex >= 0 And IsNumeric(txtYear.Text) And IsNumeric(cboWeek.Text)
    End Function

    Private Function Hours(ByVal varHours As Object) As Double
        If IsDBNull(varHours) Then Return 0
        Return CDbl(varHours)
    End Function

    Private Function TimeText(ByVal varTime As Object) As String
        If Not IsDate(varTime) Then Return ""
        Return Format(CDate(varTime), m_strTimeFormat)
    End Function

    ''' <summary>
    ''' One grid row per planned employee: "from - to (hours)" for each day with hours, and the
    ''' week's hours.
    ''' </summary>
    Private Sub ShowWeek()
        Dim i As Integer
        Dim aRow(6) As Object

        Grid1.Rows.Clear()
        If Not IsWeekChosen() Then Exit Sub

        Try
            If SelectWorkPlan(0) Then
                With rsWorkPlan
                    Do Until .EOF
                        aRow(0) = .Fields("UserNameLong").Value & ""
                        For i = 0 To 4
                            aRow(i + 1) = ""
                            If Hours(.Fields(aDays(i)).Value) <> 0 Then
                                aRow(i + 1) = TimeText(.Fields(aDays(i) & "From").Value) & " - " & _
                                              TimeText(.Fields(aDays(i) & "To").Value) & _
                                              " (" & Format(Hours(.Fields(aDays(i)).Value), "0.00") & ")"
                            End If
                        Next i
                        aRow(6) = Format(Hours(.Fields("SumWeekHours").Value), "0.00")
                        Grid1.Rows.Add(aRow)
                        .MoveNext()
                    Loop
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Gives every employee of the department who has a standard week in HourPlan and has not
    ''' left the company a WorkPlan row for the chosen week, copied from HourPlan (Monday to
    ''' Friday), unless that employee already has a row for the week.
    ''' </summary>
    Private Sub CreateWeek()
        Dim i As Integer
        Dim dblSum As Double

        If Not IsWeekChosen() Then Exit Sub

        Try
            If rsHourPlan.State <> ADODB.ObjectStateEnum.adStateClosed Then rsHourPlan.Close()
            Dim cmdHourPlan As New ADODB.Command
            cmdHourPlan.ActiveConnection = m_ConEmployee
            cmdHourPlan.CommandText = "SELECT HourPlan.* FROM HourPlan INNER JOIN Employee ON HourPlan.UserCounter = Employee.UserCounter" & _
                                      " WHERE HourPlan.UserDepartmentID = ? AND Employee.LeftCompany = False ORDER BY HourPlan.UserCounter"
            AddParameter(cmdHourPlan, "UserDepartmentID", CLng(lstDepartment.SelectedItem))
            rsHourPlan.Open(cmdHourPlan, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            Do Until rsHourPlan.EOF
                ' An employee with two HourPlan rows gets the first one, as everywhere else.
                If Not SelectWorkPlan(CLng(rsHourPlan.Fields("UserCounter").Value)) Then
                    With rsWorkPlan
                        .AddNew()
                        .Fields("UserCounter").Value = CLng(rsHourPlan.Fields("UserCounter").Value)
                        .Fields("UserNameLong").Value = rsHourPlan.Fields("UserNameLong").Value & ""
                        .Fields("UserDepartment").Value = CLng(lstDepartment.SelectedItem)
                        .Fields("PlanYear").Value = CInt(txtYear.Text)
                        .Fields("WeekNo").Value = CInt(cboWeek.Text)
                        dblSum = 0
                        For i = 0 To 4
                            .Fields(aDays(i)).Value = Hours(rsHourPlan.Fields(aDays(i)).Value)
                            .Fields(aDays(i) & "From").Value = rsHourPlan.Fields(aDays(i) & "From").Value
                            .Fields(aDays(i) & "To").Value = rsHourPlan.Fields(aDays(i) & "To").Value
                            dblSum = dblSum + Hours(rsHourPlan.Fields(aDays(i)).Value)
                        Next i
                        .Fields("SumWeekHours").Value = dblSum
                        .Update()
                    End With
                End If
                rsHourPlan.MoveNext()
            Loop
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
        End Try
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        ShowWeek()
    End Sub

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        CreateWeek()
        ShowWeek()
    End Sub

    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
        If Not boolFirst Then ShowWeek()
    End Sub
End Class
