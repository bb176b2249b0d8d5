-- EmployeeLang: the screen-text language database (in place of EmployeeLang.mdb), opened on
-- m_ConLanguage. One table per form, named as the code opens it, with one row per language keyed by
-- Language (column 0; MakeNewRecordset copies from field 1, MakeAllNewRecordset from field 2), then
-- one column per text the code reads. The English row holds the designer texts. Help (RTF) is
-- read and written by frmHelp in the table named by frmHelp.Label1. DayMonths holds day and month
-- names for frmHolidayPlace. frmEmployee and frmPrintEmployee use TEXT, as that many VARCHAR(255)
-- columns would pass the 65,535-byte row limit.

CREATE TABLE `MDIEmployee` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `FileMenu` VARCHAR(255),
  `UserRecordToolStripMenuItem` VARCHAR(255),
  `WriteToMeToolStripMenuItem` VARCHAR(255),
  `ChangeLanguageToolStripMenuItem` VARCHAR(255),
  `EditScreenTextToolStripMenuItem` VARCHAR(255),
  `UpdateProgramToolStripMenuItem` VARCHAR(255),
  `ExitToolStripMenuItem` VARCHAR(255),
  `HelpMenu` VARCHAR(255),
  `ContentsToolStripMenuItem` VARCHAR(255),
  `IndexToolStripMenuItem` VARCHAR(255),
  `ToolStripMenuItem1` VARCHAR(255),
  `SearchToolStripMenuItem` VARCHAR(255),
  `EmailGroupsToolStripMenuItem` VARCHAR(255),
  `MeetingGroupsToolStripMenuItem` VARCHAR(255),
  `EvaluationsToolStripMenuItem` VARCHAR(255),
  `EmployeeEvaluationToolStripMenuItem` VARCHAR(255),
  `EvaluationToolStripMenuItem` VARCHAR(255),
  `EvaluationQuestionsToolStripMenuItem` VARCHAR(255),
  `CompanyHolidaysToolStripMenuItem` VARCHAR(255),
  `TimesToolStripMenuItem` VARCHAR(255),
  `EditInOutLogToolStripMenuItem` VARCHAR(255),
  `ReportsToolStripMenuItem` VARCHAR(255),
  `AbsentStatisticToolStripMenuItem` VARCHAR(255),
  `TimeStatisticToolStripMenuItem` VARCHAR(255),
  `HelpToolStripMenuItem` VARCHAR(255),
  `AboutToolStripMenuItem` VARCHAR(255),
  `HelpToolStripMenuItem1` VARCHAR(255),
  `ToolStripButton1` VARCHAR(255),
  `ToolStripButton2` VARCHAR(255),
  `ToolStripButton3` VARCHAR(255),
  `ToolStripButton4` VARCHAR(255),
  `ToolStripButton5` VARCHAR(255),
  `ToolStripButton6` VARCHAR(255),
  `ToolStripButton7` VARCHAR(255),
  `ToolStripButton8` VARCHAR(255),
  `ToolStripButton9` VARCHAR(255),
  `CompanyHolidaysToolStripMenuItem1` VARCHAR(255),
  `EmployeeHolidaysToolStripMenuItem` VARCHAR(255),
  `PrintEmployeeToolStripMenuItem` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `MDIEmployee` (`Language`, `Form`, `FileMenu`, `UserRecordToolStripMenuItem`, `WriteToMeToolStripMenuItem`, `ChangeLanguageToolStripMenuItem`, `EditScreenTextToolStripMenuItem`, `UpdateProgramToolStripMenuItem`, `ExitToolStripMenuItem`, `HelpMenu`, `ContentsToolStripMenuItem`, `IndexToolStripMenuItem`, `ToolStripMenuItem1`, `SearchToolStripMenuItem`, `EmailGroupsToolStripMenuItem`, `MeetingGroupsToolStripMenuItem`, `EvaluationsToolStripMenuItem`, `EmployeeEvaluationToolStripMenuItem`, `EvaluationToolStripMenuItem`, `EvaluationQuestionsToolStripMenuItem`, `CompanyHolidaysToolStripMenuItem`, `TimesToolStripMenuItem`, `EditInOutLogToolStripMenuItem`, `ReportsToolStripMenuItem`, `AbsentStatisticToolStripMenuItem`, `TimeStatisticToolStripMenuItem`, `HelpToolStripMenuItem`, `AboutToolStripMenuItem`, `HelpToolStripMenuItem1`, `ToolStripButton1`, `ToolStripButton2`, `ToolStripButton3`, `ToolStripButton4`, `ToolStripButton5`, `ToolStripButton6`, `ToolStripButton7`, `ToolStripButton8`, `ToolStripButton9`, `CompanyHolidaysToolStripMenuItem1`, `EmployeeHolidaysToolStripMenuItem`, `PrintEmployeeToolStripMenuItem`) VALUES
  ('English', 'Employee''s Database', '&File', 'User Record', 'Write To Me', 'Change Language', 'Edit Screen Text', 'Update Program', 'Exit', '&Database', 'Departments', '&Locations', 'Banks', 'Groups', 'Email Groups', 'Meeting Groups', 'Evaluations', 'Employee Evaluation', 'Evaluation', 'Evaluation Questions', 'Holidays', 'Times', 'Edit In/Out log', 'Reports', 'Absent Statistic', 'Time Statistic', 'Help', 'About..', 'Help', 'Employee', 'Holidays', 'Sickness', 'Upcomming Courses', 'Work Week', 'Work Calendar', 'Time Balance', 'Log In/Out', 'Evaluation', 'Company Holidays', 'Employee Holidays', 'Print Employee');

CREATE TABLE `DayMonths` (
  `Language` VARCHAR(50) NOT NULL,
  `Monday` VARCHAR(255),
  `Tuesday` VARCHAR(255),
  `Wednesday` VARCHAR(255),
  `Thursday` VARCHAR(255),
  `Friday` VARCHAR(255),
  `Saturday` VARCHAR(255),
  `Sunday` VARCHAR(255),
  `WeekName` VARCHAR(255),
  `January` VARCHAR(255),
  `February` VARCHAR(255),
  `March` VARCHAR(255),
  `April` VARCHAR(255),
  `May` VARCHAR(255),
  `June` VARCHAR(255),
  `July` VARCHAR(255),
  `August` VARCHAR(255),
  `September` VARCHAR(255),
  `October` VARCHAR(255),
  `November` VARCHAR(255),
  `December` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `DayMonths` (`Language`, `Monday`, `Tuesday`, `Wednesday`, `Thursday`, `Friday`, `Saturday`, `Sunday`, `WeekName`, `January`, `February`, `March`, `April`, `May`, `June`, `July`, `August`, `September`, `October`, `November`, `December`) VALUES
  ('English', 'Monday', 'Tuesday', 'Wednesday', 'Thursday', 'Friday', 'Saturday', 'Sunday', 'Week', 'January', 'February', 'March', 'April', 'May', 'June', 'July', 'August', 'September', 'October', 'November', 'December');

CREATE TABLE `frmAbsent` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `text1` VARCHAR(255),
  `text2` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmAbsent` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `TabPage1`, `TabPage2`, `text1`, `text2`) VALUES
  ('English', 'Employee Sickness / Absent', 'Absent this year', 'Absent date:', 'Absent with doctor''s certificate: ', 'Absent without doctor''s certificate ', 'Absent on the grounds of Child care:', 'Absent reason:', 'Employee Department:', 'Absent date to:', 'Absence', 'Absence Calendar', ' has been absent', 'times');

CREATE TABLE `frmBank` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `Label14` VARCHAR(255),
  `Label15` VARCHAR(255),
  `Label16` VARCHAR(255),
  `Label17` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmBank` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`, `Label15`, `Label16`, `Label17`) VALUES
  ('English', 'Banks', 'Banks in the Database', 'Bank Name:', 'Bank Registration Number:', 'Address:', 'Zip Code:', 'Town:', 'State:', 'Country:', 'Contact Person:', 'Contact Telephone:', 'Contact Email:', 'Phone Number:', 'Fax Number:', 'Internet URL:', 'IBAN Number:', 'SWIFT Number:', 'Email Address:');

CREATE TABLE `frmBenefit` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmBenefit` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`) VALUES
  ('English', 'Benefits', 'Benefits', 'Benefit:', 'From Date:', 'To Date:', 'Quantity:', 'Anual Value:', 'Note:');

CREATE TABLE `frmBirthdays` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label6` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmBirthdays` (`Language`, `Form`, `Label3`, `Label4`, `Label6`) VALUES
  ('English', 'Birthdays', 'Has Birthday the', 'He / She is going to be ', 'Old');

CREATE TABLE `frmCarrier` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmCarrier` (`Language`, `Form`, `Label1`, `Label2`) VALUES
  ('English', 'Company Branch', 'Branch Name:', 'Branch Description:');

CREATE TABLE `frmCompanyHolidays` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmCompanyHolidays` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`) VALUES
  ('English', 'Company Holidays', 'From Date', 'Holiday Date:', 'Hours this Holiday:', 'Hours', 'Holiday reason:');

