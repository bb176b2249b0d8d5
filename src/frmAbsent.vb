Public Class frmAbsent
    ''' <summary>
    ''' Set True by the Load handler only when all four recordsets open. While True, SaveAbsent and
    ''' the List1 selection handler do nothing, so filling the lists at start-up neither saves nor
    ''' loads a row.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim strSql As String
    ''' <summary>
    ''' Set by cmdNew. While True, the next SaveAbsent skips writing once and clears it, and
    ''' cmdCalculate may add rows. cmdCalculate clears it after adding rows.
    ''' </summary>
    Dim boolNewRecord As Boolean
    ''' <summary>
    ''' True only while cmdCalculate adds rows. It stops the List2 selection changes made in that
    ''' loop from saving or reopening rsAbsent.
    ''' </summary>
    Dim boolUpdate As Boolean
    Dim rsLanguage As ADODB.Recordset
    Dim rsDepartment As ADODB.Recordset
    ''' <summary>
    ''' Holds either all of one employee's absences for the year in txtYear (SelectAbsence) or just
    ''' one row (SelectAbsenceRecord). SaveAbsent and the Delete button act on its current row.
    ''' </summary>
    Dim rsAbsent As ADODB.Recordset
    Dim rsEmployee As ADODB.Recordset


    ''' <summary>
    ''' Bolds the StartDate of each row in rsAbsent as it stands. It is only called after
    ''' SelectAbsence succeeded, and that required MoveFirst to find a row.
    ''' </summary>
    Private Sub LoadCalendar()
        With rsAbsent
            .MoveFirst()
            While Not .EOF

                Month1.AddBoldedDate(.Fields("StartDate").Value)

                ' Cycle to the next record
                .MoveNext()
            End While

        End With

        ' Bolded dates added with AddBoldedDate are not shown until this call repaints the
        ' calendar.
        Month1.UpdateBoldedDates()
    End Sub

    ''' <summary>
    ''' Activated fires each time the form gets focus. The boolFirst check makes this setup run
    ''' once, and On Error Resume Next lets any failing step be skipped.
    ''' </summary>
    Private Sub frmAbsent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If boolFirst = False Then
            Exit Sub
        End If
        LoadDepartment()
        ReadText()

        If SelectEmployees() = True Then
            LoadList1()
            ' Cleared before index 0 is set so that List1_SelectedIndexChanged is not blocked.
            ' After LoadList1 the index is -1, so setting 0 raises the event and loads the first
            ' employee's absences.
            boolFirst = False
            List1.SelectedIndex = 0
        End If

        Month1.FirstDayOfWeek = Day.Monday
        Month1.ShowToday = False

        ' Cleared here as well, so saving and selection work even when SelectEmployees found no
        ' employees.
        boolFirst = False
        boolUpdate = False
    End Sub
    ''' <summary>
    ''' Fills two lists in step: cboDepartment gets each DepartmentText and lstDepartment gets the
    ''' DepartmentNumber at the same index. cboDepartment_SelectedIndexChanged depends on that
    ''' pairing.
    ''' </summary>
    Private Sub LoadDepartment()
        Try

            If (rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed) Then

                rsDepartment.Close()

            End If

            strSql = "SELECT * FROM Department ORDER BY DepartmentText"
            rsDepartment.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsDepartment.MoveFirst()

            cboDepartment.Items.Clear()
            lstDepartment.Items.Clear()

            With rsDepartment
                .MoveFirst()

                Do While .EOF <> True
                    cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                    lstDepartment.Items.Add(.Fields("DepartmentNumber").Value)
                    .MoveNext()

                Loop

            End With
        Catch eR As Exception
            ' MoveFirst raises an error on an empty table. The message is only shown when
            ' NoRecords does not report the recordset as empty.
            If Not NoRecords(rsDepartment) Then MsgBox(eR.Message, MsgBoxStyle.Information, "")
            Err.Clear()

        End Try

    End Sub

    ''' <summary>
    ''' Pending edits are saved before the recordsets close. The Nothing checks cover a Load that
    ''' failed before creating every recordset.
    ''' </summary>
    Private Sub frmAbsent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveAbsent()
        If Not rsDepartment Is Nothing AndAlso rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartment.Close()
        If Not rsEmployee Is Nothing AndAlso rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
        If Not rsAbsent Is Nothing AndAlso rsAbsent.State <> ADODB.ObjectStateEnum.adStateClosed Then rsAbsent.Close()
        If Not rsLanguage Is Nothing AndAlso rsLanguage.State <> ADODB.ObjectStateEnum.adStateClosed Then rsLanguage.Close()
    End Sub
    ''' <summary>
    ''' Writes the form fields into rsAbsent's current row. It does nothing during start-up, and
    ''' nothing once right after cmdNew, so a blank form is not written over the row still current.
    ''' It also does nothing when txtDate does not parse as a date.
    ''' </summary>
    Private Sub SaveAbsent()
        If boolFirst = True Then
            Exit Sub
        End If

        If boolNewRecord = True Then
            boolNewRecord = False
            Exit Sub
        End If

        If Not (IsDate(txtDate.Text)) Then
            Exit Sub
        End If

        ' Errors from individual field assignments are passed over. Only the Update result is
        ' checked below.
        On Error Resume Next
        With rsAbsent
            .Fields("StartDate").Value = CDate((txtDate.Text))
            .Fields("AbsenceWhy").Value = (txtReason.Text)
            .Fields("UserDepartment").Value = (cboDepartment.Text)
            .Fields("UserDepartmentID").Value = (txtDepartmentID.Text)

            If chkWDocu.Checked = True Then
                .Fields("AbsenceWDoc").Value = True
            Else
                .Fields("AbsenceWDoc").Value = False
            End If

            If chkWODocu.Checked = True Then
                .Fields("AbsenceWODoc").Value = True
            Else
                .Fields("AbsenceWODoc").Value = False
            End If

            If chkAbsenceChild.Checked = True Then
                .Fields("AbsenceChild").Value = True
            Else
                .Fields("AbsenceChild").Value = False
            End If

            ' Clearing first makes Err.Number reflect only Update. On failure, CancelUpdate
            ' discards the pending field changes and leaves the row as stored.
            Err.Clear()
            .Update()
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Information, "")
                .CancelUpdate()
                Err.Clear()
            End If
        End With


    End Sub
    ''' <summary>
    ''' Copies rsAbsent's current row into the form, the reverse of SaveAbsent. Appending "" turns a
    ''' Null field into an empty string.
    ''' </summary>
    Private Sub ShowAbsent()
        With rsAbsent
            txtDate.Text = Format(.Fields("StartDate").Value, m_strDateFormat)
            txtReason.Text = .Fields("AbsenceWhy").Value & ""
            cboDepartment.Text = .Fields("UserDepartment").Value & ""
            txtDepartmentID.Text = .Fields("UserDepartmentID").Value & ""

            If .Fields("AbsenceWDoc").Value Then
                chkWDocu.Checked = True
            Else
                chkWDocu.Checked = False
            End If

            If .Fields("AbsenceWODoc").Value Then
                chkWODocu.Checked = True
            Else
                chkWODocu.Checked = False
            End If

            If .Fields("AbsenceChild").Value Then
                chkAbsenceChild.Checked = True
            Else
                chkAbsenceChild.Checked = False
            End If

        End With


    End Sub
    ''' <summary>
    ''' Blanks the edit fields. The number 0 assigned to txtDepartmentID is converted to the text
    ''' "0".
    ''' </summary>
    Private Sub ClearFields()
        txtDate.Text = ""
        txtAbsentTo.Text = ""
        txtReason.Text = ""
        cboDepartment.Text = ""
        txtDepartmentID.Text = 0
        chkWDocu.Checked = False
        chkWODocu.Checked = False
        chkAbsenceChild.Checked = False

    End Sub
    ''' <summary>
    ''' Fills List1 with names and List1_1 with UserCounter values at matching indexes. It reads
    ''' from the current row onward, relying on SelectEmployees having left rsEmployee on its first
    ''' row.
    ''' </summary>
    Private Sub LoadList1()
        List1.Items.Clear()
        List1_1.Items.Clear()

        With rsEmployee

            Do Until .EOF
                List1.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                List1_1.Items.Add(CLng(.Fields("UserCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Fills List2 with dates and List2_1 with LineCounter values at matching indexes. Moving to
    ''' the last row and back before reading RecordCount lets the count cover every row.
    ''' </summary>
    Private Sub LoadList2()
        List2.Items.Clear()
        List2_1.Items.Clear()

        With rsAbsent
            .MoveLast()
            .MoveFirst()

            ' Appends to the caption the list handler just set to the employee name. With 3 rows,
            ' the caption becomes the name, then text1, then 3, then text2.
            Frame1.Text = Frame1.Text & rsLanguage.Fields("text1").Value & " " & .RecordCount & " " & rsLanguage.Fields("text2").Value

            Do Until .EOF

                List2.Items.Add(Format((.Fields("StartDate").Value), m_strDateFormat))
                List2_1.Items.Add(CLng(.Fields("LineCounter").Value))
                .MoveNext()
            Loop
        End With
    End Sub
    ''' <summary>
    ''' Reopens rsAbsent on only the row whose LineCounter matches the selected List2_1 item, so
    ''' later saves and deletes hit that row. For 42 the filter reads CLng(LineCounter) ="42". It
    ''' returns False on any error, including when no row matches.
    ''' </summary>
    Private Function SelectAbsenceRecord() As Boolean
        Try

            If (rsAbsent.State <> ADODB.ObjectStateEnum.adStateClosed) Then
                rsAbsent.Close()
            End If

            strSql = "SELECT * FROM Absent WHERE CLng(LineCounter) ="
            strSql = strSql & """" & CLng(List2_1.SelectedItem) & """"
            rsAbsent.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsAbsent.MoveFirst()

            SelectAbsenceRecord = True
        Catch
            Err.Clear()
            SelectAbsenceRecord = False
        End Try

    End Function

    ''' <summary>
    ''' Reopens rsAbsent on the selected employee's absences in the year typed in txtYear, ordered
    ''' by date. It returns False when txtYear is not numeric or when no row matches, because
    ''' MoveFirst fails on an empty recordset.
    ''' </summary>
    Private Function SelectAbsence() As Boolean
        Try

            If (rsAbsent.State <> ADODB.ObjectStateEnum.adStateClosed) Then
                rsAbsent.Close()
            End If

            strSql = "SELECT * FROM Absent WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            strSql = strSql & " AND Year(StartDate) ="
            strSql = strSql & """" & CInt(txtYear.Text) & """"

            strSql = strSql & " ORDER By StartDate"
            rsAbsent.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsAbsent.MoveFirst()

            SelectAbsence = True
        Catch
            Err.Clear()
            SelectAbsence = False
        End Try

    End Function
    ''' <summary>
    ''' Loads employees whose LeftCompany is False, sorted by first name then surname, for
    ''' LoadList1. It returns False on an error or when no employee matches.
    ''' </summary>
    Private Function SelectEmployees() As Boolean
        Try

            If (rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed) Then
                rsEmployee.Close()
            End If

            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()

            SelectEmployees = True
        Catch
            Err.Clear()
            SelectEmployees = False
        End Try

    End Function
    ''' <summary>
    ''' Reopens rsEmployee on just the selected employee, so afterwards it holds one row.
    ''' cmdCalculate reads the department from it.
    ''' </summary>
    Private Function SelectEmployee() As Boolean
        Try

            If (rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed) Then
                rsEmployee.Close()
            End If

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsEmployee.MoveFirst()

            SelectEmployee = True
        Catch
            Err.Clear()
            SelectEmployee = False
        End Try

    End Function
    ''' <summary>
    ''' Opens the three employee tables on m_ConEmployee and this form's text table on
    ''' m_ConLanguage. If any open fails, the form closes and boolFirst stays False.
    ''' </summary>
    Private Sub frmAbsent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsAbsent = New ADODB.Recordset
            rsAbsent.Open("Absent", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsEmployee = New ADODB.Recordset
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsDepartment = New ADODB.Recordset
            rsDepartment.Open("Department", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmAbsent", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            boolFirst = True
        Catch eR As Exception
            MsgBox(eR.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Sets the captions from the first rsLanguage row whose Language equals m_FileExt, then
    ''' returns. A missing field leaves that caption as it was. Only when no row matches does
    ''' control reach MakeNewRecordset.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()

            While .EOF = False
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
                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value

                    Exit Sub
                End If
                .MoveNext()
            End While
        End With

        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub
    ''' <summary>
    ''' Saves the shown absence before switching employee, then clears the form, lists and bolded
    ''' dates. The absences of the newly selected employee are loaded only if SelectAbsence finds
    ''' any.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        If boolFirst = True Then
            Exit Sub
        End If

        SaveAbsent()
        ClearFields()

        List2.Items.Clear()
        List2_1.Items.Clear()

        Month1.RemoveAllBoldedDates()
        ' Keeps List1_1 on the same index, so SelectAbsence reads the matching UserCounter.
        List1_1.SelectedIndex = List1.SelectedIndex
        Frame1.Text = List1.SelectedItem

        If SelectAbsence() = True Then

            LoadList2()
            ' Setting index 0 raises List2_SelectedIndexChanged, which reopens rsAbsent on that
            ' first row and shows it.
            List2.SelectedIndex = 0
            LoadCalendar()

        End If
    End Sub

    ''' <summary>
    ''' Saves the current row and then blanks the form. boolNewRecord makes the next SaveAbsent skip
    ''' writing, and lets dateAbsent_ValueChanged and cmdCalculate work in new-record mode.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveAbsent()
        ClearFields()

        boolNewRecord = True

        Label8.Visible = True

        txtDate.Focus()

    End Sub
    ''' <summary>
    ''' Deletes rsAbsent's current row, then rebuilds List2 for the same employee and year. The No
    ''' button is the default.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim intAnswer As Integer
        intAnswer = MsgBox("Do you really want to delete this Absent Record ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record")

        If intAnswer = vbYes Then

            rsAbsent.Delete()

            List2.Items.Clear()
            List2_1.Items.Clear()
            Frame1.Text = List1.SelectedItem

            If SelectAbsence() = True Then

                LoadList2()
                List2.SelectedIndex = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Tells the help form which form asked for help.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmAbsent"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Uses the paired index to put the department number that matches the chosen name into
    ''' txtDepartmentID.
    ''' </summary>
    Private Sub cboDepartment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
        txtDepartmentID.Text = lstDepartment.SelectedItem
    End Sub

    ''' <summary>
    ''' The save runs before SelectAbsenceRecord so the edits go to the row selected before, while
    ''' it is still current. The new row is then opened and shown.
    ''' </summary>
    Private Sub List2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List2.SelectedIndexChanged

        If boolUpdate = True Then
            Exit Sub
        End If

        SaveAbsent()
        ClearFields()

        List2_1.SelectedIndex = List2.SelectedIndex
        If SelectAbsenceRecord() = True Then
            ShowAbsent()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the date text swaps it for the date picker.
    ''' </summary>
    Private Sub txtDate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDate.MouseDown
        txtDate.Visible = False
        dateAbsent.Visible = True
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        frmAbsentStatistic.Show()
    End Sub

    ''' <summary>
    ''' Only in new-record mode, adds one Absent row for each weekday from txtDate to txtAbsentTo,
    ''' inclusive. It does nothing unless both fields parse as dates.
    ''' </summary>
    Private Sub cmdCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalculate.Click

        If Not (IsDate(txtDate.Text)) Or Not (IsDate(txtAbsentTo.Text)) Then
            Exit Sub
        End If

        If boolNewRecord = True Then
            ' Opens the whole Absent table when rsAbsent is closed, so AddNew has an open
            ' recordset.
            If rsAbsent.State = ADODB.ObjectStateEnum.adStateClosed Then
                strSql = "SELECT * FROM Absent"
                rsAbsent.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If

            Dim intDiff As Integer
            intDiff = DateDiff("d", CDate(txtDate.Text), CDate(txtAbsentTo.Text))
            ' An end date before the start gives a negative count. Focus then goes back to the
            ' start date and nothing is added.
            If intDiff < 0 Then
                txtDate.Focus()
                Exit Sub
            End If

            Dim AbsentDate As Date
            Dim intCounter As Integer

            boolUpdate = True

            For intCounter = 0 To intDiff
                ' Offsets 0 to intDiff step one day at a time. With Monday as day 1, Saturday is 6
                ' and Sunday is 7, and those days are skipped. Example: Friday to the next Tuesday
                ' gives intDiff 4, and rows are added for Friday, Monday and Tuesday only.
                AbsentDate = DateAdd(DateInterval.Weekday, intCounter, CDate(txtDate.Text))
                If Not (Weekday(AbsentDate, FirstDayOfWeek.Monday) = 6) Then
                    If Not (Weekday(AbsentDate, FirstDayOfWeek.Monday) = 7) Then

                        With rsAbsent
                            .AddNew()

                            .Fields("UserCounter").Value = CLng(List1_1.SelectedItem)
                            .Fields("UserName").Value = (Trim(List1.SelectedItem))
                            .Fields("StartDate").Value = AbsentDate

                            ' The department is copied from the employee's own record into the new
                            ' row and the form.
                            If SelectEmployee() = True Then
                                .Fields("UserDepartmentID").Value = CLng(rsEmployee.Fields("Department").Value)
                                .Fields("UserDepartment").Value = rsEmployee.Fields("DepartmentName").Value
                                cboDepartment.Text = rsEmployee.Fields("DepartmentName").Value & ""
                                txtDepartmentID.Text = CLng(rsEmployee.Fields("Department").Value)
                            End If

                            ' Only the first checked flag, in the order WDoc, WODoc, Child, is
                            ' set. The others keep whatever value the new row starts with.
                            If chkWDocu.Checked = True Then
                                .Fields("AbsenceWDoc").Value = True
                            ElseIf chkWODocu.Checked = True Then
                                .Fields("AbsenceWODoc").Value = True
                            ElseIf chkAbsenceChild.Checked = True Then
                                .Fields("AbsenceChild").Value = True
                            End If

                            If Len(txtReason.Text) <> 0 Then
                                .Fields("AbsenceWhy").Value = Trim(txtReason.Text)
                            End If

                            .Update()

                            ' LineCounter is read from the last row after Update, which is taken
                            ' as the row just added. It is stored in List2_1 at the same index as
                            ' the date in List2.
                            .MoveLast()
                            List2.Items.Add(AbsentDate)
                            List2_1.Items.Add(CLng(.Fields("LineCounter").Value))
                            List2.SelectedIndex = List2.Items.Count - 1
                        End With
                    End If
                End If
            Next
            ' The last day added is the current row, so the date shown must be its date for
            ' SaveAbsent.
            txtDate.Text = List2.SelectedItem

            ' Locks the range controls and leaves new-record mode, so later edits are saved to the
            ' last row added.
            Label8.Enabled = False
            txtAbsentTo.Enabled = False
            cmdCalculate.Enabled = False
            boolNewRecord = False
            boolUpdate = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the picked date into the text and hides the picker. In new-record mode it also opens
    ''' the end-date picker and enables Calculate.
    ''' </summary>
    Private Sub dateAbsent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateAbsent.ValueChanged
        txtDate.Text = dateAbsent.Value
        dateAbsent.Visible = False
        txtDate.Visible = True

        If boolNewRecord = True Then
            dateAbsentTo.Visible = True
            txtAbsentTo.Visible = False
            dateAbsentTo.Focus()
            Label8.Enabled = True
            cmdCalculate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen end date into txtAbsentTo when the picker closes, and shows the text
    ''' again.
    ''' </summary>
    Private Sub dateAbsentTo_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dateAbsentTo.CloseUp
        txtAbsentTo.Text = dateAbsentTo.Value
        dateAbsentTo.Visible = False
        txtAbsentTo.Visible = True
    End Sub

End Class
