' Edits the training courses stored for one user: a list of course dates on one side and a panel
' of course fields on the other. Load opens three ADODB recordsets, and the first Activated
' afterwards fills the combo boxes, applies captions, queries that user's courses by date and
' selects the first. rsCourses is shared state: the queries reopen it, the panel reads and writes
' its current row, and SaveTraining writes the panel back before a list switch, a new record or
' closing. List1 holds display dates and List1_1 holds the matching CourseLine keys at the same
' indexes.
Imports VB = Microsoft.VisualBasic
Imports ADODB

Public Class frmTraining

    ''' <summary>
    ''' True from a successful Load until the first Activated finishes setup; while set, list
    ''' selection handling and ClearFields do nothing.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim strSql As String
    ''' <summary>
    ''' Set by cmdNew and consumed by dateCource_ValueChanged, which inserts one new row while it is
    ''' True.
    ''' </summary>
    Dim boolNewRecord As Boolean

    Dim rsLanguage As ADODB.Recordset
    Dim rsCountry As ADODB.Recordset

    ''' <summary>
    ''' Reopened by several queries, so which rows it holds depends on the last call; its current
    ''' row is the course the panel edits.
    ''' </summary>
    Dim rsCourses As ADODB.Recordset

    ''' <summary>
    ''' Adds the eleven scores 0 to 10 without clearing first, so it relies on the boolFirst guard
    ''' in Activated to run once.
    ''' </summary>
    Private Sub LoadEvaluation()
        Dim i As Integer
        With cboEvaluation
            For i = 0 To 10
                .Items.Add(i)
            Next
        End With
    End Sub

    Private Sub LoadPeriode()
        ' These unit texts are saved as-is into CourseDurationDim and shown back by ShowTraining.
        With cboDurationDim
            .Items.Clear()
            .Items.Add("Hours")
            .Items.Add("Day(s)")
            .Items.Add("Week(s)")
            .Items.Add("Month(s)")
            .Items.Add("Year(s)")
        End With
    End Sub

    Private Sub LoadCurrency()
        Dim rs As ADODB.Recordset

        ' Reopens rsCountry with a sorted query, replacing the plain table open from Load.
        If rsCountry.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCountry.Close()

        strSql = "SELECT * FROM Country ORDER BY Currency"
        rsCountry.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
        rsCountry.MoveFirst()

        ' rs refers to the same recordset object as rsCountry, so the walk leaves rsCountry at EOF
        ' and releasing rs does not close it.
        rs = rsCountry
        Do While Not rs.EOF
            ' Rows whose Currency is "N/A" are skipped; each other row adds one entry to both
            ' currency lists, so repeated currencies appear repeatedly.
            If rs.Fields("Currency").Value <> "N/A" Then
                cboCostDim.Items.Add(rs.Fields("Currency").Value)
                cboExpenseDim.Items.Add(rs.Fields("Currency").Value)
            End If
            rs.MoveNext()
        Loop
        rs = Nothing
    End Sub

    Private Sub frmTraining_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' An error in any called setup step ends that step and resumes here with the next call.
        On Error Resume Next

        ' boolFirst is set only by a successful Load.
        If boolFirst = False Then Exit Sub
        LoadEvaluation()
        LoadPeriode()
        LoadCurrency()
        ReadText()
        ' Cleared before selecting index 0 so that selecting it reaches
        ' List1_SelectedIndexChanged, which loads the first course; later activations exit at the
        ' guard.
        boolFirst = False
        'Applicant User
        If SelectTraining() = True Then
            LoadList1()
            List1.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmTraining_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Saving must come before the closes, because it writes through rsCourses.
        SaveTraining()

        rsCourses.Close()
        rsCountry.Close()
        rsLanguage.Close()

    End Sub


    Private Sub SaveTraining()
        On Error Resume Next

        ' An empty course text means nothing is loaded or the panel was cleared, so no row is
        ' written.
        If Len(txtCourseText.Text) = 0 Then Exit Sub

        With rsCourses
            .Fields("CourseDate").Value = dateCource.Value
            .Fields("CourseText").Value = txtCourseText.Text
            .Fields("CourseDuration").Value = txtDuration.Text
            .Fields("CourseDurationDim").Value = cboDurationDim.Text
            .Fields("CourseCost").Value = txtCost.Text
            .Fields("CourseCostDim").Value = cboCostDim.Text
            .Fields("CourseExpense").Value = txtExpense.Text
            .Fields("CourseExpenseDim").Value = cboExpenseDim.Text

            If chkInternal.Checked = True Then
                .Fields("Internal").Value = True
            Else
                .Fields("Internal").Value = False
            End If

            If chkExternal.Checked = True Then
                .Fields("External").Value = True
            Else
                .Fields("External").Value = False
            End If

            .Fields("CourseInstructor").Value = txtInstructor.Text
            .Fields("CourseGrade").Value = txtGrade.Text
            .Fields("CourseEvaluationKey").Value = cboEvaluation.Text

            If chkCertification.Checked = True Then
                .Fields("CourseRecertification").Value = True
                ' The next recertification date is written only while the box is checked;
                ' unchecking keeps the stored date.
                .Fields("CourseRecertificationNext").Value = dateCertification.Value
            Else
                .Fields("CourseRecertification").Value = False
            End If

            If chkNotification.Checked = True Then
                .Fields("NotificationSend").Value = True
            Else
                .Fields("NotificationSend").Value = False
            End If

            .Fields("CourseNotes").Value = txtNote.Text

            .Update()
            ' A value the field or the update refused is reported, not skipped in silence.
            If Err.Number <> 0 Then MsgBox(Err.Description)

        End With
    End Sub

    Private Sub LoadList1()
        List1.Items.Clear()
        List1_1.Items.Clear()

        With rsCourses
            ' Walks from the current position, so the caller must have moved to the first row; it
            ' leaves the recordset at EOF.
            While Not .EOF

                List1.Items.Add(Format(.Fields("CourseDate").Value, m_strDateFormat))

                ' Added in the same step as the date so that index n in both lists refers to the
                ' same course.
                List1_1.Items.Add(CLng(.Fields("CourseLine").Value))

                .MoveNext()
            End While
        End With
    End Sub

    Private Function SelectTrainingRecord() As Boolean
        'open Training file
        Try
            If rsCourses.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCourses.Close()

            ' Compares the key from List1_1 as a quoted value; for a selected key 42 the text ends
            ' with ="42".
            strSql = "SELECT * FROM Courses WHERE CLng(CourseLine) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)

            ' No connection is passed, so the recordset must already carry the one set in
            ' frmTraining_Load.
            rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsCourses.MoveFirst()

            Return True
        Catch
            Err.Clear()
            Return False
        End Try

    End Function

    Private Function SelectTraining() As Boolean
        'open Training file
        Try
            If rsCourses.State <> ADODB.ObjectStateEnum.adStateClosed Then
                rsCourses.Close()
            End If

            ' With txtUser holding 7 this builds SELECT * FROM Courses WHERE CLng(UserCounter)
            ' ="7" ORDER By CourseDate.
            strSql = "SELECT * FROM Courses WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CLng(txtUser.Text) & Chr(34)
            strSql = strSql & " ORDER By CourseDate"

            rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsCourses.MoveFirst()

            Return True
        Catch
            ' A non-numeric txtUser or an empty result returns False, and the caller then leaves
            ' the list empty.
            Err.Clear()
            Return False
        End Try

    End Function

    Private Sub ShowTraining()
        On Error Resume Next

        With rsCourses
            dateCource.Text = Format(.Fields("CourseDate").Value, m_strDateFormat)
            ' Appending "" turns a Null field into an empty string instead of an error.
            txtCourseText.Text = .Fields("CourseText").Value & ""
            txtDuration.Text = .Fields("CourseDuration").Value
            cboDurationDim.Text = .Fields("CourseDurationDim").Value & ""
            ' A Null cost or expense skips its line under On Error Resume Next.
            txtCost.Text = .Fields("CourseCost").Value
            cboCostDim.Text = .Fields("CourseCostDim").Value & ""
            txtExpense.Text = .Fields("CourseExpense").Value
            cboExpenseDim.Text = .Fields("CourseExpenseDim").Value & ""

            If .Fields("Internal").Value = True Then
                chkInternal.Checked = True
            Else
                chkInternal.Checked = False
            End If

            If .Fields("External").Value = True Then
                chkExternal.Checked = True
            Else
                chkExternal.Checked = False
            End If

            txtInstructor.Text = .Fields("CourseInstructor").Value & ""
            txtGrade.Text = .Fields("CourseGrade").Value & ""
            ' A Null key makes CInt fail, and that line is skipped, keeping the previous
            ' evaluation text.
            cboEvaluation.Text = CInt(.Fields("CourseEvaluationKey").Value)

            If .Fields("CourseRecertification").Value = True Then
                chkCertification.Checked = True
                dateCertification.Visible = True
                ' The stored next date is applied only when it parses as a date; otherwise the
                ' picker keeps its last value.
                If IsDate(.Fields("CourseRecertificationNext").Value) Then
                    dateCertification.Value = Format(.Fields("CourseRecertificationNext").Value, m_strDateFormat)
                End If
            Else
                chkCertification.Checked = False
                dateCertification.Visible = False
            End If

            If .Fields("NotificationSend").Value = True Then
                chkNotification.Checked = True
            Else
                chkNotification.Checked = False
            End If

            txtNote.Text = .Fields("CourseNotes").Value & ""

        End With
    End Sub

    Private Sub ClearFields()
        On Error Resume Next
        ' Does nothing until setup finishes.
        If boolFirst = True Then Exit Sub
        dateCource.Text = ""
        txtCourseText.Text = ""
        txtDuration.Text = 0
        cboDurationDim.Text = ""
        txtCost.Text = 0
        cboCostDim.Text = ""
        cboCostDim.Text = ""
        txtExpense.Text = 0
        cboExpenseDim.Text = ""
        ' The two check handlers flip each other, so when either box was checked beforehand these
        ' two lines end with Internal checked and External unchecked.
        chkInternal.Checked = False
        chkExternal.Checked = False
        txtInstructor.Text = ""
        txtGrade.Text = ""
        chkCertification.Checked = False
        cboEvaluation.Text = ""
        dateCertification.Text = ""
        chkNotification.Checked = False
        ' The later assignment wins, so the evaluation ends at 0.
        cboEvaluation.Text = 0
        txtNote.Text = ""
    End Sub

    Private Sub frmTraining_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'open Training file
            rsCourses = New Recordset
            ' Tables are opened by name on the shared connections; the queries later in this form
            ' reuse the connection held by each recordset.
            rsCourses.Open("Courses", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsCountry = New Recordset
            rsCountry.Open("Country", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            'Language Table
            rsLanguage = New Recordset
            ' Captions come from a table named after this form.
            rsLanguage.Open("frmTraining", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            ' boolFirst stays False on failure, so Activated performs no setup.
            Me.Close()
        End Try

    End Sub

    Private Sub ReadText()
        On Error Resume Next
        Dim rs As Recordset
        rs = rsLanguage

        rs.MoveFirst()
        Do While rs.EOF = False
            ' The first row whose Language matches m_FileExt supplies every caption, and the
            ' method exits there.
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
                Label14.Text = rs.Fields("Label14").Value
                Exit Sub
            End If
            rs.MoveNext()
        Loop
        rs = Nothing

        'if the wanted language not found create new with english
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        If boolFirst = True Then Exit Sub
        ' Saves before SelectTrainingRecord closes rsCourses, since the edits live only in its
        ' current row until Update.
        SaveTraining()
        ' Clearing first means a failed select leaves an empty panel rather than the previous
        ' course.
        ClearFields()
        ' Keeps the key list on the same index so SelectTrainingRecord reads the matching
        ' CourseLine.
        List1_1.SelectedIndex = List1.SelectedIndex
        If SelectTrainingRecord() = True Then
            ShowTraining()
        End If
    End Sub

    Private Sub dateCource_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateCource.ValueChanged
        If boolNewRecord = True Then
            Try
                ' After a failed user query rsCourses may be closed, so the whole table is opened
                ' to allow the insert.
                If rsCourses.State = ADODB.ObjectStateEnum.adStateClosed Then
                    strSql = "SELECT * FROM Courses"
                    rsCourses.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
                End If

                With rsCourses
                    .AddNew()
                    .Fields("UserCounter").Value = CLng(txtUser.Text)
                    .Fields("UserName").Value = Trim(txtName.Text)
                    .Fields("UserEmail").Value = Trim(txtUserEmail.Text)
                    .Fields("CourseDate").Value = Format(Now, m_strDateFormat)
                    .Fields("CourseText").Value = "?????????????"
                    .Update()

                    ' Takes the last row as the one just added and reads its CourseLine as the new
                    ' key.
                    .MoveLast()
                    ' Cleared before selecting the new item, because that selection loads the
                    ' record and sets dateCource again; with the flag still set, that would insert
                    ' a second row.
                    boolNewRecord = False
                    List1.Items.Add(Format(Now, m_strDateFormat))
                    List1_1.Items.Add(CLng(.Fields("CourseLine").Value))
                    List1.SelectedIndex = List1.Items.Count - 1
                End With

                ' Set after the selection has loaded the record, so SaveTraining sees a non-empty
                ' text and saves this row later.
                txtCourseText.Text = "?????????????"
            Catch
                MsgBox(Err.Description)
                Err.Clear()
            End Try
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveTraining()
        ClearFields()
        boolNewRecord = True

        ' The insert itself happens in dateCource_ValueChanged, so creating the record depends on
        ' this assignment raising that event.
        dateCource.Value = Format(Now, m_strDateFormat)
        dateCource.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim vrErg As Object
        Dim strTitel As Object
        Dim strMessage As Object


        On Error Resume Next

        ' Yes/No with a question icon and No as default, so pressing Enter does not delete.
        vrErg = vbYesNo + vbQuestion + vbDefaultButton2
        strTitel = "Delete Record"
        strMessage = "Do you really want to delete this Course ?"
        vrErg = MsgBox(strMessage, CInt(vrErg), strTitel)
        If vrErg = vbYes Then
            ' Deletes the row loaded by the last selection, which is the course shown in the
            ' panel.
            rsCourses.Delete()
            List1.Items.Clear()
            List1_1.Items.Clear()
            ' Requeries the user's courses and reselects the first, which loads it through the
            ' selection handler.
            If SelectTraining() = True Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If


    End Sub

    ''' <summary>
    ''' Keeps the date visible only while recertification applies, matching ShowTraining.
    ''' </summary>
    Private Sub chkCertification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCertification.CheckedChanged
        If chkCertification.Checked = True Then
            dateCertification.Visible = True
        Else
            dateCertification.Visible = False
        End If
    End Sub

    Private Sub chkInternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInternal.CheckedChanged
        If chkInternal.Checked = True Then
            ' Setting the other box fires its handler, which sets this box to the value it already
            ' has, so the chain stops after one hop and exactly one box stays checked.
            chkExternal.Checked = False
        Else
            chkExternal.Checked = True
        End If
    End Sub

    Private Sub chkExternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExternal.CheckedChanged
        If chkExternal.Checked = True Then
            chkInternal.Checked = False
        Else
            chkInternal.Checked = True
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            ' Passes this form's name through the help form's Label1 before showing it.
            .Label1.Text = "frmTraining"
            .Show()
        End With
    End Sub
End Class
