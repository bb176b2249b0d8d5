Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployee))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lstDepartment = New System.Windows.Forms.ListBox
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.rdoSexMale = New System.Windows.Forms.RadioButton
        Me.rdoSexFemale = New System.Windows.Forms.RadioButton
        Me.cmdDokuments = New System.Windows.Forms.Button
        Me.cmdCopySign = New System.Windows.Forms.Button
        Me.cmdPasteSign = New System.Windows.Forms.Button
        Me.cmdDeleteSign = New System.Windows.Forms.Button
        Me.cmdNewSign = New System.Windows.Forms.Button
        Me.cmdCopyPic = New System.Windows.Forms.Button
        Me.cmdPastePic = New System.Windows.Forms.Button
        Me.cmfDeletePic = New System.Windows.Forms.Button
        Me.cmdNewPic = New System.Windows.Forms.Button
        Me.picSignature = New System.Windows.Forms.PictureBox
        Me.picEmployee = New System.Windows.Forms.PictureBox
        Me.cboNationality = New System.Windows.Forms.ComboBox
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.chkPartTime = New System.Windows.Forms.CheckBox
        Me.txtDependants = New System.Windows.Forms.TextBox
        Me.cboMatStatus = New System.Windows.Forms.ComboBox
        Me.txtBirthday = New System.Windows.Forms.TextBox
        Me.cboTitle = New System.Windows.Forms.ComboBox
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtMidName = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.txtCompNo = New System.Windows.Forms.TextBox
        Me.txtIDThisSystem = New System.Windows.Forms.TextBox
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.cmdPrivateMail = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPrivUrl = New System.Windows.Forms.TextBox
        Me.txtPrivEmail = New System.Windows.Forms.TextBox
        Me.txtPrivFax = New System.Windows.Forms.TextBox
        Me.txtPrivPhone = New System.Windows.Forms.TextBox
        Me.cboPrivCountry = New System.Windows.Forms.ComboBox
        Me.txtPrivTown = New System.Windows.Forms.TextBox
        Me.txtPrivZip = New System.Windows.Forms.TextBox
        Me.txtPrivAddress3 = New System.Windows.Forms.TextBox
        Me.txtPrivAddress2 = New System.Windows.Forms.TextBox
        Me.txtPrivAddress1 = New System.Windows.Forms.TextBox
        Me.txtPrivCoName = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboKind2Country = New System.Windows.Forms.ComboBox
        Me.cboKind2Relation = New System.Windows.Forms.ComboBox
        Me.txtKind2WPhone = New System.Windows.Forms.TextBox
        Me.txtKind2Phone = New System.Windows.Forms.TextBox
        Me.txtKind2Town = New System.Windows.Forms.TextBox
        Me.txtKind2Zip = New System.Windows.Forms.TextBox
        Me.txtKind2Address3 = New System.Windows.Forms.TextBox
        Me.txtKind2Address2 = New System.Windows.Forms.TextBox
        Me.txtKind2Address1 = New System.Windows.Forms.TextBox
        Me.txtKind2Name = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboKind1Country = New System.Windows.Forms.ComboBox
        Me.cboKind1Relation = New System.Windows.Forms.ComboBox
        Me.txtKind1WPhone = New System.Windows.Forms.TextBox
        Me.txtKind1Phone = New System.Windows.Forms.TextBox
        Me.txtKind1Town = New System.Windows.Forms.TextBox
        Me.txtKind1Zip = New System.Windows.Forms.TextBox
        Me.txtKind1Address3 = New System.Windows.Forms.TextBox
        Me.txtKind1Address2 = New System.Windows.Forms.TextBox
        Me.txtKind1Address1 = New System.Windows.Forms.TextBox
        Me.txtKind1Name = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.cmdCalcTimeBal = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.txtTimeStart = New System.Windows.Forms.TextBox
        Me.txtTimeHours = New System.Windows.Forms.TextBox
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.txtCarModel = New System.Windows.Forms.TextBox
        Me.txtCarMake = New System.Windows.Forms.TextBox
        Me.txtCarReg = New System.Windows.Forms.TextBox
        Me.chkCar = New System.Windows.Forms.CheckBox
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.txtHoursPer = New System.Windows.Forms.TextBox
        Me.txtWageHour = New System.Windows.Forms.TextBox
        Me.txtPeriods = New System.Windows.Forms.TextBox
        Me.txtWageCode = New System.Windows.Forms.TextBox
        Me.txtPaymentPer = New System.Windows.Forms.TextBox
        Me.txtPayments = New System.Windows.Forms.TextBox
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.cmdUpdateHolidays = New System.Windows.Forms.Button
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtHolidaysHad = New System.Windows.Forms.TextBox
        Me.txtHolidaysPrev = New System.Windows.Forms.TextBox
        Me.txtHolidays = New System.Windows.Forms.TextBox
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.dateStarted = New System.Windows.Forms.DateTimePicker
        Me.lstCarrier = New System.Windows.Forms.ListBox
        Me.cmdMail = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCompName = New System.Windows.Forms.TextBox
        Me.txtWEmail = New System.Windows.Forms.TextBox
        Me.txtMobPhone = New System.Windows.Forms.TextBox
        Me.txtIntPhone = New System.Windows.Forms.TextBox
        Me.chkOvertime = New System.Windows.Forms.CheckBox
        Me.txtSickWDays = New System.Windows.Forms.TextBox
        Me.txtSickWNumb = New System.Windows.Forms.TextBox
        Me.txtSickWONumb = New System.Windows.Forms.TextBox
        Me.txtSickWODays = New System.Windows.Forms.TextBox
        Me.UpDown1 = New System.Windows.Forms.NumericUpDown
        Me.txtLunchHours = New System.Windows.Forms.TextBox
        Me.txtLunchStart = New System.Windows.Forms.TextBox
        Me.txtPosition = New System.Windows.Forms.TextBox
        Me.txtWTime = New System.Windows.Forms.TextBox
        Me.cboCarrier = New System.Windows.Forms.ComboBox
        Me.cboDep = New System.Windows.Forms.ComboBox
        Me.cboEmpType = New System.Windows.Forms.ComboBox
        Me.txtRecruitCost = New System.Windows.Forms.TextBox
        Me.txtRecruit = New System.Windows.Forms.TextBox
        Me.txtStarted = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.txtBankID = New System.Windows.Forms.TextBox
        Me.lstBankName = New System.Windows.Forms.ListBox
        Me.cboBankName = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtBankCounty = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtBankFax = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.txtBankPhone = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtBankMail = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.chkBankPaySlip = New System.Windows.Forms.CheckBox
        Me.chkBankCash = New System.Windows.Forms.CheckBox
        Me.chkBankCheck = New System.Windows.Forms.CheckBox
        Me.chkBankTrans = New System.Windows.Forms.CheckBox
        Me.cboBankCountry = New System.Windows.Forms.ComboBox
        Me.txtBankPaySlipMail = New System.Windows.Forms.TextBox
        Me.txtBankAccount = New System.Windows.Forms.TextBox
        Me.txtBankTown = New System.Windows.Forms.TextBox
        Me.txtBankZip = New System.Windows.Forms.TextBox
        Me.txtBankAddress3 = New System.Windows.Forms.TextBox
        Me.txtBankAddress2 = New System.Windows.Forms.TextBox
        Me.txtBankAddress1 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Frame21 = New System.Windows.Forms.GroupBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.txtTaxNote = New System.Windows.Forms.TextBox
        Me.txtSumHolidayPayYear = New System.Windows.Forms.TextBox
        Me.txtSumFreeTaxYear = New System.Windows.Forms.TextBox
        Me.txtSumDeductYear = New System.Windows.Forms.TextBox
        Me.txtSumTaxYear = New System.Windows.Forms.TextBox
        Me.txtSumWageYear = New System.Windows.Forms.TextBox
        Me.Frame20 = New System.Windows.Forms.GroupBox
        Me.cboTaxCounty = New System.Windows.Forms.ComboBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtTaxCountyNo = New System.Windows.Forms.TextBox
        Me.txtTaxUnion = New System.Windows.Forms.TextBox
        Me.txtTaxWageNo = New System.Windows.Forms.TextBox
        Me.txtTaxTabAmount = New System.Windows.Forms.TextBox
        Me.txtTaxTabNo = New System.Windows.Forms.TextBox
        Me.txtTaxNat = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Frame22 = New System.Windows.Forms.GroupBox
        Me.txtUnionID = New System.Windows.Forms.TextBox
        Me.lstUnion = New System.Windows.Forms.ListBox
        Me.cboUnion = New System.Windows.Forms.ComboBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.txtUnionAnount = New System.Windows.Forms.TextBox
        Me.txtUnionNo = New System.Windows.Forms.TextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.cmdUpdateBenefits = New System.Windows.Forms.Button
        Me.cmdLoadBenefits = New System.Windows.Forms.Button
        Me.Frame13 = New System.Windows.Forms.GroupBox
        Me.GridBenefits = New System.Windows.Forms.DataGridView
        Me.Benefit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Start = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EndDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Quant = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Notes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.cmdLoadGrievance = New System.Windows.Forms.Button
        Me.cmdEditGrievance = New System.Windows.Forms.Button
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me.GridGrievance = New System.Windows.Forms.DataGridView
        Me.GrivDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Details = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ActionStart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ActionEnd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ActionDes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FollowUp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrieClosed = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CaseOfficer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.cmdShowJobHistory = New System.Windows.Forms.Button
        Me.cmdEditJobHistory = New System.Windows.Forms.Button
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.GridJobbHistory = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.cmdShowTraining = New System.Windows.Forms.Button
        Me.cmdEditTraining = New System.Windows.Forms.Button
        Me.Frame17 = New System.Windows.Forms.GroupBox
        Me.GridTraining = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column19 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.cmdShowEducation = New System.Windows.Forms.Button
        Me.cmdEditEducation = New System.Windows.Forms.Button
        Me.Frame19 = New System.Windows.Forms.GroupBox
        Me.GridEducation = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.cmdEditMedical = New System.Windows.Forms.Button
        Me.cmdShowMedical = New System.Windows.Forms.Button
        Me.Frame24 = New System.Windows.Forms.GroupBox
        Me.GridMedical = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Frame25 = New System.Windows.Forms.GroupBox
        Me.dateLeft = New System.Windows.Forms.DateTimePicker
        Me.Label97 = New System.Windows.Forms.Label
        Me.txtLeavingNote = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.txtDateLeft = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.chkLeftCompany = New System.Windows.Forms.CheckBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.Frame23 = New System.Windows.Forms.GroupBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.List1_1 = New System.Windows.Forms.ListBox
        Me.Cmd1 = New System.Windows.Forms.OpenFileDialog
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.picSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame7.SuspendLayout()
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Frame21.SuspendLayout()
        Me.Frame20.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Frame22.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Frame13.SuspendLayout()
        CType(Me.GridBenefits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.Frame14.SuspendLayout()
        CType(Me.GridGrievance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.Frame16.SuspendLayout()
        CType(Me.GridJobbHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.Frame17.SuspendLayout()
        CType(Me.GridTraining, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.Frame19.SuspendLayout()
        CType(Me.GridEducation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.Frame24.SuspendLayout()
        CType(Me.GridMedical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.Frame25.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.Frame23.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.List1.FormattingEnabled = True
        Me.List1.Location = New System.Drawing.Point(11, 151)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(210, 407)
        Me.List1.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.lstDepartment)
        Me.Frame1.Controls.Add(Me.cboDepartment)
        Me.Frame1.Controls.Add(Me.CheckBox4)
        Me.Frame1.Controls.Add(Me.CheckBox3)
        Me.Frame1.Controls.Add(Me.CheckBox2)
        Me.Frame1.Controls.Add(Me.CheckBox1)
        Me.Frame1.Location = New System.Drawing.Point(11, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(209, 131)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Show:"
        '
        'lstDepartment
        '
        Me.lstDepartment.FormattingEnabled = True
        Me.lstDepartment.Location = New System.Drawing.Point(27, 101)
        Me.lstDepartment.Name = "lstDepartment"
        Me.lstDepartment.Size = New System.Drawing.Size(130, 17)
        Me.lstDepartment.TabIndex = 5
        Me.lstDepartment.Visible = False
        '
        'cboDepartment
        '
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(16, 98)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(178, 21)
        Me.cboDepartment.TabIndex = 4
        Me.cboDepartment.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(16, 75)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(111, 17)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "Show Department"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(16, 58)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(129, 17)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Show all left company"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(16, 39)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Show all employeed"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(16, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Show All"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Location = New System.Drawing.Point(231, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(717, 579)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Frame2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(709, 553)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame2.Controls.Add(Me.Label15)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Controls.Add(Me.Label11)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label8)
        Me.Frame2.Controls.Add(Me.Label7)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Controls.Add(Me.cmdDokuments)
        Me.Frame2.Controls.Add(Me.cmdCopySign)
        Me.Frame2.Controls.Add(Me.cmdPasteSign)
        Me.Frame2.Controls.Add(Me.cmdDeleteSign)
        Me.Frame2.Controls.Add(Me.cmdNewSign)
        Me.Frame2.Controls.Add(Me.cmdCopyPic)
        Me.Frame2.Controls.Add(Me.cmdPastePic)
        Me.Frame2.Controls.Add(Me.cmfDeletePic)
        Me.Frame2.Controls.Add(Me.cmdNewPic)
        Me.Frame2.Controls.Add(Me.picSignature)
        Me.Frame2.Controls.Add(Me.picEmployee)
        Me.Frame2.Controls.Add(Me.cboNationality)
        Me.Frame2.Controls.Add(Me.txtSSN)
        Me.Frame2.Controls.Add(Me.chkPartTime)
        Me.Frame2.Controls.Add(Me.txtDependants)
        Me.Frame2.Controls.Add(Me.cboMatStatus)
        Me.Frame2.Controls.Add(Me.txtBirthday)
        Me.Frame2.Controls.Add(Me.cboTitle)
        Me.Frame2.Controls.Add(Me.txtLastName)
        Me.Frame2.Controls.Add(Me.txtMidName)
        Me.Frame2.Controls.Add(Me.txtFirstName)
        Me.Frame2.Controls.Add(Me.txtCompNo)
        Me.Frame2.Controls.Add(Me.txtIDThisSystem)
        Me.Frame2.Controls.Add(Me.txtUserID)
        Me.Frame2.Location = New System.Drawing.Point(15, 17)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(679, 519)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Personal Details:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Location = New System.Drawing.Point(434, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 15)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "Employee Signature:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.Location = New System.Drawing.Point(434, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 15)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Employee Picture:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 364)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 15)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Nationality:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 337)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(152, 15)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "National Security Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 311)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 15)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Part Time Employee:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(152, 15)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Dependents:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 15)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Material Status:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 15)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Date Of Birth:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 15)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Title:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 15)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Last Name:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 15)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Midle Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 15)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "First Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 15)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Company Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 15)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "User Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frame3
        '
        Me.Frame3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Frame3.Controls.Add(Me.rdoSexMale)
        Me.Frame3.Controls.Add(Me.rdoSexFemale)
        Me.Frame3.Location = New System.Drawing.Point(178, 421)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(228, 92)
        Me.Frame3.TabIndex = 24
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Gender:"
        '
        'rdoSexMale
        '
        Me.rdoSexMale.AutoSize = True
        Me.rdoSexMale.Checked = True
        Me.rdoSexMale.Location = New System.Drawing.Point(12, 47)
        Me.rdoSexMale.Name = "rdoSexMale"
        Me.rdoSexMale.Size = New System.Drawing.Size(48, 17)
        Me.rdoSexMale.TabIndex = 1
        Me.rdoSexMale.TabStop = True
        Me.rdoSexMale.Text = "Male"
        Me.rdoSexMale.UseVisualStyleBackColor = True
        '
        'rdoSexFemale
        '
        Me.rdoSexFemale.AutoSize = True
        Me.rdoSexFemale.Location = New System.Drawing.Point(12, 24)
        Me.rdoSexFemale.Name = "rdoSexFemale"
        Me.rdoSexFemale.Size = New System.Drawing.Size(59, 17)
        Me.rdoSexFemale.TabIndex = 0
        Me.rdoSexFemale.Text = "Female"
        Me.rdoSexFemale.UseVisualStyleBackColor = True
        '
        'cmdDokuments
        '
        Me.cmdDokuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDokuments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDokuments.Image = CType(resources.GetObject("cmdDokuments.Image"), System.Drawing.Image)
        Me.cmdDokuments.Location = New System.Drawing.Point(6, 421)
        Me.cmdDokuments.Name = "cmdDokuments"
        Me.cmdDokuments.Size = New System.Drawing.Size(112, 92)
        Me.cmdDokuments.TabIndex = 23
        Me.cmdDokuments.Text = "&Documents"
        Me.cmdDokuments.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDokuments.UseVisualStyleBackColor = True
        '
        'cmdCopySign
        '
        Me.cmdCopySign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopySign.Image = CType(resources.GetObject("cmdCopySign.Image"), System.Drawing.Image)
        Me.cmdCopySign.Location = New System.Drawing.Point(634, 328)
        Me.cmdCopySign.Name = "cmdCopySign"
        Me.cmdCopySign.Size = New System.Drawing.Size(32, 24)
        Me.cmdCopySign.TabIndex = 22
        Me.cmdCopySign.UseVisualStyleBackColor = True
        '
        'cmdPasteSign
        '
        Me.cmdPasteSign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPasteSign.Image = CType(resources.GetObject("cmdPasteSign.Image"), System.Drawing.Image)
        Me.cmdPasteSign.Location = New System.Drawing.Point(634, 298)
        Me.cmdPasteSign.Name = "cmdPasteSign"
        Me.cmdPasteSign.Size = New System.Drawing.Size(32, 24)
        Me.cmdPasteSign.TabIndex = 21
        Me.cmdPasteSign.UseVisualStyleBackColor = True
        '
        'cmdDeleteSign
        '
        Me.cmdDeleteSign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteSign.Image = CType(resources.GetObject("cmdDeleteSign.Image"), System.Drawing.Image)
        Me.cmdDeleteSign.Location = New System.Drawing.Point(634, 271)
        Me.cmdDeleteSign.Name = "cmdDeleteSign"
        Me.cmdDeleteSign.Size = New System.Drawing.Size(32, 24)
        Me.cmdDeleteSign.TabIndex = 20
        Me.cmdDeleteSign.UseVisualStyleBackColor = True
        '
        'cmdNewSign
        '
        Me.cmdNewSign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewSign.Image = CType(resources.GetObject("cmdNewSign.Image"), System.Drawing.Image)
        Me.cmdNewSign.Location = New System.Drawing.Point(634, 245)
        Me.cmdNewSign.Name = "cmdNewSign"
        Me.cmdNewSign.Size = New System.Drawing.Size(32, 24)
        Me.cmdNewSign.TabIndex = 19
        Me.cmdNewSign.UseVisualStyleBackColor = True
        '
        'cmdCopyPic
        '
        Me.cmdCopyPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyPic.Image = CType(resources.GetObject("cmdCopyPic.Image"), System.Drawing.Image)
        Me.cmdCopyPic.Location = New System.Drawing.Point(634, 121)
        Me.cmdCopyPic.Name = "cmdCopyPic"
        Me.cmdCopyPic.Size = New System.Drawing.Size(32, 24)
        Me.cmdCopyPic.TabIndex = 18
        Me.cmdCopyPic.UseVisualStyleBackColor = True
        '
        'cmdPastePic
        '
        Me.cmdPastePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPastePic.Image = CType(resources.GetObject("cmdPastePic.Image"), System.Drawing.Image)
        Me.cmdPastePic.Location = New System.Drawing.Point(634, 95)
        Me.cmdPastePic.Name = "cmdPastePic"
        Me.cmdPastePic.Size = New System.Drawing.Size(32, 24)
        Me.cmdPastePic.TabIndex = 17
        Me.cmdPastePic.UseVisualStyleBackColor = True
        '
        'cmfDeletePic
        '
        Me.cmfDeletePic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmfDeletePic.Image = CType(resources.GetObject("cmfDeletePic.Image"), System.Drawing.Image)
        Me.cmfDeletePic.Location = New System.Drawing.Point(634, 69)
        Me.cmfDeletePic.Name = "cmfDeletePic"
        Me.cmfDeletePic.Size = New System.Drawing.Size(32, 24)
        Me.cmfDeletePic.TabIndex = 16
        Me.cmfDeletePic.UseVisualStyleBackColor = True
        '
        'cmdNewPic
        '
        Me.cmdNewPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPic.Image = CType(resources.GetObject("cmdNewPic.Image"), System.Drawing.Image)
        Me.cmdNewPic.Location = New System.Drawing.Point(634, 43)
        Me.cmdNewPic.Name = "cmdNewPic"
        Me.cmdNewPic.Size = New System.Drawing.Size(32, 24)
        Me.cmdNewPic.TabIndex = 15
        Me.cmdNewPic.UseVisualStyleBackColor = True
        '
        'picSignature
        '
        Me.picSignature.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSignature.Location = New System.Drawing.Point(437, 243)
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Size = New System.Drawing.Size(191, 170)
        Me.picSignature.TabIndex = 14
        Me.picSignature.TabStop = False
        '
        'picEmployee
        '
        Me.picEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picEmployee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picEmployee.Location = New System.Drawing.Point(437, 43)
        Me.picEmployee.Name = "picEmployee"
        Me.picEmployee.Size = New System.Drawing.Size(191, 170)
        Me.picEmployee.TabIndex = 13
        Me.picEmployee.TabStop = False
        '
        'cboNationality
        '
        Me.cboNationality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboNationality.FormattingEnabled = True
        Me.cboNationality.Location = New System.Drawing.Point(180, 358)
        Me.cboNationality.Name = "cboNationality"
        Me.cboNationality.Size = New System.Drawing.Size(143, 21)
        Me.cboNationality.TabIndex = 12
        '
        'txtSSN
        '
        Me.txtSSN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSSN.Location = New System.Drawing.Point(180, 332)
        Me.txtSSN.MaxLength = 50
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(228, 20)
        Me.txtSSN.TabIndex = 11
        '
        'chkPartTime
        '
        Me.chkPartTime.AutoSize = True
        Me.chkPartTime.Location = New System.Drawing.Point(180, 312)
        Me.chkPartTime.Name = "chkPartTime"
        Me.chkPartTime.Size = New System.Drawing.Size(15, 14)
        Me.chkPartTime.TabIndex = 10
        Me.chkPartTime.UseVisualStyleBackColor = True
        '
        'txtDependants
        '
        Me.txtDependants.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDependants.Location = New System.Drawing.Point(178, 282)
        Me.txtDependants.Name = "txtDependants"
        Me.txtDependants.Size = New System.Drawing.Size(49, 20)
        Me.txtDependants.TabIndex = 9
        Me.txtDependants.Text = "0"
        Me.txtDependants.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMatStatus
        '
        Me.cboMatStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMatStatus.FormattingEnabled = True
        Me.cboMatStatus.Location = New System.Drawing.Point(178, 255)
        Me.cboMatStatus.Name = "cboMatStatus"
        Me.cboMatStatus.Size = New System.Drawing.Size(94, 21)
        Me.cboMatStatus.TabIndex = 8
        '
        'txtBirthday
        '
        Me.txtBirthday.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBirthday.Location = New System.Drawing.Point(178, 229)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.Size = New System.Drawing.Size(94, 20)
        Me.txtBirthday.TabIndex = 7
        Me.txtBirthday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboTitle
        '
        Me.cboTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTitle.FormattingEnabled = True
        Me.cboTitle.Location = New System.Drawing.Point(178, 202)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(94, 21)
        Me.cboTitle.TabIndex = 6
        '
        'txtLastName
        '
        Me.txtLastName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLastName.Location = New System.Drawing.Point(178, 167)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(228, 20)
        Me.txtLastName.TabIndex = 5
        '
        'txtMidName
        '
        Me.txtMidName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMidName.Location = New System.Drawing.Point(178, 147)
        Me.txtMidName.MaxLength = 50
        Me.txtMidName.Name = "txtMidName"
        Me.txtMidName.Size = New System.Drawing.Size(228, 20)
        Me.txtMidName.TabIndex = 4
        '
        'txtFirstName
        '
        Me.txtFirstName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFirstName.Location = New System.Drawing.Point(178, 127)
        Me.txtFirstName.MaxLength = 50
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(228, 20)
        Me.txtFirstName.TabIndex = 3
        '
        'txtCompNo
        '
        Me.txtCompNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompNo.Location = New System.Drawing.Point(178, 95)
        Me.txtCompNo.MaxLength = 15
        Me.txtCompNo.Name = "txtCompNo"
        Me.txtCompNo.Size = New System.Drawing.Size(94, 20)
        Me.txtCompNo.TabIndex = 2
        '
        'txtIDThisSystem
        '
        Me.txtIDThisSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIDThisSystem.Location = New System.Drawing.Point(178, 69)
        Me.txtIDThisSystem.MaxLength = 50
        Me.txtIDThisSystem.Name = "txtIDThisSystem"
        Me.txtIDThisSystem.Size = New System.Drawing.Size(228, 20)
        Me.txtIDThisSystem.TabIndex = 1
        '
        'txtUserID
        '
        Me.txtUserID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserID.Location = New System.Drawing.Point(178, 43)
        Me.txtUserID.MaxLength = 50
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(228, 20)
        Me.txtUserID.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Frame4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(709, 553)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Address"
        '
        'Frame4
        '
        Me.Frame4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame4.Controls.Add(Me.cmdPrivateMail)
        Me.Frame4.Controls.Add(Me.Label24)
        Me.Frame4.Controls.Add(Me.Label23)
        Me.Frame4.Controls.Add(Me.Label22)
        Me.Frame4.Controls.Add(Me.Label21)
        Me.Frame4.Controls.Add(Me.Label20)
        Me.Frame4.Controls.Add(Me.Label19)
        Me.Frame4.Controls.Add(Me.Label18)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.txtPrivUrl)
        Me.Frame4.Controls.Add(Me.txtPrivEmail)
        Me.Frame4.Controls.Add(Me.txtPrivFax)
        Me.Frame4.Controls.Add(Me.txtPrivPhone)
        Me.Frame4.Controls.Add(Me.cboPrivCountry)
        Me.Frame4.Controls.Add(Me.txtPrivTown)
        Me.Frame4.Controls.Add(Me.txtPrivZip)
        Me.Frame4.Controls.Add(Me.txtPrivAddress3)
        Me.Frame4.Controls.Add(Me.txtPrivAddress2)
        Me.Frame4.Controls.Add(Me.txtPrivAddress1)
        Me.Frame4.Controls.Add(Me.txtPrivCoName)
        Me.Frame4.Location = New System.Drawing.Point(25, 29)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(644, 470)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Private Address:"
        '
        'cmdPrivateMail
        '
        Me.cmdPrivateMail.Image = CType(resources.GetObject("cmdPrivateMail.Image"), System.Drawing.Image)
        Me.cmdPrivateMail.Location = New System.Drawing.Point(618, 317)
        Me.cmdPrivateMail.Name = "cmdPrivateMail"
        Me.cmdPrivateMail.Size = New System.Drawing.Size(20, 20)
        Me.cmdPrivateMail.TabIndex = 79
        Me.cmdPrivateMail.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(34, 346)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(271, 15)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "Private Internet URL:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(34, 320)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(271, 15)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Private Email Address:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(34, 294)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(271, 15)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Private Fax Number:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(34, 268)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(271, 15)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "Private Phone Number:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(34, 232)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(271, 15)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Country:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(34, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(271, 15)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Town:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(34, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(271, 15)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Postcode:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(34, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(271, 15)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Address:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(34, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(271, 15)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "C/O Name:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrivUrl
        '
        Me.txtPrivUrl.Location = New System.Drawing.Point(311, 341)
        Me.txtPrivUrl.MaxLength = 100
        Me.txtPrivUrl.Name = "txtPrivUrl"
        Me.txtPrivUrl.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivUrl.TabIndex = 10
        '
        'txtPrivEmail
        '
        Me.txtPrivEmail.Location = New System.Drawing.Point(311, 315)
        Me.txtPrivEmail.MaxLength = 80
        Me.txtPrivEmail.Name = "txtPrivEmail"
        Me.txtPrivEmail.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivEmail.TabIndex = 9
        '
        'txtPrivFax
        '
        Me.txtPrivFax.Location = New System.Drawing.Point(311, 289)
        Me.txtPrivFax.MaxLength = 50
        Me.txtPrivFax.Name = "txtPrivFax"
        Me.txtPrivFax.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivFax.TabIndex = 8
        '
        'txtPrivPhone
        '
        Me.txtPrivPhone.Location = New System.Drawing.Point(311, 263)
        Me.txtPrivPhone.MaxLength = 50
        Me.txtPrivPhone.Name = "txtPrivPhone"
        Me.txtPrivPhone.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivPhone.TabIndex = 7
        '
        'cboPrivCountry
        '
        Me.cboPrivCountry.FormattingEnabled = True
        Me.cboPrivCountry.Location = New System.Drawing.Point(311, 226)
        Me.cboPrivCountry.Name = "cboPrivCountry"
        Me.cboPrivCountry.Size = New System.Drawing.Size(190, 21)
        Me.cboPrivCountry.TabIndex = 6
        '
        'txtPrivTown
        '
        Me.txtPrivTown.Location = New System.Drawing.Point(311, 197)
        Me.txtPrivTown.MaxLength = 50
        Me.txtPrivTown.Name = "txtPrivTown"
        Me.txtPrivTown.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivTown.TabIndex = 5
        '
        'txtPrivZip
        '
        Me.txtPrivZip.Location = New System.Drawing.Point(311, 171)
        Me.txtPrivZip.Name = "txtPrivZip"
        Me.txtPrivZip.Size = New System.Drawing.Size(190, 20)
        Me.txtPrivZip.TabIndex = 4
        '
        'txtPrivAddress3
        '
        Me.txtPrivAddress3.Location = New System.Drawing.Point(311, 133)
        Me.txtPrivAddress3.MaxLength = 50
        Me.txtPrivAddress3.Name = "txtPrivAddress3"
        Me.txtPrivAddress3.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivAddress3.TabIndex = 3
        '
        'txtPrivAddress2
        '
        Me.txtPrivAddress2.Location = New System.Drawing.Point(311, 113)
        Me.txtPrivAddress2.MaxLength = 50
        Me.txtPrivAddress2.Name = "txtPrivAddress2"
        Me.txtPrivAddress2.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivAddress2.TabIndex = 2
        '
        'txtPrivAddress1
        '
        Me.txtPrivAddress1.Location = New System.Drawing.Point(311, 93)
        Me.txtPrivAddress1.MaxLength = 50
        Me.txtPrivAddress1.Name = "txtPrivAddress1"
        Me.txtPrivAddress1.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivAddress1.TabIndex = 1
        '
        'txtPrivCoName
        '
        Me.txtPrivCoName.Location = New System.Drawing.Point(311, 67)
        Me.txtPrivCoName.MaxLength = 50
        Me.txtPrivCoName.Name = "txtPrivCoName"
        Me.txtPrivCoName.Size = New System.Drawing.Size(306, 20)
        Me.txtPrivCoName.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage3.Controls.Add(Me.Frame6)
        Me.TabPage3.Controls.Add(Me.Frame5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(709, 553)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Next Of Kin"
        '
        'Frame6
        '
        Me.Frame6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame6.Controls.Add(Me.Label40)
        Me.Frame6.Controls.Add(Me.Label39)
        Me.Frame6.Controls.Add(Me.Label38)
        Me.Frame6.Controls.Add(Me.Label37)
        Me.Frame6.Controls.Add(Me.Label36)
        Me.Frame6.Controls.Add(Me.Label35)
        Me.Frame6.Controls.Add(Me.Label34)
        Me.Frame6.Controls.Add(Me.Label33)
        Me.Frame6.Controls.Add(Me.cboKind2Country)
        Me.Frame6.Controls.Add(Me.cboKind2Relation)
        Me.Frame6.Controls.Add(Me.txtKind2WPhone)
        Me.Frame6.Controls.Add(Me.txtKind2Phone)
        Me.Frame6.Controls.Add(Me.txtKind2Town)
        Me.Frame6.Controls.Add(Me.txtKind2Zip)
        Me.Frame6.Controls.Add(Me.txtKind2Address3)
        Me.Frame6.Controls.Add(Me.txtKind2Address2)
        Me.Frame6.Controls.Add(Me.txtKind2Address1)
        Me.Frame6.Controls.Add(Me.txtKind2Name)
        Me.Frame6.Location = New System.Drawing.Point(366, 27)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(321, 472)
        Me.Frame6.TabIndex = 1
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Next Of Kin 2:"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(7, 338)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(134, 20)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "Work Phone No.:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(6, 312)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(134, 20)
        Me.Label39.TabIndex = 53
        Me.Label39.Text = "Home Phone No.:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(6, 284)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(134, 20)
        Me.Label38.TabIndex = 52
        Me.Label38.Text = "Country:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 254)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(134, 20)
        Me.Label37.TabIndex = 51
        Me.Label37.Text = "Town:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(6, 229)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(134, 20)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Postal Code:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(7, 151)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(134, 20)
        Me.Label35.TabIndex = 49
        Me.Label35.Text = "Address:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(7, 123)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(134, 20)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "Relationship:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(7, 96)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(134, 20)
        Me.Label33.TabIndex = 47
        Me.Label33.Text = "Full Name:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboKind2Country
        '
        Me.cboKind2Country.FormattingEnabled = True
        Me.cboKind2Country.Location = New System.Drawing.Point(147, 283)
        Me.cboKind2Country.Name = "cboKind2Country"
        Me.cboKind2Country.Size = New System.Drawing.Size(168, 21)
        Me.cboKind2Country.TabIndex = 13
        '
        'cboKind2Relation
        '
        Me.cboKind2Relation.FormattingEnabled = True
        Me.cboKind2Relation.Location = New System.Drawing.Point(147, 121)
        Me.cboKind2Relation.Name = "cboKind2Relation"
        Me.cboKind2Relation.Size = New System.Drawing.Size(168, 21)
        Me.cboKind2Relation.TabIndex = 12
        '
        'txtKind2WPhone
        '
        Me.txtKind2WPhone.Location = New System.Drawing.Point(147, 338)
        Me.txtKind2WPhone.MaxLength = 50
        Me.txtKind2WPhone.Name = "txtKind2WPhone"
        Me.txtKind2WPhone.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2WPhone.TabIndex = 11
        '
        'txtKind2Phone
        '
        Me.txtKind2Phone.Location = New System.Drawing.Point(147, 312)
        Me.txtKind2Phone.MaxLength = 50
        Me.txtKind2Phone.Name = "txtKind2Phone"
        Me.txtKind2Phone.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Phone.TabIndex = 10
        '
        'txtKind2Town
        '
        Me.txtKind2Town.Location = New System.Drawing.Point(147, 252)
        Me.txtKind2Town.MaxLength = 50
        Me.txtKind2Town.Name = "txtKind2Town"
        Me.txtKind2Town.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Town.TabIndex = 9
        '
        'txtKind2Zip
        '
        Me.txtKind2Zip.Location = New System.Drawing.Point(147, 226)
        Me.txtKind2Zip.MaxLength = 50
        Me.txtKind2Zip.Name = "txtKind2Zip"
        Me.txtKind2Zip.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Zip.TabIndex = 8
        '
        'txtKind2Address3
        '
        Me.txtKind2Address3.Location = New System.Drawing.Point(147, 200)
        Me.txtKind2Address3.MaxLength = 50
        Me.txtKind2Address3.Name = "txtKind2Address3"
        Me.txtKind2Address3.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Address3.TabIndex = 7
        '
        'txtKind2Address2
        '
        Me.txtKind2Address2.Location = New System.Drawing.Point(147, 174)
        Me.txtKind2Address2.MaxLength = 50
        Me.txtKind2Address2.Name = "txtKind2Address2"
        Me.txtKind2Address2.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Address2.TabIndex = 6
        '
        'txtKind2Address1
        '
        Me.txtKind2Address1.Location = New System.Drawing.Point(147, 148)
        Me.txtKind2Address1.MaxLength = 50
        Me.txtKind2Address1.Name = "txtKind2Address1"
        Me.txtKind2Address1.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Address1.TabIndex = 5
        '
        'txtKind2Name
        '
        Me.txtKind2Name.Location = New System.Drawing.Point(147, 95)
        Me.txtKind2Name.MaxLength = 50
        Me.txtKind2Name.Name = "txtKind2Name"
        Me.txtKind2Name.Size = New System.Drawing.Size(168, 20)
        Me.txtKind2Name.TabIndex = 4
        '
        'Frame5
        '
        Me.Frame5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Frame5.Controls.Add(Me.Label32)
        Me.Frame5.Controls.Add(Me.Label31)
        Me.Frame5.Controls.Add(Me.Label30)
        Me.Frame5.Controls.Add(Me.Label29)
        Me.Frame5.Controls.Add(Me.Label28)
        Me.Frame5.Controls.Add(Me.Label27)
        Me.Frame5.Controls.Add(Me.Label26)
        Me.Frame5.Controls.Add(Me.Label25)
        Me.Frame5.Controls.Add(Me.cboKind1Country)
        Me.Frame5.Controls.Add(Me.cboKind1Relation)
        Me.Frame5.Controls.Add(Me.txtKind1WPhone)
        Me.Frame5.Controls.Add(Me.txtKind1Phone)
        Me.Frame5.Controls.Add(Me.txtKind1Town)
        Me.Frame5.Controls.Add(Me.txtKind1Zip)
        Me.Frame5.Controls.Add(Me.txtKind1Address3)
        Me.Frame5.Controls.Add(Me.txtKind1Address2)
        Me.Frame5.Controls.Add(Me.txtKind1Address1)
        Me.Frame5.Controls.Add(Me.txtKind1Name)
        Me.Frame5.Location = New System.Drawing.Point(13, 27)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(334, 472)
        Me.Frame5.TabIndex = 0
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Next Of Kin 1:"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(6, 335)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(134, 20)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "Work Phone No.:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 309)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(134, 20)
        Me.Label31.TabIndex = 52
        Me.Label31.Text = "Home Phone No.:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 280)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(134, 20)
        Me.Label30.TabIndex = 51
        Me.Label30.Text = "Country:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 249)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(134, 20)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Town:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 223)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(134, 20)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "Postal Code:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 149)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(134, 20)
        Me.Label27.TabIndex = 48
        Me.Label27.Text = "Address:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(134, 20)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Relationship:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 94)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(134, 20)
        Me.Label25.TabIndex = 46
        Me.Label25.Text = "Full Name:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboKind1Country
        '
        Me.cboKind1Country.FormattingEnabled = True
        Me.cboKind1Country.Location = New System.Drawing.Point(146, 281)
        Me.cboKind1Country.Name = "cboKind1Country"
        Me.cboKind1Country.Size = New System.Drawing.Size(168, 21)
        Me.cboKind1Country.TabIndex = 9
        '
        'cboKind1Relation
        '
        Me.cboKind1Relation.FormattingEnabled = True
        Me.cboKind1Relation.Location = New System.Drawing.Point(146, 120)
        Me.cboKind1Relation.Name = "cboKind1Relation"
        Me.cboKind1Relation.Size = New System.Drawing.Size(168, 21)
        Me.cboKind1Relation.TabIndex = 8
        '
        'txtKind1WPhone
        '
        Me.txtKind1WPhone.Location = New System.Drawing.Point(146, 336)
        Me.txtKind1WPhone.MaxLength = 50
        Me.txtKind1WPhone.Name = "txtKind1WPhone"
        Me.txtKind1WPhone.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1WPhone.TabIndex = 7
        '
        'txtKind1Phone
        '
        Me.txtKind1Phone.Location = New System.Drawing.Point(146, 310)
        Me.txtKind1Phone.MaxLength = 50
        Me.txtKind1Phone.Name = "txtKind1Phone"
        Me.txtKind1Phone.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Phone.TabIndex = 6
        '
        'txtKind1Town
        '
        Me.txtKind1Town.Location = New System.Drawing.Point(146, 253)
        Me.txtKind1Town.MaxLength = 50
        Me.txtKind1Town.Name = "txtKind1Town"
        Me.txtKind1Town.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Town.TabIndex = 5
        '
        'txtKind1Zip
        '
        Me.txtKind1Zip.Location = New System.Drawing.Point(146, 227)
        Me.txtKind1Zip.MaxLength = 50
        Me.txtKind1Zip.Name = "txtKind1Zip"
        Me.txtKind1Zip.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Zip.TabIndex = 4
        '
        'txtKind1Address3
        '
        Me.txtKind1Address3.Location = New System.Drawing.Point(146, 201)
        Me.txtKind1Address3.MaxLength = 50
        Me.txtKind1Address3.Name = "txtKind1Address3"
        Me.txtKind1Address3.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Address3.TabIndex = 3
        '
        'txtKind1Address2
        '
        Me.txtKind1Address2.Location = New System.Drawing.Point(146, 175)
        Me.txtKind1Address2.MaxLength = 50
        Me.txtKind1Address2.Name = "txtKind1Address2"
        Me.txtKind1Address2.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Address2.TabIndex = 2
        '
        'txtKind1Address1
        '
        Me.txtKind1Address1.Location = New System.Drawing.Point(146, 149)
        Me.txtKind1Address1.MaxLength = 50
        Me.txtKind1Address1.Name = "txtKind1Address1"
        Me.txtKind1Address1.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Address1.TabIndex = 1
        '
        'txtKind1Name
        '
        Me.txtKind1Name.Location = New System.Drawing.Point(146, 94)
        Me.txtKind1Name.MaxLength = 50
        Me.txtKind1Name.Name = "txtKind1Name"
        Me.txtKind1Name.Size = New System.Drawing.Size(168, 20)
        Me.txtKind1Name.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage4.Controls.Add(Me.Frame11)
        Me.TabPage4.Controls.Add(Me.Frame10)
        Me.TabPage4.Controls.Add(Me.Frame9)
        Me.TabPage4.Controls.Add(Me.Frame8)
        Me.TabPage4.Controls.Add(Me.Frame7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(709, 553)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Work"
        '
        'Frame11
        '
        Me.Frame11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame11.Controls.Add(Me.cmdCalcTimeBal)
        Me.Frame11.Controls.Add(Me.Label78)
        Me.Frame11.Controls.Add(Me.Label77)
        Me.Frame11.Controls.Add(Me.txtTimeStart)
        Me.Frame11.Controls.Add(Me.txtTimeHours)
        Me.Frame11.Location = New System.Drawing.Point(452, 426)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(251, 109)
        Me.Frame11.TabIndex = 4
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Time Balance:"
        '
        'cmdCalcTimeBal
        '
        Me.cmdCalcTimeBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcTimeBal.Location = New System.Drawing.Point(9, 81)
        Me.cmdCalcTimeBal.Name = "cmdCalcTimeBal"
        Me.cmdCalcTimeBal.Size = New System.Drawing.Size(219, 22)
        Me.cmdCalcTimeBal.TabIndex = 79
        Me.cmdCalcTimeBal.Text = "&Re-Calculate"
        Me.cmdCalcTimeBal.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(12, 49)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(118, 21)
        Me.Label78.TabIndex = 78
        Me.Label78.Text = "Balance Started:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(12, 28)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(118, 21)
        Me.Label77.TabIndex = 77
        Me.Label77.Text = "Hours:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeStart
        '
        Me.txtTimeStart.Location = New System.Drawing.Point(136, 54)
        Me.txtTimeStart.Name = "txtTimeStart"
        Me.txtTimeStart.Size = New System.Drawing.Size(92, 20)
        Me.txtTimeStart.TabIndex = 22
        Me.txtTimeStart.Text = "20.02.2010"
        Me.txtTimeStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTimeHours
        '
        Me.txtTimeHours.Location = New System.Drawing.Point(136, 28)
        Me.txtTimeHours.Name = "txtTimeHours"
        Me.txtTimeHours.Size = New System.Drawing.Size(92, 20)
        Me.txtTimeHours.TabIndex = 21
        Me.txtTimeHours.Text = "0"
        Me.txtTimeHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame10
        '
        Me.Frame10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame10.Controls.Add(Me.Label76)
        Me.Frame10.Controls.Add(Me.Label75)
        Me.Frame10.Controls.Add(Me.Label74)
        Me.Frame10.Controls.Add(Me.Label73)
        Me.Frame10.Controls.Add(Me.txtCarModel)
        Me.Frame10.Controls.Add(Me.txtCarMake)
        Me.Frame10.Controls.Add(Me.txtCarReg)
        Me.Frame10.Controls.Add(Me.chkCar)
        Me.Frame10.Location = New System.Drawing.Point(452, 304)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(251, 116)
        Me.Frame10.TabIndex = 3
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Company Car:"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(6, 78)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(124, 21)
        Me.Label76.TabIndex = 78
        Me.Label76.Text = "Model:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(6, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(124, 21)
        Me.Label75.TabIndex = 77
        Me.Label75.Text = "Make:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(6, 40)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(124, 21)
        Me.Label74.TabIndex = 76
        Me.Label74.Text = "Registration No.:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(6, 15)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(124, 21)
        Me.Label73.TabIndex = 75
        Me.Label73.Text = "Company Car:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCarModel
        '
        Me.txtCarModel.Location = New System.Drawing.Point(136, 79)
        Me.txtCarModel.MaxLength = 50
        Me.txtCarModel.Name = "txtCarModel"
        Me.txtCarModel.Size = New System.Drawing.Size(92, 20)
        Me.txtCarModel.TabIndex = 20
        '
        'txtCarMake
        '
        Me.txtCarMake.Location = New System.Drawing.Point(136, 59)
        Me.txtCarMake.MaxLength = 50
        Me.txtCarMake.Name = "txtCarMake"
        Me.txtCarMake.Size = New System.Drawing.Size(92, 20)
        Me.txtCarMake.TabIndex = 19
        '
        'txtCarReg
        '
        Me.txtCarReg.Location = New System.Drawing.Point(136, 39)
        Me.txtCarReg.MaxLength = 50
        Me.txtCarReg.Name = "txtCarReg"
        Me.txtCarReg.Size = New System.Drawing.Size(92, 20)
        Me.txtCarReg.TabIndex = 18
        '
        'chkCar
        '
        Me.chkCar.AutoSize = True
        Me.chkCar.Location = New System.Drawing.Point(136, 19)
        Me.chkCar.Name = "chkCar"
        Me.chkCar.Size = New System.Drawing.Size(15, 14)
        Me.chkCar.TabIndex = 16
        Me.chkCar.UseVisualStyleBackColor = True
        '
        'Frame9
        '
        Me.Frame9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame9.Controls.Add(Me.Label72)
        Me.Frame9.Controls.Add(Me.Label71)
        Me.Frame9.Controls.Add(Me.Label70)
        Me.Frame9.Controls.Add(Me.Label69)
        Me.Frame9.Controls.Add(Me.Label68)
        Me.Frame9.Controls.Add(Me.Label67)
        Me.Frame9.Controls.Add(Me.txtHoursPer)
        Me.Frame9.Controls.Add(Me.txtWageHour)
        Me.Frame9.Controls.Add(Me.txtPeriods)
        Me.Frame9.Controls.Add(Me.txtWageCode)
        Me.Frame9.Controls.Add(Me.txtPaymentPer)
        Me.Frame9.Controls.Add(Me.txtPayments)
        Me.Frame9.Location = New System.Drawing.Point(452, 146)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(251, 149)
        Me.Frame9.TabIndex = 2
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Payments:"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(6, 118)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(124, 21)
        Me.Label72.TabIndex = 79
        Me.Label72.Text = "Hours a period:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(6, 101)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(124, 21)
        Me.Label71.TabIndex = 78
        Me.Label71.Text = "Wage an Hour:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(6, 83)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(124, 21)
        Me.Label70.TabIndex = 77
        Me.Label70.Text = "Periods:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(6, 64)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(124, 21)
        Me.Label69.TabIndex = 76
        Me.Label69.Text = "Wage Code number:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(6, 43)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(124, 21)
        Me.Label68.TabIndex = 75
        Me.Label68.Text = "Payment Pr. Period:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(6, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(124, 21)
        Me.Label67.TabIndex = 74
        Me.Label67.Text = "Yearly Payment:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHoursPer
        '
        Me.txtHoursPer.Location = New System.Drawing.Point(136, 119)
        Me.txtHoursPer.Name = "txtHoursPer"
        Me.txtHoursPer.Size = New System.Drawing.Size(92, 20)
        Me.txtHoursPer.TabIndex = 17
        Me.txtHoursPer.Text = "0"
        Me.txtHoursPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWageHour
        '
        Me.txtWageHour.Location = New System.Drawing.Point(136, 99)
        Me.txtWageHour.Name = "txtWageHour"
        Me.txtWageHour.Size = New System.Drawing.Size(92, 20)
        Me.txtWageHour.TabIndex = 16
        Me.txtWageHour.Text = "0"
        Me.txtWageHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPeriods
        '
        Me.txtPeriods.Location = New System.Drawing.Point(136, 79)
        Me.txtPeriods.Name = "txtPeriods"
        Me.txtPeriods.Size = New System.Drawing.Size(92, 20)
        Me.txtPeriods.TabIndex = 15
        '
        'txtWageCode
        '
        Me.txtWageCode.Location = New System.Drawing.Point(136, 59)
        Me.txtWageCode.Name = "txtWageCode"
        Me.txtWageCode.Size = New System.Drawing.Size(92, 20)
        Me.txtWageCode.TabIndex = 14
        '
        'txtPaymentPer
        '
        Me.txtPaymentPer.Location = New System.Drawing.Point(136, 39)
        Me.txtPaymentPer.Name = "txtPaymentPer"
        Me.txtPaymentPer.Size = New System.Drawing.Size(92, 20)
        Me.txtPaymentPer.TabIndex = 13
        Me.txtPaymentPer.Text = "0.00"
        Me.txtPaymentPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayments
        '
        Me.txtPayments.Location = New System.Drawing.Point(136, 19)
        Me.txtPayments.Name = "txtPayments"
        Me.txtPayments.Size = New System.Drawing.Size(92, 20)
        Me.txtPayments.TabIndex = 12
        Me.txtPayments.Text = "0.00"
        Me.txtPayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame8
        '
        Me.Frame8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame8.Controls.Add(Me.cmdUpdateHolidays)
        Me.Frame8.Controls.Add(Me.Label66)
        Me.Frame8.Controls.Add(Me.Label65)
        Me.Frame8.Controls.Add(Me.Label64)
        Me.Frame8.Controls.Add(Me.txtHolidaysHad)
        Me.Frame8.Controls.Add(Me.txtHolidaysPrev)
        Me.Frame8.Controls.Add(Me.txtHolidays)
        Me.Frame8.Location = New System.Drawing.Point(452, 13)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(251, 124)
        Me.Frame8.TabIndex = 1
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Holidays:"
        '
        'cmdUpdateHolidays
        '
        Me.cmdUpdateHolidays.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateHolidays.Location = New System.Drawing.Point(9, 95)
        Me.cmdUpdateHolidays.Name = "cmdUpdateHolidays"
        Me.cmdUpdateHolidays.Size = New System.Drawing.Size(219, 23)
        Me.cmdUpdateHolidays.TabIndex = 74
        Me.cmdUpdateHolidays.Text = "&Update"
        Me.cmdUpdateHolidays.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 72)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(124, 21)
        Me.Label66.TabIndex = 73
        Me.Label66.Text = "Holidays had:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(6, 46)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(124, 21)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "Days From Previous Year:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(6, 22)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(124, 21)
        Me.Label64.TabIndex = 71
        Me.Label64.Text = "No. Of Days Holiday:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHolidaysHad
        '
        Me.txtHolidaysHad.Location = New System.Drawing.Point(136, 69)
        Me.txtHolidaysHad.Name = "txtHolidaysHad"
        Me.txtHolidaysHad.Size = New System.Drawing.Size(92, 20)
        Me.txtHolidaysHad.TabIndex = 11
        Me.txtHolidaysHad.Text = "0"
        Me.txtHolidaysHad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHolidaysPrev
        '
        Me.txtHolidaysPrev.Location = New System.Drawing.Point(136, 43)
        Me.txtHolidaysPrev.Name = "txtHolidaysPrev"
        Me.txtHolidaysPrev.Size = New System.Drawing.Size(92, 20)
        Me.txtHolidaysPrev.TabIndex = 10
        Me.txtHolidaysPrev.Text = "0"
        Me.txtHolidaysPrev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHolidays
        '
        Me.txtHolidays.Location = New System.Drawing.Point(136, 20)
        Me.txtHolidays.Name = "txtHolidays"
        Me.txtHolidays.Size = New System.Drawing.Size(92, 20)
        Me.txtHolidays.TabIndex = 9
        Me.txtHolidays.Text = "0"
        Me.txtHolidays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame7
        '
        Me.Frame7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Frame7.Controls.Add(Me.dateStarted)
        Me.Frame7.Controls.Add(Me.lstCarrier)
        Me.Frame7.Controls.Add(Me.cmdMail)
        Me.Frame7.Controls.Add(Me.Label63)
        Me.Frame7.Controls.Add(Me.Label62)
        Me.Frame7.Controls.Add(Me.Label61)
        Me.Frame7.Controls.Add(Me.Label60)
        Me.Frame7.Controls.Add(Me.Label59)
        Me.Frame7.Controls.Add(Me.Label58)
        Me.Frame7.Controls.Add(Me.Label57)
        Me.Frame7.Controls.Add(Me.Label56)
        Me.Frame7.Controls.Add(Me.Label55)
        Me.Frame7.Controls.Add(Me.Label54)
        Me.Frame7.Controls.Add(Me.Label53)
        Me.Frame7.Controls.Add(Me.Label52)
        Me.Frame7.Controls.Add(Me.Label51)
        Me.Frame7.Controls.Add(Me.Label50)
        Me.Frame7.Controls.Add(Me.Label49)
        Me.Frame7.Controls.Add(Me.Label48)
        Me.Frame7.Controls.Add(Me.Label47)
        Me.Frame7.Controls.Add(Me.Label46)
        Me.Frame7.Controls.Add(Me.Label45)
        Me.Frame7.Controls.Add(Me.Label44)
        Me.Frame7.Controls.Add(Me.Label43)
        Me.Frame7.Controls.Add(Me.Label42)
        Me.Frame7.Controls.Add(Me.Label41)
        Me.Frame7.Controls.Add(Me.txtCompName)
        Me.Frame7.Controls.Add(Me.txtWEmail)
        Me.Frame7.Controls.Add(Me.txtMobPhone)
        Me.Frame7.Controls.Add(Me.txtIntPhone)
        Me.Frame7.Controls.Add(Me.chkOvertime)
        Me.Frame7.Controls.Add(Me.txtSickWDays)
        Me.Frame7.Controls.Add(Me.txtSickWNumb)
        Me.Frame7.Controls.Add(Me.txtSickWONumb)
        Me.Frame7.Controls.Add(Me.txtSickWODays)
        Me.Frame7.Controls.Add(Me.UpDown1)
        Me.Frame7.Controls.Add(Me.txtLunchHours)
        Me.Frame7.Controls.Add(Me.txtLunchStart)
        Me.Frame7.Controls.Add(Me.txtPosition)
        Me.Frame7.Controls.Add(Me.txtWTime)
        Me.Frame7.Controls.Add(Me.cboCarrier)
        Me.Frame7.Controls.Add(Me.cboDep)
        Me.Frame7.Controls.Add(Me.cboEmpType)
        Me.Frame7.Controls.Add(Me.txtRecruitCost)
        Me.Frame7.Controls.Add(Me.txtRecruit)
        Me.Frame7.Controls.Add(Me.txtStarted)
        Me.Frame7.Location = New System.Drawing.Point(10, 13)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(436, 522)
        Me.Frame7.TabIndex = 0
        Me.Frame7.TabStop = False
        '
        'dateStarted
        '
        Me.dateStarted.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateStarted.Location = New System.Drawing.Point(202, 20)
        Me.dateStarted.Name = "dateStarted"
        Me.dateStarted.Size = New System.Drawing.Size(91, 20)
        Me.dateStarted.TabIndex = 80
        Me.dateStarted.Visible = False
        '
        'lstCarrier
        '
        Me.lstCarrier.FormattingEnabled = True
        Me.lstCarrier.Location = New System.Drawing.Point(205, 158)
        Me.lstCarrier.Name = "lstCarrier"
        Me.lstCarrier.Size = New System.Drawing.Size(54, 17)
        Me.lstCarrier.TabIndex = 79
        Me.lstCarrier.Visible = False
        '
        'cmdMail
        '
        Me.cmdMail.Image = CType(resources.GetObject("cmdMail.Image"), System.Drawing.Image)
        Me.cmdMail.Location = New System.Drawing.Point(406, 428)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.Size = New System.Drawing.Size(20, 20)
        Me.cmdMail.TabIndex = 78
        Me.cmdMail.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(365, 314)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 21)
        Me.Label63.TabIndex = 77
        Me.Label63.Text = "Number"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(365, 287)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(53, 21)
        Me.Label62.TabIndex = 76
        Me.Label62.Text = "Number"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(266, 312)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 21)
        Me.Label61.TabIndex = 75
        Me.Label61.Text = "Days"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(266, 291)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(32, 21)
        Me.Label60.TabIndex = 74
        Me.Label60.Text = "Days"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(299, 236)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(43, 21)
        Me.Label59.TabIndex = 73
        Me.Label59.Text = "Hours:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(299, 184)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 21)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "%"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(6, 453)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(189, 21)
        Me.Label57.TabIndex = 71
        Me.Label57.Text = "Network computer name:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(6, 428)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(189, 21)
        Me.Label56.TabIndex = 70
        Me.Label56.Text = "Email:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(6, 401)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(189, 21)
        Me.Label55.TabIndex = 69
        Me.Label55.Text = "Mobile Phone Number:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(6, 376)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(189, 21)
        Me.Label54.TabIndex = 68
        Me.Label54.Text = "Internal Phone Number:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(6, 342)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(189, 21)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "Paied overtime?"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(6, 314)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(189, 21)
        Me.Label52.TabIndex = 66
        Me.Label52.Text = "Sicknes this year w/documentation:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(6, 291)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(189, 21)
        Me.Label51.TabIndex = 65
        Me.Label51.Text = "Sicknes this year wo/documentation:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 262)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(189, 21)
        Me.Label50.TabIndex = 64
        Me.Label50.Text = "Security Level:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(6, 236)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(189, 21)
        Me.Label49.TabIndex = 63
        Me.Label49.Text = "Lunch Start time:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(6, 212)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(189, 21)
        Me.Label48.TabIndex = 62
        Me.Label48.Text = "Position In Company:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(6, 185)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(189, 21)
        Me.Label47.TabIndex = 61
        Me.Label47.Text = "Percentage Work Time:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(6, 157)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(189, 21)
        Me.Label46.TabIndex = 60
        Me.Label46.Text = "Location:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(6, 130)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(189, 21)
        Me.Label45.TabIndex = 59
        Me.Label45.Text = "Department:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 106)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(189, 21)
        Me.Label44.TabIndex = 58
        Me.Label44.Text = "Employment Type:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(6, 72)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(189, 21)
        Me.Label43.TabIndex = 57
        Me.Label43.Text = "Recruitment Cost:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(189, 21)
        Me.Label42.TabIndex = 56
        Me.Label42.Text = "How Recruited:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 19)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(189, 21)
        Me.Label41.TabIndex = 55
        Me.Label41.Text = "Date Commenced:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompName
        '
        Me.txtCompName.Location = New System.Drawing.Point(201, 454)
        Me.txtCompName.MaxLength = 70
        Me.txtCompName.Name = "txtCompName"
        Me.txtCompName.Size = New System.Drawing.Size(199, 20)
        Me.txtCompName.TabIndex = 19
        '
        'txtWEmail
        '
        Me.txtWEmail.Location = New System.Drawing.Point(201, 428)
        Me.txtWEmail.MaxLength = 80
        Me.txtWEmail.Name = "txtWEmail"
        Me.txtWEmail.Size = New System.Drawing.Size(199, 20)
        Me.txtWEmail.TabIndex = 18
        '
        'txtMobPhone
        '
        Me.txtMobPhone.Location = New System.Drawing.Point(201, 402)
        Me.txtMobPhone.MaxLength = 50
        Me.txtMobPhone.Name = "txtMobPhone"
        Me.txtMobPhone.Size = New System.Drawing.Size(199, 20)
        Me.txtMobPhone.TabIndex = 17
        '
        'txtIntPhone
        '
        Me.txtIntPhone.Location = New System.Drawing.Point(201, 376)
        Me.txtIntPhone.MaxLength = 50
        Me.txtIntPhone.Name = "txtIntPhone"
        Me.txtIntPhone.Size = New System.Drawing.Size(199, 20)
        Me.txtIntPhone.TabIndex = 16
        '
        'chkOvertime
        '
        Me.chkOvertime.AutoSize = True
        Me.chkOvertime.Location = New System.Drawing.Point(202, 346)
        Me.chkOvertime.Name = "chkOvertime"
        Me.chkOvertime.Size = New System.Drawing.Size(15, 14)
        Me.chkOvertime.TabIndex = 15
        Me.chkOvertime.UseVisualStyleBackColor = True
        '
        'txtSickWDays
        '
        Me.txtSickWDays.Location = New System.Drawing.Point(201, 314)
        Me.txtSickWDays.Name = "txtSickWDays"
        Me.txtSickWDays.Size = New System.Drawing.Size(59, 20)
        Me.txtSickWDays.TabIndex = 14
        Me.txtSickWDays.Text = "0"
        Me.txtSickWDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSickWNumb
        '
        Me.txtSickWNumb.Location = New System.Drawing.Point(319, 313)
        Me.txtSickWNumb.Name = "txtSickWNumb"
        Me.txtSickWNumb.Size = New System.Drawing.Size(40, 20)
        Me.txtSickWNumb.TabIndex = 13
        Me.txtSickWNumb.Text = "0"
        Me.txtSickWNumb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSickWONumb
        '
        Me.txtSickWONumb.Location = New System.Drawing.Point(319, 288)
        Me.txtSickWONumb.Name = "txtSickWONumb"
        Me.txtSickWONumb.Size = New System.Drawing.Size(40, 20)
        Me.txtSickWONumb.TabIndex = 12
        Me.txtSickWONumb.Text = "0"
        Me.txtSickWONumb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSickWODays
        '
        Me.txtSickWODays.Location = New System.Drawing.Point(201, 288)
        Me.txtSickWODays.Name = "txtSickWODays"
        Me.txtSickWODays.Size = New System.Drawing.Size(59, 20)
        Me.txtSickWODays.TabIndex = 11
        Me.txtSickWODays.Text = "0"
        Me.txtSickWODays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UpDown1
        '
        Me.UpDown1.Location = New System.Drawing.Point(201, 262)
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(44, 20)
        Me.UpDown1.TabIndex = 10
        '
        'txtLunchHours
        '
        Me.txtLunchHours.Location = New System.Drawing.Point(348, 236)
        Me.txtLunchHours.Name = "txtLunchHours"
        Me.txtLunchHours.Size = New System.Drawing.Size(52, 20)
        Me.txtLunchHours.TabIndex = 9
        Me.txtLunchHours.Text = "0.00"
        Me.txtLunchHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLunchStart
        '
        Me.txtLunchStart.Location = New System.Drawing.Point(201, 236)
        Me.txtLunchStart.Name = "txtLunchStart"
        Me.txtLunchStart.Size = New System.Drawing.Size(92, 20)
        Me.txtLunchStart.TabIndex = 8
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(201, 210)
        Me.txtPosition.MaxLength = 50
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(199, 20)
        Me.txtPosition.TabIndex = 7
        '
        'txtWTime
        '
        Me.txtWTime.Location = New System.Drawing.Point(201, 184)
        Me.txtWTime.Name = "txtWTime"
        Me.txtWTime.Size = New System.Drawing.Size(92, 20)
        Me.txtWTime.TabIndex = 6
        Me.txtWTime.Text = "0.00"
        Me.txtWTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboCarrier
        '
        Me.cboCarrier.FormattingEnabled = True
        Me.cboCarrier.Location = New System.Drawing.Point(201, 157)
        Me.cboCarrier.Name = "cboCarrier"
        Me.cboCarrier.Size = New System.Drawing.Size(92, 21)
        Me.cboCarrier.TabIndex = 5
        '
        'cboDep
        '
        Me.cboDep.FormattingEnabled = True
        Me.cboDep.Location = New System.Drawing.Point(201, 130)
        Me.cboDep.Name = "cboDep"
        Me.cboDep.Size = New System.Drawing.Size(92, 21)
        Me.cboDep.TabIndex = 4
        '
        'cboEmpType
        '
        Me.cboEmpType.FormattingEnabled = True
        Me.cboEmpType.Location = New System.Drawing.Point(201, 103)
        Me.cboEmpType.Name = "cboEmpType"
        Me.cboEmpType.Size = New System.Drawing.Size(92, 21)
        Me.cboEmpType.TabIndex = 3
        '
        'txtRecruitCost
        '
        Me.txtRecruitCost.Location = New System.Drawing.Point(201, 72)
        Me.txtRecruitCost.Name = "txtRecruitCost"
        Me.txtRecruitCost.Size = New System.Drawing.Size(92, 20)
        Me.txtRecruitCost.TabIndex = 2
        Me.txtRecruitCost.Text = "0"
        Me.txtRecruitCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRecruit
        '
        Me.txtRecruit.Location = New System.Drawing.Point(201, 46)
        Me.txtRecruit.MaxLength = 50
        Me.txtRecruit.Name = "txtRecruit"
        Me.txtRecruit.Size = New System.Drawing.Size(199, 20)
        Me.txtRecruit.TabIndex = 1
        '
        'txtStarted
        '
        Me.txtStarted.Location = New System.Drawing.Point(201, 20)
        Me.txtStarted.Name = "txtStarted"
        Me.txtStarted.Size = New System.Drawing.Size(92, 20)
        Me.txtStarted.TabIndex = 0
        Me.txtStarted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage5.Controls.Add(Me.Frame12)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(709, 553)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Bank"
        '
        'Frame12
        '
        Me.Frame12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame12.Controls.Add(Me.txtBankID)
        Me.Frame12.Controls.Add(Me.lstBankName)
        Me.Frame12.Controls.Add(Me.cboBankName)
        Me.Frame12.Controls.Add(Me.Label93)
        Me.Frame12.Controls.Add(Me.txtBankCounty)
        Me.Frame12.Controls.Add(Me.Label92)
        Me.Frame12.Controls.Add(Me.txtBankFax)
        Me.Frame12.Controls.Add(Me.Label91)
        Me.Frame12.Controls.Add(Me.txtBankPhone)
        Me.Frame12.Controls.Add(Me.Label90)
        Me.Frame12.Controls.Add(Me.txtBankMail)
        Me.Frame12.Controls.Add(Me.Label89)
        Me.Frame12.Controls.Add(Me.Label88)
        Me.Frame12.Controls.Add(Me.Label87)
        Me.Frame12.Controls.Add(Me.Label86)
        Me.Frame12.Controls.Add(Me.Label85)
        Me.Frame12.Controls.Add(Me.Label84)
        Me.Frame12.Controls.Add(Me.Label83)
        Me.Frame12.Controls.Add(Me.Label82)
        Me.Frame12.Controls.Add(Me.Label81)
        Me.Frame12.Controls.Add(Me.Label80)
        Me.Frame12.Controls.Add(Me.Label79)
        Me.Frame12.Controls.Add(Me.chkBankPaySlip)
        Me.Frame12.Controls.Add(Me.chkBankCash)
        Me.Frame12.Controls.Add(Me.chkBankCheck)
        Me.Frame12.Controls.Add(Me.chkBankTrans)
        Me.Frame12.Controls.Add(Me.cboBankCountry)
        Me.Frame12.Controls.Add(Me.txtBankPaySlipMail)
        Me.Frame12.Controls.Add(Me.txtBankAccount)
        Me.Frame12.Controls.Add(Me.txtBankTown)
        Me.Frame12.Controls.Add(Me.txtBankZip)
        Me.Frame12.Controls.Add(Me.txtBankAddress3)
        Me.Frame12.Controls.Add(Me.txtBankAddress2)
        Me.Frame12.Controls.Add(Me.txtBankAddress1)
        Me.Frame12.Location = New System.Drawing.Point(26, 26)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(646, 498)
        Me.Frame12.TabIndex = 0
        Me.Frame12.TabStop = False
        '
        'txtBankID
        '
        Me.txtBankID.Location = New System.Drawing.Point(617, 26)
        Me.txtBankID.Name = "txtBankID"
        Me.txtBankID.Size = New System.Drawing.Size(28, 20)
        Me.txtBankID.TabIndex = 101
        Me.txtBankID.Text = "0"
        Me.txtBankID.Visible = False
        '
        'lstBankName
        '
        Me.lstBankName.FormattingEnabled = True
        Me.lstBankName.Location = New System.Drawing.Point(445, 27)
        Me.lstBankName.Name = "lstBankName"
        Me.lstBankName.Size = New System.Drawing.Size(141, 17)
        Me.lstBankName.TabIndex = 100
        Me.lstBankName.Visible = False
        '
        'cboBankName
        '
        Me.cboBankName.FormattingEnabled = True
        Me.cboBankName.Location = New System.Drawing.Point(285, 24)
        Me.cboBankName.Name = "cboBankName"
        Me.cboBankName.Size = New System.Drawing.Size(327, 21)
        Me.cboBankName.TabIndex = 99
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(67, 166)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(212, 21)
        Me.Label93.TabIndex = 97
        Me.Label93.Text = "County:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankCounty
        '
        Me.txtBankCounty.Location = New System.Drawing.Point(285, 165)
        Me.txtBankCounty.Name = "txtBankCounty"
        Me.txtBankCounty.Size = New System.Drawing.Size(327, 20)
        Me.txtBankCounty.TabIndex = 96
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(19, 276)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(258, 21)
        Me.Label92.TabIndex = 95
        Me.Label92.Text = "Fax Number:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankFax
        '
        Me.txtBankFax.Location = New System.Drawing.Point(285, 276)
        Me.txtBankFax.Name = "txtBankFax"
        Me.txtBankFax.Size = New System.Drawing.Size(327, 20)
        Me.txtBankFax.TabIndex = 94
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(19, 250)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(258, 21)
        Me.Label91.TabIndex = 93
        Me.Label91.Text = "Phone Number:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankPhone
        '
        Me.txtBankPhone.Location = New System.Drawing.Point(285, 250)
        Me.txtBankPhone.Name = "txtBankPhone"
        Me.txtBankPhone.Size = New System.Drawing.Size(327, 20)
        Me.txtBankPhone.TabIndex = 92
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(19, 224)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(258, 21)
        Me.Label90.TabIndex = 91
        Me.Label90.Text = "Email address:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBankMail
        '
        Me.txtBankMail.Location = New System.Drawing.Point(285, 224)
        Me.txtBankMail.Name = "txtBankMail"
        Me.txtBankMail.Size = New System.Drawing.Size(327, 20)
        Me.txtBankMail.TabIndex = 90
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(21, 447)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(258, 21)
        Me.Label89.TabIndex = 89
        Me.Label89.Text = "Email address for Payslip:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(161, 393)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(118, 21)
        Me.Label88.TabIndex = 88
        Me.Label88.Text = "Payslip on Email:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(6, 373)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(275, 21)
        Me.Label87.TabIndex = 87
        Me.Label87.Text = "Cash Payment:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(18, 354)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(261, 21)
        Me.Label86.TabIndex = 86
        Me.Label86.Text = "Payment pr. check:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(25, 333)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(256, 21)
        Me.Label85.TabIndex = 85
        Me.Label85.Text = "Payment pr. bank transfer:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(9, 302)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(270, 21)
        Me.Label84.TabIndex = 84
        Me.Label84.Text = "Bank Account Number:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(161, 187)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(118, 21)
        Me.Label83.TabIndex = 83
        Me.Label83.Text = "Country:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(70, 145)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(209, 21)
        Me.Label82.TabIndex = 82
        Me.Label82.Text = "Town:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(21, 115)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(258, 21)
        Me.Label81.TabIndex = 81
        Me.Label81.Text = "Postal Code:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(161, 50)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(118, 21)
        Me.Label80.TabIndex = 80
        Me.Label80.Text = "Address:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(161, 24)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(118, 21)
        Me.Label79.TabIndex = 79
        Me.Label79.Text = "Bank Name:"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkBankPaySlip
        '
        Me.chkBankPaySlip.AutoSize = True
        Me.chkBankPaySlip.Location = New System.Drawing.Point(287, 397)
        Me.chkBankPaySlip.Name = "chkBankPaySlip"
        Me.chkBankPaySlip.Size = New System.Drawing.Size(15, 14)
        Me.chkBankPaySlip.TabIndex = 20
        Me.chkBankPaySlip.UseVisualStyleBackColor = True
        '
        'chkBankCash
        '
        Me.chkBankCash.AutoSize = True
        Me.chkBankCash.Location = New System.Drawing.Point(287, 377)
        Me.chkBankCash.Name = "chkBankCash"
        Me.chkBankCash.Size = New System.Drawing.Size(15, 14)
        Me.chkBankCash.TabIndex = 19
        Me.chkBankCash.UseVisualStyleBackColor = True
        '
        'chkBankCheck
        '
        Me.chkBankCheck.AutoSize = True
        Me.chkBankCheck.Location = New System.Drawing.Point(287, 357)
        Me.chkBankCheck.Name = "chkBankCheck"
        Me.chkBankCheck.Size = New System.Drawing.Size(15, 14)
        Me.chkBankCheck.TabIndex = 18
        Me.chkBankCheck.UseVisualStyleBackColor = True
        '
        'chkBankTrans
        '
        Me.chkBankTrans.AutoSize = True
        Me.chkBankTrans.Location = New System.Drawing.Point(287, 337)
        Me.chkBankTrans.Name = "chkBankTrans"
        Me.chkBankTrans.Size = New System.Drawing.Size(15, 14)
        Me.chkBankTrans.TabIndex = 17
        Me.chkBankTrans.UseVisualStyleBackColor = True
        '
        'cboBankCountry
        '
        Me.cboBankCountry.FormattingEnabled = True
        Me.cboBankCountry.Location = New System.Drawing.Point(285, 185)
        Me.cboBankCountry.Name = "cboBankCountry"
        Me.cboBankCountry.Size = New System.Drawing.Size(198, 21)
        Me.cboBankCountry.TabIndex = 8
        '
        'txtBankPaySlipMail
        '
        Me.txtBankPaySlipMail.Location = New System.Drawing.Point(287, 447)
        Me.txtBankPaySlipMail.MaxLength = 70
        Me.txtBankPaySlipMail.Name = "txtBankPaySlipMail"
        Me.txtBankPaySlipMail.Size = New System.Drawing.Size(327, 20)
        Me.txtBankPaySlipMail.TabIndex = 7
        '
        'txtBankAccount
        '
        Me.txtBankAccount.Location = New System.Drawing.Point(285, 302)
        Me.txtBankAccount.Name = "txtBankAccount"
        Me.txtBankAccount.Size = New System.Drawing.Size(327, 20)
        Me.txtBankAccount.TabIndex = 6
        '
        'txtBankTown
        '
        Me.txtBankTown.Location = New System.Drawing.Point(285, 145)
        Me.txtBankTown.Name = "txtBankTown"
        Me.txtBankTown.Size = New System.Drawing.Size(327, 20)
        Me.txtBankTown.TabIndex = 5
        '
        'txtBankZip
        '
        Me.txtBankZip.Location = New System.Drawing.Point(285, 116)
        Me.txtBankZip.Name = "txtBankZip"
        Me.txtBankZip.Size = New System.Drawing.Size(198, 20)
        Me.txtBankZip.TabIndex = 4
        '
        'txtBankAddress3
        '
        Me.txtBankAddress3.Location = New System.Drawing.Point(285, 90)
        Me.txtBankAddress3.Name = "txtBankAddress3"
        Me.txtBankAddress3.Size = New System.Drawing.Size(327, 20)
        Me.txtBankAddress3.TabIndex = 3
        '
        'txtBankAddress2
        '
        Me.txtBankAddress2.Location = New System.Drawing.Point(285, 70)
        Me.txtBankAddress2.Name = "txtBankAddress2"
        Me.txtBankAddress2.Size = New System.Drawing.Size(327, 20)
        Me.txtBankAddress2.TabIndex = 2
        '
        'txtBankAddress1
        '
        Me.txtBankAddress1.Location = New System.Drawing.Point(285, 50)
        Me.txtBankAddress1.Name = "txtBankAddress1"
        Me.txtBankAddress1.Size = New System.Drawing.Size(327, 20)
        Me.txtBankAddress1.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage6.Controls.Add(Me.Frame21)
        Me.TabPage6.Controls.Add(Me.Frame20)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(709, 553)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Taxation"
        '
        'Frame21
        '
        Me.Frame21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame21.Controls.Add(Me.Label110)
        Me.Frame21.Controls.Add(Me.Label109)
        Me.Frame21.Controls.Add(Me.Label108)
        Me.Frame21.Controls.Add(Me.Label107)
        Me.Frame21.Controls.Add(Me.Label106)
        Me.Frame21.Controls.Add(Me.Label105)
        Me.Frame21.Controls.Add(Me.txtTaxNote)
        Me.Frame21.Controls.Add(Me.txtSumHolidayPayYear)
        Me.Frame21.Controls.Add(Me.txtSumFreeTaxYear)
        Me.Frame21.Controls.Add(Me.txtSumDeductYear)
        Me.Frame21.Controls.Add(Me.txtSumTaxYear)
        Me.Frame21.Controls.Add(Me.txtSumWageYear)
        Me.Frame21.Location = New System.Drawing.Point(31, 272)
        Me.Frame21.Name = "Frame21"
        Me.Frame21.Size = New System.Drawing.Size(647, 212)
        Me.Frame21.TabIndex = 15
        Me.Frame21.TabStop = False
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(15, 16)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(150, 20)
        Me.Label110.TabIndex = 16
        Me.Label110.Text = "Extra tax information:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(326, 157)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(150, 20)
        Me.Label109.TabIndex = 15
        Me.Label109.Text = "Sum holiday pay this year:"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(326, 130)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(150, 20)
        Me.Label108.TabIndex = 14
        Me.Label108.Text = "Rest of free Tax this year:"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(326, 105)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(150, 20)
        Me.Label107.TabIndex = 13
        Me.Label107.Text = "Sum extra deduction this year:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(326, 79)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(150, 20)
        Me.Label106.TabIndex = 12
        Me.Label106.Text = "Sum deducted Tax this year:"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(326, 52)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(150, 20)
        Me.Label105.TabIndex = 11
        Me.Label105.Text = "Sum Wages this year:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTaxNote
        '
        Me.txtTaxNote.Location = New System.Drawing.Point(18, 39)
        Me.txtTaxNote.Multiline = True
        Me.txtTaxNote.Name = "txtTaxNote"
        Me.txtTaxNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaxNote.Size = New System.Drawing.Size(203, 157)
        Me.txtTaxNote.TabIndex = 9
        '
        'txtSumHolidayPayYear
        '
        Me.txtSumHolidayPayYear.Location = New System.Drawing.Point(482, 157)
        Me.txtSumHolidayPayYear.Name = "txtSumHolidayPayYear"
        Me.txtSumHolidayPayYear.Size = New System.Drawing.Size(159, 20)
        Me.txtSumHolidayPayYear.TabIndex = 8
        Me.txtSumHolidayPayYear.Text = "0"
        Me.txtSumHolidayPayYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumFreeTaxYear
        '
        Me.txtSumFreeTaxYear.Location = New System.Drawing.Point(482, 131)
        Me.txtSumFreeTaxYear.Name = "txtSumFreeTaxYear"
        Me.txtSumFreeTaxYear.Size = New System.Drawing.Size(159, 20)
        Me.txtSumFreeTaxYear.TabIndex = 7
        Me.txtSumFreeTaxYear.Text = "0"
        Me.txtSumFreeTaxYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumDeductYear
        '
        Me.txtSumDeductYear.Location = New System.Drawing.Point(482, 105)
        Me.txtSumDeductYear.Name = "txtSumDeductYear"
        Me.txtSumDeductYear.Size = New System.Drawing.Size(159, 20)
        Me.txtSumDeductYear.TabIndex = 6
        Me.txtSumDeductYear.Text = "0"
        Me.txtSumDeductYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumTaxYear
        '
        Me.txtSumTaxYear.Location = New System.Drawing.Point(482, 79)
        Me.txtSumTaxYear.Name = "txtSumTaxYear"
        Me.txtSumTaxYear.Size = New System.Drawing.Size(159, 20)
        Me.txtSumTaxYear.TabIndex = 5
        Me.txtSumTaxYear.Text = "0"
        Me.txtSumTaxYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumWageYear
        '
        Me.txtSumWageYear.Location = New System.Drawing.Point(482, 53)
        Me.txtSumWageYear.Name = "txtSumWageYear"
        Me.txtSumWageYear.Size = New System.Drawing.Size(159, 20)
        Me.txtSumWageYear.TabIndex = 4
        Me.txtSumWageYear.Text = "0"
        Me.txtSumWageYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame20
        '
        Me.Frame20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame20.Controls.Add(Me.cboTaxCounty)
        Me.Frame20.Controls.Add(Me.Label104)
        Me.Frame20.Controls.Add(Me.Label103)
        Me.Frame20.Controls.Add(Me.Label102)
        Me.Frame20.Controls.Add(Me.Label101)
        Me.Frame20.Controls.Add(Me.Label100)
        Me.Frame20.Controls.Add(Me.Label99)
        Me.Frame20.Controls.Add(Me.Label98)
        Me.Frame20.Controls.Add(Me.txtTaxCountyNo)
        Me.Frame20.Controls.Add(Me.txtTaxUnion)
        Me.Frame20.Controls.Add(Me.txtTaxWageNo)
        Me.Frame20.Controls.Add(Me.txtTaxTabAmount)
        Me.Frame20.Controls.Add(Me.txtTaxTabNo)
        Me.Frame20.Controls.Add(Me.txtTaxNat)
        Me.Frame20.Location = New System.Drawing.Point(31, 38)
        Me.Frame20.Name = "Frame20"
        Me.Frame20.Size = New System.Drawing.Size(647, 236)
        Me.Frame20.TabIndex = 14
        Me.Frame20.TabStop = False
        '
        'cboTaxCounty
        '
        Me.cboTaxCounty.FormattingEnabled = True
        Me.cboTaxCounty.Location = New System.Drawing.Point(482, 72)
        Me.cboTaxCounty.Name = "cboTaxCounty"
        Me.cboTaxCounty.Size = New System.Drawing.Size(159, 21)
        Me.cboTaxCounty.TabIndex = 14
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(326, 108)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(150, 20)
        Me.Label104.TabIndex = 13
        Me.Label104.Text = "Tax County Number:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(327, 71)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(150, 20)
        Me.Label103.TabIndex = 12
        Me.Label103.Text = "Tax County:"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(326, 39)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(150, 20)
        Me.Label102.TabIndex = 11
        Me.Label102.Text = "Emp.Fed. Contribution %:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(6, 147)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(150, 20)
        Me.Label101.TabIndex = 10
        Me.Label101.Text = "Tax Wage number:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(6, 109)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(150, 20)
        Me.Label100.TabIndex = 9
        Me.Label100.Text = "Tabular Amount:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(6, 71)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(150, 20)
        Me.Label99.TabIndex = 8
        Me.Label99.Text = "Tax Tabular number:"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(6, 36)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(150, 20)
        Me.Label98.TabIndex = 7
        Me.Label98.Text = "National Tax %:"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTaxCountyNo
        '
        Me.txtTaxCountyNo.Location = New System.Drawing.Point(482, 109)
        Me.txtTaxCountyNo.Name = "txtTaxCountyNo"
        Me.txtTaxCountyNo.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxCountyNo.TabIndex = 6
        Me.txtTaxCountyNo.Text = "0"
        Me.txtTaxCountyNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxUnion
        '
        Me.txtTaxUnion.Location = New System.Drawing.Point(482, 39)
        Me.txtTaxUnion.Name = "txtTaxUnion"
        Me.txtTaxUnion.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxUnion.TabIndex = 4
        Me.txtTaxUnion.Text = "0"
        Me.txtTaxUnion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxWageNo
        '
        Me.txtTaxWageNo.Location = New System.Drawing.Point(162, 147)
        Me.txtTaxWageNo.Name = "txtTaxWageNo"
        Me.txtTaxWageNo.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxWageNo.TabIndex = 3
        Me.txtTaxWageNo.Text = "0"
        Me.txtTaxWageNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxTabAmount
        '
        Me.txtTaxTabAmount.Location = New System.Drawing.Point(162, 109)
        Me.txtTaxTabAmount.Name = "txtTaxTabAmount"
        Me.txtTaxTabAmount.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxTabAmount.TabIndex = 2
        Me.txtTaxTabAmount.Text = "0"
        Me.txtTaxTabAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxTabNo
        '
        Me.txtTaxTabNo.Location = New System.Drawing.Point(162, 71)
        Me.txtTaxTabNo.Name = "txtTaxTabNo"
        Me.txtTaxTabNo.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxTabNo.TabIndex = 1
        Me.txtTaxTabNo.Text = "0"
        Me.txtTaxTabNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxNat
        '
        Me.txtTaxNat.Location = New System.Drawing.Point(162, 36)
        Me.txtTaxNat.Name = "txtTaxNat"
        Me.txtTaxNat.Size = New System.Drawing.Size(159, 20)
        Me.txtTaxNat.TabIndex = 0
        Me.txtTaxNat.Text = "0"
        Me.txtTaxNat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage7.Controls.Add(Me.Frame22)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(709, 553)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Union"
        '
        'Frame22
        '
        Me.Frame22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame22.Controls.Add(Me.txtUnionID)
        Me.Frame22.Controls.Add(Me.lstUnion)
        Me.Frame22.Controls.Add(Me.cboUnion)
        Me.Frame22.Controls.Add(Me.Label113)
        Me.Frame22.Controls.Add(Me.Label112)
        Me.Frame22.Controls.Add(Me.Label111)
        Me.Frame22.Controls.Add(Me.txtUnionAnount)
        Me.Frame22.Controls.Add(Me.txtUnionNo)
        Me.Frame22.Location = New System.Drawing.Point(103, 121)
        Me.Frame22.Name = "Frame22"
        Me.Frame22.Size = New System.Drawing.Size(502, 307)
        Me.Frame22.TabIndex = 3
        Me.Frame22.TabStop = False
        '
        'txtUnionID
        '
        Me.txtUnionID.Location = New System.Drawing.Point(15, 19)
        Me.txtUnionID.Name = "txtUnionID"
        Me.txtUnionID.Size = New System.Drawing.Size(64, 20)
        Me.txtUnionID.TabIndex = 21
        Me.txtUnionID.Visible = False
        '
        'lstUnion
        '
        Me.lstUnion.FormattingEnabled = True
        Me.lstUnion.Location = New System.Drawing.Point(224, 99)
        Me.lstUnion.Name = "lstUnion"
        Me.lstUnion.Size = New System.Drawing.Size(169, 17)
        Me.lstUnion.TabIndex = 20
        Me.lstUnion.Visible = False
        '
        'cboUnion
        '
        Me.cboUnion.FormattingEnabled = True
        Me.cboUnion.Location = New System.Drawing.Point(204, 97)
        Me.cboUnion.Name = "cboUnion"
        Me.cboUnion.Size = New System.Drawing.Size(260, 21)
        Me.cboUnion.TabIndex = 19
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(48, 167)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(150, 20)
        Me.Label113.TabIndex = 18
        Me.Label113.Text = "Contribution Amount:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(48, 127)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(150, 20)
        Me.Label112.TabIndex = 17
        Me.Label112.Text = "Union Number:"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(48, 91)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(150, 20)
        Me.Label111.TabIndex = 16
        Me.Label111.Text = "Union Name:"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUnionAnount
        '
        Me.txtUnionAnount.Location = New System.Drawing.Point(204, 168)
        Me.txtUnionAnount.Name = "txtUnionAnount"
        Me.txtUnionAnount.Size = New System.Drawing.Size(105, 20)
        Me.txtUnionAnount.TabIndex = 2
        Me.txtUnionAnount.Text = "0"
        Me.txtUnionAnount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUnionNo
        '
        Me.txtUnionNo.Location = New System.Drawing.Point(204, 128)
        Me.txtUnionNo.Name = "txtUnionNo"
        Me.txtUnionNo.Size = New System.Drawing.Size(261, 20)
        Me.txtUnionNo.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage8.Controls.Add(Me.cmdUpdateBenefits)
        Me.TabPage8.Controls.Add(Me.cmdLoadBenefits)
        Me.TabPage8.Controls.Add(Me.Frame13)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(709, 553)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Benefits"
        '
        'cmdUpdateBenefits
        '
        Me.cmdUpdateBenefits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUpdateBenefits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateBenefits.Location = New System.Drawing.Point(15, 507)
        Me.cmdUpdateBenefits.Name = "cmdUpdateBenefits"
        Me.cmdUpdateBenefits.Size = New System.Drawing.Size(192, 36)
        Me.cmdUpdateBenefits.TabIndex = 6
        Me.cmdUpdateBenefits.Text = "Edit/New Benefit"
        Me.cmdUpdateBenefits.UseVisualStyleBackColor = True
        '
        'cmdLoadBenefits
        '
        Me.cmdLoadBenefits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadBenefits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadBenefits.Location = New System.Drawing.Point(502, 507)
        Me.cmdLoadBenefits.Name = "cmdLoadBenefits"
        Me.cmdLoadBenefits.Size = New System.Drawing.Size(192, 36)
        Me.cmdLoadBenefits.TabIndex = 5
        Me.cmdLoadBenefits.Text = "Show Benefit Data"
        Me.cmdLoadBenefits.UseVisualStyleBackColor = True
        '
        'Frame13
        '
        Me.Frame13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame13.Controls.Add(Me.GridBenefits)
        Me.Frame13.Location = New System.Drawing.Point(15, 16)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Size = New System.Drawing.Size(679, 485)
        Me.Frame13.TabIndex = 3
        Me.Frame13.TabStop = False
        '
        'GridBenefits
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.GridBenefits.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.GridBenefits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridBenefits.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridBenefits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Benefit, Me.Start, Me.EndDate, Me.Quant, Me.Value, Me.Currency, Me.Notes})
        Me.GridBenefits.Location = New System.Drawing.Point(12, 22)
        Me.GridBenefits.Name = "GridBenefits"
        Me.GridBenefits.Size = New System.Drawing.Size(656, 449)
        Me.GridBenefits.TabIndex = 0
        '
        'Benefit
        '
        Me.Benefit.HeaderText = "Benefit"
        Me.Benefit.Name = "Benefit"
        '
        'Start
        '
        Me.Start.HeaderText = "Start Date"
        Me.Start.Name = "Start"
        Me.Start.Width = 70
        '
        'EndDate
        '
        Me.EndDate.HeaderText = "End Date"
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Width = 70
        '
        'Quant
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Quant.DefaultCellStyle = DataGridViewCellStyle2
        Me.Quant.HeaderText = "Quantity"
        Me.Quant.Name = "Quant"
        Me.Quant.Width = 50
        '
        'Value
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Value.DefaultCellStyle = DataGridViewCellStyle3
        Me.Value.HeaderText = "Anual Value"
        Me.Value.Name = "Value"
        Me.Value.Width = 70
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.Width = 50
        '
        'Notes
        '
        Me.Notes.HeaderText = "Notes"
        Me.Notes.Name = "Notes"
        Me.Notes.Width = 150
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage9.Controls.Add(Me.cmdLoadGrievance)
        Me.TabPage9.Controls.Add(Me.cmdEditGrievance)
        Me.TabPage9.Controls.Add(Me.Frame14)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(709, 553)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Grievance"
        '
        'cmdLoadGrievance
        '
        Me.cmdLoadGrievance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLoadGrievance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadGrievance.Location = New System.Drawing.Point(543, 498)
        Me.cmdLoadGrievance.Name = "cmdLoadGrievance"
        Me.cmdLoadGrievance.Size = New System.Drawing.Size(151, 44)
        Me.cmdLoadGrievance.TabIndex = 8
        Me.cmdLoadGrievance.Text = "Show Grievance Data"
        Me.cmdLoadGrievance.UseVisualStyleBackColor = True
        '
        'cmdEditGrievance
        '
        Me.cmdEditGrievance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdEditGrievance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditGrievance.Location = New System.Drawing.Point(15, 499)
        Me.cmdEditGrievance.Name = "cmdEditGrievance"
        Me.cmdEditGrievance.Size = New System.Drawing.Size(153, 44)
        Me.cmdEditGrievance.TabIndex = 6
        Me.cmdEditGrievance.Text = "New/Edit Grievance"
        Me.cmdEditGrievance.UseVisualStyleBackColor = True
        '
        'Frame14
        '
        Me.Frame14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame14.Controls.Add(Me.GridGrievance)
        Me.Frame14.Location = New System.Drawing.Point(15, 19)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Size = New System.Drawing.Size(679, 469)
        Me.Frame14.TabIndex = 5
        Me.Frame14.TabStop = False
        '
        'GridGrievance
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue
        Me.GridGrievance.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GridGrievance.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGrievance.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridGrievance.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrivDate, Me.Details, Me.ActionStart, Me.ActionEnd, Me.ActionDes, Me.FollowUp, Me.GrieClosed, Me.Column11, Me.Column14, Me.Column12, Me.Column13, Me.Column15, Me.CaseOfficer, Me.Column16, Me.Column17})
        Me.GridGrievance.Location = New System.Drawing.Point(6, 19)
        Me.GridGrievance.Name = "GridGrievance"
        Me.GridGrievance.Size = New System.Drawing.Size(656, 439)
        Me.GridGrievance.TabIndex = 0
        '
        'GrivDate
        '
        Me.GrivDate.HeaderText = "Grievance Date"
        Me.GrivDate.Name = "GrivDate"
        '
        'Details
        '
        Me.Details.HeaderText = "Details"
        Me.Details.Name = "Details"
        '
        'ActionStart
        '
        Me.ActionStart.HeaderText = "Action Date Start"
        Me.ActionStart.Name = "ActionStart"
        '
        'ActionEnd
        '
        Me.ActionEnd.HeaderText = "Action Date End"
        Me.ActionEnd.Name = "ActionEnd"
        '
        'ActionDes
        '
        Me.ActionDes.HeaderText = "Action Description"
        Me.ActionDes.Name = "ActionDes"
        '
        'FollowUp
        '
        Me.FollowUp.HeaderText = "Follow Up Note"
        Me.FollowUp.Name = "FollowUp"
        '
        'GrieClosed
        '
        Me.GrieClosed.HeaderText = "Grievance Closed"
        Me.GrieClosed.Name = "GrieClosed"
        Me.GrieClosed.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrieClosed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column11
        '
        Me.Column11.HeaderText = "Reminder"
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column14
        '
        Me.Column14.HeaderText = "Check Number Before"
        Me.Column14.Name = "Column14"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Check Period Before"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        Me.Column13.HeaderText = "To be actioned Time"
        Me.Column13.Name = "Column13"
        '
        'Column15
        '
        Me.Column15.HeaderText = "ID Person in charge"
        Me.Column15.Name = "Column15"
        '
        'CaseOfficer
        '
        Me.CaseOfficer.HeaderText = "Case Officer"
        Me.CaseOfficer.Name = "CaseOfficer"
        Me.CaseOfficer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column16
        '
        Me.Column16.HeaderText = "Email"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Notification send"
        Me.Column17.Name = "Column17"
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage10.Controls.Add(Me.cmdShowJobHistory)
        Me.TabPage10.Controls.Add(Me.cmdEditJobHistory)
        Me.TabPage10.Controls.Add(Me.Frame16)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(709, 553)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Job History"
        '
        'cmdShowJobHistory
        '
        Me.cmdShowJobHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowJobHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowJobHistory.Location = New System.Drawing.Point(485, 510)
        Me.cmdShowJobHistory.Name = "cmdShowJobHistory"
        Me.cmdShowJobHistory.Size = New System.Drawing.Size(209, 37)
        Me.cmdShowJobHistory.TabIndex = 7
        Me.cmdShowJobHistory.Text = "Show Job History Data"
        Me.cmdShowJobHistory.UseVisualStyleBackColor = True
        '
        'cmdEditJobHistory
        '
        Me.cmdEditJobHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditJobHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditJobHistory.Location = New System.Drawing.Point(15, 510)
        Me.cmdEditJobHistory.Name = "cmdEditJobHistory"
        Me.cmdEditJobHistory.Size = New System.Drawing.Size(189, 37)
        Me.cmdEditJobHistory.TabIndex = 6
        Me.cmdEditJobHistory.Text = "Edit/New Job History"
        Me.cmdEditJobHistory.UseVisualStyleBackColor = True
        '
        'Frame16
        '
        Me.Frame16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame16.Controls.Add(Me.GridJobbHistory)
        Me.Frame16.Location = New System.Drawing.Point(15, 19)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Size = New System.Drawing.Size(679, 485)
        Me.Frame16.TabIndex = 5
        Me.Frame16.TabStop = False
        '
        'GridJobbHistory
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AliceBlue
        Me.GridJobbHistory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.GridJobbHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridJobbHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridJobbHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7, Me.Column2, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn6, Me.Column1})
        Me.GridJobbHistory.Location = New System.Drawing.Point(6, 19)
        Me.GridJobbHistory.Name = "GridJobbHistory"
        Me.GridJobbHistory.Size = New System.Drawing.Size(656, 449)
        Me.GridJobbHistory.TabIndex = 0
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date From"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "Date To"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Position"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn7.HeaderText = "Salery a Month"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = "Payment Periods"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Referance Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Evaluation Key"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'Column1
        '
        Me.Column1.HeaderText = "Notes"
        Me.Column1.Name = "Column1"
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage11.Controls.Add(Me.cmdShowTraining)
        Me.TabPage11.Controls.Add(Me.cmdEditTraining)
        Me.TabPage11.Controls.Add(Me.Frame17)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(709, 553)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Training"
        '
        'cmdShowTraining
        '
        Me.cmdShowTraining.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowTraining.Location = New System.Drawing.Point(531, 505)
        Me.cmdShowTraining.Name = "cmdShowTraining"
        Me.cmdShowTraining.Size = New System.Drawing.Size(163, 42)
        Me.cmdShowTraining.TabIndex = 8
        Me.cmdShowTraining.Text = "Show Training  Data"
        Me.cmdShowTraining.UseVisualStyleBackColor = True
        '
        'cmdEditTraining
        '
        Me.cmdEditTraining.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditTraining.Location = New System.Drawing.Point(15, 508)
        Me.cmdEditTraining.Name = "cmdEditTraining"
        Me.cmdEditTraining.Size = New System.Drawing.Size(179, 37)
        Me.cmdEditTraining.TabIndex = 7
        Me.cmdEditTraining.Text = "Edit/New Training"
        Me.cmdEditTraining.UseVisualStyleBackColor = True
        '
        'Frame17
        '
        Me.Frame17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame17.Controls.Add(Me.GridTraining)
        Me.Frame17.Location = New System.Drawing.Point(15, 19)
        Me.Frame17.Name = "Frame17"
        Me.Frame17.Size = New System.Drawing.Size(679, 485)
        Me.Frame17.TabIndex = 6
        Me.Frame17.TabStop = False
        '
        'GridTraining
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.AliceBlue
        Me.GridTraining.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.GridTraining.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridTraining.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTraining.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewComboBoxColumn1, Me.Column18, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.Column19, Me.Column3, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column5, Me.Column4})
        Me.GridTraining.Location = New System.Drawing.Point(6, 19)
        Me.GridTraining.Name = "GridTraining"
        Me.GridTraining.Size = New System.Drawing.Size(656, 449)
        Me.GridTraining.TabIndex = 0
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle10.Format = "d"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cource Date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cource Description"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Cource Duration"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.Width = 50
        '
        'Column18
        '
        Me.Column18.HeaderText = "Dim."
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 50
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N0"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn14.HeaderText = "Cource Cost"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Courrency"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn16.HeaderText = "Cource Expences"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 50
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.Width = 50
        '
        'Column19
        '
        Me.Column19.HeaderText = "Internal"
        Me.Column19.Name = "Column19"
        Me.Column19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column3
        '
        Me.Column3.HeaderText = "External ?"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column6
        '
        Me.Column6.HeaderText = "Cource Instructor"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Cource Grade"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Re-certification ?"
        Me.Column8.Name = "Column8"
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column9
        '
        Me.Column9.HeaderText = "Re-Certification Date"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.HeaderText = "Notification Send ?"
        Me.Column10.Name = "Column10"
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column5
        '
        Me.Column5.HeaderText = "Evaluation Key"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "Cource Notes"
        Me.Column4.Name = "Column4"
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage12.Controls.Add(Me.cmdShowEducation)
        Me.TabPage12.Controls.Add(Me.cmdEditEducation)
        Me.TabPage12.Controls.Add(Me.Frame19)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(709, 553)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Education"
        '
        'cmdShowEducation
        '
        Me.cmdShowEducation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowEducation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowEducation.Location = New System.Drawing.Point(490, 507)
        Me.cmdShowEducation.Name = "cmdShowEducation"
        Me.cmdShowEducation.Size = New System.Drawing.Size(204, 40)
        Me.cmdShowEducation.TabIndex = 17
        Me.cmdShowEducation.Text = "Show Education Data"
        Me.cmdShowEducation.UseVisualStyleBackColor = True
        '
        'cmdEditEducation
        '
        Me.cmdEditEducation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditEducation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditEducation.Location = New System.Drawing.Point(15, 507)
        Me.cmdEditEducation.Name = "cmdEditEducation"
        Me.cmdEditEducation.Size = New System.Drawing.Size(197, 40)
        Me.cmdEditEducation.TabIndex = 16
        Me.cmdEditEducation.Text = "Edit/New Education"
        Me.cmdEditEducation.UseVisualStyleBackColor = True
        '
        'Frame19
        '
        Me.Frame19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame19.Controls.Add(Me.GridEducation)
        Me.Frame19.Location = New System.Drawing.Point(15, 16)
        Me.Frame19.Name = "Frame19"
        Me.Frame19.Size = New System.Drawing.Size(679, 485)
        Me.Frame19.TabIndex = 15
        Me.Frame19.TabStop = False
        '
        'GridEducation
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.AliceBlue
        Me.GridEducation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.GridEducation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEducation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridEducation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.Column20, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23})
        Me.GridEducation.Location = New System.Drawing.Point(6, 19)
        Me.GridEducation.Name = "GridEducation"
        Me.GridEducation.Size = New System.Drawing.Size(656, 449)
        Me.GridEducation.TabIndex = 0
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn19.HeaderText = "Date From"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn20.HeaderText = "Date To"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 70
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "School Name"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 170
        '
        'Column20
        '
        Me.Column20.HeaderText = "Degreee"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 150
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn22.HeaderText = "Evaluation Key"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.Width = 70
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage13.Controls.Add(Me.cmdEditMedical)
        Me.TabPage13.Controls.Add(Me.cmdShowMedical)
        Me.TabPage13.Controls.Add(Me.Frame24)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(709, 553)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "Medical History"
        '
        'cmdEditMedical
        '
        Me.cmdEditMedical.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditMedical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditMedical.Location = New System.Drawing.Point(20, 506)
        Me.cmdEditMedical.Name = "cmdEditMedical"
        Me.cmdEditMedical.Size = New System.Drawing.Size(182, 32)
        Me.cmdEditMedical.TabIndex = 17
        Me.cmdEditMedical.Text = "Edit/New Medical Data"
        Me.cmdEditMedical.UseVisualStyleBackColor = True
        '
        'cmdShowMedical
        '
        Me.cmdShowMedical.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdShowMedical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowMedical.Location = New System.Drawing.Point(492, 506)
        Me.cmdShowMedical.Name = "cmdShowMedical"
        Me.cmdShowMedical.Size = New System.Drawing.Size(197, 32)
        Me.cmdShowMedical.TabIndex = 16
        Me.cmdShowMedical.Text = "Show Medical Data"
        Me.cmdShowMedical.UseVisualStyleBackColor = True
        '
        'Frame24
        '
        Me.Frame24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame24.Controls.Add(Me.GridMedical)
        Me.Frame24.Location = New System.Drawing.Point(20, 22)
        Me.Frame24.Name = "Frame24"
        Me.Frame24.Size = New System.Drawing.Size(669, 474)
        Me.Frame24.TabIndex = 15
        Me.Frame24.TabStop = False
        '
        'GridMedical
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.AliceBlue
        Me.GridMedical.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.GridMedical.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridMedical.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMedical.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30})
        Me.GridMedical.Location = New System.Drawing.Point(6, 28)
        Me.GridMedical.Name = "GridMedical"
        Me.GridMedical.Size = New System.Drawing.Size(657, 433)
        Me.GridMedical.TabIndex = 1
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Allergies"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 200
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Medications"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 200
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn29.Width = 200
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "RecordID"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage14.Controls.Add(Me.Frame25)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(709, 553)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "Left Company"
        '
        'Frame25
        '
        Me.Frame25.Controls.Add(Me.dateLeft)
        Me.Frame25.Controls.Add(Me.Label97)
        Me.Frame25.Controls.Add(Me.txtLeavingNote)
        Me.Frame25.Controls.Add(Me.Label96)
        Me.Frame25.Controls.Add(Me.txtReason)
        Me.Frame25.Controls.Add(Me.Label95)
        Me.Frame25.Controls.Add(Me.txtDateLeft)
        Me.Frame25.Controls.Add(Me.Label94)
        Me.Frame25.Controls.Add(Me.chkLeftCompany)
        Me.Frame25.Location = New System.Drawing.Point(38, 57)
        Me.Frame25.Name = "Frame25"
        Me.Frame25.Size = New System.Drawing.Size(634, 443)
        Me.Frame25.TabIndex = 0
        Me.Frame25.TabStop = False
        '
        'dateLeft
        '
        Me.dateLeft.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateLeft.Location = New System.Drawing.Point(320, 110)
        Me.dateLeft.Name = "dateLeft"
        Me.dateLeft.Size = New System.Drawing.Size(96, 20)
        Me.dateLeft.TabIndex = 8
        Me.dateLeft.Visible = False
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(101, 164)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(202, 17)
        Me.Label97.TabIndex = 7
        Me.Label97.Text = "Note:"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLeavingNote
        '
        Me.txtLeavingNote.Location = New System.Drawing.Point(319, 163)
        Me.txtLeavingNote.Multiline = True
        Me.txtLeavingNote.Name = "txtLeavingNote"
        Me.txtLeavingNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLeavingNote.Size = New System.Drawing.Size(309, 262)
        Me.txtLeavingNote.TabIndex = 6
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(101, 140)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(202, 17)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "Reason Why:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(319, 137)
        Me.txtReason.MaxLength = 50
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(309, 20)
        Me.txtReason.TabIndex = 4
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(101, 114)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(202, 12)
        Me.Label95.TabIndex = 3
        Me.Label95.Text = "Date Left Company:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateLeft
        '
        Me.txtDateLeft.Location = New System.Drawing.Point(320, 111)
        Me.txtDateLeft.Name = "txtDateLeft"
        Me.txtDateLeft.Size = New System.Drawing.Size(96, 20)
        Me.txtDateLeft.TabIndex = 2
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(101, 85)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(202, 13)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = "Left Company ?"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkLeftCompany
        '
        Me.chkLeftCompany.AutoSize = True
        Me.chkLeftCompany.Location = New System.Drawing.Point(319, 84)
        Me.chkLeftCompany.Name = "chkLeftCompany"
        Me.chkLeftCompany.Size = New System.Drawing.Size(15, 14)
        Me.chkLeftCompany.TabIndex = 0
        Me.chkLeftCompany.UseVisualStyleBackColor = True
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Frame23)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(709, 553)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "Notes"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Frame23
        '
        Me.Frame23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame23.Controls.Add(Me.txtNotes)
        Me.Frame23.Location = New System.Drawing.Point(22, 27)
        Me.Frame23.Name = "Frame23"
        Me.Frame23.Size = New System.Drawing.Size(664, 495)
        Me.Frame23.TabIndex = 6
        Me.Frame23.TabStop = False
        Me.Frame23.Text = "Notes for the selected Employee:"
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(16, 37)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(629, 436)
        Me.txtNotes.TabIndex = 0
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.Location = New System.Drawing.Point(188, 566)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(32, 24)
        Me.cmdNew.TabIndex = 3
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.Location = New System.Drawing.Point(153, 567)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(32, 24)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.Location = New System.Drawing.Point(118, 567)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(32, 24)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'List1_1
        '
        Me.List1_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.List1_1.FormattingEnabled = True
        Me.List1_1.Location = New System.Drawing.Point(151, 153)
        Me.List1_1.Name = "List1_1"
        Me.List1_1.Size = New System.Drawing.Size(69, 407)
        Me.List1_1.TabIndex = 8
        Me.List1_1.Visible = False
        '
        'Cmd1
        '
        Me.Cmd1.FileName = "OpenFileDialog1"
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.Location = New System.Drawing.Point(11, 565)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(31, 26)
        Me.btnHelp.TabIndex = 28
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'frmEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(958, 603)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.List1_1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.List1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee's Database"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        CType(Me.picSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame10.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        CType(Me.UpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Frame21.ResumeLayout(False)
        Me.Frame21.PerformLayout()
        Me.Frame20.ResumeLayout(False)
        Me.Frame20.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.Frame22.ResumeLayout(False)
        Me.Frame22.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        CType(Me.GridBenefits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.Frame14.ResumeLayout(False)
        CType(Me.GridGrievance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.Frame16.ResumeLayout(False)
        CType(Me.GridJobbHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.Frame17.ResumeLayout(False)
        CType(Me.GridTraining, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.Frame19.ResumeLayout(False)
        CType(Me.GridEducation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.Frame24.ResumeLayout(False)
        CType(Me.GridMedical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.Frame25.ResumeLayout(False)
        Me.Frame25.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.Frame23.ResumeLayout(False)
        Me.Frame23.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
