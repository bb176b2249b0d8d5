' A form for typing a message and sending it by SMTP email. Load opens three recordsets: Supplier
' and MyRec on m_ConEmployee, and the frmWriteToMe language table on m_ConLanguage. ShowText then
' sets the captions from the language row whose Language field equals m_FileExt. Send reads the
' current row of MyRec and of Supplier to get the sender, the recipient and the server, and closes
' the form whether or not the mail goes out. FormClosed closes the recordsets.
Imports ADODB
Imports System.Net.Mail
Public Class frmWriteToMe
    Private rsMyRec As Recordset
    Private rsSupplier As Recordset
    Private rsLanguage As Recordset
    Private Sub ShowText()
        ' Errors are skipped, so a failed read falls through to the next statement instead of
        ' leaving the loop.
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    btnSend.Text = .Fields("btnSend").Value
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        ' Reached only when no row matches m_FileExt, including when the table is empty, because
        ' MoveFirst then fails silently and EOF is already true.
        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

    Private Sub frmWriteToMe_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Close errors are ignored, for example when Load failed before every recordset was
        ' created.
        On Error Resume Next
        rsSupplier.Close()
        rsMyRec.Close()
        rsLanguage.Close()
    End Sub

    Private Sub frmWriteToMe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsSupplier = New Recordset
            rsSupplier.Open("Supplier", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsMyRec = New Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            rsLanguage = New Recordset
            rsLanguage.Open("frmWriteToMe", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockPessimistic)
            ' Any failure in the opens or captions shows the message and closes the form.
            Call ShowText()
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim mail As New MailMessage
        Try
            ' All fields come from the row each recordset is positioned on, which is the first row
            ' after Load.
            Dim mymessage As String = "MasterEmp_Net: Mail from Customer " & rsMyRec.Fields("Company").Value & ""
            Dim emailserver As String = rsSupplier.Fields("SupplierSMTPServer").Value
            mail.From = New MailAddress(rsMyRec.Fields("E-MailAdress").Value)
            mail.To.Add(New MailAddress(rsSupplier.Fields("SupplierEmailSysResponse").Value))
            mail.Subject = mymessage
            mail.Body = Tex1.Text
            mail.IsBodyHtml = False
            mail.Priority = MailPriority.Normal
            Using smtp As New SmtpClient(emailserver)
                smtp.Send(mail)
            End Using
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Information, "")
            ' On failure the success message is skipped, but the Finally block still disposes the
            ' mail.
            Me.Close()
            Exit Sub
        Finally
            mail.Dispose()
        End Try
        MsgBox("Mail Send !", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub
End Class
