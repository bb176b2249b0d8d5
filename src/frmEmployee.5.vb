' Copies the current row of rsEmployee into the employee form's controls, one field at a time,
' across the personal, next-of-kin, employment and bank/tax pages. Text fields get an empty string
' appended so a null value shows as empty text. Dates, times and amounts are formatted with
' m_strDateFormat, m_strTimeFormat or fixed decimal masks. The bank name and ID are filled in
' before SelectBank is called, and ShowBank runs only when SelectBank returns True. Because errors
' are ignored, a field that cannot be converted leaves its control holding whatever it showed
' before.
Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    Private Sub ShowEmployee()

        ' Any statement that raises an error, such as CInt or CLng on a null field, is skipped and
        ' the next assignment runs, so one bad column never stops the rest of the form from
        ' loading.
        On Error Resume Next

        With rsEmployee

            '==========================================================
            '== More Info Page
            Me.txtUserID.Text = .Fields("UserID").Value & ""
            ' CStr runs before the empty string is appended, so a null IDThisSystem fails here and
            ' the box keeps its earlier text instead of becoming empty.
            Me.txtIDThisSystem.Text = CStr(.Fields("IDThisSystem").Value) & ""
            Me.txtCompNo.Text = .Fields("CompanyNumber").Value & ""
            Me.txtFirstName.Text = .Fields("FirstName").Value & ""
            Me.txtMidName.Text = .Fields("OtherNames").Value & ""
            Me.txtLastName.Text = .Fields("SurName").Value & ""
            Me.cboTitle.Text = .Fields("Title").Value & ""
            ' The birthday box is written only for a valid date, so a null or non-date value
            ' leaves the box unchanged rather than clearing it.
            If IsDate(.Fields("DateOfBirth").Value) Then
                Me.txtBirthday.Text = .Fields("DateOfBirth").Value
            End If
            Me.cboMatStatus.Text = .Fields("MaritalStatus").Value & ""
            ' Dependants has no empty-string guard, so a null value fails to convert and the box
            ' keeps its previous number.
            Me.txtDependants.Text = .Fields("Dependants").Value
            If (.Fields("PartTimeWork").Value) Then
                Me.chkPartTime.Checked = True
            Else
                Me.chkPartTime.Checked = False
            End If
            Me.txtSSN.Text = .Fields("SocialSecurityNo").Value & ""
            Me.cboNationality.Text = .Fields("Nationality").Value & ""
            ' Both radio buttons are set explicitly, so exactly one sex option is checked whatever
            ' the form showed before.
            If (.Fields("SexMale").Value) Then
                Me.rdoSexMale.Checked = True
                Me.rdoSexFemale.Checked = False
            Else
                Me.rdoSexMale.Checked = False
                Me.rdoSexFemale.Checked = True
            End If

            '== PrivateAddress
            Me.txtPrivCoName.Text = .Fields("Co/Address").Value & ""
            Me.txtPrivAddress1.Text = .Fields("Address1").Value & ""
            Me.txtPrivAddress2.Text = .Fields("Address2").Value & ""
            Me.txtPrivAddress3.Text = .Fields("Address3").Value & ""
            Me.txtPrivZip.Text = .Fields("PostCode").Value & ""
            Me.txtPrivTown.Text = .Fields("Town").Value & ""
            Me.cboPrivCountry.Text = .Fields("Country").Value & ""
            Me.txtPrivPhone.Text = .Fields("PrivatePhoneNo").Value & ""
            Me.txtPrivFax.Text = .Fields("PrivateFaxNo").Value & ""
            Me.txtPrivEmail.Text = .Fields("PrivateMailNo").Value & ""
            Me.txtPrivUrl.Text = .Fields("PrivateURL").Value & ""

            '== Kind1Address
            Me.txtKind1Name.Text = .Fields("Kin1Name").Value & ""
            Me.cboKind1Relation.Text = .Fields("Kin1Relation").Value & ""
            Me.txtKind1Address1.Text = .Fields("Kin1Addresse1").Value & ""
            Me.txtKind1Address2.Text = .Fields("Kin1Addresse2").Value & ""
            Me.txtKind1Address3.Text = .Fields("Kin1Addresse3").Value & ""
            Me.txtKind1Zip.Text = .Fields("Kin1PostCode").Value & ""
            Me.txtKind1Town.Text = .Fields("Kin1Town").Value & ""
            Me.cboKind1Country.Text = .Fields("Kin1Country").Value & ""
            Me.txtKind1Phone.Text = .Fields("Kin1HomePhone").Value & ""
            Me.txtKind1WPhone.Text = .Fields("Kin1WorkPhone").Value & ""

            '== Kind2Address
            Me.txtKind2Name.Text = .Fields("Kin2Name").Value & ""
            Me.cboKind2Relation.Text = .Fields("Kin2Relation").Value & ""
            Me.txtKind2Address1.Text = .Fields("Kin2Addresse1").Value & ""
            Me.txtKind2Address2.Text = .Fields("Kin2Addresse2").Value & ""
            Me.txtKind2Address3.Text = .Fields("Kin2Addresse3").Value & ""
            Me.txtKind2Zip.Text = .Fields("Kin2PostCode").Value & ""
            Me.txtKind2Town.Text = .Fields("Kin2Town").Value & ""
            Me.cboKind2Country.Text = .Fields("Kin2Country").Value & ""
            Me.txtKind2Phone.Text = .Fields("Kin2HomePhone").Value & ""
            Me.txtKind2WPhone.Text = .Fields("Kin2WorkPhone").Value & ""

            '===========================================================
            '== More Info Page TAB 2
            If IsDate(.Fields("DateCommenced").Value) Then
                ' A valid start date is shown with the form's date format; any other value leaves
                ' txtStarted untouched.
                Me.txtStarted.Text = Format$(.Fields("DateCommenced").Value, m_strDateFormat)
            End If
            Me.txtRecruit.Text = .Fields("HowRecruited").Value & ""
            Me.txtRecruitCost.Text = .Fields("RecruitmentCost").Value
            Me.cboEmpType.Text = .Fields("EmploymentType").Value & ""
            ' Department and Location are converted to whole numbers and shown as their digits,
            ' for example 12 becomes "12", so the combo text is the numeric code, not a name.
            Me.cboDep.Text = CLng(.Fields("Department").Value)
            Me.cboCarrier.Text = CLng(.Fields("Location").Value)
            ' The mask always gives two decimals, for example 80 becomes "80.00" and 37.5 becomes
            ' "37.50".
            Me.txtWTime.Text = Format$(.Fields("PercentWork").Value, "0.00")
            Me.txtPosition.Text = .Fields("PositionInCompany").Value & ""
            If IsDate(.Fields("LunchTimeStart").Value) Then
                Me.txtLunchStart.Text = Format$(.Fields("LunchTimeStart").Value, m_strTimeFormat)
            End If
            Me.txtLunchHours.Text = Format$(.Fields("LunchHours").Value, "0.00")

            ' The security level goes to the up-down control as an Integer; a null level fails and
            ' the control keeps its old value.
            Me.UpDown1.Value = CInt(.Fields("SecurityLevel").Value)
            Me.txtSickWODays.Text = CLng(.Fields("SickDaysWODocu").Value)
            Me.txtSickWONumb.Text = .Fields("SickDaysWODocuNo").Value
            Me.txtSickWDays.Text = .Fields("SickDaysWDocu").Value
            Me.txtSickWNumb.Text = .Fields("SickDaysWDocuNo").Value

            If (.Fields("CalculateOvertime").Value) Then
                Me.chkOvertime.Checked = True
            Else
                Me.chkOvertime.Checked = False
            End If

            Me.txtIntPhone.Text = .Fields("InternalPhoneNo").Value & ""
            Me.txtMobPhone.Text = .Fields("MobilePhoneNo").Value & ""
            Me.txtWEmail.Text = .Fields("EMail").Value & ""
            Me.txtCompName.Text = .Fields("ComputerName").Value & ""
            ' The holiday counts are converted with CInt, so each null count is skipped on its own
            ' and leaves its box unchanged.
            Me.txtHolidays.Text = CInt(.Fields("NoOfHolidays").Value)
            Me.txtHolidaysPrev.Text = CInt(.Fields("DaysFromPrevYear").Value)
            Me.txtHolidaysHad.Text = CInt(.Fields("HolidayHad").Value)
            ' GrossWageYear is shown twice: here converted to a whole number, and again
            ' unconverted in txtSumWageYear on the third page.
            Me.txtPayments.Text = CLng(.Fields("GrossWageYear").Value)
            Me.txtPaymentPer.Text = .Fields("PaymentPeriod").Value
            Me.txtWageCode.Text = .Fields("PaymentWageCode").Value & ""
            Me.txtPeriods.Text = CInt(.Fields("Periods").Value)
            Me.txtWageHour.Text = Format$(.Fields("WagesAnHour").Value, "0.00")
            Me.txtHoursPer.Text = Format$(.Fields("HoursAPeriod").Value, "0.00")

            ' The car registration, make and model are loaded only when CompanyCar is true;
            ' otherwise those three boxes keep whatever they already held.
            If (.Fields("CompanyCar").Value) Then
                Me.chkCar.Checked = True
                Me.txtCarReg.Text = .Fields("CarRegistration").Value & ""
                Me.txtCarMake.Text = .Fields("CarMake").Value & ""
                Me.txtCarModel.Text = .Fields("CarModel").Value & ""
            Else
                Me.chkCar.Checked = False
            End If
            Me.txtTimeHours.Text = Format$(.Fields("TimeBalance").Value, "0.00")
            ' The time-balance start date follows the same rule as the other dates: written only
            ' when IsDate accepts it.
            If IsDate(.Fields("TimeBalanceStart").Value) Then
                Me.txtTimeStart.Text = Format$(.Fields("TimeBalanceStart").Value, m_strDateFormat)
            End If

            '===========================================================
            '== More Info Page TAB 3
            Me.cboBankName.Text = .Fields("BankName").Value & ""
            Me.txtBankID.Text = .Fields("BankID").Value & ""
            ' ShowBank is called only when SelectBank returns True; a False result or an error
            ' skips it and moves on to the account number.
            If SelectBank() Then
                Call ShowBank()
            End If

            ' The account number is written after ShowBank, so the value from this record is what
            ' stays in the box.
            Me.txtBankAccount.Text = .Fields("BankAccountNo").Value & ""

            ' Each payment-method flag sets its check box on its own, so any mix of transfer,
            ' cheque, cash and payslip can be checked at once.
            If (.Fields("BankTransfer").Value) Then
                Me.chkBankTrans.Checked = True
            Else
                Me.chkBankTrans.Checked = False
            End If
            If (.Fields("BankCheck").Value) Then
                Me.chkBankCheck.Checked = True
            Else
                Me.chkBankCheck.Checked = False
            End If
            If (.Fields("BankCash").Value) Then
                Me.chkBankCash.Checked = True
            Else
                Me.chkBankCash.Checked = False
            End If
            If (.Fields("BankPaySlip").Value) Then
                Me.chkBankPaySlip.Checked = True
            Else
                Me.chkBankPaySlip.Checked = False
            End If

            Me.txtBankPaySlipMail.Text = .Fields("BankPaySlipMail").Value & ""

            Me.txtTaxNat.Text = Format$(.Fields("TaxPercent").Value, "0.00")
            Me.txtTaxTabNo.Text = .Fields("TaxTabularNo").Value
            Me.txtTaxTabAmount.Text = .Fields("TaxTabularAmount").Value & ""
            Me.txtTaxWageNo.Text = .Fields("TaxWageCode").Value
            ' The federation duty uses a one-decimal mask, for example 3 becomes "3.0".
            Me.txtTaxUnion.Text = Format$(.Fields("EmployerFederationDuty").Value, "0.0")
            Me.cboTaxCounty.Text = .Fields("TaxCounty").Value & ""
            Me.txtTaxCountyNo.Text = .Fields("TaxCountyNumber").Value
            Me.txtTaxNote.Text = .Fields("TaxNotes").Value & ""
            ' These yearly totals are assigned without the empty-string guard, so any null total
            ' fails and its box keeps its earlier value.
            Me.txtSumWageYear.Text = .Fields("GrossWageYear").Value
            Me.txtSumTaxYear.Text = .Fields("AdvanceTaxYear").Value
            Me.txtSumDeductYear.Text = .Fields("ExtraDeductionYear").Value
            Me.txtSumFreeTaxYear.Text = .Fields("RestFreeFromTaxYear").Value
            Me.txtSumHolidayPayYear.Text = .Fields("HolidayPayYear").Value

            ' A null UnionID shows as 0, and any other value is converted to a whole number, so
            ' this box never stays unchanged because of a null.
            If Not IsDBNull(.Fields("UnionID").Value) Then
                Me.txtUnionID.Text = CLng(.Fields("UnionID").Value)
            Else
                Me.txtUnionID.Text = 0
            End If

            Me.cboUnion.Text = .Fields("UnionName").Value & ""
            Me.txtUnionNo.Text = .Fields("UnionNumber").Value & ""
            Me.txtUnionAnount.Text = .Fields("UnionFee").Value & ""
            ' The left-company box is set from its flag on its own, separate from the leaving date
            ' below.
            If (.Fields("LeftCompany").Value) Then
                Me.chkLeftCompany.Checked = True
            Else
                Me.chkLeftCompany.Checked = False
            End If
            ' The leaving date is written only when it is a valid date, so a current employee's
            ' record leaves txtDateLeft as it was.
            If IsDate(.Fields("DateLeftCompany").Value) Then
                Me.txtDateLeft.Text = Format$(.Fields("DateLeftCompany").Value, m_strDateFormat)
            End If
            Me.txtReason.Text = .Fields("ReasonWhy").Value & ""

            ' The leaving note and general notes come last and use the empty-string guard, so null
            ' notes show as empty text.
            Me.txtLeavingNote.Text = .Fields("LeavingNotes").Value & ""
            Me.txtNotes.Text = .Fields("Notes").Value & ""

        End With

    End Sub

End Class
