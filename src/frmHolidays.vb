Public Class frmHolidays
    Dim boolFirst As Boolean
    Dim strSql As String
    Dim boolNewRecord As Boolean
    Dim rsLanguage As ADODB.Recordset
    Dim rsHoliday As ADODB.Recordset 'Holiday table
    Dim rsEmployee As ADODB.Recordset ' Employee table

    Private Function LoadEmployee() As Boolean
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) 'table Employee

            rsEmployee.MoveFirst()
            ListBox1.Items.Clear()
            lstEmployee.Items.Clear()
            With rsEmployee
                .MoveFirst()
                Do While Not .EOF
                    ' ListBox1 shows names and lstEmployee holds UserCounter at the same index.
                    ListBox1.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                    lstEmployee.Items.Add(CLng(.Fields("UserCounter").Value))
                    .MoveNext()
                Loop
            End With
            LoadEmployee = True  'successful
        Catch ex As Exception
            Err.Clear()
            Return False
        End Try

    End Function
    Private Sub LoadList1()
        Dim rs As ADODB.Recordset

        ' List1 shows dates and List1_1 holds the LineID at the same index. Both must always be
        ' filled and cleared together.
        List1.Items.Clear()
        List1_1.Items.Clear()

        rs = rsHoliday
        With rs
            ' Moving to the end and back before reading RecordCount makes the caption's count
            ' cover every row.
            .MoveLast()
            .MoveFirst()
            Frame1.Text = ListBox1.SelectedItem & Chr(32) & rsLanguage.Fields("Msg1").Value & Chr(32) & .RecordCount & Chr(32) & rsLanguage.Fields("Msg2").Value

            Do While Not .EOF
                List1.Items.Add(Format(.Fields("StartDate").Value, m_strDateFormat))
                List1_1.Items.Add(CLng(.Fields("LineID").Value))
                .MoveNext()
            Loop
        End With
        rs = Nothing
    End Sub 'version 2.4
    Private Function SelectHolidays() As Boolean
        Try
            If rsHoliday.State <> ADODB.ObjectStateEnum.adStateClosed Then rsHoliday.Close()
            strSql = "SELECT * FROM Holiday WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CStr(CLng(lstEmployee.SelectedItem)) & Chr(34)

            strSql = strSql & " AND Year(StartDate) ="
            strSql = strSql & Chr(34) & CStr(CInt(txtYear.Text)) & Chr(34)

            strSql = strSql & " ORDER BY StartDate"

            rsHoliday.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) 'table holiday
            ' MoveFirst fails on an empty result, so this returns False when the employee has no
            ' holidays that year. Callers then skip LoadList1. Non-numeric year text also returns
            ' False.
            rsHoliday.MoveFirst()

            SelectHolidays = True  'successful
        Catch ex As Exception
            SelectHolidays = False  'failed
            Err.Clear()
        End Try
    End Function
    ''' <summary>
    ''' Reopens rsHoliday on the one row whose LineID is selected in List1_1. Save and delete then
    ''' act on that row.
    ''' </summary>
    Private Function SelectHoliday() As Boolean
        Try
            If rsHoliday.State <> ADODB.ObjectStateEnum.adStateClosed Then rsHoliday.Close()
            strSql = "SELECT * FROM Holiday WHERE CLng(LineID) ="
            strSql = strSql & Chr(34) & CStr(CLng(List1_1.SelectedItem)) & Chr(34)

            rsHoliday.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) 'table Holiday
            rsHoliday.MoveFirst()

            SelectHoliday = True  'successful
        Catch ex As Exception
            SelectHoliday = False  'failed
            Err.Clear()
        End Try
    End Function

    Private Sub ShowHoliday()
        Dim rs As ADODB.Recordset
        rs = rsHoliday
        txtHolidayFrom.Text = Format(rs.Fields("StartDate").Value, m_strDateFormat)
        txtWhere.Text = rs.Fields("WhereToReach").Value & ""
        If rs.Fields("OkToCall").Value Then
            chkOKToCall.Checked = True
        Else
            chkOKToCall.Checked = False
        End If
        txtPhone.Text = rs.Fields("CallNumber").Value & ""
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Writes the on-screen fields over the current row of rsHoliday. It must run before the fields
    ''' are cleared or rsHoliday is reopened.
    ''' </summary>
    Private Sub SaveHoliday()
        ' While the form is still starting up, selection changes must not write to the table.
        If boolFirst Then Exit Sub
        ' A failing field write, such as an unparseable date, is skipped and the remaining fields
        ' are still set.
        On Error Resume Next
        Dim rs As ADODB.Recordset
        rs = rsHoliday

        With rs
            .Fields("StartDate").Value = txtHolidayFrom.Text
            .Fields("WhereToReach").Value = txtWhere.Text
            If chkOKToCall.Checked Then
                .Fields("OkToCall").Value = True
            Else
                .Fields("OkToCall").Value = False
            End If
            .Fields("CallNumber").Value = txtPhone.Text
            .Update()
        End With
        rs = Nothing
    End Sub
    Private Sub ClearFields()
        txtHolidayFrom.Text = ""
        txtHolidayTo.Text = ""
        txtWhere.Text = ""
        chkOKToCall.Checked = False
        txtPhone.Text = ""
    End Sub

    ''' <summary>
    ''' Activated fires every time the form gets focus. boolFirst limits this setup to the first
    ''' time.
    ''' </summary>
    Private Sub frmHolidays_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If boolFirst Then
            txtYear.Text = CStr(Year(Now))
            ReadText()
            If LoadEmployee() Then
                ' Selecting the first employee raises ListBox1_SelectedIndexChanged, which loads
                ' that employee's holidays.
                ListBox1.SelectedIndex = 0
            End If
            boolFirst = False
        End If
    End Sub

    Private Sub frmHolidays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsHoliday = New ADODB.Recordset
            ' Later Open calls pass no connection and reuse the one set on these recordsets here.
            rsHoliday.Open("Holiday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmHolidays", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
            Exit Sub
        End Try
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged

        ' This saves to the previously selected holiday before rsHoliday moves to the new one.
        SaveHoliday()  'version 1.2
        ClearFields()

        Label4.Enabled = False
        txtHolidayTo.Enabled = False
        cmdCalculate.Enabled = False 'in case that this field is already enabled
        boolNewRecord = False

        ' Keeps List1_1 in step so SelectHoliday reads the LineID for the clicked date.
        List1_1.SelectedIndex = List1.SelectedIndex

        If SelectHoliday() Then
            ShowHoliday()
        End If

    End Sub
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click
        Dim c As Integer
        Dim iDateStart As Integer
        Dim iDateEnd As Integer
        Dim dateHoliday As Date

        If Not IsDate(txtHolidayFrom.Text) Or Not IsDate(txtHolidayTo.Text) Then
            Exit Sub
        End If

        ' Rows are only added after cmdNew has set boolNewRecord.
        If boolNewRecord = 0 Then Exit Sub

        ' If an earlier select left rsHoliday closed, it is reopened on the whole table so AddNew
        ' has a target.
        If rsHoliday.State = ADODB.ObjectStateEnum.adStateClosed Then
            strSql = "SELECT * FROM Holiday"
            rsHoliday.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic) 'table Holiday
        End If

        ' Inclusive day count. Friday to the following Tuesday gives c = 4, so five days are
        ' walked, Saturday and Sunday are skipped, and three rows are added.
        c = DateDiff("d", CDate(txtHolidayFrom.Text), CDate(txtHolidayTo.Text))
        ' A To date before the From date makes c negative, so the loop below adds nothing.
        If c < 0 Then  'view version 2.3
            txtHolidayFrom.Focus()
        End If  'version 2.3

        iDateEnd = c
        For iDateStart = 0 To iDateEnd
            ' DateAdd with DateInterval.Weekday steps by calendar days, so weekends are reached
            ' here and filtered out below.
            dateHoliday = DateAdd(DateInterval.Weekday, iDateStart, CDate(txtHolidayFrom.Text))
            ' With vbMonday as first day, Monday is 1, Saturday is 6 and Sunday is 7.
            If Weekday(dateHoliday, vbMonday) <> 6 Then 'not Saturday
                If Weekday(dateHoliday, vbMonday) <> 7 Then 'not Sunday
                    With rsHoliday
                        .AddNew()
                        .Fields("UserCounter").Value = CLng(txtEmployeeID.Text)
                        .Fields("StartDate").Value = Format(dateHoliday, m_strDateFormat)
                        .Fields("WhereToReach").Value = txtWhere.Text
                        If chkOKToCall.Checked Then
                            .Fields("OkToCall").Value = True
                        Else
                            .Fields("OkToCall").Value = False
                        End If
                        .Fields("CallNumber").Value = txtPhone.Text
                        .Update()
                        ' The new row's LineID is read from the last row after Update, and it is
                        ' added to List1_1 at the same index as its date in List1.
                        .MoveLast()
                        List1.Items.Add(Format(dateHoliday, m_strDateFormat))
                        List1_1.Items.Add(CLng(.Fields("LineID").Value))

                    End With
                End If
            End If
        Next

        ' Reading the list again leaves no holiday current, so picking a day next saves nothing
        ' over the last one added.
        If SelectHolidays() Then LoadList1()

        Label4.Enabled = False
        txtHolidayTo.Enabled = False
        cmdCalculate.Enabled = False 'in case that this field is already enabled
        boolNewRecord = False
    End Sub
    Private Sub txtYear_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYear.TextChanged

        If SelectHolidays() Then  'version 2.3a TEST
            LoadList1()
        End If

    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        boolNewRecord = True  'version 1.3
        Label4.Enabled = True
        cmdCalculate.Enabled = True 'in case that this field is already enabled
        txtHolidayFrom.Focus()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim Msg, Style, Title, Response ' Define variables.
        Style = vbYesNo + vbQuestion + vbDefaultButton2 ' Define buttons.
        Title = "Delete Record"
        Msg = "Do you really want to delete this Holiday ?"
        Response = MsgBox(Msg, Style, Title)
        If Response = vbYes Then ' User chose Yes
            ' This deletes the holiday last picked in List1, which is the current row of
            ' rsHoliday.
            rsHoliday.Delete()


            List1.Items.Clear()
            List1_1.Items.Clear()

            If SelectHolidays() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If

    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' txtEmployeeID supplies UserCounter for rows added in cmdCalculate_Click.
        lstEmployee.SelectedIndex = ListBox1.SelectedIndex
        txtEmployeeID.Text = lstEmployee.SelectedItem

        ' LoadList1 replaces this caption with one that includes the holiday count.
        Frame1.Text = ListBox1.SelectedItem

        List1.Items.Clear()
        List1_1.Items.Clear()
        If SelectHolidays() Then
            LoadList1()
        End If

    End Sub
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

                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no language row matches m_FileExt, so the captions keep their designer
        ' text.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub


    Private Sub dateHolidayFrom_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateHolidayFrom.CloseUp
        txtHolidayFrom.Text = Format(dateHolidayFrom.Value, m_strDateFormat)
        txtHolidayFrom.Visible = True
        dateHolidayFrom.Visible = False
        ' The To date can only be set while adding, because an edit covers a single date.
        If boolNewRecord Then  'version 1.3
            txtHolidayTo.Enabled = True
            txtHolidayTo.Focus()
        End If
    End Sub

    Private Sub txtHolidayFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHolidayFrom.Click
        txtHolidayFrom.Visible = False
        dateHolidayFrom.Visible = True
    End Sub

    Private Sub txtHolidayTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHolidayTo.Click
        txtHolidayTo.Visible = False
        dateHolidayTo.Visible = True
    End Sub

    Private Sub dateHolidayTo_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateHolidayTo.CloseUp
        txtHolidayTo.Text = Format(dateHolidayTo.Value, m_strDateFormat)
        txtHolidayTo.Visible = True
        dateHolidayTo.Visible = False
    End Sub


    Private Sub dateHolidayFrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateHolidayFrom.ValueChanged

    End Sub

    Private Sub dateHolidayTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateHolidayTo.ValueChanged

    End Sub
End Class
