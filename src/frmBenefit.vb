''' <summary>
''' Keeps benefit records for one employee, whose counter comes from txtUser, in a form with a list
''' of benefits and detail fields, all backed by the shared recordset rsBenefit. Load opens the
''' recordsets, and the first Activated fills the currency box, captions and list. List1 shows
''' benefit names and the hidden List1_1 holds the matching BenefitLine keys at the same indexes.
''' Selecting an entry saves the row rsBenefit points at, then reopens rsBenefit on the chosen key
''' and shows it. Because of this, SaveBenefit must run before any query replaces rsBenefit's
''' current row.
''' </summary>
Public Class frmBenefit
    ''' <summary>
    ''' True from a successful Load until the first Activated has loaded data; while True,
    ''' SaveBenefit and List1 selection changes do nothing.
    ''' </summary>
    Dim boolFirst As Boolean
    Dim strSql As String
    ''' <summary>
    ''' Set by cmdNew; the next time txtBenefit loses focus, a row is inserted instead of editing
    ''' the current one.
    ''' </summary>
    Dim boolNewRecord As Boolean

    Dim rsLanguage As ADODB.Recordset
    Dim rsCountry As ADODB.Recordset
    ''' <summary>
    ''' Holds either all of this user's rows (SelectBenefit) or one row (SelectBenefitRecord);
    ''' SaveBenefit and Delete act on its current row.
    ''' </summary>
    Dim rsBenefit As ADODB.Recordset

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmBenefit"
            .Show()
        End With
    End Sub

    Private Sub frmBenefit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        ' Activated fires on every activation; boolFirst limits loading to the first one.
        If Not boolFirst Then
            Exit Sub
        End If

        Call LoadCurrency()

        ReadText()
        ' Cleared before setting SelectedIndex so the SelectedIndexChanged event that follows
        ' actually loads and shows the first benefit.
        boolFirst = False
        If SelectBenefit() Then
            Call LoadList1()
            List1.SelectedIndex = 0
        End If
    End Sub

    Private Sub LoadCurrency()
        Dim rs As ADODB.Recordset

        If Not rsCountry.State = ADODB.ObjectStateEnum.adStateClosed Then rsCountry.Close()

        strSql = "SELECT * FROM Country ORDER BY Currency"
        rsCountry.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rsCountry.MoveFirst()
        ' rs refers to the same recordset object, so MoveNext advances rsCountry itself.
        rs = rsCountry

        Do While Not rs.EOF
            ' Rows whose currency is "N/A" are left out of the drop-down; the box is never
            ' cleared, which is fine because boolFirst limits this to one run.
            If rs.Fields("Currency").Value <> "N/A" Then
                cboCurrency.Items.Add(rs.Fields("Currency").Value)
            End If
            rs.MoveNext()
        Loop
    End Sub

    Private Sub frmBenefit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Writes back the displayed record before the recordsets are closed; On Error Resume Next
        ' lets every Close run even if the save fails.
        SaveBenefit()
        rsBenefit.Close()
        rsCountry.Close()
        rsLanguage.Close()
    End Sub

    Private Sub SaveBenefit()
        Dim rs As ADODB.Recordset

        ' A blank benefit name or the initial load stops the write, so an empty form never
        ' overwrites a row.
        If Len(txtBenefit.Text) = 0 Then Exit Sub

        If boolFirst Then Exit Sub

        rs = rsBenefit

        With rs
            .Fields("Benefit").Value = txtBenefit.Text
            .Fields("StartDate").Value = dateFrom.Value
            .Fields("EndDate").Value = dateTo.Value
            .Fields("Number").Value = txtQuantity.Text
            .Fields("AnualValue").Value = txtValue.Text
            .Fields("ValueCurrency").Value = cboCurrency.Text
            .Fields("Notes").Value = txtNote.Text
            ' Writes to whichever row rsBenefit is positioned on, so the caller must not have
            ' moved or reopened it since ShowBenefit.
            .Update()
        End With
    End Sub

    Private Sub ShowBenefit()
        Dim rs As ADODB.Recordset

        rs = rsBenefit

        With rs
            ' Appending "" turns a database Null into an empty string, so the assignment works for
            ' a Null field.
            txtBenefit.Text = .Fields("Benefit").Value & ""
            ' Dates are copied only when the field holds a valid date; otherwise the picker keeps
            ' its previous value.
            If IsDate(.Fields("StartDate").Value) Then dateFrom.Value = Format(.Fields("StartDate").Value, m_strDateFormat)
            If IsDate(.Fields("EndDate").Value) Then dateTo.Value = Format(.Fields("EndDate").Value, m_strDateFormat)
            txtQuantity.Text = CInt(.Fields("Number").Value)
            txtValue.Text = .Fields("AnualValue").Value
            cboCurrency.Text = .Fields("ValueCurrency").Value & ""
            txtNote.Text = .Fields("Notes").Value & ""
        End With

    End Sub

    Private Sub ClearFields()

        txtBenefit.Text = ""
        dateFrom.Text = ""
        dateTo.Text = ""
        txtQuantity.Text = 0
        txtValue.Text = 0
        cboCurrency.Text = ""
        txtNote.Text = ""
    End Sub

    Private Sub LoadList1()
        Dim rs As ADODB.Recordset

        ' Both lists are rebuilt together so index i in List1 and index i in List1_1 describe the
        ' same row.
        List1.Items.Clear()
        List1_1.Items.Clear()

        rs = rsBenefit

        ' Starts from the current row, which SelectBenefit left on the first row, and leaves
        ' rsBenefit at EOF.
        Do While Not rs.EOF
            List1.Items.Add(rs.Fields("Benefit").Value)
            List1_1.Items.Add(CLng(rs.Fields("BenefitLine").Value))
            rs.MoveNext()
        Loop
    End Sub

    Private Function SelectBenefitRecord() As Boolean
        Try
            If Not rsBenefit.State = ADODB.ObjectStateEnum.adStateClosed Then rsBenefit.Close()
            strSql = "SELECT * FROM Benefits WHERE CLng(BenefitLine) ="
            ' The key is wrapped in double quotes; List1_1 index 2 holding 57 gives WHERE
            ' CLng(BenefitLine) ="57".
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsBenefit.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Any error while building the query, opening or moving first ends in Catch and
            ' returns False, so the caller shows nothing.
            rsBenefit.MoveFirst()
            SelectBenefitRecord = True
        Catch
            Err.Clear()
            SelectBenefitRecord = False
        End Try
    End Function

    Private Function SelectBenefit() As Boolean
        Try
            If Not rsBenefit.State = ADODB.ObjectStateEnum.adStateClosed Then rsBenefit.Close()
            strSql = "SELECT * FROM Benefits WHERE CLng(UserCounter) ="
            ' For user text "42" the query becomes WHERE CLng(UserCounter) ="42" ORDER By Benefit;
            ' non-numeric text makes CLng throw and the function returns False.
            strSql = strSql & Chr(34) & CLng(txtUser.Text) & Chr(34)
            strSql += " ORDER By Benefit"
            rsBenefit.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            rsBenefit.MoveFirst()
            SelectBenefit = True
        Catch
            Err.Clear()
            SelectBenefit = False
        End Try
    End Function

    Private Sub frmBenefit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsBenefit = New ADODB.RecordsetClass
            rsBenefit.Open("Benefits", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsCountry = New ADODB.RecordsetClass
            rsCountry.Open("Country", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            rsLanguage = New ADODB.RecordsetClass
            ' Captions are read from a table named after this form in the language database.
            rsLanguage.Open("frmBenefit", m_ConLanguage, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Set only after all three opens succeed; on failure the form closes and Activated
            ' never loads data.
            boolFirst = True

        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub ReadText()
        On Error Resume Next
        Dim rs As ADODB.Recordset

        rs = rsLanguage
        rs.MoveFirst()

        Do Until rs.EOF

            ' Takes the first row whose Language matches m_FileExt and leaves after filling the
            ' captions.
            If rs.Fields("Language").Value = m_FileExt Then

                Me.Text = rs.Fields("Form").Value
                Label1.Text = rs.Fields("Label1").Value
                Label2.Text = rs.Fields("Label2").Value
                Label3.Text = rs.Fields("Label3").Value
                Label4.Text = rs.Fields("Label4").Value
                Label5.Text = rs.Fields("Label5").Value
                Label6.Text = rs.Fields("Label6").Value
                Label7.Text = rs.Fields("Label7").Value

                Exit Sub
            End If
            rs.MoveNext()
        Loop
        rs = Nothing

        'Language record not found, re-create
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged

        If boolFirst Then Exit Sub

        ' Saves the previously shown record while rsBenefit still points at it, before the new key
        ' is queried.
        SaveBenefit()

        ClearFields()

        ' Keeps the key list in step so List1_1.SelectedItem gives the BenefitLine of the chosen
        ' name.
        List1_1.SelectedIndex = List1.SelectedIndex

        If SelectBenefitRecord() Then
            ShowBenefit()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveBenefit()

        ClearFields()

        boolNewRecord = True
        txtBenefit.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim intAns As Integer
        Dim varMsg As String
        Dim varTitle As String

        varMsg = "Do you really want to delete this Benefit Record ?" ' Define message.

        varTitle = "Delete Record" ' Define title.

        ' Display message.
        intAns = MsgBox(varMsg, vbYesNo + vbQuestion + vbDefaultButton2, varTitle)

        If intAns = vbYes Then     ' User chose Yes.
            ' Removes the current row of rsBenefit, then the list is rebuilt from a fresh query
            ' for this user.
            rsBenefit.Delete()
            ClearFields()
            List1.Items.Clear()
            List1_1.Items.Clear()
            If SelectBenefit() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub txtBenefit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBenefit.LostFocus
        If boolNewRecord Then
            ' A new benefit needs a name: an empty box beeps and takes focus back, so no row is
            ' added.
            If Len(txtBenefit.Text) = 0 Then
                Beep()
                txtBenefit.Focus()
                Exit Sub
            End If
            Try
                With rsBenefit
                    ' If the recordset was closed, for example after a failed query, the whole
                    ' Benefits table is opened so AddNew has a target.
                    If .State = ADODB.ObjectStateEnum.adStateClosed Then
                        strSql = "SELECT * FROM Benefits"
                        .Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If

                    .AddNew()
                    .Fields("UserCounter").Value = CLng(txtUser.Text)
                    .Fields("UserName").Value = Trim(txtName.Text)
                    .Fields("Benefit").Value = txtBenefit.Text
                    .Update()

                    ' BenefitLine is read from the last row after the update and stored as the new
                    ' list entry's key.
                    .MoveLast()
                    boolNewRecord = False

                    List1.Items.Add(txtBenefit.Text)
                    List1_1.Items.Add(CLng(.Fields("BenefitLine").Value))
                    ' Selecting the new entry fires SelectedIndexChanged, which saves the fields,
                    ' then reloads this row by its key and shows it.
                    List1.SelectedIndex = List1.Items.Count - 1
                End With
            Catch
                MsgBox(Err.Description)
                Err.Clear()
            End Try
        End If
    End Sub
End Class
