' Edits the single company settings row in the MyRec table and its logo picture. Loading opens
' recordsets for employees, countries, MyRec, departments and this form's translated texts. The
' first activation then fills labels, lookup lists and controls, in that order. Closing writes
' every control back to MyRec and closes all five recordsets, while the logo buttons write the
' Picture field at once. The contact and department lists are each filled as a pair in one pass,
' so the same index in the display list and the id list refers to the same row.
Option Explicit On
Imports System.Data.Sql
Imports ADODB
Imports ADOX
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Imports System.Drawing.Image
Imports System.Drawing
Imports System.IO


Public Class frmUser


    ''' <summary>
    ''' Set True only when all five recordsets open in frmUser_Load, so a failed load leaves it
    ''' False and activation then does nothing.
    ''' </summary>
    Private boolFirst As Boolean
    ''' <summary>
    ''' Query text shared by the three Load functions, each overwriting it before its own Open.
    ''' </summary>
    Private strSql As String
    ''' <summary>
    ''' Last logo bytes read from the Picture field, kept with the stream and bitmap built from
    ''' them.
    ''' </summary>
    Private abBytes() As Byte
    Private memStream As IO.MemoryStream
    Private curPicture As Bitmap
    ''' <summary>
    ''' Only the current row is read and written, and no Move is ever called on it, so edits go to
    ''' the row that Open leaves current.
    ''' </summary>
    Private rsMyRec As Recordset
    Private rsCountry As Recordset
    Private rsDepartment As Recordset
    Private rsEmployee As Recordset
    Private rsLanguage As Recordset

    ''' <summary>
    ''' Runs on the first activation only, so returning to this form keeps any on-screen edits that
    ''' have not yet been written back.
    ''' </summary>
    Private Sub frmUser_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each step runs even if an earlier one fails, and boolFirst is still cleared at the end,
        ' so a partial fill is not retried on later activations.
        On Error Resume Next
        If Not boolFirst Then Exit Sub
        ReadText()
        ' The lists are filled before LoadRecordset because setting Text on lstContact and
        ' lstDepartment selects a matching entry only if the entries already exist.
        LoadCountry()
        LoadDepartment()
        LoadEmployee()
        LoadRecordset()
        boolFirst = False
    End Sub

    ''' <summary>
    ''' Copies each MyRec field into its control. With no handler of its own, an error here returns
    ''' to the caller's On Error Resume Next, which skips the rest of this method.
    ''' </summary>
    Private Sub LoadRecordset()

        With rsMyRec

            ' Concatenating with an empty string turns a database null into empty text; fields
            ' read without it, like this one, are used as they are.
            txtCompany.Text = .Fields("Company").Value
            txtAddress1.Text = .Fields("Adress1").Value & ""
            txtAddress2.Text = .Fields("Adress2").Value & ""
            txtAddress3.Text = .Fields("Adress3").Value & ""
            txtZip.Text = .Fields("Zip").Value & ""
            txtTown.Text = .Fields("Town").Value & ""
            txtCounty.Text = .Fields("County").Value & ""
            cboCountry.Text = .Fields("Country").Value & ""
            txtPhone.Text = .Fields("Telefon").Value & ""
            txtFax.Text = .Fields("Fax").Value & ""
            txtEmail.Text = .Fields("E-MailAdress").Value & ""
            txtInternet.Text = .Fields("Internet").Value & ""
            cboContact.Text = .Fields("ContactPerson").Value & ""
            ' The id becomes text, and assigning it selects the list entry with that text: an id
            ' of 7 selects the entry "7", if one was loaded.
            lstContact.Text = CLng(.Fields("ContactPersonID").Value)
            txtCompanyReg.Text = .Fields("CompanyNumber").Value & ""
            txtCompanyBank.Text = .Fields("CompanyBankGiro").Value & ""
            cboLanguageScreen.Text = .Fields("LanguageScreen").Value
            cboLanguagePrint.Text = .Fields("LanguagePrint").Value

            cboDepartment.Text = .Fields("PreferredDepartmentName").Value & ""
            lstDepartment.Text = CLng(.Fields("PrefferedDepartmentID").Value)

            cboTime.Text = .Fields("DimHours").Value & ""
            cboCurrency.Text = .Fields("TimeFactDim").Value & ""
            ' Shows two decimals, so 1.5 is shown as 1.50.
            txtTimeFactor.Text = Format(.Fields("TimeFact").Value, "0.00")
            txtOutsidePhone.Text = .Fields("OutsideLineNo").Value & ""
            txtPhoneComPort.Text = .Fields("PhoneComPort").Value

            txtFTPServer.Text = .Fields("FTPServerName").Value & ""
            txtFTPDirectory.Text = .Fields("FTPDirectory").Value & ""
            txtFTPUser.Text = .Fields("FTPUsername").Value & ""
            txtFTPPassword.Text = .Fields("FTPPassword").Value & ""
            txtSMTPServer.Text = .Fields("SMTPServerName").Value & ""
            txtSMTPUser.Text = .Fields("SMTPUserName").Value & ""
            txtSMTPPassword.Text = .Fields("SMTPUserPassword").Value & ""

            ' The stored truth value of the field decides the check state.
            If .Fields("UseOutlook").Value Then chkOutlook.Checked = True Else chkOutlook.Checked = False
            If .Fields("UseMSOffice").Value Then chkWord.Checked = True Else chkWord.Checked = False

            txtHoursYear.Text = .Fields("OneWorkYear").Value
            txtHoursWeek.Text = Format(.Fields("WeekWorkHours").Value, "0.00")
            txtHoursDay.Text = Format(.Fields("DayWorkHours").Value, "0.00")
            txtHoursLunch.Text = Format(.Fields("HourLunch").Value, "0.00")
            ' The overtime bounds all use the time format held in m_strTimeFormat.
            Overtime25From.Text = Format(.Fields("25HoursFrom").Value, m_strTimeFormat)
            Overtime25To.Text = Format(.Fields("25HoursTo").Value, m_strTimeFormat)
            Overtime50From.Text = Format(.Fields("50HoursFrom").Value, m_strTimeFormat)
            Overtime50To.Text = Format(.Fields("50HoursTo").Value, m_strTimeFormat)
            Overtime100From.Text = Format(.Fields("100HoursFrom").Value, m_strTimeFormat)
            Overtime100To.Text = Format(.Fields("100HoursTo").Value, m_strTimeFormat)

            If .Fields("UseLogIn").Value Then chkLogIn.Checked = True Else chkLogIn.Checked = False
            ' Runs last so a picture error does not stop the text fields from being filled.
            LoadLogo()
        End With


    End Sub

    ''' <summary>
    ''' Shows the stored logo by rebuilding a Bitmap from the Picture bytes, or empties the picture
    ''' box when the field is null.
    ''' </summary>
    Private Sub LoadLogo()

        ' Bytes that cannot be read as an image stop the method here, and the earlier picture
        ' stays on screen.
        On Error Resume Next
        If Not IsDBNull(rsMyRec.Fields("Picture").Value) Then
            abBytes = rsMyRec.Fields("Picture").Value

            memStream = New IO.MemoryStream(abBytes)
            ' The loaded image is copied into a new Bitmap, which is both displayed and passed
            ' with picLogo to StretchSourcePictureFromPicture.
            curPicture = New Bitmap(Image.FromStream(memStream))
            picLogo.Image = curPicture
            StretchSourcePictureFromPicture(curPicture, picLogo)
        Else
            picLogo.Image = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Writes every control back into the MyRec row, letting ADO convert the text to each field's
    ''' type, then saves the row.
    ''' </summary>
    Private Sub UpdateRecordset()
        ' A value the field rejects, such as non-numeric text in a number field, skips only that
        ' assignment, and the other fields and the Update still run.
        On Error Resume Next

        With rsMyRec

            .Fields("Company").Value = txtCompany.Text
            .Fields("Adress1").Value = txtAddress1.Text
            .Fields("Adress2").Value = txtAddress2.Text
            .Fields("Adress3").Value = txtAddress3.Text
            .Fields("Zip").Value = txtZip.Text
            .Fields("Town").Value = txtTown.Text
            .Fields("County").Value = txtCounty.Text
            .Fields("Country").Value = cboCountry.Text
            .Fields("Telefon").Value = txtPhone.Text
            .Fields("Fax").Value = txtFax.Text
            .Fields("E-MailAdress").Value = txtEmail.Text
            .Fields("Internet").Value = txtInternet.Text
            .Fields("ContactPerson").Value = cboContact.Text
            ' The id saved is whatever text lstContact currently shows, taken separately from the
            ' name in cboContact.
            .Fields("ContactPersonID").Value = lstContact.Text
            .Fields("CompanyNumber").Value = txtCompanyReg.Text
            .Fields("CompanyBankGiro").Value = txtCompanyBank.Text
            .Fields("LanguageScreen").Value = cboLanguageScreen.Text
            .Fields("LanguagePrint").Value = cboLanguagePrint.Text

            .Fields("PreferredDepartmentName").Value = cboDepartment.Text
            .Fields("PrefferedDepartmentID").Value = lstDepartment.Text

            .Fields("DimHours").Value = cboTime.Text
            .Fields("TimeFactDim").Value = cboCurrency.Text
            .Fields("TimeFact").Value = txtTimeFactor.Text
            .Fields("OutsideLineNo").Value = txtOutsidePhone.Text
            .Fields("PhoneComPort").Value = txtPhoneComPort.Text

            .Fields("FTPServerName").Value = txtFTPServer.Text
            .Fields("FTPDirectory").Value = txtFTPDirectory.Text
            .Fields("FTPUsername").Value = txtFTPUser.Text
            .Fields("FTPPassword").Value = txtFTPPassword.Text
            .Fields("SMTPServerName").Value = txtSMTPServer.Text
            .Fields("SMTPUserName").Value = txtSMTPUser.Text
            .Fields("SMTPUserPassword").Value = txtSMTPPassword.Text

            ' Check boxes are saved as explicit True or False.
            If chkOutlook.Checked Then .Fields("UseOutlook").Value = True Else .Fields("UseOutlook").Value = False
            If chkWord.Checked Then .Fields("UseMSOffice").Value = True Else .Fields("UseMSOffice").Value = False

            .Fields("OneWorkYear").Value = txtHoursYear.Text
            .Fields("WeekWorkHours").Value = txtHoursWeek.Text
            .Fields("DayWorkHours").Value = txtHoursDay.Text
            .Fields("HourLunch").Value = txtHoursLunch.Text

            .Fields("25HoursFrom").Value = Overtime25From.Text
            .Fields("25HoursTo").Value = Overtime25To.Text
            .Fields("50HoursFrom").Value = Overtime50From.Text
            .Fields("50HoursTo").Value = Overtime50To.Text
            .Fields("100HoursFrom").Value = Overtime100From.Text
            .Fields("100HoursTo").Value = Overtime100To.Text

            If chkLogIn.Checked Then .Fields("UseLogIn").Value = True Else .Fields("UseLogIn").Value = False

            ' Saves the edited row; with optimistic locking, the row is locked only during this
            ' call.
            .Update()

        End With


    End Sub

    ''' <summary>
    ''' Saves all on-screen values, then closes the recordsets.
    ''' </summary>
    Private Sub frmUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Lets each Close run even if saving fails, or if a recordset was never opened because
        ' frmUser_Load stopped partway.
        On Error Resume Next

        UpdateRecordset()


        rsMyRec.Close()
        rsEmployee.Close()
        rsDepartment.Close()
        rsCountry.Close()
        rsLanguage.Close()

    End Sub


    ''' <summary>
    ''' Fills cboContact with employee names and lstContact with their UserCounter ids, ordered by
    ''' first name and surname, and returns True on success.
    ''' </summary>
    Private Function LoadEmployee() As Boolean

        Try
            ' The recordset is reopened with a new query, and no
            ' connection is passed here, so it uses the one set by the Open in frmUser_Load.
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            strSql = "SELECT * FROM Employee ORDER BY FirstName, SurName"
            rsEmployee.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' On an empty table this raises an error before the lists are cleared, so they keep
            ' their old entries and the result is False.
            rsEmployee.MoveFirst()
            cboContact.Items.Clear()
            lstContact.Items.Clear()
            With rsEmployee
                Do While Not .EOF
                    ' First name and surname are joined with nothing between them.
                    cboContact.Items.Add(.Fields("FirstName").Value & .Fields("SurName").Value)
                    ' Added in the same pass as the name, so both lists stay index aligned.
                    lstContact.Items.Add(CLng(.Fields("UserCounter").Value))
                    .MoveNext()
                Loop
            End With
            LoadEmployee = True
        Catch
            Err.Clear()
            LoadEmployee = False

        End Try

    End Function

    ''' <summary>
    ''' Fills cboDepartment with department texts and lstDepartment with their numbers, in the same
    ''' order. With no declared return type, it returns its True or False as Object.
    ''' </summary>
    Private Function LoadDepartment()

        Try
            If rsDepartment.State <> ADODB.ObjectStateEnum.adStateClosed Then rsDepartment.Close()
            strSql = "SELECT * FROM Department ORDER BY DepartmentText"
            rsDepartment.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' An empty Department table raises an error here, leaving both lists as they were and
            ' returning False.
            rsDepartment.MoveFirst()
            cboDepartment.Items.Clear()
            lstDepartment.Items.Clear()
            With rsDepartment
                Do While Not .EOF
                    cboDepartment.Items.Add(.Fields("DepartmentText").Value)
                    lstDepartment.Items.Add(CLng(.Fields("DepartmentNumber").Value))
                    .MoveNext()
                Loop
            End With

            LoadDepartment = True
        Catch
            Err.Clear()
            LoadDepartment = False
        End Try

    End Function

    ''' <summary>
    ''' Fills cboCountry with every country and cboCurrency with the currency of each country that
    ''' has one, ordered by country name.
    ''' </summary>
    Private Function LoadCountry() As Boolean


        Try
            If rsCountry.State <> ADODB.ObjectStateEnum.adStateClosed Then rsCountry.Close()
            strSql = "SELECT * FROM Country ORDER BY Country"
            rsCountry.Open(strSql, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rsCountry.MoveFirst()
            cboCountry.Items.Clear()
            cboCurrency.Items.Clear()
            With rsCountry
                Do While Not .EOF
                    cboCountry.Items.Add(.Fields("Country").Value)
                    ' AndAlso keeps the "N/A" comparison from running on a null. A currency shared
                    ' by several countries is added once per country.
                    If (Not (IsDBNull(.Fields("Currency").Value))) AndAlso .Fields("Currency").Value <> "N/A" Then cboCurrency.Items.Add(.Fields("Currency").Value)
                    .MoveNext()
                Loop
            End With


            LoadCountry = True
        Catch
            Err.Clear()
            LoadCountry = False
        End Try

    End Function

    ''' <summary>
    ''' Opens each table by name as a static, optimistic recordset. The language texts come from the
    ''' table named frmUser on the separate m_ConLanguage connection.
    ''' </summary>
    Private Sub frmUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            rsEmployee = New Recordset
            rsEmployee.Open("Employee", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rsCountry = New Recordset
            rsCountry.Open("Country", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rsMyRec = New Recordset
            rsMyRec.Open("MyRec", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rsDepartment = New Recordset
            rsDepartment.Open("Department", m_ConEmployee, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rsLanguage = New Recordset
            rsLanguage.Open("frmUser", m_ConLanguage, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ' Reached only if every Open succeeded, which lets frmUser_Activated run once.
            boolFirst = True
        Catch ex As Exception
            ' A failed Open is reported and the form closes; recordsets after the failing one stay
            ' Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
            Err.Clear()
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick an image file, shows it, and stores the file's bytes in the Picture field
    ''' at once.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Any failure, such as a file the Bitmap constructor cannot read, ends the handler at that
        ' point.
        On Error Resume Next
        With Cmd1
            .FileName = ""
            .Title = "Load Picture from disk"
            .Filter = "Pictures (*.bmp; *.jpg; *.jpeg; *.gif; *.tif; *.tiff; *.cmx; *.pcx; *.kdc)|*.bmp;*.jpg; *.jpeg; *.tif; *.tiff; *.gif; *.cmx; *.pcx; *.kdc"
            .FilterIndex = 1
            .ShowDialog()
            ' FileName was cleared before the dialog opened, so an empty name means no file was
            ' chosen.
            If Len(.FileName) = 0 Then Exit Sub

            curPicture = New Bitmap(.FileName)
            picLogo.Image = curPicture
            StretchSourcePictureFromPicture(curPicture, picLogo)


            ' The stored bytes are read straight from the file in binary mode, so the field holds
            ' the file's exact content rather than a re-encoded bitmap.
            m_myStm = New ADODB.Stream
            m_myStm.Type = StreamTypeEnum.adTypeBinary
            m_myStm.Open()
            m_myStm.LoadFromFile(.FileName)

            With rsMyRec
                .Fields("Picture").Value = m_myStm.Read()
                ' Saved immediately, separate from the save made when the form closes.
                .Update()
            End With

            m_myStm.Close()
        End With

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        On Error Resume Next

        Dim iAnswer As Integer

        ' The second button, No, is the default, so pressing Enter keeps the logo.
        iAnswer = MsgBox("Do you really want to delete this Company Logo ?", vbYesNo + vbQuestion + vbDefaultButton2, "DELETE Picture")
        If iAnswer = vbYes Then
            With rsMyRec
                ' A null Picture is what LoadLogo treats as no logo.
                .Fields("Picture").Value = DBNull.Value
                .Update()
            End With
            picLogo.Image = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Takes an image from the clipboard, shows it, and stores it in the Picture field.
    ''' </summary>
    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click

        Dim bytes As Byte()
        Dim pasteStream As New MemoryStream


        If My.Computer.Clipboard.ContainsImage Then
            picLogo.Image = My.Computer.Clipboard.GetImage()
            ' The clipboard image goes through TempPicture.bmp in the program folder, so the
            ' reloaded curPicture has BMP as its RawFormat.
            picLogo.Image.Save(My.Application.Info.DirectoryPath & "\TempPicture.bmp")
            curPicture = New Bitmap(New MemoryStream(File.ReadAllBytes(My.Application.Info.DirectoryPath & "\TempPicture.bmp")))
            ' Re-encodes in that raw format to get the bytes that are stored.
            curPicture.Save(pasteStream, curPicture.RawFormat)
            bytes = pasteStream.ToArray()
            With rsMyRec
                ' The bytes are handed to the field with AppendChunk and saved at once with
                ' Update.
                .Fields("Picture").AppendChunk(bytes)
                .Update()
            End With
            StretchSourcePictureFromPicture(curPicture, picLogo)
        Else
            MsgBox("The Clipbord does not contain any valid image!")
        End If

    End Sub

    ''' <summary>
    ''' Replaces the clipboard contents with the logo currently shown.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetImage(picLogo.Image)
    End Sub

    ''' <summary>
    ''' Sets the form caption, labels and tab captions from the first language row whose Language
    ''' equals m_FileExt.
    ''' </summary>
    Private Sub ReadText()
        ' A missing column skips only its own control. If the table is empty and MoveFirst fails,
        ' the loop finds EOF and goes straight to MakeNewRecordset.
        On Error Resume Next
        With rsLanguage
            .MoveFirst()
            Do While Not .EOF
                If .Fields("Language").Value = m_FileExt Then

                    Me.Text = .Fields("Form").Value
                    Label1.Text = .Fields("label1").Value
                    Label2.Text = .Fields("label2").Value
                    Label3.Text = .Fields("label3").Value
                    Label4.Text = .Fields("label4").Value
                    Label5.Text = .Fields("label5").Value
                    Label6.Text = .Fields("label6").Value
                    Label7.Text = .Fields("label7").Value
                    Label8.Text = .Fields("label8").Value
                    Label9.Text = .Fields("label9").Value
                    Label10.Text = .Fields("label10").Value
                    Label11.Text = .Fields("label11").Value
                    Label12.Text = .Fields("label12").Value
                    Label13.Text = .Fields("label13").Value
                    Label14.Text = .Fields("label14").Value
                    Label15.Text = .Fields("label15").Value
                    Label16.Text = .Fields("label16").Value
                    Label17.Text = .Fields("label17").Value
                    Label18.Text = .Fields("label18").Value
                    Label19.Text = .Fields("label19").Value
                    Label20.Text = .Fields("label20").Value
                    Label21.Text = .Fields("label21").Value

                    Label22.Text = .Fields("label22").Value
                    Label23.Text = .Fields("label23").Value
                    Label24.Text = .Fields("label24").Value
                    Label25.Text = .Fields("label25").Value
                    Label26.Text = .Fields("label26").Value
                    Label27.Text = .Fields("label27").Value
                    Label28.Text = .Fields("label28").Value
                    Label29.Text = .Fields("label29").Value
                    Label30.Text = .Fields("label30").Value
                    Label31.Text = .Fields("label31").Value
                    Label32.Text = .Fields("label32").Value
                    Label33.Text = .Fields("label33").Value
                    Label34.Text = .Fields("label34").Value
                    Label35.Text = .Fields("label35").Value
                    Label36.Text = .Fields("label36").Value
                    Label37.Text = .Fields("label37").Value
                    Label38.Text = .Fields("label38").Value
                    Label39.Text = .Fields("label39").Value
                    Label40.Text = .Fields("label40").Value
                    Label41.Text = .Fields("label41").Value
                    Label42.Text = .Fields("label42").Value

                    TabPage1.Text = .Fields("TabPage1").Value
                    TabPage2.Text = .Fields("TabPage2").Value
                    TabPage3.Text = .Fields("TabPage3").Value

                    ' Only the first matching row is used, and leaving here skips the fallback
                    ' below.
                    Exit Sub
                End If
                .MoveNext()
            Loop
        End With
        'if no language then load program with english text

        MakeNewRecordset(rsLanguage, "English", m_FileExt)
    End Sub

End Class
