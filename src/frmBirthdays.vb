' Shows one employee's full name, age and picture, looking the employee up by the number typed in
' txtEmployeeID. Load opens both recordsets and applies translated captions, and Activated re-runs
' the lookup and refreshes the display each time the form gains focus. The employee recordset is
' shared: SelectEmployee closes and reopens it, and it depends on Load having opened it first. If
' either step fails, the form closes itself.
Imports ADODB

Public Class frmBirthdays

    Dim strSql As String, abBytes() As Byte, memStream As IO.MemoryStream, curPicture As Bitmap
    Dim rsEmployee As ADODB.Recordset, rsLanguage As ADODB.Recordset

#Region "Read Text"
    Private Sub ReadText()
        On Error Resume Next

        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                ' Rows are scanned until the Language field equals m_FileExt. If no row matches,
                ' the captions stay as designed, and On Error Resume Next skips any missing field.
                If .Fields("Language").Value = m_FileExt Then
                    Me.Text = .Fields("Form").Value
                    Me.Label3.Text = .Fields("Label3").Value
                    Me.Label4.Text = .Fields("Label4").Value
                    Me.Label6.Text = .Fields("Label6").Value
                    Exit Do
                Else
                    .MoveNext()
                End If
            Loop
        End With
    End Sub
#End Region

    Private Function SelectEmployee() As Boolean
        Try
            ' Open fails on a recordset that is already open, and this runs on every activation,
            ' so the recordset is closed first.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()

            strSql = "SELECT * FROM Employee WHERE CLng(UserCounter) ="
            ' Non-numeric text makes CLng throw, so the function returns False and the form
            ' closes. For example, "12" gives the condition CLng(UserCounter) ="12".
            strSql = strSql & """" & CLng(txtEmployeeID.Text) & """"
            ' No connection is passed, so this reuses the one the recordset was bound to in Load;
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)
            rsEmployee.MoveFirst()

            SelectEmployee = True
        Catch
            Err.Clear()
            SelectEmployee = False

            Exit Function
        End Try
    End Function

    Private Sub frmBirthdays_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        'Shows the data of the employee
        On Error Resume Next

        If Not SelectEmployee() Then
            Close()
            Exit Sub
        End If

        With rsEmployee
            lblName.Text = .Fields("FirstName").Value & " " & .Fields("SurName").Value
            lblYears.Text = Age(.Fields("DateOfBirth").Value)

            If Not IsDBNull(.Fields("EmployeePicture").Value) Then
                abBytes = rsEmployee.Fields("EmployeePicture").Value
                memStream = New IO.MemoryStream(abBytes)
                Dim oldPicture As Bitmap = curPicture
                ' Copying into a new Bitmap means the image does not depend on srcImage once it is
                ' disposed. The old bitmap is released only after the PictureBox has switched to
                ' the new one.
                Using srcImage As Image = Bitmap.FromStream(memStream)
                    curPicture = New Bitmap(srcImage)
                End Using
                'provenas kalutera oi eikones mesa ston pictureBox
                Me.Picture1.Image = curPicture
                'anupologistos tropos gia na stopothetithoun kala oi eikones
                StretchSourcePictureFromPicture(curPicture, Me.Picture1)
                If oldPicture IsNot Nothing Then oldPicture.Dispose()
            End If

        End With

    End Sub

#Region "Form Load"
    Private Sub frmBirthdays_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            rsEmployee = New ADODB.Recordset
            ' SelectEmployee reopens this recordset on the connection it gets here, so this Open
            ' must succeed first.
            rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            'Gets the translation of the form
            rsLanguage = New ADODB.Recordset
            rsLanguage.Open("frmBirthdays", m_ConLanguage, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockPessimistic)

            'Read form's text
            ReadText()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try
    End Sub
#End Region

End Class
