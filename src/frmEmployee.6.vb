' This partial form class keeps the shared ADODB recordset rsEmployee in step with the employee
' form: it writes the controls back to the current row, switches rows when List1 changes, and
' applies a view based on security level. Picking a new list entry first saves the old row through
' UpdateEmployee, then clears the form and grids, then loads, restricts and shows the new row. The
' four filter checkboxes act as mutually exclusive options; each one refills List1 and selects
' index 0, which runs the selection handler again. Hidden lists (List1_1, lstDepartment,
' lstBankName, lstUnion) are kept at the same index as their visible partners. The picture and
' signature buttons write image bytes straight into rsEmployee and call Update at once.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports Microsoft.Office

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every form control into the current row of rsEmployee, then commits with Update.
    ''' Under On Error Resume Next, any assignment that raises an error is skipped and the rest
    ''' still run, so that column keeps its earlier value.
    ''' </summary>
    Private Sub UpdateEmployee()

        On Error Resume Next

        ' While boolFirst is True, nothing is written to the recordset.
        If boolFirst Then Exit Sub

        ' An empty txtIDThisSystem stops the save, so a blank form is never written over the
        ' current row.
        If VB.Len(txtIDThisSystem.Text) = 0 Then Exit Sub

        '' Write info to Database
        With rsEmployee

            .Fields("UserID").Value = txtUserID.Text
            .Fields("IDThisSystem").Value = txtIDThisSystem.Text
            .Fields("CompanyNumber").Value = txtCompNo.Text

            .Fields("FirstName").Value = txtFirstName.Text
            .Fields("OtherNames").Value = txtMidName.Text
            .Fields("SurName").Value = txtLastName.Text
            .Fields("Title").Value = cboTitle.Text
            ' Date columns are assigned only when the text parses as a date. If the box is cleared
            ' or holds junk, the stored date stays as it was rather than being emptied.
            If IsDate(txtBirthday.Text) Then .Fields("DateOfBirth").Value = txtBirthday.Text

            .Fields("MaritalStatus").Value = cboMatStatus.Text
            .Fields("Dependants").Value = txtDependants.Text
            ' Checkbox and radio states go straight into Boolean columns.
            .Fields("PartTimeWork").Value = chkPartTime.Checked
            .Fields("SocialSecurityNo").Value = txtSSN.Text
            .Fields("Nationality").Value = cboNationality.Text

            ' Only the male radio button is stored. False stands for any other choice.
            .Fields("SexMale").Value = rdoSexMale.Checked

            .Fields("Co/Address").Value = txtPrivCoName.Text
            .Fields("Address1").Value = txtPrivAddress1.Text
            .Fields("Address2").Value = txtPrivAddress2.Text
            .Fields("Address3").Value = txtPrivAddress3.Text
            .Fields("PostCode").Value = txtPrivZip.Text
            .Fields("Town").Value = txtPrivTown.Text
            .Fields("Country").Value = cboPrivCountry.Text

            .Fields("PrivatePhoneNo").Value = txtPrivPhone.Text
            .Fields("PrivateFaxNo").Value = txtPrivFax.Text
            .Fields("PrivateMailNo").Value = txtPrivEmail.Text
            .Fields("PrivateURL").Value = txtPrivUrl.Text

            '' Kin 1
            .Fields("Kin1Name").Value = txtKind1Name.Text
            .Fields("Kin1Relation").Value = cboKind1Relation.Text
            .Fields("Kin1Addresse1").Value = txtKind1Address1.Text
            .Fields("Kin1Addresse2").Value = txtKind1Address2.Text
            .Fields("Kin1Addresse3").Value = txtKind1Address3.Text
            .Fields("Kin1PostCode").Value = txtKind1Zip.Text
            .Fields("Kin1Town").Value = txtKind1Town.Text
            .Fields("Kin1Country").Value = cboKind1Country.Text

            .Fields("Kin1HomePhone").Value = txtKind1Phone.Text
            .Fields("Kin1WorkPhone").Value = txtKind1WPhone.Text

            '' Kin 2
            .Fields("Kin2Name").Value = txtKind2Name.Text
            .Fields("Kin2Relation").Value = cboKind2Relation.Text
            .Fields("Kin2Addresse1").Value = txtKind2Address1.Text
            .Fields("Kin2Addresse2").Value = txtKind2Address2.Text
            .Fields("Kin2Addresse3").Value = txtKind2Address3.Text
            .Fields("Kin2PostCode").Value = txtKind2Zip.Text
            .Fields("Kin2Town").Value = txtKind2Town.Text
            .Fields("Kin2Country").Value = cboKind2Country.Text

            .Fields("Kin2HomePhone").Value = txtKind2Phone.Text
            .Fields("Kin2WorkPhone").Value = txtKind2WPhone.Text


            If IsDate(txtStarted.Text) Then .Fields("DateCommenced").Value = txtStarted.Text

            .Fields("HowRecruited").Value = txtRecruit.Text
            ' Numeric columns such as this one get the raw text and leave the conversion to ADO.
            ' If ADO rejects the text, On Error Resume Next skips the line.
            .Fields("RecruitmentCost").Value = txtRecruitCost.Text
            .Fields("EmploymentType").Value = cboEmpType.Text
            .Fields("Department").Value = cboDep.Text
            .Fields("Location").Value = cboCarrier.Text
            .Fields("PercentWork").Value = txtWTime.Text
            .Fields("PositionInCompany").Value = txtPosition.Text

            If IsDate(txtLunchStart.Text) Then .Fields("LunchTimeStart").Value = txtLunchStart.Text
            .Fields("LunchHours").Value = txtLunchHours.Text

            ' The security level comes from the UpDown control's numeric value, not from a text
            ' box.
            .Fields("SecurityLevel").Value = UpDown1.Value

            .Fields("SickDaysWODocu").Value = txtSickWODays.Text
            .Fields("SickDaysWODocuNo").Value = txtSickWONumb.Text
            .Fields("SickDaysWDocu").Value = txtSickWDays.Text
            .Fields("SickDaysWDocuNo").Value = txtSickWNumb.Text

            ' The explicit True/False branches store the same value as chkOvertime.Checked would.
            If (chkOvertime.Checked = True) Then
                .Fields("CalculateOvertime").Value = True
            Else
                .Fields("CalculateOvertime").Value = False
            End If

            .Fields("InternalPhoneNo").Value = txtIntPhone.Text
            .Fields("MobilePhoneNo").Value = txtMobPhone.Text
            .Fields("EMail").Value = txtWEmail.Text
            .Fields("ComputerName").Value = txtCompName.Text

            .Fields("NoOfHolidays").Value = txtHolidays.Text
            .Fields("DaysFromPrevYear").Value = txtHolidaysPrev.Text
            .Fields("HolidayHad").Value = txtHolidaysHad.Text

            ' An edited yearly payment is carried into txtSumWageYear, which is written below.
            If txtPayments.Text <> CStr(CLng(.Fields("GrossWageYear").Value)) Then txtSumWageYear.Text = txtPayments.Text
            .Fields("GrossWageYear").Value = txtPayments.Text
            .Fields("PaymentPeriod").Value = txtPaymentPer.Text
            ' An empty wage code is stored as 0. Otherwise CLng rounds to even, so "12.5" becomes
            ' 12 and "13.5" becomes 14. Non-numeric text makes CLng fail, and the column keeps its
            ' old value.
            If VB.Len(txtWageCode.Text) <> 0 Then
                .Fields("PaymentWageCode").Value = CLng(txtWageCode.Text)
            Else
                .Fields("PaymentWageCode").Value = 0
            End If
            .Fields("Periods").Value = txtPeriods.Text

            .Fields("WagesAnHour").Value = txtWageHour.Text
            .Fields("HoursAPeriod").Value = txtHoursPer.Text

            ' When the car box is unchecked, only CompanyCar is cleared. CarRegistration, CarMake
            ' and CarModel keep whatever they held before.
            If (chkCar.Checked = True) Then
                .Fields("CompanyCar").Value = True
                .Fields("CarRegistration").Value = txtCarReg.Text
                .Fields("CarMake").Value = txtCarMake.Text
                .Fields("CarModel").Value = txtCarModel.Text
            Else
                .Fields("CompanyCar").Value = False
            End If

            .Fields("TimeBalance").Value = txtTimeHours.Text
            If IsDate(txtTimeStart.Text) Then .Fields("TimeBalanceStart").Value = txtTimeStart.Text

            .Fields("BankName").Value = cboBankName.Text
            ' CLng of an empty or non-numeric txtBankID raises an error, which is skipped, so
            ' BankID is left unchanged. txtBankID is normally filled by
            ' cboBankName_SelectedIndexChanged.
            .Fields("BankID").Value = CLng(txtBankID.Text)
            .Fields("BankAccountNo").Value = txtBankAccount.Text

            ' Each payment flag is written on its own. Only one of transfer, check and cash can be
            ' set because their CheckedChanged handlers clear the other two; the pay-slip flag is
            ' separate.
            If (chkBankTrans.Checked = True) Then
                .Fields("BankTransfer").Value = True
            Else
                .Fields("BankTransfer").Value = False
            End If

            If (chkBankCheck.Checked = True) Then
                .Fields("BankCheck").Value = True
            Else
                .Fields("BankCheck").Value = False
            End If

            If (chkBankCash.Checked = True) Then
                .Fields("BankCash").Value = True
            Else
                .Fields("BankCash").Value = False
            End If


            If (chkBankPaySlip.Checked = True) Then
                .Fields("BankPaySlip").Value = True
            Else
                .Fields("BankPaySlip").Value = False
            End If
            .Fields("BankPaySlipMail").Value = txtBankPaySlipMail.Text


            .Fields("TaxPercent").Value = txtTaxNat.Text
            .Fields("TaxTabularNo").Value = txtTaxTabNo.Text
            ' An empty tabular amount becomes 0 instead of an empty string.
            If VB.Len(txtTaxTabAmount.Text) <> 0 Then
                .Fields("TaxTabularAmount").Value = txtTaxTabAmount.Text
            Else
                .Fields("TaxTabularAmount").Value = 0
            End If

            .Fields("TaxWageCode").Value = txtTaxWageNo.Text
            .Fields("EmployerFederationDuty").Value = txtTaxUnion.Text
            .Fields("TaxCounty").Value = cboTaxCounty.Text
            .Fields("TaxCountyNumber").Value = txtTaxCountyNo.Text
            .Fields("TaxNotes").Value = txtTaxNote.Text


            ' GrossWageYear was already assigned from txtPayments above. This later assignment
            ' is the value that reaches Update: the unrounded sum, or the edited yearly payment.
            .Fields("GrossWageYear").Value = txtSumWageYear.Text
            ' The yearly totals come from the txtSum... boxes, written in the same pass as
            ' GrossWageYear.
            .Fields("AdvanceTaxYear").Value = txtSumTaxYear.Text
            .Fields("ExtraDeductionYear").Value = txtSumDeductYear.Text
            .Fields("RestFreeFromTaxYear").Value = txtSumFreeTaxYear.Text
            .Fields("HolidayPayYear").Value = txtSumHolidayPayYear.Text

            .Fields("UnionID").Value = txtUnionID.Text
            .Fields("UnionName").Value = cboUnion.Text
            .Fields("UnionNumber").Value = txtUnionNo.Text
            .Fields("UnionFee").Value = txtUnionAnount.Text

            ' The leaving flag is always written, but DateLeftCompany further down changes only
            ' when txtDateLeft holds a valid date.
            If (chkLeftCompany.Checked = True) Then
                .Fields("LeftCompany").Value = True
            Else
                .Fields("LeftCompany").Value = False
            End If
            If IsDate(txtDateLeft.Text) Then .Fields("DateLeftCompany").Value = txtDateLeft.Text
            .Fields("ReasonWhy").Value = txtReason.Text
            .Fields("LeavingNotes").Value = txtLeavingNote.Text

            .Fields("Notes").Value = txtNotes.Text

            ' Errors left over from the field assignments are cleared here, so the message below
            ' appears only when Update itself fails.
            Err.Clear()
            .Update()
            If Err.Number <> 0 Then MsgBox("The employee record could not be saved: " & Err.Description)
        End With

    End Sub

    ''' <summary>
    ''' Order matters here. UpdateEmployee has to read the controls while rsEmployee still points at
    ''' the previous employee. If ClearFields ran first, the empty ID box would make the save stop
    ''' and the edits would be lost.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged

        On Error Resume Next

        '' Save the current employee
        UpdateEmployee()

        '' Clear all fields
        ClearFields()

        '' Clear the Grids
        GridBenefits.Rows.Clear()
        GridGrievance.Rows.Clear()
        GridJobbHistory.Rows.Clear()
        GridTraining.Rows.Clear()
        GridEducation.Rows.Clear()
        GridMedical.Rows.Clear()

        ' List1_1 is moved to the same index so the paired hidden list matches the visible
        ' selection.
        List1_1.SelectedIndex = Me.List1.SelectedIndex

        ' The display steps run only when SelectEmployee returns True; otherwise the form stays
        ' cleared. ControlEmployee reads UserCounter from rsEmployee, so it must follow the new
        ' selection.
        If SelectEmployee() Then
            '' Control employee - only user view,...
            ControlEmployee()

            '' Show Employee
            ShowEmployee()

            '' Show Picture and Sign
            ShowPicture()


        End If
    End Sub

    ''' <summary>
    ''' Shows or limits parts of the form for the employee now selected. Users with m_intSecurity
    ''' below 3 always get the full view, whatever the record.
    ''' </summary>
    Private Sub ControlEmployee()

        ' Users at level 3 or above get the restricted view for any record whose UserCounter
        ' differs from m_lngUser. Every control is set explicitly in each branch because
        ' the form is reused across selections. Without that, a restriction from the previous
        ' employee would carry over.
        If m_intSecurity >= 3 Then
            If (rsEmployee.Fields("UserCounter").Value <> m_lngUser) Then

                ' In the restricted view, frames set to Enabled = False still show their contents
                ' but block editing. Frames set to Visible = False are hidden completely, and
                ' txtSSN is hidden the same way.
                Me.txtSSN.Visible = False
                Frame2.Enabled = False
                Frame4.Enabled = False
                Frame5.Enabled = False
                Frame6.Enabled = False
                Frame7.Enabled = False
                Frame8.Enabled = False
                Frame9.Visible = False
                Frame10.Enabled = False
                Frame11.Enabled = False
                Frame12.Visible = False
                Frame13.Visible = False
                Frame14.Visible = False
                Frame16.Visible = False
                Frame20.Visible = False
                Frame21.Visible = False
                Frame23.Visible = False
                Frame24.Visible = False
                Frame25.Visible = False

                ' The document, picture, signature, new, delete and print buttons are also turned
                ' off, so the restricted user cannot change images or records from here.
                Me.cmdDokuments.Enabled = False
                Me.cmdNewPic.Enabled = False
                Me.cmfDeletePic.Enabled = False
                Me.cmdPastePic.Enabled = False
                Me.cmdCopyPic.Enabled = False

                Me.cmdNewSign.Enabled = False
                Me.cmdDeleteSign.Enabled = False
                Me.cmdPasteSign.Enabled = False
                Me.cmdCopySign.Enabled = False
                Me.cmdNew.Enabled = False
                Me.cmdDelete.Enabled = False
                Me.cmdPrint.Enabled = False

            Else
                ' This is the user's own record (UserCounter equals m_lngUser), so the full set of
                ' controls is turned back on.
                Me.txtSSN.Visible = True
                Frame2.Enabled = True
                Frame4.Enabled = True
                Frame5.Enabled = True
                Frame6.Enabled = True
                Frame7.Enabled = True
                Frame8.Enabled = True
                Frame9.Visible = True
                Frame10.Enabled = True
                Frame11.Enabled = True
                Frame12.Visible = True
                Frame13.Visible = True
                Frame14.Visible = True
                Frame16.Visible = True
                Frame20.Visible = True
                Frame21.Visible = True
                Frame23.Visible = True
                Frame24.Visible = True
                Frame25.Visible = True

                cmdDokuments.Enabled = True
                Me.cmdNewPic.Enabled = True
                Me.cmfDeletePic.Enabled = True
                Me.cmdPastePic.Enabled = True
                Me.cmdCopyPic.Enabled = True

                Me.cmdNewSign.Enabled = True
                Me.cmdDeleteSign.Enabled = True
                Me.cmdPasteSign.Enabled = True
                Me.cmdCopySign.Enabled = True
                Me.cmdNew.Enabled = True
                Me.cmdDelete.Enabled = True
                Me.cmdPrint.Enabled = True

            End If

        Else
            ' Below level 3 the same full set is applied as for a user's own record.
            Me.txtSSN.Visible = True
            Frame2.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            Frame7.Enabled = True
            Frame8.Enabled = True
            Frame9.Visible = True
            Frame10.Enabled = True
            Frame11.Enabled = True
            Frame12.Visible = True
            Frame13.Visible = True
            Frame14.Visible = True
            Frame16.Visible = True
            Frame20.Visible = True
            Frame21.Visible = True
            Frame23.Visible = True
            Frame24.Visible = True
            Frame25.Visible = True

            Me.cmdDokuments.Enabled = True
            Me.cmdNewPic.Enabled = True
            Me.cmfDeletePic.Enabled = True
            Me.cmdPastePic.Enabled = True
            Me.cmdCopyPic.Enabled = True

            Me.cmdNewSign.Enabled = True
            Me.cmdDeleteSign.Enabled = True
            Me.cmdPasteSign.Enabled = True
            Me.cmdCopySign.Enabled = True
            Me.cmdNew.Enabled = True
            Me.cmdDelete.Enabled = True
            Me.cmdPrint.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Department filter. It shows cboDepartment, unchecks the other three filters and empties both
    ''' lists, but it loads nothing; List1 is filled only when a department is picked. Unchecking
    ''' the others runs their handlers, but those do nothing when unchecked, so no loop starts.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            Me.cboDepartment.Visible = True
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            List1.Items.Clear()
            List1_1.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The "all" filter follows the same pattern as the other two list filters: clear the other
    ''' options and both lists, query, and if the query returns True, reload List1. Setting
    ''' SelectedIndex to 0 raises List1_SelectedIndexChanged, which loads the first employee. On an
    ''' empty list that assignment fails and is skipped.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox1.CheckedChanged
        On Error Resume Next
        If CheckBox1.Checked Then
            cboDepartment.Visible = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            List1.Items.Clear()
            List1_1.Items.Clear()
            If SelectAll() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as CheckBox1, but List1 is filled through SelectAllEmployee.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox2.CheckedChanged
        On Error Resume Next
        If CheckBox2.Checked Then
            cboDepartment.Visible = False
            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            List1.Items.Clear()
            List1_1.Items.Clear()
            If SelectAllEmployee() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as CheckBox1, but List1 is filled through SelectAllLeft.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox3.CheckedChanged
        On Error Resume Next
        If CheckBox3.Checked Then
            cboDepartment.Visible = False
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox4.Checked = False
            List1.Items.Clear()
            List1_1.Items.Clear()
            If SelectAllLeft() Then
                LoadList1()
                List1.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' lstDepartment is moved to the matching index before SelectAllDepartment runs, so the query
    ''' sees the department that was picked. Selecting index 0 then loads the first employee.
    ''' </summary>
    Private Sub cboDepartment_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDepartment.SelectedIndexChanged
        On Error Resume Next
        lstDepartment.SelectedIndex = cboDepartment.SelectedIndex
        If SelectAllDepartment() Then
            LoadList1()
            List1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' lstBankName is a parallel list whose item at the same index is turned into the numeric bank
    ''' ID. That ID goes into txtBankID, which UpdateEmployee later stores as BankID. With no
    ''' selection, SelectedItem is Nothing and CLng gives 0, so txtBankID shows "0". There is no
    ''' error trap in this handler.
    ''' </summary>
    Private Sub cboBankName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBankName.SelectedIndexChanged
        lstBankName.SelectedIndex = cboBankName.SelectedIndex
        txtBankID.Text = CStr(CLng(lstBankName.SelectedItem))
        If SelectBank() Then
            ShowBank()
        End If
    End Sub

    ''' <summary>
    ''' Transfer, check and cash work like radio buttons: checking one clears the other two.
    ''' Unchecking one leaves all three clear, which is allowed.
    ''' </summary>
    Private Sub chkBankTrans_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBankTrans.CheckedChanged
        If chkBankTrans.Checked Then
            chkBankCheck.Checked = False
            chkBankCash.Checked = False
        End If
    End Sub

    Private Sub chkBankCheck_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBankCheck.CheckedChanged
        If chkBankCheck.Checked Then
            chkBankTrans.Checked = False
            chkBankCash.Checked = False
        End If
    End Sub

    Private Sub chkBankCash_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBankCash.CheckedChanged
        If chkBankCash.Checked Then
            chkBankTrans.Checked = False
            chkBankCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same parallel-list lookup as the bank: the union ID at the matching index in lstUnion goes
    ''' into txtUnionID, which UpdateEmployee stores as UnionID.
    ''' </summary>
    Private Sub cboUnion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboUnion.SelectedIndexChanged
        lstUnion.SelectedIndex = cboUnion.SelectedIndex
        txtUnionID.Text = CStr(CLng(lstUnion.SelectedItem))
    End Sub

    ''' <summary>
    ''' Loads an employee photo from disk, shows it scaled in picEmployee, and stores the file's
    ''' original bytes in EmployeePicture with an immediate Update.
    ''' </summary>
    Private Sub cmdNewPic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewPic.Click

        ' Load picture
        On Error Resume Next

        With Cmd1
            ' FileName is reset first, so a cancelled dialog leaves it empty and the check below
            ' exits without touching the record.
            .FileName = ""
            .Title = "Load Picture from disk"

            .Filter = "Pictures (*.bmp; *.jpg; *.jpeg; *.gif; *.tif; *.tiff; *.cmx; *.pcx; *.kdc)|*.bmp;*.jpg; *.jpeg; *.tif; *.tiff; *.gif; *.cmx; *.pcx; *.kdc"

            .FilterIndex = 1
            .ShowDialog()
            If VB.Len(.FileName) = 0 Then Exit Sub

            curPicture = New System.Drawing.Bitmap(Cmd1.FileName)

            picEmployee.Image = curPicture

            StretchSourcePictureFromPicture(curPicture, picEmployee)

            ' A binary ADODB.Stream reads the file unchanged. Read with no count returns
            ' everything from the start, so the database gets the file exactly as it is on disk,
            ' not a re-encoded bitmap.
            m_myStm = New ADODB.Stream
            m_myStm.Type = ADODB.StreamTypeEnum.adTypeBinary
            m_myStm.Open()
            m_myStm.LoadFromFile((Cmd1.FileName))

            With rsEmployee
                .Fields("EmployeePicture").Value = m_myStm.Read()
                .Update()
            End With
            m_myStm.Close()

            '' dispose the picture
            curPicture = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Pastes a clipboard image as the employee photo. The image is written to TempPicture.bmp in
    ''' the application folder and read back through a MemoryStream, so the new Bitmap holds no lock
    ''' on the file. The bytes saved in curPicture.RawFormat are then stored in EmployeePicture.
    ''' This handler has no On Error Resume Next, so a failing save or Update raises an exception.
    ''' </summary>
    Private Sub cmdPastePic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPastePic.Click
        Dim arBuffer() As Byte
        Dim stmContent As New System.IO.MemoryStream
        If My.Computer.Clipboard.ContainsImage() = True Then
            picEmployee.Image = My.Computer.Clipboard.GetImage()
            picEmployee.Image.Save(My.Application.Info.DirectoryPath & "\TempPicture.bmp")
            curPicture = New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(My.Application.Info.DirectoryPath & "\TempPicture.bmp")))
            curPicture.Save(stmContent, curPicture.RawFormat)
            arBuffer = stmContent.ToArray

            With rsEmployee
                ' AppendChunk hands the whole buffer to the field in one call, and Update commits
                ' the row at once.
                .Fields("EmployeePicture").AppendChunk(arBuffer)
                .Update()
            End With

            StretchSourcePictureFromPicture(curPicture, picEmployee)

        Else
            MsgBox("The Clipbord does not contain any valid image!")
        End If

        '' dispose the picture
        curPicture = Nothing
    End Sub

    ''' <summary>
    ''' If picEmployee holds no image, SetImage receives Nothing and throws an exception.
    ''' </summary>
    Private Sub cmdCopyPic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopyPic.Click
        My.Computer.Clipboard.Clear()   ' clear the clipboard
        My.Computer.Clipboard.SetImage(picEmployee.Image)
    End Sub

    Private Sub cmdCopySign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCopySign.Click
        My.Computer.Clipboard.Clear()   ' clear the clipboard
        My.Computer.Clipboard.SetImage(picSignature.Image)
    End Sub

    ''' <summary>
    ''' Same temp-file round trip as cmdPastePic, but the bytes go to SignaturePic. Afterwards
    ''' curPicture still points at the signature bitmap.
    ''' </summary>
    Private Sub cmdPasteSign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPasteSign.Click
        Dim arBuffer() As Byte
        Dim stmContent As New System.IO.MemoryStream
        If My.Computer.Clipboard.ContainsImage() = True Then
            picSignature.Image = My.Computer.Clipboard.GetImage()
            picSignature.Image.Save(My.Application.Info.DirectoryPath & "\TempPicture.bmp")
            curPicture = New System.Drawing.Bitmap(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(My.Application.Info.DirectoryPath & "\TempPicture.bmp")))
            curPicture.Save(stmContent, curPicture.RawFormat)
            arBuffer = stmContent.ToArray

            With rsEmployee
                .Fields("SignaturePic").AppendChunk(arBuffer)
                .Update()
            End With

            StretchSourcePictureFromPicture(curPicture, picSignature)

        Else
            MsgBox("The Clipbord does not contain any valid image!")
        End If

    End Sub

    ''' <summary>
    ''' Same dialog-and-stream flow as cmdNewPic, but the raw file bytes are stored in SignaturePic.
    ''' </summary>
    Private Sub cmdNewSign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewSign.Click
        ' Load picture
        On Error Resume Next

        With Cmd1
            .FileName = ""
            .Title = "Load Picture from disk"

            .Filter = "Pictures (*.bmp; *.jpg; *.jpeg; *.gif; *.tif; *.tiff; *.cmx; *.pcx; *.kdc)|*.bmp;*.jpg; *.jpeg; *.tif; *.tiff; *.gif; *.cmx; *.pcx; *.kdc"

            .FilterIndex = 1
            .ShowDialog()
            If VB.Len(.FileName) = 0 Then Exit Sub

            curPicture = New System.Drawing.Bitmap(Cmd1.FileName)

            picSignature.Image = curPicture
            StretchSourcePictureFromPicture(curPicture, picSignature)

            m_myStm = New ADODB.Stream
            m_myStm.Type = ADODB.StreamTypeEnum.adTypeBinary
            m_myStm.Open()
            m_myStm.LoadFromFile((Cmd1.FileName))
            With rsEmployee
                .Fields("SignaturePic").Value = m_myStm.Read()
                .Update()
            End With
            m_myStm.Close()

        End With

    End Sub

    ''' <summary>
    ''' Deletes the employee photo after a Yes/No prompt. DefaultButton2 makes No the default, so
    ''' pressing Enter does not delete.
    ''' </summary>
    Private Sub cmfDeletePic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmfDeletePic.Click
        Dim strDeleteEmployeePicture, strMessage, intStyle As Object
        Dim intAnswert As Object

        On Error Resume Next

        '' Message dialog to confirm the deletion of the employee picture
        intStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
        strDeleteEmployeePicture = "DELETE Picture"
        strMessage = "Do you really want to delete this Employee Picture ?"

        intAnswert = MsgBox(strMessage, intStyle, strDeleteEmployeePicture)
        ' Any other answer leaves the record untouched.
        If intAnswert = vbYes Then
            '' Delete the actual Employee picture
            With rsEmployee
                ' Setting the column to DBNull and calling Update removes the stored image. The
                ' picture box is cleared afterwards so the screen matches the record.
                .Fields("EmployeePicture").Value = DBNull.Value
                .Update()
            End With

            picEmployee.Image = Nothing

            '' END DELETE THE PICTURE
        Else
            Exit Sub
        End If

    End Sub

End Class
