' Manages the employee form's ADO recordsets over the employee database. frmEmployee_Load opens
' one recordset per table on the shared employee connection, plus two on the language connection.
' frmEmployee_Activated then fills the lookup lists and the employee list once, and
' frmEmployee_FormClosing saves the displayed employee before closing the recordsets. The Select
' functions reopen rsEmployee or rsBank with a filtered, name-ordered query and report failure as
' False instead of raising, so callers must check the result before reading rows. ShowBank copies
' the current bank row into the bank fields, and ClearFields resets the entry fields to blanks or
' default numbers.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Public Class frmEmployee
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns every employee, including those who have left, ordered by first name then surname.
	''' Any error while closing or opening is swallowed and reported as False, which can leave
	''' rsEmployee closed.
	''' </summary>
	Private Function SelectAll() As Boolean
		Try 
			' An open recordset must be closed before Open can run a new query on it.
			If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
			strSql = "SELECT * FROM Employee ORDER By FirstName, SurName"
			' The connection argument is omitted, so Open reuses the connection the recordset kept
			' from its first Open in frmEmployee_Load.
			rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			SelectAll = True
		Catch 
			Err.Clear()
			SelectAll = False
		End Try
	End Function
	
    ''' <summary>
    ''' Same query as SelectAll but keeps only employees whose LeftCompany converts to False.
    ''' frmEmployee_Activated loads this set at startup.
    ''' </summary>
    Private Function SelectAllEmployee() As Boolean
        Try
            If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
            ' CBool runs inside the query, so LeftCompany is tested as a Boolean by the database
            ' engine rather than compared as stored.
            strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = False ORDER By FirstName, SurName"
            rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            SelectAllEmployee = True
        Catch
            Err.Clear()
            SelectAllEmployee = False
        End Try
    End Function
	
	''' <summary>
	''' Counterpart of SelectAllEmployee that lists only employees marked as having left, in the
	''' same name order.
	''' </summary>
	Private Function SelectAllLeft() As Boolean
		Try 
			If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
			strSql = "SELECT * FROM Employee WHERE CBool(LeftCompany) = True"
			strSql = strSql & " ORDER By FirstName, SurName"
			rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			SelectAllLeft = True
		Catch 
			Err.Clear()
			SelectAllLeft = False
		End Try
	End Function
	
	''' <summary>
	''' Lists the employees whose Department number matches the item selected in lstDepartment.
	''' </summary>
	Private Function SelectAllDepartment() As Boolean
		
		Try 
			If rsEmployee.State <> ADODB.ObjectStateEnum.adStateClosed Then rsEmployee.Close()
			strSql = "SELECT * FROM Employee WHERE CLng(Department) ="
			' The selection goes through CLng and back to text, so a selected item of 12 yields
			' WHERE CLng(Department) ="12". A non-numeric or missing selection raises here and
			' returns False, with rsEmployee already closed by the line above.
			strSql = strSql & Chr(34) & CStr(CLng(lstDepartment.SelectedItem)) & Chr(34)
			strSql = strSql & " ORDER By FirstName, SurName"
			rsEmployee.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			SelectAllDepartment = True
		Catch 
			Err.Clear()
			SelectAllDepartment = False
		End Try
	End Function
	
	''' <summary>
	''' Reopens rsBank on the bank whose BankID matches txtBankID.Text, so that ShowBank can read
	''' the row it lands on.
	''' </summary>
	Private Function SelectBank() As Boolean
		Try 
			If rsBank.State <> ADODB.ObjectStateEnum.adStateClosed Then rsBank.Close()
			strSql = "SELECT * FROM Bank WHERE CLng(BankID) ="
			' For txtBankID "7" the query becomes WHERE CLng(BankID) ="7". Empty or non-numeric
			' text makes CLng throw, so the function returns False with rsBank closed.
			strSql = strSql & Chr(34) & CStr(CLng(txtBankID.Text)) & Chr(34)
			strSql = strSql & " ORDER By BankName"
			rsBank.Open(strSql, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			SelectBank = True
		Catch 
			Err.Clear()
			SelectBank = False
		End Try
	End Function
	
	''' <summary>
	''' Fills the bank address and contact fields from whatever row rsBank is currently on.
	''' </summary>
	Private Sub ShowBank()
		' Lets the remaining fields still fill when one column is missing or the recordset has no
		' current row.
		On Error Resume Next
		With rsBank
			' Appending "" turns a DBNull column into an empty string, so null columns show as
			' blank text instead of failing.
			txtBankAddress1.Text = .Fields("BankAddress1").Value & ""
			txtBankAddress2.Text = .Fields("BankAddress2").Value & ""
			txtBankAddress3.Text = .Fields("BankAddress3").Value & ""
			txtBankZip.Text = .Fields("BankPostCode").Value & ""
			txtBankTown.Text = .Fields("BankTown").Value & ""
			txtBankCounty.Text = .Fields("BankCounty").Value & ""
			cboBankCountry.Text = .Fields("BankCountry").Value & ""
			txtBankMail.Text = .Fields("BankEmail").Value & ""
			txtBankPhone.Text = .Fields("BankPhone").Value & ""
			txtBankFax.Text = .Fields("BankFax").Value & ""
		End With
	End Sub
	
	''' <summary>
	''' Activated fires every time the form regains focus, so the loading below is guarded to run
	''' once.
	''' </summary>
	Private Sub frmEmployee_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		On Error Resume Next
		' boolFirst is True only after frmEmployee_Load opened every recordset, so a failed Load
		' also skips this setup.
		If Not boolFirst Then Exit Sub
		
		ReadText()
		LoadDepartment()
		LoadUnion()
		LoadBank()
		LoadCountry()
		LoadLocation()
		If SelectAllEmployee() Then
			LoadList1()
			
			' Assumes the list has at least one entry; with no current employees the assignment
			' fails and On Error Resume Next skips it.
			List1.SelectedIndex = 0
		End If
		
		' Cleared even when a loader or the query failed, so later activations never retry the
		' setup.
		boolFirst = False
	End Sub
	
	''' <summary>
	''' Saves and releases everything opened in frmEmployee_Load.
	''' </summary>
	Private Sub frmEmployee_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		On Error Resume Next
		
		' Runs before any Close, while rsEmployee is still open, so the displayed employee can
		' still be written.
		UpdateEmployee()
		
		' With On Error Resume Next, a recordset that is Nothing or already closed does not stop
		' the remaining closes.
		rsEmployee.Close()
		rsBank.Close()
		rsUser.Close()
		rsMedical.Close()
		rsUserRec.Close()
		rsMyRec.Close()
		rsHoliday.Close()
		rsCompanyHoliday.Close()
		rsBenefit.Close()
		rsuRelation.Close()
		rsGrievance.Close()
		rsCourses.Close()
		rsCourseEvaluationKey.Close()
		rsJobHistory.Close()
		rsEducation.Close()
		rsuMatStat.Close()
		rsCountry.Close()
		rsUnion.Close()
		rsuTitle.Close()
		rsDepartment.Close()
		rsCarrier.Close()
		rsEmploymentTyp.Close()
		rsuLeaving.Close()
		rsuPeriods.Close()
		rsuHoliday.Close()
		rsWageCodes.Close()
		rsEmployeeLogInOut.Close()
		rsHourPlan.Close()
		rsLanguage.Close()
		rsLanguage2.Close()
		
	End Sub
	
	''' <summary>
	''' Opens each table directly by name with dynamic, optimistic-lock cursors, so the form can
	''' edit rows in place. rsUser is a second, independent recordset over the Employee table.
	''' </summary>
	Private Sub frmEmployee_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Try 
			rsEmployee = New ADODB.Recordset
			rsEmployee.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsBank = New ADODB.Recordset
			rsBank.Open("Bank", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsHoliday = New ADODB.Recordset
			rsHoliday.Open("Holiday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsCompanyHoliday = New ADODB.Recordset
			rsCompanyHoliday.Open("CompanyHoliday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsMedical = New ADODB.Recordset
			rsMedical.Open("MedicalInfo", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsBenefit = New ADODB.Recordset
			rsBenefit.Open("Benefits", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsGrievance = New ADODB.Recordset
			rsGrievance.Open("Grievance", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsCourses = New ADODB.Recordset
			rsCourses.Open("Courses", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsCourseEvaluationKey = New ADODB.Recordset
			rsCourseEvaluationKey.Open("CourseEvaluationKey", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsJobHistory = New ADODB.Recordset
			rsJobHistory.Open("JobHistory", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsEducation = New ADODB.Recordset
			rsEducation.Open("Education", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsUser = New ADODB.Recordset
			rsUser.Open("Employee", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsUnion = New ADODB.Recordset
			rsUnion.Open("Unions", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsMyRec = New ADODB.Recordset
			rsMyRec.Open("MyRec", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsWageCodes = New ADODB.Recordset
			rsWageCodes.Open("WageCodes", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuHoliday = New ADODB.Recordset
			rsuHoliday.Open("uHoliday", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuRelation = New ADODB.Recordset
			rsuRelation.Open("uRelation", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuMatStat = New ADODB.Recordset
			rsuMatStat.Open("uMatStat", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuTitle = New ADODB.Recordset
			rsuTitle.Open("uTitle", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsEmploymentTyp = New ADODB.Recordset
			rsEmploymentTyp.Open("uEmployment", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsEmployeeLogInOut = New ADODB.Recordset
			rsEmployeeLogInOut.Open("EmployeeLogInOut", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsHourPlan = New ADODB.Recordset
			rsHourPlan.Open("HourPlan", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuLeaving = New ADODB.Recordset
			rsuLeaving.Open("uLeaving", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsuPeriods = New ADODB.Recordset
			rsuPeriods.Open("uPeriods", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsDepartment = New ADODB.Recordset
			rsDepartment.Open("Department", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsCarrier = New ADODB.Recordset
			rsCarrier.Open("Carrier", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsCountry = New ADODB.Recordset
			rsCountry.Open("Country", m_ConEmployee, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			' Only these two recordsets use m_ConLanguage; they read the tables named after the
			' form and its grid.
			rsLanguage = New Recordset
			rsLanguage.Open("frmEmployee", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
			rsLanguage2 = New Recordset
			rsLanguage2.Open("frmEmployeeGrid", m_ConLanguage, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
			' Set last, so it becomes True only when every Open above succeeded.
			boolFirst = True
		Catch excep As Exception
			MsgBox(excep.Message, MsgBoxStyle.Information, "")
			Err.Clear()
			Close()
		End Try
	End Sub
	
	''' <summary>
	''' Blanks the entry fields for an empty or new record. Text goes to "", counts and amounts go
	''' to "0", and check boxes and both sex options go off.
	''' </summary>
	Private Sub ClearFields() 
		On Error Resume Next
		
		txtIDThisSystem.Text = ""
		txtCompNo.Text = ""
		txtFirstName.Text = ""
		txtMidName.Text = ""
		txtLastName.Text = ""
		cboTitle.Text = ""
		txtBirthday.Text = ""
		cboMatStatus.Text = ""
		txtDependants.Text = ""
		chkPartTime.Checked = False
		txtSSN.Text = ""
		cboNationality.Text = ""
		rdoSexMale.Checked = False
		rdoSexFemale.Checked = False
		txtPrivCoName.Text = ""
		txtPrivAddress1.Text = ""
		txtPrivAddress2.Text = ""
		txtPrivAddress3.Text = ""
		txtPrivZip.Text = ""
		txtPrivTown.Text = ""
		cboPrivCountry.Text = ""
		txtPrivPhone.Text = ""
		txtPrivFax.Text = ""
		txtPrivEmail.Text = ""
		txtPrivUrl.Text = ""
		
		txtKind1Name.Text = ""
		cboKind1Relation.Text = ""
		txtKind1Address1.Text = ""
		txtKind1Address2.Text = ""
		txtKind1Address3.Text = ""
		txtKind1Zip.Text = ""
		txtKind1Town.Text = ""
		cboKind1Country.Text = ""
		txtKind1Phone.Text = ""
		txtKind1WPhone.Text = ""
		
		txtKind2Name.Text = ""
		cboKind2Relation.Text = ""
		txtKind2Address1.Text = ""
		txtKind2Address2.Text = ""
		txtKind2Address3.Text = ""
		txtKind2Zip.Text = ""
		txtKind2Town.Text = ""
		cboKind2Country.Text = ""
		txtKind2Phone.Text = ""
		txtKind2WPhone.Text = ""
		
		txtStarted.Text = ""
		txtRecruit.Text = ""
		' Cost, sickness, holiday, payment and yearly sum fields get "0" rather than "" so they
		' still hold a number.
		txtRecruitCost.Text = CStr(0)
		cboEmpType.Text = ""
		cboDep.Text = ""
		cboCarrier.Text = ""
		' Working time defaults to 100, unlike the other numeric fields, which start at 0.
		txtWTime.Text = CStr(100)
		txtPosition.Text = ""
		txtLunchStart.Text = ""
		txtLunchHours.Text = ""
		' UpDown1 is reset to 6; if that assignment raises, On Error Resume Next moves on to the
		' next field.
		UpDown1.Value = 6
		
		txtSickWODays.Text = CStr(0)
		txtSickWONumb.Text = CStr(0)
		txtSickWDays.Text = CStr(0)
		txtSickWNumb.Text = CStr(0)
		
		chkOvertime.Checked = False
		txtIntPhone.Text = ""
		txtMobPhone.Text = ""
		txtWEmail.Text = ""
		txtCompName.Text = ""
		
		txtHolidays.Text = CStr(0)
		txtHolidaysPrev.Text = CStr(0)
		txtHolidaysHad.Text = CStr(0)
		txtPayments.Text = CStr(0)
		txtPaymentPer.Text = ""
		txtWageCode.Text = ""
		txtPeriods.Text = ""
		txtWageHour.Text = CStr(0)
		txtHoursPer.Text = CStr(0)
		
		chkCar.Checked = False
		txtCarReg.Text = ""
		txtCarMake.Text = ""
		txtCarModel.Text = ""
		txtTimeHours.Text = CStr(0)
		txtTimeStart.Text = ""
		txtBankAccount.Text = ""
		chkBankTrans.Checked = False
		chkBankCheck.Checked = False
		chkBankCash.Checked = False
		chkBankPaySlip.Checked = False
		txtBankPaySlipMail.Text = ""
		
		txtTaxNat.Text = ""
		txtTaxTabNo.Text = ""
		txtTaxTabAmount.Text = ""
		txtTaxWageNo.Text = ""
		txtTaxUnion.Text = ""
		cboTaxCounty.Text = ""
		txtTaxCountyNo.Text = ""
		txtTaxNote.Text = ""
		
		txtSumWageYear.Text = CStr(0)
		txtSumTaxYear.Text = CStr(0)
		txtSumDeductYear.Text = CStr(0)
		txtSumFreeTaxYear.Text = CStr(0)
		txtSumHolidayPayYear.Text = CStr(0)
		' txtUnionID is zeroed while cboUnion is blanked, so the union name and its ID are both
		' cleared.
		txtUnionID.Text = CStr(0)
		cboUnion.Text = ""
		txtUnionNo.Text = ""
		txtUnionAnount.Text = ""
		
		' Leaving status is cleared too, so a blanked form starts as a current employee rather
		' than one who has left.
		chkLeftCompany.Checked = False
		txtDateLeft.Text = ""
		txtReason.Text = ""
		txtLeavingNote.Text = ""
		
		txtNotes.Text = ""
		
	End Sub
End Class