CREATE TABLE `frmCountry` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `btnCancel` VARCHAR(255),
  `btnOK` VARCHAR(255),
  `Tab10` VARCHAR(255),
  `Tab11` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmCountry` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `btnCancel`, `btnOK`, `Tab10`, `Tab11`) VALUES
  ('English', 'Country', 'Select one of the folowing Languages:', 'Country Name:', 'Currency:', 'Exchange Rate:', 'Phone Prefix:', 'Country Short:', 'Country Language:', '&Cancel', '&OK', 'Select a Language', 'Change Country Informations');

CREATE TABLE `frmCourseEvaluation` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `RadioButton1` VARCHAR(255),
  `RadioButton2` VARCHAR(255),
  `RadioButton3` VARCHAR(255),
  `RadioButton4` VARCHAR(255),
  `CheckBox1` VARCHAR(255),
  `CheckBox2` VARCHAR(255),
  `CheckBox3` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Frame3` VARCHAR(255),
  `Frame4` VARCHAR(255),
  `Frame5` VARCHAR(255),
  `Frame6` VARCHAR(255),
  `HeadLine1` VARCHAR(255),
  `HeadTable1` VARCHAR(255),
  `HeadTable2` VARCHAR(255),
  `HeadTable3` VARCHAR(255),
  `HeadTable4` VARCHAR(255),
  `HeadTable5` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmCourseEvaluation` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `RadioButton1`, `RadioButton2`, `RadioButton3`, `RadioButton4`, `CheckBox1`, `CheckBox2`, `CheckBox3`, `Frame1`, `Frame2`, `Frame3`, `Frame4`, `Frame5`, `Frame6`, `HeadLine1`, `HeadTable1`, `HeadTable2`, `HeadTable3`, `HeadTable4`, `HeadTable5`) VALUES
  ('English', 'Course Evaluation', 'From Year:', 'To Year:', 'With:', 'Time Block 1', 'Time Block 2', 'Whole Company', 'One Department', 'Compare Two Years', 'Other Time Comparison', 'Use Windows Default Printer', 'Print Via MS Word', 'Print Via MS Excel', 'Evaluation Selection:', 'Department:', 'Evaluation Period:', '', 'Compare:', 'Print Selection:', 'Course Evaluation', 'Employee', 'Courses', 'Education', 'Job History', 'Departments');

CREATE TABLE `frmDepartment` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Frame3` VARCHAR(255),
  `cmdNewSubDepartment` VARCHAR(255),
  `cmdDeleteSubDepartment` VARCHAR(255),
  `cmdSaveSubDepartment` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmDepartment` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Frame1`, `Frame2`, `Frame3`, `cmdNewSubDepartment`, `cmdDeleteSubDepartment`, `cmdSaveSubDepartment`) VALUES
  ('English', 'Departments', 'Departments', 'Department Number:', 'Department Name:', 'Department Manager:', 'Select Department:', 'Selected Department:', 'Department Data:', 'Consist Of:', 'New Connection:', '&New Sub-Department', '&Delete marked Sub-Department', '&Save Selected Sub-Department');

CREATE TABLE `frmEducation` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEducation` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`) VALUES
  ('English', 'Educations', 'School Dates', 'Date from:', 'Date to:', 'School Name:', 'Grade Achived:', 'Evaluation Key:', 'Notes:');

