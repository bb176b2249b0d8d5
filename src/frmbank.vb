' Maintains the Bank table through ADO recordsets: the user picks a bank from a list of names, its
' row is read into text boxes, and edits are written back whenever the selection changes, a new
' bank is started or the form closes. Load opens the recordsets. Then, once only, Activated fills
' the country list, applies captions from the language table and fills the lists. rsBank is shared
' by every method and holds either all banks, ordered by name, or only the selected bank. List1
' shows names, and the parallel List1_1 holds the matching BankIDs at the same indexes.
Imports ADODB

Public Class frmBank

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Passes this form's name to frmHelp through its Label1 before showing it.
        With frmHelp
            .Label1.Text = "frmBank"
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Set True in Load and cleared in the first Activated before the list is filled. While True,
    ''' SaveBank and List1 selection changes do nothing.
    ''' </summary>
    Private boolFirst As Boolean 'flag to eliminate the activate event
    ''' <summary>
    ''' Scratch SQL text, overwritten by each query builder before use.
    ''' </summary>
    Dim strSql As String
    ''' <summary>
    ''' Set by cmdNew_Click and cleared once txtBankName_LostFocus has inserted the row; while set,
    ''' both key text boxes refuse to lose focus when empty.
    ''' </summary>
    Dim boolNewRecord As Boolean
    Dim rsLanguage As Recordset
    Dim rsCountry As ADODB.Recordset
    ''' <summary>
    ''' After SelectBank it holds every bank; after SelectBankRecord only the chosen one, which is
    ''' the row that SaveBank, ShowBank and cmdDelete act on.
    ''' </summary>
    Dim rsBank As ADODB.Recordset

    ''' <summary>
    ''' Fills the txtCountry item list from the Country table, skipping the N/A row. Items are
    ''' appended, not replaced, so it relies on being called only from the first Activated.
    ''' </summary>
    Private Sub LoadCountry()
        Dim rs As ADODB.Recordset
        If rsCountry.State Then rsCountry.Close()
        strSql = "SELECT * FROM Country ORDER BY Country"
        ' No connection is passed, so this depends on the connection rsCountry was given in
        ' frmBank_Load.
        rsCountry.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
        rsCountry.MoveFirst()
        rs = rsCountry
        Do Until rs.EOF
            If rs.Fields("Country").Value <> "N/A" Then
                txtCountry.Items.Add(rs.Fields("Country").Value)
            End If
            rs.MoveNext()
        Loop
        rs = Nothing
    End Sub
    Private Sub frmBank_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next

        ' Activated fires on every return to the form; only the first pass, flagged by Load, does
        ' the setup.
        If boolFirst = False Then Exit Sub
        LoadCountry()
        ReadText()
        boolFirst = False
        If SelectBank() Then
            LoadList1()
            ' Selecting index 0 raises List1_SelectedIndexChanged, which, now that boolFirst is
            ' False, fetches and shows the first bank.
            List1.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmBank_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Errors are ignored so that a recordset left closed or unset, for example after Load
        ' failed, does not stop the form closing.
        On Error Resume Next
        ' Writes pending edits to the current bank before the recordsets are closed.
        SaveBank()
        rsBank.Close()
        rsCountry.Close()
        rsLanguage.Close()
    End Sub

    ''' <summary>
    ''' Copies every text box into the current row of rsBank and updates it. Nothing is written
    ''' while the first activation is pending or when the bank number is empty, which is also how a
    ''' form blanked by ClearFields avoids overwriting a row with empty values.
    ''' </summary>
    Private Sub SaveBank()
        'ensure field has something
        Dim rs As ADODB.Recordset
        If boolFirst = True Then Exit Sub
        If Len(txtBankReg.Text) = 0 Then Exit Sub
        rs = rsBank
        With rs
            .Fields("BankNumber").Value = txtBankReg.Text
            .Fields("BankName").Value = txtBankName.Text
            .Fields("BankAddress1").Value = txtAddress1.Text
            .Fields("BankAddress2").Value = txtAddress2.Text
            .Fields("BankAddress3").Value = txtAddress3.Text
            .Fields("BankPostCode").Value = txtZip.Text
            .Fields("BankTown").Value = txtTown.Text
            .Fields("BankCounty").Value = txtState.Text
            .Fields("BankCountry").Value = txtCountry.Text
            .Fields("BankPhone").Value = txtPhone.Text
            .Fields("BankFax").Value = txtFax.Text
            .Fields("BankEmail").Value = txtEmail.Text
            .Fields("BankURL").Value = txtUrl.Text
            .Fields("BankContact").Value = txtContact.Text
            .Fields("BankContactPhone").Value = txtContactPhone.Text
            .Fields("BankContactMail").Value = txtContactEmail.Text
            .Fields("BankIBAN").Value = txtIban.Text
            .Fields("BankSwift").Value = txtSwift.Text
            .Update()
        End With
        rs = Nothing
    End Sub
    Private Sub ShowBank()
        With rsBank
            ' Appending an empty string turns Null fields into empty text, so missing values show
            ' as blank boxes.
            txtBankID.Text = CLng(.Fields("BankID").Value)
            txtBankReg.Text = .Fields("BankNumber").Value & ""
            txtBankName.Text = .Fields("BankName").Value & ""
            txtAddress1.Text = .Fields("BankAddress1").Value & ""
            txtAddress2.Text = .Fields("BankAddress2").Value & ""
            txtAddress3.Text = .Fields("BankAddress3").Value & ""
            txtZip.Text = .Fields("BankPostCode").Value & ""
            txtTown.Text = .Fields("BankTown").Value & ""
            txtState.Text = .Fields("BankCounty").Value & ""
            txtCountry.Text = .Fields("BankCountry").Value & ""
            txtPhone.Text = .Fields("BankPhone").Value & ""
            txtFax.Text = .Fields("BankFax").Value & ""
            txtEmail.Text = .Fields("BankEmail").Value & ""
            txtUrl.Text = .Fields("BankURL").Value & ""
            txtContact.Text = .Fields("BankContact").Value & ""
            txtContactPhone.Text = .Fields("BankContactPhone").Value & ""
            txtContactEmail.Text = .Fields("BankContactMail").Value & ""
            txtIban.Text = .Fields("BankIBAN").Value & ""
            txtSwift.Text = .Fields("BankSwift").Value & ""
        End With
    End Sub
    ''' <summary>
    ''' Blanks the boxes; because the bank number becomes empty, SaveBank is skipped until a bank is
    ''' shown again.
    ''' </summary>
    Private Sub ClearFields()
        txtBankID.Text = ""
        txtBankReg.Text = ""
        txtBankName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtAddress3.Text = ""
        txtZip.Text = ""
        txtTown.Text = ""
        txtState.Text = ""
        txtCountry.Text = ""
        txtPhone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtUrl.Text = ""
        txtContact.Text = ""
        txtContactPhone.Text = ""
        txtContactEmail.Text = ""
        txtIban.Text = ""
        txtSwift.Text = ""
    End Sub


    Private Function SelectBank() As Boolean
        Try
            ' State is nonzero when open, so an open recordset is closed before being reopened
            ' with the new query.
            If rsBank.State Then rsBank.Close()
            strSql = "SELECT * FROM Bank"
            strSql = strSql & " ORDER By BankName"
            rsBank.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' On an empty table MoveFirst fails, the catch returns False, and callers leave the
            ' list unfilled.
            rsBank.MoveFirst()
            SelectBank = True
        Catch
            Err.Clear()
            SelectBank = False
        End Try
    End Function
    ''' <summary>
    ''' Narrows rsBank to the bank whose ID is selected in List1_1, returning False if the query or
    ''' MoveFirst fails.
    ''' </summary>
    Private Function SelectBankRecord() As Boolean
        Try
            If rsBank.State Then rsBank.Close()
            ' The ID is quoted; for a selected ID of 7 the query ends with CLng(BankID) = followed
            ' by 7 in double quotes.
            strSql = "SELECT * FROM Bank WHERE CLng(BankID) ="
            strSql = strSql & Chr(34) & CLng(List1_1.SelectedItem) & Chr(34)
            rsBank.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsBank.MoveFirst()
            SelectBankRecord = True
        Catch
            Err.Clear()
            SelectBankRecord = False
        End Try
    End Function
    ''' <summary>
    ''' Walks rsBank from its current position to EOF, adding each name to List1 and its BankID at
    ''' the same index of List1_1. This leaves rsBank at EOF, so a record must be reselected before
    ''' it can be edited.
    ''' </summary>
    Private Sub LoadList1()
        Dim rs As ADODB.Recordset
        List1.Items.Clear()
        List1_1.Items.Clear()
        rs = rsBank
        Do Until rs.EOF
            List1.Items.Add(rs.Fields("BankName").Value)
            List1_1.Items.Add(CLng(rs.Fields("BankID").Value))
            rs.MoveNext()
        Loop
        rs = Nothing
    End Sub

    Private Sub frmBank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            rsBank = New ADODB.Recordset
            ' Opened by table name here; later queries reopen these recordsets without a
            ' connection argument.
            rsBank.Open("Bank", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsCountry = New ADODB.Recordset
            rsCountry.Open("Country", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmBank", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' If any Open throws, boolFirst stays False and the form is closed, so Activated skips
            ' its setup.
            boolFirst = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Finds the rsLanguage row whose Language equals m_FileExt and copies its captions to the form
    ''' title and labels, stopping at the first match. Errors, such as a missing column, are skipped
    ''' line by line.
    ''' </summary>
    Private Sub ReadText()
        On Error Resume Next
        Dim rs As ADODB.Recordset
        rs = rsLanguage
        rs.MoveFirst()
        Do While rs.EOF = False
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
                Label15.Text = rs.Fields("Label15").Value
                Label16.Text = rs.Fields("Label16").Value
                Label17.Text = rs.Fields("Label17").Value
                Exit Sub
            Else
                rs.MoveNext()
            End If
        Loop
        rs = Nothing
        ' Reached only when no row matched m_FileExt.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        If boolFirst = True Then Exit Sub
        ' Order matters: the old bank is saved while rsBank still points at it and the boxes still
        ' hold its values. Only then are the boxes cleared and rsBank narrowed to the newly
        ' selected bank.
        SaveBank()
        ClearFields()
        ' Keeps List1_1 on the same index so SelectBankRecord reads the matching BankID.
        List1_1.SelectedIndex = List1.SelectedIndex
        If SelectBankRecord() Then
            ShowBank()
        End If
    End Sub

    ''' <summary>
    ''' Second step of adding a bank: once a name is entered after cmdNew, it inserts a row holding
    ''' the number and name and adds the bank to both lists.
    ''' </summary>
    Private Sub txtBankName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankName.LostFocus
        Dim rs As ADODB.Recordset
        If boolNewRecord = True Then
            If Len(txtBankName.Text) = 0 Then
                Beep()
                txtBankName.Focus()
                Exit Sub
            End If
            Try
                ' rsBank may be closed if an earlier query failed, so it is reopened on the whole
                ' table before AddNew.
                If rsBank.State = ADODB.ObjectStateEnum.adStateClosed Then
                    strSql = "SELECT * FROM Bank"
                    rsBank.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
                End If
                rs = rsBank
                rs.AddNew()
                rs.Fields("BankNumber").Value = txtBankReg.Text
                rs.Fields("BankName").Value = txtBankName.Text
                rs.Update()
                ' BankID is read from the last row, taken as the one just inserted.
                rs.MoveLast()
                boolNewRecord = False
                List1.Items.Add(txtBankName.Text)
                List1_1.Items.Add(CLng(rs.Fields("BankID").Value))
                ' Selecting the new entry fires List1_SelectedIndexChanged, which saves the
                ' remaining boxes into the new row and reloads it by its ID.
                List1.SelectedIndex = List1.Items.Count - 1
                rs = Nothing
            Catch
                MsgBox(Err.Description)
                Err.Clear()
            End Try

        End If
    End Sub

    Private Sub txtBankReg_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBankReg.LostFocus
        ' While a new bank is being entered, an empty number beeps and keeps focus here; a filled
        ' one moves focus to the name box, whose LostFocus does the insert.
        If boolNewRecord = True = True Then
            If Len(txtBankReg.Text) = 0 Then
                Beep()
                txtBankReg.Focus()
                Exit Sub
            Else
                txtBankName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a new bank: the current one is saved, the boxes are cleared, and the flag is set so
    ''' the number and name boxes demand input.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        SaveBank()
        ClearFields()
        boolNewRecord = True
        txtBankReg.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim m_disMsg As MsgBoxResult
        ' No is the default button, so pressing Enter does not delete.
        m_disMsg = MsgBox("Do you really want to delete this Bank Record ?", vbYesNo + vbQuestion + vbDefaultButton2, "Delete Record")
        If m_disMsg = vbYes Then
            ' Deletes the row rsBank is on, which is the bank shown after SelectBankRecord.
            rsBank.Delete(AffectEnum.adAffectCurrent)
            ' Cleared so that SaveBank does not write the deleted bank again.
            ClearFields()
            List1.Items.Clear()
            List1_1.Items.Clear()
            ' Reloads the full list and selects the first bank, which is fetched and shown through
            ' List1_SelectedIndexChanged.
            If SelectBank() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hands the URL text to Process.Start as the file name; failures are shown as a message rather
    ''' than thrown.
    ''' </summary>
    Private Sub cmdBankUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBankUrl.Click
        If Len(txtUrl.Text) = 0 Then Exit Sub
        Dim m_Process As New Process
        Try
            m_Process.StartInfo.FileName = txtUrl.Text
            m_Process.Start()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
        End Try
    End Sub

    Private Sub cmdBankMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBankMail.Click
        If Len(txtEmail.Text) = 0 Then Exit Sub
        Dim m_Process As New Process
        Try
            ' The mailto: prefix turns the address into a mail link for Process.Start to open.
            m_Process.StartInfo.FileName = "mailto:" & txtEmail.Text
            m_Process.Start()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
        End Try
    End Sub


    ''' <summary>
    ''' Works like cmdBankMail_Click, but for the contact's address.
    ''' </summary>
    Private Sub cmdContactMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContactMail.Click
        If Len(txtContactEmail.Text) = 0 Then Exit Sub
        Dim m_Process As New Process
        Try
            m_Process.StartInfo.FileName = "mailto:" & txtContactEmail.Text
            m_Process.Start()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
        End Try
    End Sub

End Class
