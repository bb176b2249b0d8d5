' Event handlers for the employee form: they delete the stored signature or the whole employee
' row, add a blank employee, open the detail editing forms, and fill the detail grids for the
' selected employee. Two lists work as a pair. List1 holds the names and List1_1 holds the
' UserCounter values, and an entry added to one is added to the other at the same index. The
' editing forms take the employee from the current selection in those lists. The grid loaders take
' it from the current row of rsEmployee, so both have to point at the same employee. Each loader
' closes and reopens its own recordset with SQL built in the shared strSql field.
Option Strict Off
Option Explicit On

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation first. The Null signature is saved on the current rsEmployee row, and
    ''' the picture box is cleared only after that save succeeds.
    ''' </summary>
    Private Sub cmdDeleteSign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteSign.Click
        ' Any runtime error is skipped and execution carries on with the next statement, so a
        ' failing Update is checked through Err before the picture box is cleared.
        On Error Resume Next

        Dim msgStyle As Object
        Dim mResponse As Object
        Dim strCaption As Object
        Const mstrcMessageBox As String = "Do you really want to delete this Employee Signature ?"
        Const mstrcMessageBoxCaption As String = "DELETE Picture"
        ' These MsgBoxStyle values are separate flags, so adding them combines them.
        ' DefaultButton2 makes No the default button, so pressing Enter does not delete anything.
        msgStyle = MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Information
        strCaption = mstrcMessageBoxCaption
        mResponse = MsgBox(mstrcMessageBox, msgStyle, strCaption)

        ' mResponse is an Object and Option Strict is Off, so this comparison is late-bound. Any
        ' answer other than Yes leaves the row and the picture untouched.
        If mResponse = MsgBoxResult.Yes Then

            ' Err is cleared so that an error left over from earlier in the handler is not
            ' mistaken for a failed Update.
            Err.Clear()
            With rsEmployee
                ' The signature is set to Null, and Update writes that change to the current
                ' employee row.
                .Fields("SignaturePic").Value = DBNull.Value
                .Update()
                If Err.Number <> 0 Then
                    MsgBox(Err.Description, MsgBoxStyle.Exclamation, strCaption)
                    ' CancelUpdate drops the pending Null, so the row keeps its old signature. The
                    ' sub then exits before the picture box is cleared, so the screen still shows
                    ' the stored value.
                    .CancelUpdate()
                    Exit Sub
                End If
            End With

            picSignature.Image = Nothing
        End If

    End Sub

    ''' <summary>
    ''' UpdateEmployee is called before ClearFields, so it still sees the current employee's field
    ''' values before they are emptied. There is no error handling here, so a failing AddNew or
    ''' Update raises out of the handler.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        UpdateEmployee()
        ClearFields()
        rsEmployee.AddNew()
        ' The new empty row is saved at once, so its UserCounter can be read back from the saved
        ' row on the next lines.
        rsEmployee.Update()
        ' The blank name and the counter are added at the same index in both lists, which keeps
        ' them paired. The last index is then selected, which is the new entry.
        List1.Items.Add(" ")
        List1_1.Items.Add(CLng(rsEmployee.Fields("UserCounter").Value))
        List1.SelectedIndex = List1.Items.Count - 1
    End Sub

    ''' <summary>
    ''' The lists are reloaded only after the delete succeeds. On failure the message is shown, and
    ''' the list and selection stay as they were.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        ' Errors are skipped here too, so a failed Delete is checked through Err before the list reload.
        On Error Resume Next

        Dim msgStyle As Object
        Dim mResponse As Object
        Dim strCaption As Object
        Const mstrcMessageBox As String = "Do you really want to delete this Employee ?"
        Const mstrcMessageBoxCaption As String = "Delete Record"
        msgStyle = MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Information
        strCaption = mstrcMessageBoxCaption
        mResponse = MsgBox(mstrcMessageBox, msgStyle, strCaption)

        If mResponse = MsgBoxResult.Yes Then

            Err.Clear()
            rsEmployee.Delete()
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Exclamation, strCaption)
                Exit Sub
            End If
            ' SelectAllEmployee runs before LoadList1 and only after a successful Delete.
            SelectAllEmployee()
            LoadList1()

        End If
    End Sub

    ''' <summary>
    ''' The id and name are read from the two lists separately, so they describe the same employee
    ''' only when both lists have the same selected index. With nothing selected, CLng(Nothing)
    ''' gives 0, so the id passed is "0".
    ''' </summary>
    Private Sub cmdDokuments_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDokuments.Click
        With frmEmployeeDocuments
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Shows the Benefits rows of the employee at the current rsEmployee position, sorted by
    ''' Benefit.
    ''' </summary>
    Private Sub cmdLoadBenefits_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadBenefits.Click
        Dim i As Integer

        GridBenefits.Rows.Clear()

        Try
            ' The recordset may still be open from an earlier click, and it must be closed before
            ' it can be opened again with new SQL.
            If rsBenefit.State <> ADODB.ObjectStateEnum.adStateClosed Then rsBenefit.Close()

            strSql = "SELECT * FROM Benefits WHERE CLng(UserCounter) ="
            ' The counter is placed between double quotes. For UserCounter 42 the statement reads:
            ' SELECT * FROM Benefits WHERE CLng(UserCounter) ="42" ORDER By Benefit.
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            strSql = strSql & " ORDER By Benefit"
            rsBenefit.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsBenefit
                ' When the query returns no rows, MoveLast raises an error, so an empty result
                ' goes straight to the Catch with the grid already empty.
                .MoveLast()
                .MoveFirst()
                i = 0
                Do Until .EOF
                    ' Rows.Add returns the index of the row it just added, and the cells below are
                    ' filled through that index. The value i had before the call is not used.
                    i = GridBenefits.Rows.Add()
                    ' CStr, CInt and CLng raise an exception on a Null field. If that happens for
                    ' any row, the whole load ends in the Catch, which empties the grid, so no
                    ' half-filled grid is left.
                    GridBenefits.Rows(i).Cells(0).Value = CStr(.Fields("Benefit").Value) & ""
                    GridBenefits.Rows(i).Cells(1).Value = CStr(.Fields("StartDate").Value) & ""
                    GridBenefits.Rows(i).Cells(2).Value = CStr(.Fields("EndDate").Value) & ""
                    ' Appending an empty string turns the converted number into text before it
                    ' goes into the cell.
                    GridBenefits.Rows(i).Cells(3).Value = CInt(.Fields("Number").Value) & ""
                    GridBenefits.Rows(i).Cells(4).Value = CLng(.Fields("AnualValue").Value) & ""
                    GridBenefits.Rows(i).Cells(5).Value = CStr(.Fields("ValueCurrency").Value) & ""
                    GridBenefits.Rows(i).Cells(6).Value = CStr(.Fields("Notes").Value) & ""
                    .MoveNext()
                Loop
            End With
            GridBenefits.Refresh()
        Catch ex As Exception
            GridBenefits.Rows.Clear()
            ' The error message is suppressed when NoRecords returns True. In that case a failed
            ' load just leaves an empty grid.
            If Not NoRecords(rsBenefit) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Grievance rows for the current employee ordered by GrievanceDate, using the same
    ''' close, query, walk and catch pattern as the benefits loader.
    ''' </summary>
    Private Sub cmdLoadGrievance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadGrievance.Click
        Dim i As Integer

        GridGrievance.Rows.Clear()

        Try
            If rsGrievance.State <> ADODB.ObjectStateEnum.adStateClosed Then rsGrievance.Close()

            strSql = "SELECT * FROM Grievance WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            strSql = strSql & " ORDER By GrievanceDate"
            rsGrievance.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsGrievance
                .MoveLast()
                .MoveFirst()
                i = 0
                Do Until .EOF
                    i = GridGrievance.Rows.Add()

                    ' Date cells are filled only when IsDate accepts the field, and they use the
                    ' form's m_strDateFormat. A Null or non-date value leaves the cell empty
                    ' instead of failing the load.
                    If IsDate(.Fields("GrievanceDate").Value) Then GridGrievance.Rows(i).Cells(0).Value = Format(.Fields("GrievanceDate").Value, m_strDateFormat)
                    GridGrievance.Rows(i).Cells(1).Value = CStr(.Fields("Details").Value) & ""
                    If IsDate(.Fields("ToBeActionedDate").Value) Then GridGrievance.Rows(i).Cells(2).Value = Format(.Fields("ToBeActionedDate").Value, m_strDateFormat)
                    If IsDate(.Fields("ActionDate").Value) Then GridGrievance.Rows(i).Cells(3).Value = Format(.Fields("ActionDate").Value, m_strDateFormat)
                    GridGrievance.Rows(i).Cells(4).Value = CStr(.Fields("ActionDescription").Value) & ""
                    GridGrievance.Rows(i).Cells(5).Value = CStr(.Fields("FollowUpNote").Value) & ""
                    ' These CBool values go into the two check columns. A Null here, or in the
                    ' CInt and CLng fields, ends the load in the Catch.
                    GridGrievance.Rows(i).Cells(6).Value = CBool(.Fields("GrievanceClosed").Value)
                    GridGrievance.Rows(i).Cells(7).Value = CBool(.Fields("CheckReminder").Value)
                    GridGrievance.Rows(i).Cells(8).Value = CInt(.Fields("CheckNumberBefore").Value)
                    GridGrievance.Rows(i).Cells(9).Value = CStr(.Fields("CheckPeriodBefore").Value) & ""
                    If IsDate(.Fields("ToBeActionedTime").Value) Then GridGrievance.Rows(i).Cells(10).Value = Format(.Fields("ToBeActionedTime").Value, m_strDateFormat)
                    GridGrievance.Rows(i).Cells(11).Value = CLng(.Fields("PersonInCharge").Value)
                    GridGrievance.Rows(i).Cells(12).Value = CStr(.Fields("PersonName").Value) & ""
                    GridGrievance.Rows(i).Cells(13).Value = CStr(.Fields("PersonInChargeMail").Value) & ""
                    GridGrievance.Rows(i).Cells(14).Value = CBool(.Fields("NotificationSend").Value)
                    .MoveNext()
                Loop
            End With
            GridGrievance.Refresh()
        Catch ex As Exception
            ' Catching the exception also fills VB's Err object, and this clears it so no stale
            ' error number is left behind.
            Err.Clear()
            GridGrievance.Rows.Clear()
            If Not NoRecords(rsGrievance) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected id and name to frmGrievance, in the same way as the documents button.
    ''' </summary>
    Private Sub cmdEditGrievance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditGrievance.Click
        With frmGrievance
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only when it is attached to an event with
    ''' AddHandler.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens frmBenefit for the employee selected in the two lists.
    ''' </summary>
    Private Sub cmdUpdateBenefits_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdateBenefits.Click
        With frmBenefit
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub

    Private Sub cmdEditJobHistory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditJobHistory.Click
        With frmJobHistory
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Unlike the other editing forms, this one also gets the employee's EMail, read from the
    ''' current rsEmployee row rather than from the lists. Concatenating an empty string turns a
    ''' Null address into an empty string.
    ''' </summary>
    Private Sub cmdEditTraining_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditTraining.Click
        With frmTraining
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .txtUserEmail.Text = rsEmployee.Fields("EMail").Value & ""
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' The form name is passed in Label1, which tells frmHelp which screen it is being shown for.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmEmployee"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Loads the JobHistory rows ordered by PeriodFrom. Both period dates are formatted without an
    ''' IsDate check, unlike the grievance dates.
    ''' </summary>
    Private Sub cmdShowJobHistory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowJobHistory.Click
        Dim i As Integer

        GridJobbHistory.Rows.Clear()

        Try
            If rsJobHistory.State <> ADODB.ObjectStateEnum.adStateClosed Then rsJobHistory.Close()

            strSql = "SELECT * FROM JobHistory WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            strSql = strSql & " ORDER By PeriodFrom"
            rsJobHistory.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsJobHistory
                .MoveLast()
                .MoveFirst()
                i = 0
                Do Until .EOF

                    i += 1

                    ' The row index comes from Rows.Add, which replaces the value the line above
                    ' gave to i.
                    i = GridJobbHistory.Rows.Add()
                    GridJobbHistory.Rows(i).Cells(0).Value = Format(.Fields("PeriodFrom").Value, m_strDateFormat)
                    GridJobbHistory.Rows(i).Cells(1).Value = Format(.Fields("PeriodTo").Value, m_strDateFormat)
                    ' Text columns use plain concatenation with an empty string and no CStr, so a
                    ' Null value shows as an empty cell instead of raising an error.
                    GridJobbHistory.Rows(i).Cells(2).Value = .Fields("Company").Value & ""
                    GridJobbHistory.Rows(i).Cells(3).Value = .Fields("Position").Value & ""
                    GridJobbHistory.Rows(i).Cells(4).Value = CLng(.Fields("Pay").Value)
                    GridJobbHistory.Rows(i).Cells(5).Value = .Fields("Period").Value & ""
                    GridJobbHistory.Rows(i).Cells(6).Value = .Fields("ReferanseName").Value & ""
                    GridJobbHistory.Rows(i).Cells(7).Value = CInt(.Fields("JoblEvaluationKey").Value)
                    GridJobbHistory.Rows(i).Cells(8).Value = .Fields("Notes").Value & ""
                    .MoveNext()
                Loop
            End With
            GridJobbHistory.Refresh()
        Catch ex As Exception
            GridJobbHistory.Rows.Clear()
            If Not NoRecords(rsJobHistory) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the training grid from Courses, ordered by CourseDate. The numeric, yes/no and
    ''' optional recertification-date columns follow the same conversion rules as the other loaders.
    ''' </summary>
    Private Sub cmdShowTraining_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowTraining.Click
        Dim i As Integer

        GridTraining.Rows.Clear()

        Try
            If rsCourses.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCourses.Close()

            strSql = "SELECT * FROM Courses WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            strSql = strSql & " ORDER By CourseDate"
            rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsCourses
                .MoveLast()
                .MoveFirst()
                i = 0
                Do Until .EOF

                    i += 1

                    i = GridTraining.Rows.Add()
                    GridTraining.Rows(i).Cells(0).Value = Format(.Fields("CourseDate").Value, m_strDateFormat)
                    GridTraining.Rows(i).Cells(1).Value = .Fields("CourseText").Value & ""
                    GridTraining.Rows(i).Cells(2).Value = .Fields("CourseDuration").Value & ""
                    GridTraining.Rows(i).Cells(3).Value = .Fields("CourseDurationDim").Value & ""
                    GridTraining.Rows(i).Cells(4).Value = CInt(.Fields("CourseCost").Value)
                    GridTraining.Rows(i).Cells(5).Value = .Fields("CourseCostDim").Value & ""
                    GridTraining.Rows(i).Cells(6).Value = CInt(.Fields("CourseExpense").Value)
                    GridTraining.Rows(i).Cells(7).Value = .Fields("CourseExpenseDim").Value & ""
                    GridTraining.Rows(i).Cells(8).Value = CBool(.Fields("Internal").Value)
                    GridTraining.Rows(i).Cells(9).Value = CBool(.Fields("External").Value)
                    GridTraining.Rows(i).Cells(10).Value = .Fields("CourseInstructor").Value & ""
                    GridTraining.Rows(i).Cells(11).Value = .Fields("CourseGrade").Value & ""
                    GridTraining.Rows(i).Cells(12).Value = CBool(.Fields("CourseRecertification").Value)
                    ' The next recertification date is optional. It is written only when IsDate
                    ' accepts it, so a missing date leaves cell 13 blank.
                    If IsDate(.Fields("CourseRecertificationNext").Value) Then GridTraining.Rows(i).Cells(13).Value = Format(.Fields("CourseRecertificationNext").Value, m_strDateFormat)
                    GridTraining.Rows(i).Cells(14).Value = CBool(.Fields("NotificationSend").Value)
                    GridTraining.Rows(i).Cells(15).Value = CInt(.Fields("CourseEvaluationKey").Value)
                    GridTraining.Rows(i).Cells(16).Value = .Fields("CourseNotes").Value & ""
                    .MoveNext()
                Loop
            End With
            GridTraining.Refresh()
        Catch ex As Exception
            GridTraining.Rows.Clear()
            If Not NoRecords(rsCourses) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Education rows ordered by SchoolDateFrom into six columns. Both school dates are
    ''' formatted without an IsDate check.
    ''' </summary>
    Private Sub cmdShowEducation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowEducation.Click
        Dim i As Integer

        GridEducation.Rows.Clear()

        Try
            If rsEducation.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEducation.Close()

            strSql = "SELECT * FROM Education WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            strSql = strSql & " ORDER By SchoolDateFrom"
            rsEducation.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsEducation
                .MoveLast()
                .MoveFirst()
                i = 0
                Do Until .EOF
                    i += 1
                    i = GridEducation.Rows.Add()
                    GridEducation.Rows(i).Cells(0).Value = Format(.Fields("SchoolDateFrom").Value, m_strDateFormat)
                    GridEducation.Rows(i).Cells(1).Value = Format(.Fields("SchoolDateTo").Value, m_strDateFormat)
                    GridEducation.Rows(i).Cells(2).Value = .Fields("SchoolName").Value & ""
                    GridEducation.Rows(i).Cells(3).Value = .Fields("SchoolGrade").Value & ""
                    GridEducation.Rows(i).Cells(4).Value = CInt(.Fields("SchoolEvaluationKey").Value)
                    GridEducation.Rows(i).Cells(5).Value = .Fields("SchoolNote").Value & ""
                    .MoveNext()
                Loop
            End With
            GridEducation.Refresh()
        Catch ex As Exception
            GridEducation.Rows.Clear()
            If Not NoRecords(rsEducation) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmEducation with the id and name of the employee selected in the lists.
    ''' </summary>
    Private Sub cmdEditEducation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditEducation.Click
        With frmEducation
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' MedicalInfo is queried without an ORDER BY, and the walk starts with MoveFirst alone. An
    ''' empty result still raises at MoveFirst and ends in the Catch.
    ''' </summary>
    Private Sub cmdShowMedical_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowMedical.Click
        Dim i As Integer

        GridMedical.Rows.Clear()

        Try
            If rsMedical.State <> ADODB.ObjectStateEnum.adStateClosed Then rsMedical.Close()

            strSql = "SELECT * FROM MedicalInfo WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CStr(CLng(rsEmployee.Fields("UserCounter").Value)) & """"
            rsMedical.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            With rsMedical
                .MoveFirst()
                i = 0
                Do Until .EOF
                    i += 1
                    i = GridMedical.Rows.Add()
                    GridMedical.Rows(i).Cells(0).Value = .Fields("Allergies").Value & ""
                    GridMedical.Rows(i).Cells(1).Value = .Fields("Medications").Value & ""
                    GridMedical.Rows(i).Cells(2).Value = .Fields("Notes").Value & ""
                    .MoveNext()
                Loop
            End With
            GridMedical.Refresh()
        Catch ex As Exception
            GridMedical.Rows.Clear()
            If Not NoRecords(rsMedical) Then MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmMedical with the id and name of the employee selected in the lists.
    ''' </summary>
    Private Sub cmdEditMedical_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditMedical.Click
        With frmMedical
            .txtUser.Text = CStr(CLng(List1_1.SelectedItem))
            .txtName.Text = CStr(List1.SelectedItem)
            .Show()
        End With
    End Sub
    ''' <summary>
    ''' Like the exit item handler, this has no Handles clause and runs only when attached with
    ''' AddHandler. It shows frmBank without passing any employee data.
    ''' </summary>
    Private Sub BanksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        frmBank.Show()

    End Sub

End Class