CREATE TABLE `frmEmailGroup` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `cmdNew` VARCHAR(255),
  `cmdDelete` VARCHAR(255),
  `cmdAdd` VARCHAR(255),
  `Grid1Coln1` VARCHAR(255),
  `Grid1Coln2` VARCHAR(255),
  `Grid1Coln3` VARCHAR(255),
  `Grid1Coln4` VARCHAR(255),
  `Grid1Coln5` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEmailGroup` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `cmdNew`, `cmdDelete`, `cmdAdd`, `Grid1Coln1`, `Grid1Coln2`, `Grid1Coln3`, `Grid1Coln4`, `Grid1Coln5`, `TabPage1`, `TabPage2`, `Frame2`) VALUES
  ('English', 'Email Groups', 'E-mail Group Name:', 'Employee:', 'E-mail Group Name:', '&New Group', '&Delete Group', '&Add Employee', 'Group', 'User ID', 'First Name', 'Last Name', 'E-mail', 'Email Group Participants', 'Email Groups', 'New / Edit Groups:');

CREATE TABLE `frmEmployee` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` TEXT,
  `Label1` TEXT,
  `Label2` TEXT,
  `Label3` TEXT,
  `Label4` TEXT,
  `Label5` TEXT,
  `Label6` TEXT,
  `Label7` TEXT,
  `Label8` TEXT,
  `Label9` TEXT,
  `Label10` TEXT,
  `Label11` TEXT,
  `Label12` TEXT,
  `Label13` TEXT,
  `Label14` TEXT,
  `Label15` TEXT,
  `Label16` TEXT,
  `Label17` TEXT,
  `Label18` TEXT,
  `Label19` TEXT,
  `Label20` TEXT,
  `Label21` TEXT,
  `Label22` TEXT,
  `Label23` TEXT,
  `Label24` TEXT,
  `Label25` TEXT,
  `Label26` TEXT,
  `Label27` TEXT,
  `Label28` TEXT,
  `Label29` TEXT,
  `Label30` TEXT,
  `Label31` TEXT,
  `Label32` TEXT,
  `Label33` TEXT,
  `Label34` TEXT,
  `Label35` TEXT,
  `Label36` TEXT,
  `Label37` TEXT,
  `Label38` TEXT,
  `Label39` TEXT,
  `Label40` TEXT,
  `Label41` TEXT,
  `Label42` TEXT,
  `Label43` TEXT,
  `Label44` TEXT,
  `Label45` TEXT,
  `Label46` TEXT,
  `Label47` TEXT,
  `Label48` TEXT,
  `Label49` TEXT,
  `Label50` TEXT,
  `Label51` TEXT,
  `Label52` TEXT,
  `Label53` TEXT,
  `Label54` TEXT,
  `Label55` TEXT,
  `Label56` TEXT,
  `Label57` TEXT,
  `Label58` TEXT,
  `Label59` TEXT,
  `Label60` TEXT,
  `Label61` TEXT,
  `Label62` TEXT,
  `Label63` TEXT,
  `Label64` TEXT,
  `Label65` TEXT,
  `Label66` TEXT,
  `Label67` TEXT,
  `Label68` TEXT,
  `Label69` TEXT,
  `Label70` TEXT,
  `Label71` TEXT,
  `Label72` TEXT,
  `Label73` TEXT,
  `Label74` TEXT,
  `Label75` TEXT,
  `Label76` TEXT,
  `Label77` TEXT,
  `Label78` TEXT,
  `Label79` TEXT,
  `Label80` TEXT,
  `Label81` TEXT,
  `Label82` TEXT,
  `Label83` TEXT,
  `Label84` TEXT,
  `Label85` TEXT,
  `Label86` TEXT,
  `Label87` TEXT,
  `Label88` TEXT,
  `Label89` TEXT,
  `Label90` TEXT,
  `Label91` TEXT,
  `Label92` TEXT,
  `Label93` TEXT,
  `Label94` TEXT,
  `Label95` TEXT,
  `Label96` TEXT,
  `Label97` TEXT,
  `Label98` TEXT,
  `Label99` TEXT,
  `Label100` TEXT,
  `Label101` TEXT,
  `Label102` TEXT,
  `Label103` TEXT,
  `Label104` TEXT,
  `Label105` TEXT,
  `Label106` TEXT,
  `Label107` TEXT,
  `Label108` TEXT,
  `Label109` TEXT,
  `Label110` TEXT,
  `Label111` TEXT,
  `Label112` TEXT,
  `Label113` TEXT,
  `Frame1` TEXT,
  `Frame2` TEXT,
  `Frame3` TEXT,
  `Frame4` TEXT,
  `Frame5` TEXT,
  `Frame6` TEXT,
  `Frame8` TEXT,
  `Frame9` TEXT,
  `Frame10` TEXT,
  `Frame11` TEXT,
  `Frame23` TEXT,
  `rdoSexFemale` TEXT,
  `rdoSexMale` TEXT,
  `CheckBox1` TEXT,
  `CheckBox2` TEXT,
  `CheckBox3` TEXT,
  `CheckBox4` TEXT,
  `cmdDokuments` TEXT,
  `cmdUpdateHolidays` TEXT,
  `cmdCalcTimeBal` TEXT,
  `cmdLoadBenefits` TEXT,
  `cmdUpdateBenefits` TEXT,
  `cmdLoadGrievance` TEXT,
  `cmdEditGrievance` TEXT,
  `cmdShowJobHistory` TEXT,
  `cmdEditJobHistory` TEXT,
  `cmdShowTraining` TEXT,
  `cmdEditTraining` TEXT,
  `cmdShowEducation` TEXT,
  `cmdEditEducation` TEXT,
  `cmdShowMedical` TEXT,
  `cmdEditMedical` TEXT,
  `TabPage1` TEXT,
  `TabPage2` TEXT,
  `TabPage3` TEXT,
  `TabPage4` TEXT,
  `TabPage5` TEXT,
  `TabPage6` TEXT,
  `TabPage7` TEXT,
  `TabPage8` TEXT,
  `TabPage9` TEXT,
  `TabPage10` TEXT,
  `TabPage11` TEXT,
  `TabPage12` TEXT,
  `TabPage13` TEXT,
  `TabPage14` TEXT,
  `TabPage15` TEXT,
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEmployee` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`, `Label15`, `Label16`, `Label17`, `Label18`, `Label19`, `Label20`, `Label21`, `Label22`, `Label23`, `Label24`, `Label25`, `Label26`, `Label27`, `Label28`, `Label29`, `Label30`, `Label31`, `Label32`, `Label33`, `Label34`, `Label35`, `Label36`, `Label37`, `Label38`, `Label39`, `Label40`, `Label41`, `Label42`, `Label43`, `Label44`, `Label45`, `Label46`, `Label47`, `Label48`, `Label49`, `Label50`, `Label51`, `Label52`, `Label53`, `Label54`, `Label55`, `Label56`, `Label57`, `Label58`, `Label59`, `Label60`, `Label61`, `Label62`, `Label63`, `Label64`, `Label65`, `Label66`, `Label67`, `Label68`, `Label69`, `Label70`, `Label71`, `Label72`, `Label73`, `Label74`, `Label75`, `Label76`, `Label77`, `Label78`, `Label79`, `Label80`, `Label81`, `Label82`, `Label83`, `Label84`, `Label85`, `Label86`, `Label87`, `Label88`, `Label89`, `Label90`, `Label91`, `Label92`, `Label93`, `Label94`, `Label95`, `Label96`, `Label97`, `Label98`, `Label99`, `Label100`, `Label101`, `Label102`, `Label103`, `Label104`, `Label105`, `Label106`, `Label107`, `Label108`, `Label109`, `Label110`, `Label111`, `Label112`, `Label113`, `Frame1`, `Frame2`, `Frame3`, `Frame4`, `Frame5`, `Frame6`, `Frame8`, `Frame9`, `Frame10`, `Frame11`, `Frame23`, `rdoSexFemale`, `rdoSexMale`, `CheckBox1`, `CheckBox2`, `CheckBox3`, `CheckBox4`, `cmdDokuments`, `cmdUpdateHolidays`, `cmdCalcTimeBal`, `cmdLoadBenefits`, `cmdUpdateBenefits`, `cmdLoadGrievance`, `cmdEditGrievance`, `cmdShowJobHistory`, `cmdEditJobHistory`, `cmdShowTraining`, `cmdEditTraining`, `cmdShowEducation`, `cmdEditEducation`, `cmdShowMedical`, `cmdEditMedical`, `TabPage1`, `TabPage2`, `TabPage3`, `TabPage4`, `TabPage5`, `TabPage6`, `TabPage7`, `TabPage8`, `TabPage9`, `TabPage10`, `TabPage11`, `TabPage12`, `TabPage13`, `TabPage14`, `TabPage15`) VALUES
  ('English', 'Employee''s Database', 'User Name:', 'Password:', 'Company Number:', 'First Name:', 'Midle Name:', 'Last Name:', 'Title:', 'Date Of Birth:', 'Material Status:', 'Dependents:', 'Part Time Employee:', 'National Security Number:', 'Nationality:', 'Employee Picture:', 'Employee Signature:', 'C/O Name:', 'Address:', 'Postcode:', 'Town:', 'Country:', 'Private Phone Number:', 'Private Fax Number:', 'Private Email Address:', 'Private Internet URL:', 'Full Name:', 'Relationship:', 'Address:', 'Postal Code:', 'Town:', 'Country:', 'Home Phone No.:', 'Work Phone No.:', 'Full Name:', 'Relationship:', 'Address:', 'Postal Code:', 'Town:', 'Country:', 'Home Phone No.:', 'Work Phone No.:', 'Date Commenced:', 'How Recruited:', 'Recruitment Cost:', 'Employment Type:', 'Department:', 'Location:', 'Percentage Work Time:', 'Position In Company:', 'Lunch Start time:', 'Security Level:', 'Sicknes this year wo/documentation:', 'Sicknes this year w/documentation:', 'Paied overtime?', 'Internal Phone Number:', 'Mobile Phone Number:', 'Email:', 'Network computer name:', '%', 'Hours:', 'Days', 'Days', 'Number', 'Number', 'No. Of Days Holiday:', 'Days From Previous Year:', 'Holidays had:', 'Yearly Payment:', 'Payment Pr. Period:', 'Wage Code number:', 'Periods:', 'Wage an Hour:', 'Hours a period:', 'Company Car:', 'Registration No.:', 'Make:', 'Model:', 'Hours:', 'Balance Started:', 'Bank Name:', 'Address:', 'Postal Code:', 'Town:', 'Country:', 'Bank Account Number:', 'Payment pr. bank transfer:', 'Payment pr. check:', 'Cash Payment:', 'Payslip on Email:', 'Email address for Payslip:', 'Email address:', 'Phone Number:', 'Fax Number:', 'County:', 'Left Company ?', 'Date Left Company:', 'Reason Why:', 'Note:', 'National Tax %:', 'Tax Tabular number:', 'Tabular Amount:', 'Tax Wage number:', 'Emp.Fed. Contribution %:', 'Tax County:', 'Tax County Number:', 'Sum Wages this year:', 'Sum deducted Tax this year:', 'Sum extra deduction this year:', 'Rest of free Tax this year:', 'Sum holiday pay this year:', 'Extra tax information:', 'Union Name:', 'Union Number:', 'Contribution Amount:', 'Show:', 'Personal Details:', 'Gender:', 'Private Address:', 'Next Of Kin 1:', 'Next Of Kin 2:', 'Holidays:', 'Payments:', 'Company Car:', 'Time Balance:', 'Notes for the selected Employee:', 'Female', 'Male', 'Show All', 'Show all employeed', 'Show all left company', 'Show Department', '&Documents', '&Update', '&Re-Calculate', 'Show Benefit Data', 'Edit/New Benefit', 'Show Grievance Data', 'New/Edit Grievance', 'Show Job History Data', 'Edit/New Job History', 'Show Training  Data', 'Edit/New Training', 'Show Education Data', 'Edit/New Education', 'Show Medical Data', 'Edit/New Medical Data', 'Main', 'Address', 'Next Of Kin', 'Work', 'Bank', 'Taxation', 'Union', 'Benefits', 'Grievance', 'Job History', 'Training', 'Education', 'Medical History', 'Left Company', 'Notes');

