' Lets a user browse, edit, add and delete the job history rows in JobHistory that belong to the
' user number in txtUser. List1 shows each row's PeriodFrom and List1_1 holds the matching JobLine
' at the same index. Picking an entry saves the open record, reloads rsJobHistory as that single
' row and shows it in the edit controls. Captions come from the frmJobHistory table in the
' language database. The first Activated event does the loading, and boolFirst and boolNewRecord
' keep event handlers from saving or adding rows at the wrong time.
Imports ADODB

Partial Public Class frmJobHistory
    ''' <summary>
    ''' True from a successful Load until the first Activated run finishes, and while it is True,
    ''' saving and list selection do nothing.
    ''' </summary>
    Private boolFirst As Boolean
    Private strSql As String
    ''' <summary>
    ''' Set only by cmdNew, so the next date change adds exactly one new row.
    ''' </summary>
    Private boolNewRecord As Boolean
    Private rsLanguage As Recordset
    ''' <summary>
    ''' Reopened by each select, so it holds either all of the user's rows or only the selected row.
    ''' </summary>
    Private rsJobHistory As Recordset

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        ' Passes this form's name to frmHelp through its Label1 before showing it.
        With frmHelp
            .Label1.Text = "frmJobHistory"
            .Show()
        End With
    End Sub

    Private Sub LoadEvaluation()
        With cboEvaluation
            Dim intIndex As Integer

            ' Adds eleven evaluation choices, 0 through 10.
            For intIndex = 0 To 10
                .Items.Add(intIndex)
            Next intIndex
        End With
    End Sub

    Private Sub frmJobHistory_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        On Error Resume Next
        ' Runs the setup only once, because the form can be activated many times.
        If Not boolFirst Then Exit Sub

        Call LoadEvaluation()
        ReadText()

        ' Cleared before the list is filled, so setting SelectedIndex to 0 loads and shows the
        ' first row through List1_SelectedIndexChanged.
        boolFirst = False
        If SelectJobHistory() Then
            LoadList1()
            List1.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmJobHistory_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        SaveJobHistory()
        rsJobHistory.Close()
        rsLanguage.Close()
    End Sub

    Private Sub SaveJobHistory()
        With rsJobHistory
            ' Before the first activation nothing is saved.
            If boolFirst Then Exit Sub
            ' A cleared form has an empty company, so nothing is written, for example right after
            ' ClearFields or cmdNew.
            If Len(txtCompany.Text) = 0 Then Exit Sub

            .Fields("PeriodFrom").Value = datePeriodFrom.Value
            .Fields("PeriodTo").Value = datePeriodTo.Value
            .Fields("Company").Value = txtCompany.Text
            .Fields("Position").Value = txtPosition.Text
            .Fields("Pay").Value = txtYearlyPay.Text
            .Fields("Period").Value = txtPayPeriod.Text
            .Fields("ReferanseName").Value = txtReferance.Text
            .Fields("JoblEvaluationKey").Value = cboEvaluation.Text
            .Fields("Notes").Value = txtNote.Text
            .Update()
        End With
    End Sub

    Private Sub ShowJobHistory()
        With rsJobHistory
            datePeriodFrom.Value = Format(.Fields("PeriodFrom").Value, m_strDateFormat)
            ' A PeriodTo that is not a date leaves the picker showing its previous value.
            If IsDate(.Fields("PeriodTo").Value) Then datePeriodTo.Value = Format(.Fields("PeriodTo").Value, m_strDateFormat)
            ' Appending an empty string turns a Null field into an empty string.
            txtCompany.Text = .Fields("Company").Value & ""
            txtPosition.Text = .Fields("Position").Value & ""
            txtYearlyPay.Text = .Fields("Pay").Value
            txtPayPeriod.Text = .Fields("Period").Value & ""
            txtReferance.Text = .Fields("ReferanseName").Value & ""
            cboEvaluation.Text = CInt(.Fields("JoblEvaluationKey").Value)
            txtNote.Text = .Fields("Notes").Value & ""
        End With
    End Sub

    Private Sub ClearFields()
        datePeriodFrom.Text = ""
        datePeriodTo.Text = ""
        txtCompany.Text = ""
        txtPosition.Text = ""
        ' Pay and evaluation are reset to 0, not to blank.
        txtYearlyPay.Text = 0
        txtPayPeriod.Text = ""
        txtReferance.Text = ""
        cboEvaluation.Text = 0
        txtNote.Text = ""
    End Sub

    Private Sub LoadList1()
        Call List1.Items.Clear()
        Call List1_1.Items.Clear()

        With rsJobHistory
            ' The loop leaves the recordset at EOF, so a row must be selected again before it can
            ' be saved.
            Do While Not .EOF
                List1.Items.Add(Format(.Fields("PeriodFrom").Value, m_strDateFormat))
                ' The JobLine keys are kept at the same index as the dates, and selection handlers
                ' rely on that.
                List1_1.Items.Add(CLng(.Fields("JobLine").Value))
                .MoveNext()
            Loop
        End With
    End Sub

    Private Function SelectJobHistoryRecord() As Boolean
        Try
            With rsJobHistory
                If .State Then .Close()

                strSql = "SELECT * FROM JobHistory WHERE CLng(JobLine) ="
                ' The JobLine value is placed between double quotes, for example 42 becomes "42".
                strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
                Call .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                Call .MoveFirst()
            End With

            SelectJobHistoryRecord = True
        Catch ex As Exception
            Err.Clear()
            SelectJobHistoryRecord = False
        End Try
    End Function

    Private Function SelectJobHistory() As Boolean
        Try
            With rsJobHistory
                ' Any open recordset is closed first so that it can be reopened with the new
                ' query.
                If .State Then .Close()

                strSql = "SELECT * FROM JobHistory WHERE CLng(UserCounter) ="
                ' If txtUser is not numeric, CLng fails, the function returns False and no list is
                ' loaded.
                strSql = strSql & Chr(34) & CLng(txtUser.Text) & Chr(34)
                strSql = strSql & " ORDER By PeriodFrom"
                Call .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                Call .MoveFirst()
            End With

            SelectJobHistory = True
        Catch ex As Exception
            Err.Clear()
            SelectJobHistory = False
        End Try
    End Function

    Private Sub frmJobHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            rsJobHistory = New Recordset()
            ' Both recordsets open with a table name as the source, and any failure shows the
            ' message and closes the form.
            rsJobHistory.Open("JobHistory", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsLanguage = New Recordset()
            rsLanguage.Open("frmJobHistory", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' Set only after both opens succeed, so Activated does its setup only for a form that
            ' loaded.
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub ReadText()
        On Error Resume Next

        With rsLanguage
            .MoveFirst()
            While Not .EOF
                ' Uses the first row whose Language equals m_FileExt, and with On Error Resume
                ' Next a missing field only skips its own caption.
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

                    Exit Sub
                End If
                .MoveNext()
            End While
        End With


        ' Reached only when no row matches m_FileExt.
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub List1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List1.SelectedIndexChanged
        ' Before the first activation this returns without saving or clearing.
        If boolFirst Then Exit Sub

        SaveJobHistory()
        ClearFields()
        ' Syncs the hidden key list so that SelectJobHistoryRecord reads the JobLine that belongs
        ' to the chosen date.
        List1_1.SelectedIndex = List1.SelectedIndex

        ' On failure the fields stay cleared.
        If SelectJobHistoryRecord() = True Then
            ShowJobHistory()
        End If
    End Sub

    Private Sub datePeriodFrom_ValueChanged(sender As Object, e As EventArgs) Handles datePeriodFrom.ValueChanged
        ' Ignores date changes made by ClearFields, ShowJobHistory or the user unless cmdNew armed
        ' a new record.
        If Not boolNewRecord Then Exit Sub

        Try
            With rsJobHistory
                If .State = ADODB.ObjectStateEnum.adStateClosed Then
                    strSql = "SELECT * FROM JobHistory"
                    .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                End If

                .AddNew()
                ' The new row gets the current user's number and name, and its start date is
                ' today.
                .Fields("UserCounter").Value = CLng(txtUser.Text)
                .Fields("UserName").Value = Trim(txtName.Text)
                .Fields("PeriodFrom").Value = Format(Now, m_strDateFormat)
                ' A placeholder company is stored so the row has a company value, and setting
                ' txtCompany to it later lets SaveJobHistory write the row instead of skipping it.
                .Fields("Company").Value = CStr("?????????????")
                .Update()
                .MoveLast()

                ' Reset before the list selection below, so the date changes caused by ClearFields
                ' and ShowJobHistory in the selection handler do not add a second row.
                boolNewRecord = False

                List1.Items.Add(Format(Now, m_strDateFormat))
                List1_1.Items.Add(CLng(.Fields("JobLine").Value))
                ' Selecting the new last entry saves nothing while txtCompany is empty, then
                ' reloads and shows the new row by its JobLine.
                List1.SelectedIndex = List1.Items.Count - 1
            End With

            ' Set after the selection handler has run, so the next save keeps the placeholder
            ' unless the user types a company.
            txtCompany.Text = "?????????????"
        Catch
            MsgBox(Err.Description)
            Err.Clear()
        End Try
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        SaveJobHistory()
        ClearFields()

        boolNewRecord = True
        ' Changing the value raises datePeriodFrom_ValueChanged, which creates the record.
        datePeriodFrom.Value = Format(Now, m_strDateFormat)
        datePeriodFrom.Focus()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        On Error Resume Next

        Dim intAnswer As Object

        ' The default button is No, and with On Error Resume Next any failure below is silently
        ' skipped.
        intAnswer = MsgBox("Do you really want to delete this Job History ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record")
        If intAnswer = vbYes Then
            ' Deletes the row that rsJobHistory is on, which is the last one selected.
            Call rsJobHistory.Delete()
            ClearFields()

            List1.Items.Clear()
            List1_1.Items.Clear()

            ' Reloads the user's rows and selects the first one, and if none are left the list
            ' stays empty.
            If SelectJobHistory() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub
End Class
