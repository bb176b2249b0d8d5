' Lets the user view, add, edit and delete grievance records for one user, whose number comes from
' txtUser. Load opens ADO recordsets on Employee, Grievance and this form's language table. The
' first Activated event then fills the period and person lists, applies captions and loads the
' user's grievances into List1. rsGrievance is shared and reopened by each query: SelectGrievance
' fills it with all the user's rows for the list, while SelectGrievanceRecord narrows it to the
' chosen row, which ShowGrievance reads and SaveGrievance writes back. SaveGrievance runs before
' another record is shown, a new one is started or the form closes.
Option Strict Off
Option Explicit On

Imports ADODB
Public Class frmGrievance
    ''' <summary>
    ''' True from a successful Load until the first Activated pass ends; while set, ClearFields and
    ''' SaveGrievance do nothing, so selecting the first list entry during loading neither clears
    ''' nor writes.
    ''' </summary>
    Private boolFirst As Boolean
    Dim strSql As String
    ''' <summary>
    ''' Set by cmdNew and consumed by dateGrievance_ValueChanged, which inserts one row and resets
    ''' it.
    ''' </summary>
    Dim boolNewRecord As Boolean
    Dim rsEmployee As Recordset
    Dim rsLanguage As Recordset
    ''' <summary>
    ''' Holds either all of the user's grievances or, after SelectGrievanceRecord, just the selected
    ''' one; SaveGrievance and cmdDelete act on its current row.
    ''' </summary>
    Dim rsGrievance As Recordset

#Region "MyProcedures"
    ''' <summary>
    ''' Fills two parallel lists from staff who have not left, sorted by name: cboPersonInCharge
    ''' shows the full name and lstPersonInCharge holds the UserCounter at the same index, which
    ''' cboPersonInCharge_SelectedIndexChanged relies on.
    ''' </summary>
    Private Sub LoadEmployee()
        Try
            If rsEmployee.State <> ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False"
            strSql = strSql & " ORDER By FirstName, SurName"

            ' No connection is passed, so the connection set when Load opened this recordset is
            ' reused.
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' On an empty result MoveFirst raises before the lists below are cleared, so they keep
            ' whatever they held.
            rsEmployee.MoveFirst()

            'Clear the ListBox, then fill it with the list of employees
            cboPersonInCharge.Items.Clear()
            lstPersonInCharge.Items.Clear()

            With rsEmployee
                Do While Not .EOF
                    cboPersonInCharge.Items.Add(.Fields("FirstName").Value & " " & .Fields("SurName").Value)
                    lstPersonInCharge.Items.Add(CLng(.Fields("UserCounter").Value))
                    .MoveNext()
                Loop
            End With

        Catch
            Err.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Reopens rsEmployee on the single employee whose UserCounter matches the entry selected in
    ''' lstPersonInCharge; returns False when no row matches.
    ''' </summary>
    Private Function SelectEmployee() As Boolean

        Try
            If rsEmployee.State <> ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            ' The key is wrapped in double quotes, so a selected 42 gives WHERE CLng(UserCounter)
            ' ="42".
            strSql = strSql & """" & CLng(lstPersonInCharge.SelectedItem) & """"

            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()

            SelectEmployee = True

        Catch
            Err.Clear()
            SelectEmployee = False
        End Try
    End Function

#End Region