CREATE TABLE `frmEmployeeDocuments` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEmployeeDocuments` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `cmdShow`) VALUES
  ('English', 'Employee''s Document', 'Documents in Database', 'Document Name:', 'Document Description:', 'Document Type:', '&Show Document');

CREATE TABLE `frmEmployeeGrid` (
  `Language` VARCHAR(50) NOT NULL,
  `GridBenefitsColn0` VARCHAR(255),
  `GridBenefitsColn1` VARCHAR(255),
  `GridBenefitsColn2` VARCHAR(255),
  `GridBenefitsColn3` VARCHAR(255),
  `GridBenefitsColn4` VARCHAR(255),
  `GridBenefitsColn5` VARCHAR(255),
  `GridBenefitsColn6` VARCHAR(255),
  `GridGrievanceColn0` VARCHAR(255),
  `GridGrievanceColn1` VARCHAR(255),
  `GridGrievanceColn2` VARCHAR(255),
  `GridGrievanceColn3` VARCHAR(255),
  `GridGrievanceColn4` VARCHAR(255),
  `GridGrievanceColn5` VARCHAR(255),
  `GridGrievanceColn6` VARCHAR(255),
  `GridGrievanceColn7` VARCHAR(255),
  `GridGrievanceColn8` VARCHAR(255),
  `GridGrievanceColn9` VARCHAR(255),
  `GridGrievanceColn10` VARCHAR(255),
  `GridGrievanceColn11` VARCHAR(255),
  `GridGrievanceColn12` VARCHAR(255),
  `GridGrievanceColn13` VARCHAR(255),
  `GridGrievanceColn14` VARCHAR(255),
  `GridJobbHistoryColn0` VARCHAR(255),
  `GridJobbHistoryColn1` VARCHAR(255),
  `GridJobbHistoryColn2` VARCHAR(255),
  `GridJobbHistoryColn3` VARCHAR(255),
  `GridJobbHistoryColn4` VARCHAR(255),
  `GridJobbHistoryColn5` VARCHAR(255),
  `GridJobbHistoryColn6` VARCHAR(255),
  `GridJobbHistoryColn7` VARCHAR(255),
  `GridJobbHistoryColn8` VARCHAR(255),
  `GridTrainingColn0` VARCHAR(255),
  `GridTrainingColn1` VARCHAR(255),
  `GridTrainingColn2` VARCHAR(255),
  `GridTrainingColn3` VARCHAR(255),
  `GridTrainingColn4` VARCHAR(255),
  `GridTrainingColn5` VARCHAR(255),
  `GridTrainingColn6` VARCHAR(255),
  `GridTrainingColn7` VARCHAR(255),
  `GridTrainingColn8` VARCHAR(255),
  `GridTrainingColn9` VARCHAR(255),
  `GridTrainingColn10` VARCHAR(255),
  `GridTrainingColn11` VARCHAR(255),
  `GridTrainingColn12` VARCHAR(255),
  `GridTrainingColn13` VARCHAR(255),
  `GridTrainingColn14` VARCHAR(255),
  `GridTrainingColn15` VARCHAR(255),
  `GridTrainingColn16` VARCHAR(255),
  `GridEducationColn0` VARCHAR(255),
  `GridEducationColn1` VARCHAR(255),
  `GridEducationColn2` VARCHAR(255),
  `GridEducationColn3` VARCHAR(255),
  `GridEducationColn4` VARCHAR(255),
  `GridEducationColn5` VARCHAR(255),
  `GridMedicalColn0` VARCHAR(255),
  `GridMedicalColn1` VARCHAR(255),
  `GridMedicalColn2` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEmployeeGrid` (`Language`, `GridBenefitsColn0`, `GridBenefitsColn1`, `GridBenefitsColn2`, `GridBenefitsColn3`, `GridBenefitsColn4`, `GridBenefitsColn5`, `GridBenefitsColn6`, `GridGrievanceColn0`, `GridGrievanceColn1`, `GridGrievanceColn2`, `GridGrievanceColn3`, `GridGrievanceColn4`, `GridGrievanceColn5`, `GridGrievanceColn6`, `GridGrievanceColn7`, `GridGrievanceColn8`, `GridGrievanceColn9`, `GridGrievanceColn10`, `GridGrievanceColn11`, `GridGrievanceColn12`, `GridGrievanceColn13`, `GridGrievanceColn14`, `GridJobbHistoryColn0`, `GridJobbHistoryColn1`, `GridJobbHistoryColn2`, `GridJobbHistoryColn3`, `GridJobbHistoryColn4`, `GridJobbHistoryColn5`, `GridJobbHistoryColn6`, `GridJobbHistoryColn7`, `GridJobbHistoryColn8`, `GridTrainingColn0`, `GridTrainingColn1`, `GridTrainingColn2`, `GridTrainingColn3`, `GridTrainingColn4`, `GridTrainingColn5`, `GridTrainingColn6`, `GridTrainingColn7`, `GridTrainingColn8`, `GridTrainingColn9`, `GridTrainingColn10`, `GridTrainingColn11`, `GridTrainingColn12`, `GridTrainingColn13`, `GridTrainingColn14`, `GridTrainingColn15`, `GridTrainingColn16`, `GridEducationColn0`, `GridEducationColn1`, `GridEducationColn2`, `GridEducationColn3`, `GridEducationColn4`, `GridEducationColn5`, `GridMedicalColn0`, `GridMedicalColn1`, `GridMedicalColn2`) VALUES
  ('English', 'Benefit', 'Start Date', 'End Date', 'Quantity', 'Anual Value', 'Currency', 'Notes', 'Grievance Date', 'Details', 'Action Date Start', 'Action Date End', 'Action Description', 'Follow Up Note', 'Grievance Closed', 'Reminder', 'Check Number Before', 'Check Period Before', 'To be actioned Time', 'ID Person in charge', 'Case Officer', 'Email', 'Notification send', 'Date From', 'Date To', 'Company', 'Position', 'Salery a Month', 'Payment Periods', 'Referance Name', 'Evaluation Key', 'Notes', 'Cource Date', 'Cource Description', 'Cource Duration', 'Dim.', 'Cource Cost', 'Courrency', 'Cource Expences', 'Currency', 'Internal', 'External ?', 'Cource Instructor', 'Cource Grade', 'Re-certification ?', 'Re-Certification Date', 'Notification Send ?', 'Evaluation Key', 'Cource Notes', 'Date From', 'Date To', 'School Name', 'Degreee', 'Evaluation Key', 'Notes', 'Allergies', 'Medications', 'Notes');

