' A Windows Forms editor for one user's education records in an ADODB Education table, with
' captions taken from a language recordset. Load opens both recordsets and sets boolFirst. The
' first activation fills the 0–10 evaluation choices, applies captions, queries the user's rows by
' txtUser ordered by start date and fills two parallel lists. Picking a list entry saves the
' on-screen fields into rsEducation, reopens it on the chosen SchoolLine and shows that row.
' cmdNew arms boolNewRecord so the next dateFrom change inserts a placeholder row, and closing the
' form saves and then closes both recordsets.
Imports ADODB

Public Class frmEducation
    ''' <summary>
    ''' Set in Load and cleared on the first activation; while True, SaveEducation and the list
    ''' selection handler do nothing, so setup is not written back.
    ''' </summary>
    Private boolFirst As Boolean
    Private strSql As String
    ''' <summary>
    ''' Set by cmdNew and consumed by the next dateFrom change, which inserts one row and clears it.
    ''' </summary>
    Private boolNewRecord As Boolean
    Private rsLanguage As Recordset
    ''' <summary>
    ''' Shared by every routine: it is reopened on all of the user's rows or on a single SchoolLine,
    ''' and SaveEducation writes to whichever row is current.
    ''' </summary>
    Private rsEducation As Recordset

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmEducation"
            .Show()
        End With
    End Sub

    Private Sub LoadEvaluation()

        Dim i As Integer

        With cboEvaluation
            ' Eleven choices, 0 through 10.
            For i = 0 To 10
                .Items.Add(i)
            Next i
        End With

    End Sub


    Private Sub frmEducation_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        ' Activated fires each time the form regains focus, so the flag limits setup to the first
        ' time.
        If boolFirst Then
            Call LoadEvaluation()

            Call ReadText()

            boolFirst = False
            If SelectEducation() Then
                Call LoadList1()
                ' Runs after boolFirst is cleared, so the selection handler fires and loads the
                ' first record.
                List1.SelectedIndex = 0
            End If
        End If


    End Sub

    Private Sub frmEducation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are ignored so both Close calls are still attempted if saving fails.
        On Error Resume Next
        Call SaveEducation()
        rsEducation.Close()
        rsLanguage.Close()
    End Sub

    Private Sub SaveEducation()
        Dim rs As Recordset

        ' An empty school name means there is nothing to save.
        If Len(txtSchoolName.Text) = 0 Then
            ' no school entry
        Else
            ' No saving before the first activation.
            If boolFirst Then Exit Sub

            ' Writes to the current row, so callers must save before rsEducation is reopened on
            ' another key.
            rs = rsEducation

            With rs
                .Fields("SchoolDateFrom").Value = dateFrom.Value
                .Fields("SchoolDateTo").Value = dateTo.Value
                .Fields("SchoolName").Value = txtSchoolName.Text
                .Fields("SchoolGrade").Value = txtGrade.Text
                .Fields("SchoolEvaluationKey").Value = cboEvaluation.Text
                .Fields("SchoolNote").Value = txtNote.Text
                .Update()
            End With
            rs = Nothing
        End If
    End Sub

    Private Sub ShowEducation()

        Dim rs As Recordset

        rs = rsEducation

        With rs
            dateFrom.Value = .Fields("SchoolDateFrom").Value
            ' A null end date leaves dateTo unchanged.
            If IsDate(.Fields("SchoolDateTo").Value) Then dateTo.Value = .Fields("SchoolDateTo").Value
            ' Appending "" turns a null field into an empty string.
            txtSchoolName.Text = .Fields("SchoolName").Value & ""
            txtGrade.Text = .Fields("SchoolGrade").Value & ""
            cboEvaluation.Text = .Fields("SchoolEvaluationKey").Value
            txtNote.Text = .Fields("SchoolNote").Value & ""
            .Update()
        End With
        rs = Nothing

    End Sub

    Private Sub ClearFields()
        dateFrom.Text = ""
        dateTo.Text = ""
        txtSchoolName.Text = ""
        txtGrade.Text = ""
        cboEvaluation.Text = 0
        txtNote.Text = ""
    End Sub

    Private Sub LoadList1()

        Dim rs As Recordset

        ' The lists stay index-aligned: List1 shows formatted start dates and List1_1 holds the
        ' matching SchoolLine keys.
        List1.Items.Clear()
        List1_1.Items.Clear()

        rs = rsEducation

        With rs
            ' Reads from the current position to EOF, so it expects the recordset just opened and
            ' moved to its first row.
            Do While Not .EOF
                List1.Items.Add(Format(.Fields("SchoolDateFrom").Value, m_strDateFormat))
                List1_1.Items.Add(CLng(.Fields("SchoolLine").Value))
                .MoveNext()
            Loop
        End With

        rs = Nothing
    End Sub

    Private Function SelectEducationRecord() As Boolean

        Try
            ' A nonzero State means open; it is closed first so the same object can be reopened.
            If rsEducation.State Then rsEducation.Close()

            strSql = "SELECT * FROM Education WHERE CLng(SchoolLine) ="
            ' The key is wrapped in double quotes, e.g. SchoolLine 12 gives WHERE CLng(SchoolLine)
            ' ="12".
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsEducation.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' On an empty result MoveFirst raises, and the function returns False, so the caller
            ' shows nothing.
            rsEducation.MoveFirst()

            SelectEducationRecord = True
        Catch
            Err.Clear()
            SelectEducationRecord = False
        End Try

    End Function

    Private Function SelectEducation() As Boolean

        Try
            If rsEducation.State Then rsEducation.Close()

            strSql = "SELECT * FROM Education WHERE CLng(UserCounter) ="
            strSql = strSql & Chr(34) & CLng(txtUser.Text) & Chr(34)
            strSql = strSql & " ORDER By SchoolDateFrom"
            rsEducation.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' With no rows for the user this raises, and the caller skips filling the list.
            rsEducation.MoveFirst()

            SelectEducation = True
        Catch
            Err.Clear()
            SelectEducation = False
        End Try
    End Function

    Private Sub frmEducation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            rsEducation = New Recordset
            rsEducation.Open("Education", m_ConEmployee, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rsLanguage = New Recordset
            rsLanguage.Open("frmEducation", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' Set only if both Open calls succeed; otherwise the message is shown and the form
            ' closes.
            boolFirst = True

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub

    Private Sub ReadText()
        Dim rs As Recordset
        On Error Resume Next

        rs = rsLanguage
        rs.MoveFirst()
        Do While Not rs.EOF
            ' The first row whose Language equals m_FileExt supplies the caption and labels, then
            ' the routine exits.
            If rs.Fields("Language").Value = m_FileExt Then
                Me.Text = rs.Fields("Form").Value
                Label1.Text = rs.Fields("Label1").Value          ' School Datas
                Label2.Text = rs.Fields("Label2").Value          ' Date From
                Label3.Text = rs.Fields("Label3").Value          ' Date To
                Label4.Text = rs.Fields("Label4").Value          ' School Name
                Label5.Text = rs.Fields("Label5").Value          ' Grade achived
                Label6.Text = rs.Fields("Label6").Value          ' Evaluation Key
                Label7.Text = rs.Fields("Label7").Value          ' Notes:

                Exit Sub
            Else
                rs.MoveNext()
            End If
        Loop
        rs = Nothing

        ' Reached only when no row matched.
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)

    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        If boolFirst Then Exit Sub
        ' Stores the edited fields in the row still open, before rsEducation is reopened on the
        ' new key.
        Call SaveEducation()
        Call ClearFields()
        ' Aligns the key list so its SelectedItem gives the SchoolLine to load.
        List1_1.SelectedIndex = List1.SelectedIndex
        If SelectEducationRecord() Then Call ShowEducation()

    End Sub

    Private Sub dateFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateFrom.ValueChanged

        ' Only acts when cmdNew armed the flag; ordinary date edits do nothing here.
        If boolNewRecord Then
            Try

                ' Reopens the whole table if closed so AddNew has a recordset.
                If rsEducation.State = ObjectStateEnum.adStateClosed Then
                    strSql = "SELECT * FROM Education"
                    rsEducation.Open(strSql, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If

                With rsEducation
                    .AddNew()
                    .Fields("UserCounter").Value = CLng(txtUser.Text)
                    .Fields("UserName").Value = Trim(txtName.Text)
                    .Fields("SchoolDateFrom").Value = Format(Now, m_strDateFormat)
                    .Fields("SchoolName").Value = "?????????????"
                    .Update()
                    ' Moves to the last row to read its SchoolLine for the key list.
                    .MoveLast()
                    ' Cleared before SelectedIndex is set, because the selection handler reloads
                    ' the fields, which can fire this event again and would insert another row.
                    boolNewRecord = False

                    List1.Items.Add(Format(Now, m_strDateFormat))
                    List1_1.Items.Add(CLng(.Fields("SchoolLine").Value))
                    ' Fires the selection handler, which saves, reopens rsEducation on the new
                    ' SchoolLine and shows it.
                    List1.SelectedIndex = List1.Items.Count - 1
                End With
                ' A non-empty name keeps SaveEducation from skipping the new row.
                txtSchoolName.Text = "?????????????"

            Catch
                MsgBox(Err.Description)
                Err.Clear()
            End Try
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        'New Education Record
        Call SaveEducation()
        Call ClearFields()

        boolNewRecord = True
        ' Changing dateFrom fires dateFrom_ValueChanged, which performs the insert.
        dateFrom.Value = Format(Now, m_strDateFormat)

        dateFrom.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim msg, ttitle, Style, nret
        ' Yes/No buttons with a question icon and No as default.
        Style = vbYesNo + vbQuestion + vbDefaultButton2    ' Define buttons.
        ttitle = "Delete Record"    ' Define title.
        ' Display message.
        msg = "Do you really want to delete this Education Record ?"
        nret = MsgBox(msg, Style, ttitle)
        If (nret = vbYes) Then
            ' Delete Record
            rsEducation.Delete()
            Call ClearFields()
            List1.Items.Clear()
            List1_1.Items.Clear()
            ' Rebuilds both lists from the user's remaining rows and reselects the first.
            If SelectEducation() Then
                Call LoadList1()
                List1.SelectedIndex = 0
            End If
        Else ' user chose No.
            Exit Sub
        End If
    End Sub

End Class