#Region "Form"

    Private Sub frmGrievance_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' Runs only on the first activation after a successful Load.
        If boolFirst = False Then Exit Sub
        LoadPeriods()
        LoadEmployee()
        ReadText()

        ' If the user has no grievances, MoveFirst fails inside SelectGrievance, it returns False
        ' and the list stays empty.
        If SelectGrievance() = True Then
            LoadList1()
            ' Selecting index 0 fires List1_SelectedIndexChanged, which loads and shows that
            ' grievance; boolFirst is still True, so the save and clear steps there are skipped.
            List1.SelectedIndex = 0
        End If

        boolFirst = False
    End Sub
    Private Sub frmGrievance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Saves the record on screen before closing the recordsets; errors are ignored, so a
        ' failing save or close does not stop the form closing.
        SaveGrievance()

        rsEmployee.Close()
        rsGrievance.Close()
        rsLanguage.Close()
    End Sub
    ''' <summary>
    ''' Any failure shows the message and closes the form, leaving boolFirst False so Activated does
    ''' nothing.
    ''' </summary>
    Private Sub frmGrievance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.rsEmployee = New ADODB.Recordset
            Me.rsEmployee.Open("Employee", m_ConEmployee, _
            CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsGrievance = New ADODB.Recordset
            rsGrievance.Open("Grievance", m_ConEmployee, _
            CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmGrievance", m_ConLanguage, _
             CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()

            Me.Close()
            Exit Sub
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Reopens rsGrievance on all of the current user's grievances, oldest date first, on the first
    ''' row; returns False when there are none or txtUser is not numeric.
    ''' </summary>
    Private Function SelectGrievance() As Boolean

        Try
            If rsGrievance.State <> ObjectStateEnum.adStateClosed Then rsGrievance.Close()

            strSql = "SELECT * FROM Grievance WHERE CLng(UserCounter) ="
            strSql = strSql & """" & CLng(txtUser.Text) & """"
            strSql = strSql & " ORDER By GrievanceDate"

            rsGrievance.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsGrievance.MoveFirst()

            SelectGrievance = True

        Catch
            Err.Clear()
            SelectGrievance = False
        End Try
    End Function
    ''' <summary>
    ''' Narrows rsGrievance to the row whose GrievanceLine matches the selected key in List1_1, so
    ''' later edits and deletes hit only that row.
    ''' </summary>
    Private Function SelectGrievanceRecord() As Boolean

        Try
            If rsGrievance.State <> ObjectStateEnum.adStateClosed Then rsGrievance.Close()

            strSql = "SELECT * FROM Grievance WHERE CLng(GrievanceLine) ="
            strSql = strSql & """" & CLng(List1_1.SelectedItem) & """"

            rsGrievance.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsGrievance.MoveFirst()

            SelectGrievanceRecord = True

        Catch
            Err.Clear()
            SelectGrievanceRecord = False
        End Try
    End Function

    ''' <summary>
    ''' List1 gets the formatted date and List1_1 the GrievanceLine key at the same index; reading
    ''' to EOF leaves rsGrievance past its last row.
    ''' </summary>
    Private Sub LoadList1()
        Dim rs As ADODB.Recordset

        List1.Items.Clear()
        List1_1.Items.Clear()

        rs = rsGrievance
        Do While Not rs.EOF
            List1.Items.Add(Format(rs.Fields("GrievanceDate").Value, m_strDateFormat))
            List1_1.Items.Add(CLng(rs.Fields("GrievanceLine").Value))
            rs.MoveNext()
        Loop
    End Sub
    ''' <summary>
    ''' The old record is saved while rsGrievance still points at it, before the key list is synced
    ''' to the new index and the recordset reopened on the chosen row.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        SaveGrievance()

        ClearFields()

        List1_1.SelectedIndex = List1.SelectedIndex

        If SelectGrievanceRecord() = True Then ShowGrievance()
    End Sub
    Private Sub ClearFields()
        On Error Resume Next

        ' Skipped during the first load so the first grievance shown is not wiped.
        If boolFirst = True Then Exit Sub

        chkClosed.Checked = False
        dateGrievance.Text = ""
        txtDetails.Text = ""
        dateAction.Text = ""
        dateActionDone.Text = ""
        chkReminder.Checked = False
        txtNumDays.Text = 0
        cboDays.Text = ""
        txtAction.Text = ""
        txtFollowUp.Text = ""
        cboPersonInCharge.Text = ""
        txtInChargeiD.Text = 0
        txtInChargeMail.Text = ""
        chkNotification.Checked = False
    End Sub
    Private Sub ShowGrievance()
        Dim rs As ADODB.Recordset

        ' Errors are ignored line by line, so a field that cannot be shown, such as a null number,
        ' leaves that control unchanged.
        On Error Resume Next

        rs = rsGrievance

        'Closed
        If rs.Fields("GrievanceClosed").Value = True Then
            chkClosed.Checked = True
        Else
            chkClosed.Checked = False
        End If

        'Date
        If IsDate(rs.Fields("GrievanceDate").Value) = True Then
            dateGrievance.Text = Format(rs.Fields("GrievanceDate").Value, m_strDateFormat)
        Else
            dateGrievance.Text = ""
        End If

        'Details
        txtDetails.Text = rs.Fields("Details").Value & ""

        'Action Date
        If IsDate(rs.Fields("ToBeActionedDate").Value) = True Then
            dateAction.Text = Format(rs.Fields("ToBeActionedDate").Value, m_strDateFormat)
        Else
            dateAction.Text = ""
        End If

        If IsDate(rs.Fields("ActionDate").Value) = True Then
            dateActionDone.Text = Format(rs.Fields("ActionDate").Value, m_strDateFormat)
        Else
            dateActionDone.Text = ""
        End If

        'Reminder
        If rs.Fields("CheckReminder").Value = True Then
            chkReminder.Checked = True
        Else
            chkReminder.Checked = False
        End If

        txtNumDays.Text = rs.Fields("CheckNumberBefore").Value
        ' Appending an empty string turns a null field into empty text.
        cboDays.Text = rs.Fields("CheckPeriodBefore").Value & ""

        txtAction.Text = rs.Fields("ActionDescription").Value & ""

        txtFollowUp.Text = rs.Fields("FollowUpNote").Value & ""

        cboPersonInCharge.Text = rs.Fields("PersonName").Value & ""
        txtInChargeiD.Text = CLng(rs.Fields("PersonInCharge").Value) & ""
        txtInChargeMail.Text = rs.Fields("PersonInChargeMail").Value & ""

        'Notification
        If rs.Fields("NotificationSend").Value = True Then
            chkNotification.Checked = True
        Else
            chkNotification.Checked = False
        End If

    End Sub
    Private Sub SaveGrievance()
        Dim rs As ADODB.Recordset

        On Error Resume Next

        ' Nothing is written when Details is empty, as on a cleared form, or during the first
        ' load.
        If Len(txtDetails.Text) = 0 Then Exit Sub

        If boolFirst = True Then Exit Sub

        rs = rsGrievance

        If chkClosed.Checked = True Then
            rs.Fields("GrievanceClosed").Value = True
        Else
            rs.Fields("GrievanceClosed").Value = False
        End If

        'Date
        If IsDate(dateGrievance.Text) = True Then rs.Fields("GrievanceDate").Value = dateGrievance.Text

        'Action Date
        If IsDate(dateAction.Text) = True Then rs.Fields("ToBeActionedDate").Value = dateAction.Text
        ' Dates are written only when the text parses, so an unparseable entry keeps the stored
        ' value.
        If IsDate(dateActionDone.Text) = True Then rs.Fields("ActionDate").Value = dateActionDone.Text

        'Reminder
        If chkReminder.Checked = True Then
            rs.Fields("CheckReminder").Value = True
        Else
            rs.Fields("CheckReminder").Value = False
        End If

        'Details
        rs.Fields("Details").Value = txtDetails.Text

        rs.Fields("CheckNumberBefore").Value = txtNumDays.Text
        rs.Fields("CheckPeriodBefore").Value = cboDays.Text
        rs.Fields("ActionDescription").Value = txtAction.Text
        rs.Fields("FollowUpNote").Value = txtFollowUp.Text
        rs.Fields("PersonName").Value = cboPersonInCharge.Text
        rs.Fields("PersonInCharge").Value = txtInChargeiD.Text
        ' Text is assigned as typed; any assignment that fails is skipped because of On Error
        ' Resume Next.
        rs.Fields("PersonInChargeMail").Value = txtInChargeMail.Text

        'Notification
        If chkNotification.Checked = True Then
            rs.Fields("NotificationSend").Value = True
        Else
            rs.Fields("NotificationSend").Value = False
        End If

        'Perform Update
        rs.Update()
    End Sub

    Private Sub cboPersonInCharge_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPersonInCharge.SelectedIndexChanged
        ' Keeps the parallel ID list on the same index so SelectEmployee looks up the chosen
        ' person.
        lstPersonInCharge.SelectedIndex = cboPersonInCharge.SelectedIndex
        If SelectEmployee() = True Then
            txtInChargeiD.Text = CLng(rsEmployee.Fields("UserCounter").Value)
            txtInChargeMail.Text = rsEmployee.Fields("EMail").Value & ""
        End If
    End Sub
    Private Sub LoadPeriods()
        cboDays.Items.Clear()

        cboDays.Items.Add("Hours")
        cboDays.Items.Add("Days")
        cboDays.Items.Add("Weeks")
        cboDays.Items.Add("Months")
        cboDays.Items.Add("Years")
        cboDays.Items.Add("Half a Year")
    End Sub

    ''' <summary>
    ''' Saves and clears, then flags a new record; setting the date text below can raise
    ''' dateGrievance.ValueChanged, which does the insert while the flag is set.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveGrievance()

        ClearFields()

        boolNewRecord = True

        dateGrievance.Text = Format(Now, m_strDateFormat)

        dateGrievance.Focus()
    End Sub
    Private Sub dateGrievance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateGrievance.ValueChanged
        If boolNewRecord = True Then
            Try
                With rsGrievance
                    ' If an earlier query left the recordset closed, it is reopened on the whole
                    ' table before AddNew.
                    If .State = ObjectStateEnum.adStateClosed Then
                        strSql = "SELECT * FROM Grievance"
                        .Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                    End If

                    .AddNew()

                    .Fields("UserCounter").Value = CLng(txtUser.Text)
                    .Fields("UserName").Value = Trim(txtName.Text)
                    .Fields("GrievanceDate").Value = Format(Now, m_strDateFormat)
                    .Fields("Details").Value = "?????????????"

                    .Update()
                    ' The new GrievanceLine key is read from the last row after MoveLast.
                    .MoveLast()

                    ' Cleared before the list selection below, because showing the new record sets
                    ' dateGrievance again and would otherwise insert a second row.
                    boolNewRecord = False

                    List1.Items.Add(Format(dateGrievance.Value, m_strDateFormat))
                    List1_1.Items.Add(CLng(.Fields("GrievanceLine").Value))
                    ' This fires List1_SelectedIndexChanged; txtDetails is still empty then, so
                    ' SaveGrievance skips, and the new row is reloaded and shown.
                    List1.SelectedIndex = List1.Items.Count - 1

                End With

                ' Filling Details lets the next SaveGrievance write this record.
                txtDetails.Text = "?????????????"

            Catch
                MsgBox(Err.Description)
                Err.Clear()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes the current row of rsGrievance, the selected grievance after SelectGrievanceRecord,
    ''' then rebuilds both lists from a fresh query and selects the first entry.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Ans
        On Error Resume Next

        Ans = MsgBox("Do you really want to delete this Grievance ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record")

        If Ans = vbYes Then

            rsGrievance.Delete()

            List1.Items.Clear()
            List1_1.Items.Clear()

            If SelectGrievance() = True Then
                LoadList1()
                List1.SelectedIndex = 0
            End If

        End If
    End Sub
    ''' <summary>
    ''' Copies captions from the first language row whose Language equals m_FileExt and stops there;
    ''' if none matches it calls MakeNewRecordset with rsLanguage, "English" and m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        Dim rs As Recordset

        On Error Resume Next

        rs = rsLanguage

        rs.MoveFirst()
        Do While Not rs.EOF
            If rs.Fields("Language").Value = m_FileExt Then

                Me.Text = rs.Fields("Form").Value
                Label1.Text = rs.Fields("Label1").Value
                Label2.Text = rs.Fields("Label2").Value
                Label3.Text = rs.Fields("Label3").Value
                Label4.Text = rs.Fields("Label4").Value
                Label5.Text = rs.Fields("Label5").Value
                Label6.Text = rs.Fields("Label6").Value
                Label7.Text = rs.Fields("Label7").Value
                Label8.Text = rs.Fields("Label8").Value
                Label9.Text = rs.Fields("Label9").Value
                Label10.Text = rs.Fields("Label10").Value
                Label11.Text = rs.Fields("Label11").Value
                Label12.Text = rs.Fields("Label12").Value
                Label13.Text = rs.Fields("Label13").Value

                Exit Sub
            Else
                rs.MoveNext()
            End If
        Loop
        rs = Nothing

        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    ''' <summary>
    ''' Shows frmHelp after setting its Label1 to the string literal as written.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmGievance"
            .Show()
        End With
    End Sub


End Class