CREATE TABLE `frmEmployeeWork` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `cmdCalc` VARCHAR(255),
  `cmdCalcWeek` VARCHAR(255),
  `cmdStartPrint` VARCHAR(255),
  `Frame4` VARCHAR(255),
  `Frame5` VARCHAR(255),
  `Check1` VARCHAR(255),
  `Check2` VARCHAR(255),
  `Grid1Coln0` VARCHAR(255),
  `Grid1Coln1` VARCHAR(255),
  `Grid1Coln2` VARCHAR(255),
  `Grid1Coln3` VARCHAR(255),
  `Grid1Coln4` VARCHAR(255),
  `Grid1Coln5` VARCHAR(255),
  `Msg2` VARCHAR(255),
  `Msg4` VARCHAR(255),
  `Msg5` VARCHAR(255),
  `Msg6` VARCHAR(255),
  `Msg7` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEmployeeWork` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `TabPage1`, `TabPage2`, `cmdCalc`, `cmdCalcWeek`, `cmdStartPrint`, `Frame4`, `Frame5`, `Check1`, `Check2`, `Grid1Coln0`, `Grid1Coln1`, `Grid1Coln2`, `Grid1Coln3`, `Grid1Coln4`, `Grid1Coln5`, `Msg2`, `Msg4`, `Msg5`, `Msg6`, `Msg7`) VALUES
  ('English', 'Employe Work Week', 'Department:', 'Month:', 'Week:', 'Year:', 'From Week:', 'To Week:', 'Sum Hours fulltime employee:', 'Sum Hours parttime employee:', 'Sum Hours:', 'Number of full time Employee:', 'Number of part time Employee:', 'Total number of Employee:', 'Number Of Work Years:', 'Weekly', 'From Date To Date', 'Calculate', 'Calculate Week', 'Start Printing', 'Full time employee:', 'Part time employee:', 'Use Windows default prnter', 'Use MS Word', 'Employee Name', 'Monday', 'Tuesday', 'Wednesday', 'Thursday', 'Friday', 'Holiday', 'Sick', 'Employees at work', 'Hours worked', 'Hours this week');

CREATE TABLE `frmEvaluation` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `Label14` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Frame4` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `Head1` VARCHAR(255),
  `Head2` VARCHAR(255),
  `TableHead1` VARCHAR(255),
  `TableHead2` VARCHAR(255),
  `TableHead3` VARCHAR(255),
  `EndLine1` VARCHAR(255),
  `EndLine2` VARCHAR(255),
  `HeadDate` VARCHAR(255),
  `Msg1` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEvaluation` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`, `Frame1`, `Frame2`, `Frame4`, `TabPage1`, `TabPage2`, `Head1`, `Head2`, `TableHead1`, `TableHead2`, `TableHead3`, `EndLine1`, `EndLine2`, `HeadDate`, `Msg1`) VALUES
  ('English', 'Performance Evaluation', 'Employee Name:', 'Position in Company:', 'Evaluation Date:', 'Evaluation By:', 'Evaluation Type:', 'Evaluation Heading:', 'Evaluation Points:', 'Evaluation Questions:', 'Evaluation Answers:', 'Sum points', 'Sum points possible', 'Review Note:', 'Review Follow Up Date:', 'Review Follow Up ?', 'Employee:', 'Evaluation Date:', 'Evaluations Headings:', 'Evaluation', 'Review Note / Follow Up', 'Performance Evaluation', 'Employee Review', 'Question', 'Points', 'Answer', 'Employee Signature:', 'Manager Signature:', 'Evaluation Date: ', 'Your security level does not allow you to see this employee''s evaluations.');

CREATE TABLE `frmEvaluationLanguage` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `Msg1` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmEvaluationLanguage` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `TabPage1`, `TabPage2`, `Msg1`) VALUES
  ('English', 'Evaluation Questions', 'Type:', 'Language:', 'Heading:', 'Sort No.:', 'Evaluation Questions:', 'Evaluation Questions', 'Evaluation Types', 'No evaluation questions found for this type and language.');

CREATE TABLE `frmGrievance` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmGrievance` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`) VALUES
  ('English', 'Grievance', 'Former Dates', 'Grievance Date:', 'Details:', 'This Grievance is Closed:', 'To be actioned the:', 'Action performed:', 'Reminder:', 'Before', 'Action description:', 'Follow Up Notes:', 'Person in Charge:', 'Person in Charge Email:', 'Notification send:');

CREATE TABLE `frmHelp` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmHelp` (`Language`, `Form`) VALUES
  ('English', 'Help');

CREATE TABLE `frmHolidayPlace` (
  `Language` VARCHAR(50) NOT NULL,
  `cmdNewHoliday` VARCHAR(255),
  `txtHoliday` VARCHAR(255),
  `txtBirthday` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmHolidayPlace` (`Language`, `cmdNewHoliday`, `txtHoliday`, `txtBirthday`) VALUES
  ('English', '&New Holiday', 'Holiday:', 'Birthday:');

CREATE TABLE `frmHolidays` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Msg1` VARCHAR(255),
  `Msg2` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmHolidays` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Msg1`, `Msg2`) VALUES
  ('English', 'Holidays', 'From Date', 'Phone number to call:', 'Holiday Date From:', 'Holiday Date To:', 'Where to reach:', 'OK to call ?', 'has', 'holiday entries');

CREATE TABLE `frmHourPlan` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmHourPlan` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`) VALUES
  ('English', 'Weekly Work Plan', 'Monday:', 'Tuesday:', 'Wednesday:', 'Thursday:', 'Friday', 'Saturday:', 'Sunday:', 'Department:', 'Time From', 'Time To', 'Hours');

CREATE TABLE `frmJobHistory` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmJobHistory` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`) VALUES
  ('English', 'Job History', 'Job Dates', 'Date From:', 'Date To:', 'Company Name:', 'Position in Company:', 'Yearly Pay:', 'Payment Periods:', 'Company Referance:', 'Evaluation Key:', 'History Note:');

CREATE TABLE `frmLogIn` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `cmdOK` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmLogIn` (`Language`, `Form`, `Label1`, `Label2`, `cmdOK`) VALUES
  ('English', 'User Log-In', 'User Name:', 'Password:', 'OK, Log Me In');

CREATE TABLE `frmLogInOut` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `cmdLogOut` VARCHAR(255),
  `cmdShowWeek` VARCHAR(255),
  `cmdLogIn` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmLogInOut` (`Language`, `Form`, `Frame2`, `cmdLogOut`, `cmdShowWeek`, `cmdLogIn`) VALUES
  ('English', 'Employeee Log In / Out', 'Employee Registration:', 'Log &Out', 'Show Week To Now', 'Log &In');

CREATE TABLE `frmMedical` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmMedical` (`Language`, `Form`, `Label1`, `Label2`, `Label3`) VALUES
  ('English', 'Medical Information', 'Allergies Confirmed:', 'Medications Taken:', 'Medical Notes:');

CREATE TABLE `frmMeetingGroups` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `cmdNew` VARCHAR(255),
  `cmdDelete` VARCHAR(255),
  `cmdAdd` VARCHAR(255),
  `Grid1Coln1` VARCHAR(255),
  `Grid1Coln2` VARCHAR(255),
  `Grid1Coln3` VARCHAR(255),
  `Grid1Coln4` VARCHAR(255),
  `Grid1Coln5` VARCHAR(255),
  `Grid1Coln6` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmMeetingGroups` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `cmdNew`, `cmdDelete`, `cmdAdd`, `Grid1Coln1`, `Grid1Coln2`, `Grid1Coln3`, `Grid1Coln4`, `Grid1Coln5`, `Grid1Coln6`, `TabPage1`, `TabPage2`, `Frame2`) VALUES
  ('English', 'Meeting Groups', 'Meeting Group Name:', 'Employee:', 'Meeting Group Name:', '&New Group', '&Delete Group', '&Add Employee', 'Group', 'User ID', 'First Name', 'Last Name', 'E-mail', 'Phone No.', 'Meetingl Group Participants', 'Meeting Groups', 'New / Edit Groups:');

