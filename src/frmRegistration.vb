Imports System.Net.Mail
Imports ADODB


''' <summary>
''' Windows Form.
''' </summary>
''' <remarks>
''' </remarks>
Public Class frmRegistration
    
    Private rsSupplier As Recordset
    Private rsLanguage As Recordset
    Private rsMyRec As Recordset
    ''' <summary>
    ''' If closed, then close the recordsets.
    ''' </summary>
    ''' <param name="sender">Sender object.</param>
    ''' <param name="e">Form closed event.</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub frmRegistration_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyClass.FormClosed
        ' Load can fail before every recordset is opened, so each Close may hit Nothing or a
        ' closed recordset; errors are ignored so the remaining ones still get closed.
        On Error Resume Next
        rsMyRec.Close()
        rsSupplier.Close()
        rsLanguage.Close()
    End Sub
    ''' <summary>
    ''' Reads the texts for the form in the selected language.
    ''' </summary>
    ''' <remarks>
    ''' Searches the selected language row in the language table, then the
    ''' form texts will be shown in the selected language.
    ''' If the language is not found, MakeNewRecordset is called with "English".
    ''' </remarks>
    Private Sub ReadText()
        With Me.rsLanguage
            ' A missing column or a Null value skips only that one assignment, and that control
            ' keeps its designer text.
            On Error Resume Next
            .MoveFirst()
            Do While .EOF = False
                ' The first row whose Language equals m_FileExt supplies all texts.
                If ( .Fields("Language").Value = m_FileExt ) Then
                    Me.Text = .Fields("Form").Value
                    Me.Label1.Text = .Fields("Label1").Value
                    Me.Label3.Text = .Fields("Label3").Value
                    Me.Label4.Text = .Fields("Label4").Value
                    Me.Label5.Text = .Fields("Label5").Value
                    Me.Label6.Text = .Fields("Label6").Value
                    Me.Label7.Text = .Fields("Label7").Value
                    Me.Label8.Text = .Fields("Label8").Value
                    Me.Label9.Text = .Fields("Label9").Value
                    Me.Label10.Text = .Fields("Label10").Value
                    Me.Label11.Text = .Fields("Label11").Value
                    Me.Label12.Text = .Fields("Label12").Value
                    Me.Label13.Text = .Fields("Label13").Value
                    Me.Label14.Text = .Fields("Label14").Value
                    Me.Label15.Text = .Fields("Label15").Value
                    Me.Frame1.Text = .Fields("Frame1").Value
                    Me.btnSend.Text = .Fields("btnSend").Value
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop
            ' Reached only when no row matched.
            MakeNewRecordset(rsLanguage, "English", m_FileExt)
        End With
    End Sub
    ''' <summary>
    ''' Loads the form, read in the texts by ReadText().
    ''' </summary>
    ''' <param name="sender">Sender object.</param>
    ''' <param name="e">Form load event.</param>
    ''' <remarks>
    ''' On error shows a MsgBox and close the form.
    ''' </remarks>
    Private Sub frmRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.Load
        Try
            rsMyRec = New Recordset()
            ' Nothing moves this cursor, so the save in btnSend_Click writes into its first row;
            ' an empty table makes that save throw.
            rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsSupplier = New Recordset()
            rsSupplier.Open("Supplier", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsLanguage = New Recordset()
            rsLanguage.Open("frmRegistration", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            ReadText()
        Catch ex As Exception
            ' On failure FormClosed still runs and closes whichever recordsets were opened.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Send the form data as email to the supplier.
    ''' </summary>
    ''' <param name="sender">Sender object.</param>
    ''' <param name="e">Button pressed.</param>
    ''' <remarks>
    ''' Sends the email, then insert the data into the database table "MyRec".
    ''' On error shows a MsgBox and close the form.
    ''' Close the form, and register the desktop program.
    ''' </remarks>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim MailBody$ = "The MasterEmp_Net registration form" & vbNewLine & vbNewLine
        MailBody = MailBody & "Company Name:                " & vbTab & vbTab & Trim(Me.txtFirstName.Text) & vbNewLine
        MailBody = MailBody & "Address:                     " & Trim(Me.txtAddress1.Text) & vbNewLine
        MailBody = MailBody & "                             " & Trim(Me.txtAddress2.Text) & vbNewLine
        MailBody = MailBody & "Zip Code:                    " & Trim(Me.txtZip.Text) & vbNewLine
        MailBody = MailBody & "Town:                        " & Trim(Me.txtTown.Text) & vbNewLine
        MailBody = MailBody & "County:                      " & Trim(Me.txtCounty.Text) & vbNewLine
        MailBody = MailBody & "Country:                     " & Trim(Me.txtCountry.Text) & vbNewLine
        MailBody = MailBody & "Email address:               " & Trim(Me.txtMail.Text) & vbNewLine & vbNewLine
        MailBody = MailBody & "Programme Installation Date: " & Trim(Me.txtDate.Text) & vbNewLine
        MailBody = MailBody & "Disk Serial No.:             " & Trim(Me.txtSerial.Text) & vbNewLine
        MailBody = MailBody & "Software Code:               " & Trim(Me.txtCode.Text) & vbNewLine
        MailBody = MailBody & "Windows OS Version:          " & Trim(Me.txtOS.Text) & vbNewLine & vbNewLine
        ' The extra text is not trimmed, so its line breaks and spacing reach the mail unchanged.
        MailBody = MailBody + "Any extra information you wish to submit:" & vbNewLine & Me.txtExtra.Text & vbNewLine & vbNewLine
        ' Only Checked counts as Yes; Indeterminate is reported as No.
        If ( chkInfo.CheckState = CheckState.Checked ) Then
            MailBody = MailBody + "Send me regular E-mail information: Yes" & vbNewLine
        Else
            MailBody = MailBody + "Send me regular E-mail information: No" & vbNewLine
        End If
        Try
            Dim MyMail As New MailMessage()
            ' Settings come from the current, first Supplier row; an empty table throws here and
            ' nothing is sent or saved.
            Dim MyMailSMTP As String = Me.rsSupplier.Fields("SupplierSMTPServer").Value
            MyMail.From = New MailAddress(Me.rsSupplier.Fields("SupplierEmailSysResponse").Value)
            ' The same address is both sender and recipient.
            MyMail.To.Add(New MailAddress(Me.rsSupplier.Fields("SupplierEmailSysResponse").Value))
            MyMail.Subject = "MasterEmp_Net Registration"
            MyMail.Body = MailBody
            MyMail.IsBodyHtml = False
            MyMail.Priority = MailPriority.Normal
            Dim SmtpMail As New SmtpClient(MyMailSMTP)
            ' The mail goes out before the save, so a failed send saves nothing, while a failed
            ' save still leaves the mail sent.
            SmtpMail.Send(MyMail)
            '--- Record my data to the database table.
            With rsMyRec
                .Fields("Company").Value = Trim(Me.txtFirstName.Text)
                .Fields("Adress1").Value = Trim(Me.txtAddress1.Text)
                .Fields("Adress2").Value = Trim(Me.txtAddress2.Text)
                .Fields("Zip").Value = Trim(Me.txtZip.Text)
                .Fields("Town").Value = Trim(Me.txtTown.Text)
                .Fields("County").Value = Trim(Me.txtCounty.Text)
                .Fields("Country").Value = Trim(Me.txtCountry.Text)
                ' These column names must match the MyRec table exactly as spelled.
                .Fields("E-MailAdress").Value = Trim(Me.txtMail.Text)
                .Update()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            ' Execution continues after the Catch, so the register window below opens even when
            ' sending or saving failed.
            Me.Close()
        End Try
        '--- Close the form.
        Me.Close()
        '--- Continue...
        frmRegister.Show()
    End Sub
End Class
