''' <summary>
''' Shows and edits one employee's medical record (allergies, medications, notes), keyed by the user
''' number in txtUser. Load opens the medical table and this form's language table. The first
''' Activated event then sets the captions and looks up the matching record, enabling cmdNew only
''' when none is found. rsMedical is shared state: the row it is positioned on is the one shown,
''' saved on close, or deleted.
''' </summary>
Public Class frmMedical

    ''' <summary>
    ''' Set true only after Load opens both recordsets, so the Activated setup runs once and never
    ''' runs if Load failed.
    ''' </summary>
    Private boolFirst As Boolean
    Private strSql As String
    Private boolNewRecord As Boolean
    Private rsLanguage As ADODB.Recordset
    Private rsMedical As ADODB.Recordset

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        With frmHelp
            .Label1.Text = "frmMedical"
            .Show()
        End With
    End Sub

    Private Sub frmMedical_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        ' Activated fires every time the form regains focus, so this flag limits the setup to the
        ' first activation.
        If boolFirst = False Then Exit Sub
        '=============================================================Change Language===
        ReadText()

        '========================================================Read Current record===
        If SelectMedical() = True Then
            ShowMedical()
        End If

        '===================================================================Reset Flag===
        boolFirst = False

    End Sub

    Private Function SelectMedical() As Boolean
        Try
            With rsMedical
                If .State Then .Close()
                strSql = "SELECT * FROM MedicalInfo WHERE CLng(UserCounter) ="
                ' CLng normalizes the typed number, so "0042" is sent as "42". Non-numeric text
                ' makes CLng throw, which lands in Catch.
                strSql = strSql & Chr(34) & CStr(CLng(txtUser.Text)) & Chr(34)
                .Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

                ' On an empty result MoveFirst raises an error, so "no record" takes the Catch
                ' path and enables cmdNew.
                .MoveFirst()
                cmdNew.Enabled = False
                Return True
            End With
        Catch
            cmdNew.Enabled = True
            Err.Clear()
            Return False
        End Try
    End Function

    Private Sub ShowMedical()
        With rsMedical
            ' Appending "" turns a Null field into an empty string.
            Me.txtAlergies.Text = (.Fields("Allergies").Value & "")
            Me.txtMedications.Text = (.Fields("Medications").Value & "")
            Me.txtNotes.Text = (.Fields("Notes").Value & "")
        End With
    End Sub

    Private Sub UpdateMedical()
        With rsMedical
            .Fields("Allergies").Value = Me.txtAlergies.Text
            .Fields("Medications").Value = Me.txtMedications.Text
            .Fields("Notes").Value = Me.txtNotes.Text
            .Update()
        End With
    End Sub

    Private Sub ReadText()
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                ' The first row whose Language matches m_FileExt supplies the captions.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("Label1").Value
                    Label2.Text = .Fields("Label2").Value
                    Label3.Text = .Fields("Label3").Value
                    Exit Sub
                Else
                    .MoveNext()
                End If
            Loop
        End With
        ' This is reached only when no row matched before EOF.
        Call MakeNewRecordset(rsLanguage, "English", m_FileExt)
        Exit Sub
    End Sub

    Private Sub frmMedical_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Errors here are skipped so closing always continues. This covers the case where no
        ' record was loaded, or it was just deleted.
        Call UpdateMedical()
        rsMedical.Close()
        rsLanguage.Close()
    End Sub

    Private Sub frmMedical_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rsMedical = New ADODB.Recordset
            ' SelectMedical later reopens this same object without a connection, so it reuses the
            ' one set here.
            rsMedical.Open("MedicalInfo", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmMedical", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            boolFirst = True
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
            Exit Sub
        End Try

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        With rsMedical
            .AddNew()
            ' MoveLast leaves the recordset on its last row. UpdateMedical writes the text boxes
            ' into that row when the form closes.
            .Fields("UserCounter").Value = CLng(txtUser.Text)
            .Fields("UserName").Value = txtName.Text
            .Update()
            .MoveLast()
        End With
        cmdNew.Enabled = False
        txtAlergies.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next
        Dim Msg As Object
        Dim Style As Object
        Dim Title As Object

        Dim Response As Object

        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        Style = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
        Title = "Delete Record"
        ' Define message.
        Msg = "Do you really want to delete this Medical Information ?"
        ' Display message.
        Response = MsgBox(Msg, Style, Title)

        If Response = MsgBoxResult.Yes Then
            rsMedical.Delete()
            ' Closing runs FormClosing, whose UpdateMedical error on the removed row is skipped.
            Me.Close()
        End If
    End Sub

End Class