CREATE TABLE `frmPrintEmployee` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` TEXT,
  `RadioButton1` TEXT,
  `RadioButton2` TEXT,
  `RadioButton3` TEXT,
  `RadioButton4` TEXT,
  `RadioButton5` TEXT,
  `RadioButton6` TEXT,
  `RadioButton7` TEXT,
  `RadioButton8` TEXT,
  `RadioButton9` TEXT,
  `RadioButton10` TEXT,
  `CheckBox5` TEXT,
  `CheckBox6` TEXT,
  `Frame1` TEXT,
  `Frame2` TEXT,
  `Frame3` TEXT,
  `HeadingPhoneBook` TEXT,
  `PhoneName` TEXT,
  `PhonePhone` TEXT,
  `PhonePrivate` TEXT,
  `PhoneMobile` TEXT,
  `PhoneMail` TEXT,
  `FullName` TEXT,
  `1stAnd2ndOfKin` TEXT,
  `PhoneNumbers` TEXT,
  `1stOfKin` TEXT,
  `2ndOfKin` TEXT,
  `1stOfKindPhone` TEXT,
  `HomePhone` TEXT,
  `WorkPhone` TEXT,
  `2ndOfKinPhone` TEXT,
  `HeadWork` TEXT,
  `JobbText` TEXT,
  `Department` TEXT,
  `HeadName` TEXT,
  `HeadPhone` TEXT,
  `HeadNext1` TEXT,
  `HeadNext2` TEXT,
  `HeadHistory` TEXT,
  `Grid7Coln1` TEXT,
  `Grid7Coln2` TEXT,
  `Grid7Coln3` TEXT,
  `Grid7Coln4` TEXT,
  `Grid7Coln5` TEXT,
  `Grid7Coln6` TEXT,
  `HeadEducation` TEXT,
  `Grid8Coln1` TEXT,
  `Grid8Coln2` TEXT,
  `Grid8Coln3` TEXT,
  `Grid8Coln4` TEXT,
  `HeadCourse` TEXT,
  `Grid6Coln03` TEXT,
  `Grid6Coln04` TEXT,
  `Grid6Coln05` TEXT,
  `Grid6Coln06` TEXT,
  `Grid6Coln07` TEXT,
  `HeadBenefits` TEXT,
  `Grid4Coln1` TEXT,
  `Grid4Coln2` TEXT,
  `Grid4Coln3` TEXT,
  `Grid4Coln4` TEXT,
  `Grid4Coln5` TEXT,
  `Grid6Coln08` TEXT,
  `Grid4Coln6` TEXT,
  `Grid7Coln7` TEXT,
  `HeadingWork` TEXT,
  `Grid8Coln5` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmPrintEmployee` (`Language`, `Form`, `RadioButton1`, `RadioButton2`, `RadioButton3`, `RadioButton4`, `RadioButton5`, `RadioButton6`, `RadioButton7`, `RadioButton8`, `RadioButton9`, `RadioButton10`, `CheckBox5`, `CheckBox6`, `Frame1`, `Frame2`, `Frame3`, `HeadingPhoneBook`, `PhoneName`, `PhonePhone`, `PhonePrivate`, `PhoneMobile`, `PhoneMail`, `FullName`, `1stAnd2ndOfKin`, `PhoneNumbers`, `1stOfKin`, `2ndOfKin`, `1stOfKindPhone`, `HomePhone`, `WorkPhone`, `2ndOfKinPhone`, `HeadWork`, `JobbText`, `Department`, `HeadName`, `HeadPhone`, `HeadNext1`, `HeadNext2`, `HeadHistory`, `Grid7Coln1`, `Grid7Coln2`, `Grid7Coln3`, `Grid7Coln4`, `Grid7Coln5`, `Grid7Coln6`, `HeadEducation`, `Grid8Coln1`, `Grid8Coln2`, `Grid8Coln3`, `Grid8Coln4`, `HeadCourse`, `Grid6Coln03`, `Grid6Coln04`, `Grid6Coln05`, `Grid6Coln06`, `Grid6Coln07`, `HeadBenefits`, `Grid4Coln1`, `Grid4Coln2`, `Grid4Coln3`, `Grid4Coln4`, `Grid4Coln5`, `Grid6Coln08`, `Grid4Coln6`, `Grid7Coln7`, `HeadingWork`, `Grid8Coln5`) VALUES
  ('English', 'Print Employee', 'One Employee', 'One Department', 'All Employees', 'Benefits', 'Job History', 'Courses', 'Education', 'All Data', 'Next Of Kin', 'Phone List', 'Use Windows Default Printer', 'Print Via MS Word', 'Print Selection:', 'Print What:', 'Department:', 'Phone List', 'Name', 'Internal Phone', 'Private Phone', 'Mobile Phone', 'Email', 'Full Name', 'Next Of Kin 1 / 2', 'Phone Numbers', 'Next Of Kin 1:', 'Next Of Kin 2:', 'Next Of Kin 1 Phone:', 'Home:', 'Work:', 'Next Of Kin 2 Phone:', 'Work', 'Employee:', 'Department:', 'Name', 'Phone', 'Next Of Kin', 'Next Of Kin Phone', 'Job History', 'Date From', 'Date To', 'Company', 'Position', 'Pay', 'Payment Periods', 'Education', 'Date From', 'Date To', 'School Name', 'Notes', 'Courses', 'Course Date', 'Course', 'Duration', 'Cost', 'Expenses', 'Benefits', 'Benefit', 'Start Date', 'End Date', 'Quantity', 'Annual Value', 'Notes', 'Notes', 'Notes', 'Work', 'Grade');

CREATE TABLE `frmRegister` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `label1` VARCHAR(255),
  `label2` VARCHAR(255),
  `label3` VARCHAR(255),
  `label4` VARCHAR(255),
  `label5` VARCHAR(255),
  `label6` VARCHAR(255),
  `cmdSendAplication` VARCHAR(255),
  `cmdRegister` VARCHAR(255),
  `cmdTrial` VARCHAR(255),
  `Msg1` VARCHAR(255),
  `Msg2` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmRegister` (`Language`, `Form`, `label1`, `label2`, `label3`, `label4`, `label5`, `label6`, `cmdSendAplication`, `cmdRegister`, `cmdTrial`, `Msg1`, `Msg2`) VALUES
  ('English', 'Please Register', 'This program is fully functional, but it will stop working after 21 days.', 'The program is now used: ', 'Users should register in order to use the software for a longer period!', 'Software Code:', 'Liberation Key:', 'Days', 'Send Registration Application', 'Register', 'Continue Trial', 'The registration failed. Please check the key and try again.', 'Thank you. The program is now registered.');

CREATE TABLE `frmRegistration` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `Label14` VARCHAR(255),
  `Label15` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `btnSend` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmRegistration` (`Language`, `Form`, `Label1`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`, `Label15`, `Frame1`, `btnSend`) VALUES
  ('English', 'Program Registration', 'Company Name:', 'Address:', 'Postal Code::', 'Town:', 'County:', 'Country:', 'E-Mail Address:', 'Program Installation Date:', 'Software Code:', 'Windows OS Version:', 'Disk Serial Number:', 'Set me on Info-List:', 'Extra Information:', '= Have to be filled in!', 'Your Data:', 'Send This Application');

CREATE TABLE `frmShowWeekToNow` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `label1` VARCHAR(255),
  `label2` VARCHAR(255),
  `label3` VARCHAR(255),
  `label4` VARCHAR(255),
  `label5` VARCHAR(255),
  `label6` VARCHAR(255),
  `label7` VARCHAR(255),
  `label8` VARCHAR(255),
  `label9` VARCHAR(255),
  `label10` VARCHAR(255),
  `label11` VARCHAR(255),
  `label12` VARCHAR(255),
  `label13` VARCHAR(255),
  `label14` VARCHAR(255),
  `label15` VARCHAR(255),
  `label16` VARCHAR(255),
  `label17` VARCHAR(255),
  `label18` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `MsgWeek` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmShowWeekToNow` (`Language`, `Form`, `label1`, `label2`, `label3`, `label4`, `label5`, `label6`, `label7`, `label8`, `label9`, `label10`, `label11`, `label12`, `label13`, `label14`, `label15`, `label16`, `label17`, `label18`, `Frame1`, `Frame2`, `MsgWeek`) VALUES
  ('English', 'Show Week/Month  To Now', 'In Date', 'In Time', 'Out Time', 'Sum Hours', 'Comments', 'Comments', 'Sum Hours', 'Out Time', 'In Time', 'In Date', 'Sum Hours To Now:', 'Sum Weekly Hours:', '+ - Hours This Week:', 'TimeBank Saldo:', 'Sum Hours To Now:', 'Sum Monthly Hours:', '+ - Hours This Month:', 'Hours', 'Week To Now:', 'Month To Now:', 'Week');

CREATE TABLE `frmTimeBalance` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame2` VARCHAR(255),
  `Frame3` VARCHAR(255),
  `Option1` VARCHAR(255),
  `Option2` VARCHAR(255),
  `Option3` VARCHAR(255),
  `chk1` VARCHAR(255),
  `chk2` VARCHAR(255),
  `chk3` VARCHAR(255),
  `cmdOK` VARCHAR(255),
  `cmdReCalculate` VARCHAR(255),
  `cmdReset` VARCHAR(255),
  `cmdStartPrint` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `Coln0` VARCHAR(255),
  `Coln1` VARCHAR(255),
  `Coln2` VARCHAR(255),
  `Coln3` VARCHAR(255),
  `Coln4` VARCHAR(255),
  `Coln5` VARCHAR(255),
  `Coln11` VARCHAR(255),
  `Coln21` VARCHAR(255),
  `Coln7` VARCHAR(255),
  `Coln6` VARCHAR(255),
  `SumColn` VARCHAR(255),
  `Coln31` VARCHAR(255),
  `Coln32` VARCHAR(255),
  `Coln33` VARCHAR(255),
  `Coln34` VARCHAR(255),
  `Coln35` VARCHAR(255),
  `strComp` VARCHAR(255),
  `strSick` VARCHAR(255),
  `strHoliday` VARCHAR(255),
  `strMissing` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmTimeBalance` (`Language`, `Form`, `Label1`, `Label2`, `Frame1`, `Frame2`, `Frame3`, `Option1`, `Option2`, `Option3`, `chk1`, `chk2`, `chk3`, `cmdOK`, `cmdReCalculate`, `cmdReset`, `cmdStartPrint`, `cmdShow`, `TabPage1`, `TabPage2`, `Coln0`, `Coln1`, `Coln2`, `Coln3`, `Coln4`, `Coln5`, `Coln11`, `Coln21`, `Coln7`, `Coln6`, `SumColn`, `Coln31`, `Coln32`, `Coln33`, `Coln34`, `Coln35`, `strComp`, `strSick`, `strHoliday`, `strMissing`) VALUES
  ('English', 'TimeBank Balance', 'Employee', 'Hours', 'Current Balance From:', 'New Reset Date:', 'Print Options:', 'Complete Time Balance, all employee', 'Sum Time Balance, all employee', 'Sum Time Balance, previous ', 'Direct print-out', 'Print using MS Word', 'Show on Screen', 'OK', 'Re-calculate Balance', 'Reset Balance To Zero', 'Print', 'Show Grid', 'Time Bank', 'Previous Balance', 'User ID', 'User Name', 'Time From', 'Time To', 'Time Balance', 'Note', 'Employee', 'Time Balance', 'Note', 'Balance', 'Sum:', 'Employee', 'Balance From', 'Balance To', 'Time Balance', 'Note', 'Company holiday', 'Sick', 'Holiday', 'Missing');

CREATE TABLE `frmTimeBalanceScreen` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Grid1Coln0` VARCHAR(255),
  `Grid1Coln1` VARCHAR(255),
  `Grid1Coln2` VARCHAR(255),
  `Grid1Coln3` VARCHAR(255),
  `Grid1Coln4` VARCHAR(255),
  `Grid1Coln5` VARCHAR(255),
  `SumColn` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmTimeBalanceScreen` (`Language`, `Form`, `Label1`, `Grid1Coln0`, `Grid1Coln1`, `Grid1Coln2`, `Grid1Coln3`, `Grid1Coln4`, `Grid1Coln5`, `SumColn`) VALUES
  ('English', 'Time Balance', 'Employee:', 'Employee Name', 'TimeBank From', 'TimeBank To', 'TimeBank Hours', 'Note', 'Employee Name', 'Sum:');

CREATE TABLE `frmTimeEdit` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmTimeEdit` (`Language`, `Form`, `Label1`, `Label2`, `Frame1`, `cmdShow`) VALUES
  ('English', 'Edit Employee Log In/Out', 'Employee Name:', 'Month:', 'Selection:', 'Show Log In/Out');

CREATE TABLE `frmTraining` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `Label14` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmTraining` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`) VALUES
  ('English', 'Courses / Training', 'Course Dates', 'Course Date:', 'Name:', 'Duration:', 'Course Cost:', 'Extra Expences:', 'Inhouse Course?', 'External Course?', 'Name of Instructor:', 'Grade achived:', 'Re-Sertification ?', 'Re-Sertificate Date:', 'Re-Sertification Mail Send ?', 'Course Note:');

CREATE TABLE `frmUpcomingCourses` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `Label4` VARCHAR(255),
  `Label5` VARCHAR(255),
  `Label6` VARCHAR(255),
  `Label7` VARCHAR(255),
  `Label8` VARCHAR(255),
  `Label9` VARCHAR(255),
  `Label10` VARCHAR(255),
  `Label11` VARCHAR(255),
  `Label12` VARCHAR(255),
  `Label13` VARCHAR(255),
  `Label14` VARCHAR(255),
  `Label15` VARCHAR(255),
  `Label16` VARCHAR(255),
  `Label17` VARCHAR(255),
  `Label18` VARCHAR(255),
  `Frame1` VARCHAR(255),
  `Frame4` VARCHAR(255),
  `Frame5` VARCHAR(255),
  `cmdStartPrint` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  `cmdDeleteDocument` VARCHAR(255),
  `cmdAddEmployee` VARCHAR(255),
  `cmdDelteParticipants` VARCHAR(255),
  `radBut1` VARCHAR(255),
  `radBut2` VARCHAR(255),
  `chk1` VARCHAR(255),
  `chk2` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `TabPage3` VARCHAR(255),
  `Heading` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmUpcomingCourses` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `Label4`, `Label5`, `Label6`, `Label7`, `Label8`, `Label9`, `Label10`, `Label11`, `Label12`, `Label13`, `Label14`, `Label15`, `Label16`, `Label17`, `Label18`, `Frame1`, `Frame4`, `Frame5`, `cmdStartPrint`, `cmdShow`, `cmdDeleteDocument`, `cmdAddEmployee`, `cmdDelteParticipants`, `radBut1`, `radBut2`, `chk1`, `chk2`, `TabPage1`, `TabPage2`, `TabPage3`, `Heading`) VALUES
  ('English', 'Upcoming Courses', 'Course Date', 'Course Name', 'Course Group:', 'Course Date:', 'Course Name:', 'Course Description:', 'Course Supplier:', 'Course Location:', 'Course Duration:', 'Course Cost:', 'Last Sign-Up Date:', 'Phone Number:', 'Fax Number:', 'Email Address:', 'Internet Homepage:', 'Document Name:', 'Document Description:', 'Course Participants', 'Course Groups:', 'Add New Participant:', 'Print Options:', 'Start Printing', 'Show The Document', 'Delete The Document', 'Add This Employee', 'Delete Participant', 'Print All Courses', 'Print marked Group', 'Print using default printer', 'Print using MS Word', 'Course Description', 'Course Documents', 'Course Participants', 'Upcoming Courses');

CREATE TABLE `frmUpdate` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `btnExit` VARCHAR(255),
  `btnDownload` VARCHAR(255),
  `Help` TEXT,
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmUpdate` (`Language`, `Form`, `Label1`, `btnExit`, `btnDownload`) VALUES
  ('English', 'Check for update', 'This sub-system check''s for new versjon of the MasterEmp_net program. If it finds a newer versjon, the user gets the option of downloading. Please follow instructions given.', '&Exit', '&Download ');

CREATE TABLE `frmUser` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `label1` VARCHAR(255),
  `label2` VARCHAR(255),
  `label3` VARCHAR(255),
  `label4` VARCHAR(255),
  `label5` VARCHAR(255),
  `label6` VARCHAR(255),
  `label7` VARCHAR(255),
  `label8` VARCHAR(255),
  `label9` VARCHAR(255),
  `label10` VARCHAR(255),
  `label11` VARCHAR(255),
  `label12` VARCHAR(255),
  `label13` VARCHAR(255),
  `label14` VARCHAR(255),
  `label15` VARCHAR(255),
  `label16` VARCHAR(255),
  `label17` VARCHAR(255),
  `label18` VARCHAR(255),
  `label19` VARCHAR(255),
  `label20` VARCHAR(255),
  `label21` VARCHAR(255),
  `label22` VARCHAR(255),
  `label23` VARCHAR(255),
  `label24` VARCHAR(255),
  `label25` VARCHAR(255),
  `label26` VARCHAR(255),
  `label27` VARCHAR(255),
  `label28` VARCHAR(255),
  `label29` VARCHAR(255),
  `label30` VARCHAR(255),
  `label31` VARCHAR(255),
  `label32` VARCHAR(255),
  `label33` VARCHAR(255),
  `label34` VARCHAR(255),
  `label35` VARCHAR(255),
  `label36` VARCHAR(255),
  `label37` VARCHAR(255),
  `label38` VARCHAR(255),
  `label39` VARCHAR(255),
  `label40` VARCHAR(255),
  `label41` VARCHAR(255),
  `label42` VARCHAR(255),
  `TabPage1` VARCHAR(255),
  `TabPage2` VARCHAR(255),
  `TabPage3` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmUser` (`Language`, `Form`, `label1`, `label2`, `label3`, `label4`, `label5`, `label6`, `label7`, `label8`, `label9`, `label10`, `label11`, `label12`, `label13`, `label14`, `label15`, `label16`, `label17`, `label18`, `label19`, `label20`, `label21`, `label22`, `label23`, `label24`, `label25`, `label26`, `label27`, `label28`, `label29`, `label30`, `label31`, `label32`, `label33`, `label34`, `label35`, `label36`, `label37`, `label38`, `label39`, `label40`, `label41`, `label42`, `TabPage1`, `TabPage2`, `TabPage3`) VALUES
  ('English', 'User Record', 'Company Name:', 'Address:', 'Postal Code:', 'Town:', 'State:', 'Country:', 'Telephone No.:', 'Fax No.:', 'Email address:', 'Contact Person:', 'Company Registration No.:', 'Company Bank Giro No.:', 'Company Logo', 'Language on screen:', 'Language on print:', 'Preferred Department:', 'Internet URL:', 'Time dimension:', 'Local Currency:', 'Time Factor:', 'Outside telephone line No.:', 'Telephone Com port:', 'FTP Server Name:', 'FTP Directory:', 'FTP User Name:', 'SMTP Server Name:', 'SMTP User Name:', 'SMTP User Password:', 'Use MS Outlook:', 'Use MS Office:', 'Work Hours a Year:', 'Work Hours a Week:', 'Lunch Hours:', 'Work Hours a Day:', '25% overtime paid from time:', '25% overtime paid to time:', '50% overtime paid from time:', '50% overtime paid to time:', '100% overtime paid to time:', '100% overtime paid from time:', 'FTP User Password:', 'Automatically log in/out ?', 'Company Information 1', 'Company Information 2', 'Times');

CREATE TABLE `frmWriteToMe` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `btnSend` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmWriteToMe` (`Language`, `Form`, `Label1`, `btnSend`) VALUES
  ('English', 'Write To Me', 'I would like to have the folowing errors corrected / new facilities added:', 'Send This Mail');

-- Caption tables of the new forms frmScreenText, frmAbsentStatistic and frmWorkCalendar
-- (EmployeeLang), read by each form's ReadText; a missing language row is copied from English.

CREATE TABLE `frmScreenText` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `cmdSave` VARCHAR(255),
  `Coln0` VARCHAR(255),
  `Coln1` VARCHAR(255),
  `Coln2` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmScreenText` (`Language`, `Form`, `Label1`, `cmdSave`, `Coln0`, `Coln1`, `Coln2`) VALUES
  ('English', 'Edit Screen Text', 'Screen:', 'Save', 'Field', 'English', 'Text');

CREATE TABLE `frmAbsentStatistic` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  `Coln0` VARCHAR(255),
  `Coln1` VARCHAR(255),
  `Coln2` VARCHAR(255),
  `Coln3` VARCHAR(255),
  `Coln4` VARCHAR(255),
  `Coln5` VARCHAR(255),
  `Coln6` VARCHAR(255),
  `Coln7` VARCHAR(255),
  `Coln8` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmAbsentStatistic` (`Language`, `Form`, `Label1`, `cmdShow`, `Coln0`, `Coln1`, `Coln2`, `Coln3`, `Coln4`, `Coln5`, `Coln6`, `Coln7`, `Coln8`) VALUES
  ('English', 'Absent Statistic', 'Year:', 'Show', 'Employee', 'Days with certificate', 'Absences with certificate', 'Days without certificate', 'Absences without certificate', 'Days child care', 'Absences child care', 'Days total', 'Absences total');

CREATE TABLE `frmWorkCalendar` (
  `Language` VARCHAR(50) NOT NULL,
  `Form` VARCHAR(255),
  `Label1` VARCHAR(255),
  `Label2` VARCHAR(255),
  `Label3` VARCHAR(255),
  `cmdShow` VARCHAR(255),
  `cmdCreate` VARCHAR(255),
  `Coln0` VARCHAR(255),
  `Coln1` VARCHAR(255),
  `Coln2` VARCHAR(255),
  `Coln3` VARCHAR(255),
  `Coln4` VARCHAR(255),
  `Coln5` VARCHAR(255),
  `Coln6` VARCHAR(255),
  PRIMARY KEY (`Language`)
);
INSERT INTO `frmWorkCalendar` (`Language`, `Form`, `Label1`, `Label2`, `Label3`, `cmdShow`, `cmdCreate`, `Coln0`, `Coln1`, `Coln2`, `Coln3`, `Coln4`, `Coln5`, `Coln6`) VALUES
  ('English', 'Work Calendar', 'Department:', 'Year:', 'Week:', 'Show', 'Create From Hour Plan', 'Employee', 'Monday', 'Tuesday', 'Wednesday', 'Thursday', 'Friday', 'Week Hours');
