-- EmployeeData: the MariaDB database in place of the Access file EmployeeData.mdb (schema, Jet functions, seed rows).
-- Loaded into an empty database by scripts/services.sh. Tables and columns are those the code reads or writes on
-- m_ConEmployee, spelled as the code spells them. Yes/No and Number columns default to 0, as Access made them; the
-- code reads many of them without a Null check. Tables with no key of their own get an ID column, placed last.

-- Jet functions the code's SQL uses and MariaDB lacks.

-- CLng/CInt: round half to even, as Jet does; Null stays Null.
CREATE FUNCTION CLng(x DOUBLE) RETURNS BIGINT DETERMINISTIC NO SQL
RETURN CASE WHEN x - FLOOR(x) = 0.5 THEN FLOOR(x) + ABS(MOD(FLOOR(x), 2)) ELSE ROUND(x) END;

CREATE FUNCTION CInt(x DOUBLE) RETURNS INT DETERMINISTIC NO SQL
RETURN CLng(x);

-- CBool: a Jet Yes/No field is never Null, so Null counts as False.
CREATE FUNCTION CBool(x DOUBLE) RETURNS BOOLEAN DETERMINISTIC NO SQL
RETURN IFNULL(x <> 0, 0);

CREATE FUNCTION Len(s TEXT) RETURNS INT DETERMINISTIC NO SQL
RETURN CHAR_LENGTH(s);

-- CDate(col) = "<date>": the code puts a VB Date into the SQL as text, the user's day-first short date (en-GB
-- dd/MM/yyyy), with the time (HH:mm:ss) only when it is not midnight, and only the time for a time-only value.
-- CDate gives the column as the same text, so the comparison holds exactly when Jet's date comparison does.
CREATE FUNCTION CDate(d DATETIME) RETURNS VARCHAR(30) DETERMINISTIC NO SQL
RETURN CASE
    WHEN DATE(d) IN ('0001-01-01', '1899-12-30') THEN DATE_FORMAT(d, '%H:%i:%s')
    WHEN TIME(d) = '00:00:00' THEN DATE_FORMAT(d, '%d/%m/%Y')
    ELSE DATE_FORMAT(d, '%d/%m/%Y %H:%i:%s') END;

-- Company settings (one row) and the supplier's mail settings (one row).

CREATE TABLE MyRec (
    Company VARCHAR(255), Adress1 VARCHAR(255), Adress2 VARCHAR(255), Adress3 VARCHAR(255), Zip VARCHAR(255),
    Town VARCHAR(255), County VARCHAR(255), Country VARCHAR(255), Telefon VARCHAR(255), Fax VARCHAR(255),
    `E-MailAdress` VARCHAR(255), Internet VARCHAR(255), FirstName VARCHAR(255), LastName VARCHAR(255),
    ContactPerson VARCHAR(255), ContactPersonID INT DEFAULT 0, CompanyNumber VARCHAR(255), CompanyBankGiro VARCHAR(255),
    LanguageScreen VARCHAR(255), LanguagePrint VARCHAR(255),
    PreferredDepartmentName VARCHAR(255), PrefferedDepartmentID INT DEFAULT 0,
    DimHours VARCHAR(255), TimeFactDim VARCHAR(255), TimeFact DOUBLE DEFAULT 0, OutsideLineNo VARCHAR(255),
    PhoneComPort INT DEFAULT 0,
    FTPServerName VARCHAR(255), FTPDirectory VARCHAR(255), FTPUsername VARCHAR(255), FTPPassword VARCHAR(255),
    SMTPServerName VARCHAR(255), SMTPUserName VARCHAR(255), SMTPUserPassword VARCHAR(255),
    UseOutlook BOOLEAN DEFAULT 0, UseMSOffice BOOLEAN DEFAULT 0, UseLogIn BOOLEAN DEFAULT 0,
    OneWorkYear DOUBLE DEFAULT 0, WeekWorkHours DOUBLE DEFAULT 0, DayWorkHours DOUBLE DEFAULT 0, HourLunch DOUBLE DEFAULT 0,
    `25HoursFrom` DATETIME, `25HoursTo` DATETIME, `50HoursFrom` DATETIME, `50HoursTo` DATETIME,
    `100HoursFrom` DATETIME, `100HoursTo` DATETIME,
    Picture LONGBLOB,
    DateInstalled DATETIME, DateRegister DATETIME, SoftwareCode VARCHAR(255), RegistrationKey VARCHAR(255),
    HardDiskSerial VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE Supplier (
    SupplierSMTPServer VARCHAR(255), SupplierEmailSysResponse VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

-- Staff.

CREATE TABLE Employee (
    UserCounter INT AUTO_INCREMENT PRIMARY KEY,
    UserID VARCHAR(255), IDThisSystem VARCHAR(255), CompanyNumber VARCHAR(255),
    FirstName VARCHAR(255), OtherNames VARCHAR(255), SurName VARCHAR(255), Title VARCHAR(255),
    DateOfBirth DATETIME, MaritalStatus VARCHAR(255), Dependants INT DEFAULT 0, PartTimeWork BOOLEAN DEFAULT 0,
    SocialSecurityNo VARCHAR(255), Nationality VARCHAR(255), SexMale BOOLEAN DEFAULT 0,
    `Co/Address` VARCHAR(255), Address1 VARCHAR(255), Address2 VARCHAR(255), Address3 VARCHAR(255),
    PostCode VARCHAR(255), Town VARCHAR(255), Country VARCHAR(255),
    PrivatePhoneNo VARCHAR(255), PrivateFaxNo VARCHAR(255), PrivateMailNo VARCHAR(255), PrivateURL VARCHAR(255),
    Kin1Name VARCHAR(255), Kin1Relation VARCHAR(255), Kin1Addresse1 VARCHAR(255), Kin1Addresse2 VARCHAR(255),
    Kin1Addresse3 VARCHAR(255), Kin1PostCode VARCHAR(255), Kin1Town VARCHAR(255), Kin1Country VARCHAR(255),
    Kin1HomePhone VARCHAR(255), Kin1WorkPhone VARCHAR(255),
    Kin2Name VARCHAR(255), Kin2Relation VARCHAR(255), Kin2Addresse1 VARCHAR(255), Kin2Addresse2 VARCHAR(255),
    Kin2Addresse3 VARCHAR(255), Kin2PostCode VARCHAR(255), Kin2Town VARCHAR(255), Kin2Country VARCHAR(255),
    Kin2HomePhone VARCHAR(255), Kin2WorkPhone VARCHAR(255),
    DateCommenced DATETIME, HowRecruited VARCHAR(255), RecruitmentCost DOUBLE DEFAULT 0, EmploymentType VARCHAR(255),
    Department INT DEFAULT 0, DepartmentName VARCHAR(255), Location INT DEFAULT 0,
    PercentWork DOUBLE DEFAULT 0, PositionInCompany VARCHAR(255),
    LunchTimeStart DATETIME, LunchHours DOUBLE DEFAULT 0, HoursADay DOUBLE DEFAULT 0,
    SecurityLevel INT DEFAULT 0,
    SickDaysWODocu INT DEFAULT 0, SickDaysWODocuNo INT DEFAULT 0, SickDaysWDocu INT DEFAULT 0, SickDaysWDocuNo INT DEFAULT 0,
    CalculateOvertime BOOLEAN DEFAULT 0,
    InternalPhoneNo VARCHAR(255), MobilePhoneNo VARCHAR(255), EMail VARCHAR(255), ComputerName VARCHAR(255),
    NoOfHolidays DOUBLE DEFAULT 0, DaysFromPrevYear DOUBLE DEFAULT 0, HolidayHad DOUBLE DEFAULT 0,
    GrossWageYear DOUBLE DEFAULT 0, PaymentPeriod DOUBLE DEFAULT 0, PaymentWageCode INT DEFAULT 0, Periods INT DEFAULT 0,
    WagesAnHour DOUBLE DEFAULT 0, HoursAPeriod DOUBLE DEFAULT 0,
    CompanyCar BOOLEAN DEFAULT 0, CarRegistration VARCHAR(255), CarMake VARCHAR(255), CarModel VARCHAR(255),
    TimeBalance DOUBLE DEFAULT 0, TimeBalanceStart DATETIME,
    BankName VARCHAR(255), BankID INT DEFAULT 0, BankAccountNo VARCHAR(255),
    BankTransfer BOOLEAN DEFAULT 0, BankCheck BOOLEAN DEFAULT 0, BankCash BOOLEAN DEFAULT 0,
    BankPaySlip BOOLEAN DEFAULT 0, BankPaySlipMail VARCHAR(255),
    TaxPercent DOUBLE DEFAULT 0, TaxTabularNo INT DEFAULT 0, TaxTabularAmount DOUBLE DEFAULT 0, TaxWageCode INT DEFAULT 0,
    EmployerFederationDuty DOUBLE DEFAULT 0, TaxCounty VARCHAR(255), TaxCountyNumber INT DEFAULT 0, TaxNotes TEXT,
    AdvanceTaxYear DOUBLE DEFAULT 0, ExtraDeductionYear DOUBLE DEFAULT 0, RestFreeFromTaxYear DOUBLE DEFAULT 0,
    HolidayPayYear DOUBLE DEFAULT 0,
    UnionID INT DEFAULT 0, UnionName VARCHAR(255), UnionNumber VARCHAR(255), UnionFee DOUBLE DEFAULT 0,
    LeftCompany BOOLEAN DEFAULT 0, DateLeftCompany DATETIME, ReasonWhy VARCHAR(255), LeavingNotes TEXT,
    Notes TEXT, EvaluationTypeNo INT DEFAULT 0,
    EmployeePicture LONGBLOB, SignaturePic LONGBLOB
);

CREATE TABLE EmployeeLogIn (
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), DateIn DATETIME, TimeIn DATETIME,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE EmployeeLogInOut (
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), DateIn DATETIME, TimeIn DATETIME, TimeOut DATETIME, DateNote TEXT,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE EmployeeLogInOutAll (
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), DateIn DATETIME, TimeIn DATETIME, TimeOut DATETIME, DateNote TEXT,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE TimeBalance (
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), TimeBalanceFrom DATETIME, TimeBalanceTo DATETIME,
    TimeBalance DOUBLE DEFAULT 0, Note TEXT,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE HourPlan (
    UserCounter INT DEFAULT 0, UserNameLong VARCHAR(255), UserDepartmentID INT DEFAULT 0, UserDepartment VARCHAR(255),
    Monday DOUBLE DEFAULT 0, MondayFrom DATETIME, MondayTo DATETIME,
    Tuesday DOUBLE DEFAULT 0, TuesdayFrom DATETIME, TuesdayTo DATETIME,
    Wednesday DOUBLE DEFAULT 0, WednesdayFrom DATETIME, WednesdayTo DATETIME,
    Thursday DOUBLE DEFAULT 0, ThursdayFrom DATETIME, ThursdayTo DATETIME,
    Friday DOUBLE DEFAULT 0, FridayFrom DATETIME, FridayTo DATETIME,
    Saturday DOUBLE DEFAULT 0, SaturdayFrom DATETIME, SaturdayTo DATETIME,
    Sunday DOUBLE DEFAULT 0, SundayFrom DATETIME, SundayTo DATETIME,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE WorkPlan (
    UserCounter INT DEFAULT 0, UserNameLong VARCHAR(255), UserDepartment INT DEFAULT 0,
    PlanYear INT DEFAULT 0, WeekNo INT DEFAULT 0,
    Monday DOUBLE DEFAULT 0, MondayFrom DATETIME, MondayTo DATETIME,
    Tuesday DOUBLE DEFAULT 0, TuesdayFrom DATETIME, TuesdayTo DATETIME,
    Wednesday DOUBLE DEFAULT 0, WednesdayFrom DATETIME, WednesdayTo DATETIME,
    Thursday DOUBLE DEFAULT 0, ThursdayFrom DATETIME, ThursdayTo DATETIME,
    Friday DOUBLE DEFAULT 0, FridayFrom DATETIME, FridayTo DATETIME,
    SumWeekHours DOUBLE DEFAULT 0,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE Absent (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), StartDate DATETIME, AbsenceWhy TEXT,
    UserDepartment VARCHAR(255), UserDepartmentID INT DEFAULT 0,
    AbsenceWDoc BOOLEAN DEFAULT 0, AbsenceWODoc BOOLEAN DEFAULT 0, AbsenceChild BOOLEAN DEFAULT 0
);

CREATE TABLE Holiday (
    LineID INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, StartDate DATETIME, WhereToReach TEXT, OkToCall BOOLEAN DEFAULT 0, CallNumber VARCHAR(255)
);

CREATE TABLE CompanyHoliday (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    DateHoliday DATETIME, HolidayReason VARCHAR(255), HoursHoliday DOUBLE NOT NULL DEFAULT 0
);

CREATE TABLE ToDo (
    UserID INT DEFAULT 0, DateToDo DATETIME, TimeToDo DATETIME, ToDoText TEXT,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

-- An employee's records.

CREATE TABLE Benefits (
    BenefitLine INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), Benefit VARCHAR(255), StartDate DATETIME, EndDate DATETIME,
    Number INT DEFAULT 0, AnualValue DOUBLE DEFAULT 0, ValueCurrency VARCHAR(255), Notes TEXT
);

CREATE TABLE Grievance (
    GrievanceLine INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), GrievanceDate DATETIME, Details TEXT,
    ToBeActionedDate DATETIME, ToBeActionedTime DATETIME, ActionDate DATETIME, ActionDescription TEXT, FollowUpNote TEXT,
    GrievanceClosed BOOLEAN DEFAULT 0, CheckReminder BOOLEAN DEFAULT 0, CheckNumberBefore INT DEFAULT 0,
    CheckPeriodBefore VARCHAR(255), PersonInCharge INT DEFAULT 0, PersonName VARCHAR(255), PersonInChargeMail VARCHAR(255),
    NotificationSend BOOLEAN DEFAULT 0
);

CREATE TABLE JobHistory (
    JobLine INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), PeriodFrom DATETIME, PeriodTo DATETIME,
    Company VARCHAR(255), Position VARCHAR(255), Pay DOUBLE DEFAULT 0, Period VARCHAR(255), ReferanseName VARCHAR(255),
    JoblEvaluationKey INT DEFAULT 0, Notes TEXT
);

CREATE TABLE Courses (
    CourseLine INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), UserEmail VARCHAR(255), CourseDate DATETIME, CourseText VARCHAR(255),
    CourseDuration DOUBLE DEFAULT 0, CourseDurationDim VARCHAR(255), CourseCost DOUBLE DEFAULT 0, CourseCostDim VARCHAR(255),
    CourseExpense DOUBLE DEFAULT 0, CourseExpenseDim VARCHAR(255), Internal BOOLEAN DEFAULT 0, External BOOLEAN DEFAULT 0,
    CourseInstructor VARCHAR(255), CourseGrade VARCHAR(255), CourseRecertification BOOLEAN DEFAULT 0,
    CourseRecertificationNext DATETIME, NotificationSend BOOLEAN DEFAULT 0, CourseEvaluationKey INT DEFAULT 0,
    CourseNotes TEXT
);

CREATE TABLE Education (
    SchoolLine INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), SchoolDateFrom DATETIME, SchoolDateTo DATETIME,
    SchoolName VARCHAR(255), SchoolGrade VARCHAR(255), SchoolEvaluationKey INT DEFAULT 0, SchoolNote TEXT
);

CREATE TABLE MedicalInfo (
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), Allergies TEXT, Medications TEXT, Notes TEXT,
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE EmpDocuments (
    Counter INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, DocumentName VARCHAR(255), DocumentType VARCHAR(255), DocumentNote TEXT, Document LONGBLOB
);

-- Company lookups.

CREATE TABLE Department (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    DepartmentNumber INT DEFAULT 0, DepartmentText VARCHAR(255),
    DepartmentResponsible VARCHAR(255), DepartmentResponsibleID INT DEFAULT 0
);

CREATE TABLE DepartmentStructure (
    DepartmentNumber INT DEFAULT 0, ConsistOf INT DEFAULT 0, ConsistName VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE Carrier (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    CarrierName VARCHAR(255), CarrierDescription TEXT
);

CREATE TABLE Bank (
    BankID INT AUTO_INCREMENT PRIMARY KEY,
    BankNumber VARCHAR(255), BankName VARCHAR(255), BankAddress1 VARCHAR(255), BankAddress2 VARCHAR(255),
    BankAddress3 VARCHAR(255), BankPostCode VARCHAR(255), BankTown VARCHAR(255), BankCounty VARCHAR(255),
    BankCountry VARCHAR(255), BankPhone VARCHAR(255), BankFax VARCHAR(255), BankEmail VARCHAR(255), BankURL VARCHAR(255),
    BankContact VARCHAR(255), BankContactPhone VARCHAR(255), BankContactMail VARCHAR(255), BankIBAN VARCHAR(255),
    BankSwift VARCHAR(255)
);

CREATE TABLE Unions (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    UnionName VARCHAR(255)
);

CREATE TABLE Country (
    Country VARCHAR(255), Currency VARCHAR(255), ExchangeRate DOUBLE DEFAULT 0, CountryPrefix INT DEFAULT 0,
    CountryFix VARCHAR(255), CountryLanguage VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

-- Groups.

CREATE TABLE EMailGroup (
    GroupID INT AUTO_INCREMENT PRIMARY KEY,
    GroupName VARCHAR(255)
);

CREATE TABLE EMailGroupParticipants (
    GroupID INT DEFAULT 0, GroupName VARCHAR(255), UserCounter INT DEFAULT 0,
    GroupParticipantFirstName VARCHAR(255), GroupParticipantSurName VARCHAR(255), GroupParticipantEMail VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE MeetingGroup (
    GroupID INT AUTO_INCREMENT PRIMARY KEY,
    GroupName VARCHAR(255)
);

CREATE TABLE MeetingGroupParticipant (
    GroupID INT DEFAULT 0, GroupName VARCHAR(255), UserCounter INT DEFAULT 0,
    FirstName VARCHAR(255), SurName VARCHAR(255), Phone VARCHAR(255), Email VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

-- Upcoming courses.

CREATE TABLE CoursesGroups (
    CourseGroupID INT DEFAULT 0, CourseGroupName VARCHAR(255), Language VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE TimeDimension (
    Language VARCHAR(255), Dimension VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE CoursesUpcoming (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    CoursesGroupID INT DEFAULT 0, CoursesGroupName VARCHAR(255), CourseDate DATETIME, CourseName VARCHAR(255),
    CourseDescription TEXT, CourseCompany VARCHAR(255), CourseWhere VARCHAR(255),
    CourseDuration DOUBLE DEFAULT 0, CourseDurationDim VARCHAR(255), CourseCost DOUBLE DEFAULT 0, CourseCostDim VARCHAR(255),
    CourseLastDate DATETIME, CoursePhone VARCHAR(255), CourseFax VARCHAR(255), CourseEmail VARCHAR(255), CourseUrl VARCHAR(255)
);

CREATE TABLE CoursesUpcomingFiles (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    CoursesUpcomingID INT DEFAULT 0, CoursesUpcomingFileName VARCHAR(255), CoursesUpcomingFileDescription TEXT,
    CoursesUpcomingFile LONGBLOB, CoursesUpcomingFileDocType VARCHAR(255)
);

CREATE TABLE CoursesUpcomingParticipants (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    CoursesUpcomingID INT DEFAULT 0, CoursesUpcomingParticipants VARCHAR(255), CoursesUpcomingParticipantsID INT DEFAULT 0
);

-- Evaluations.

CREATE TABLE PerformanceType (
    PerformanceTypeNo INT AUTO_INCREMENT PRIMARY KEY,
    PerformanceDescription VARCHAR(255)
);

CREATE TABLE PerformancePoints (
    Language VARCHAR(255), EvaluationPoint INT DEFAULT 0, EvaluationDescription VARCHAR(255),
    ID INT AUTO_INCREMENT PRIMARY KEY
);

CREATE TABLE EvaluationQuestions (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    Language VARCHAR(255), EvaluationType INT DEFAULT 0, EvaluationNo INT DEFAULT 0, EvaluationHead VARCHAR(255),
    EvaluationText TEXT
);

CREATE TABLE PerformanceEvaluation (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    UserCounter INT DEFAULT 0, UserName VARCHAR(255), UserPosition VARCHAR(255), ReviewDate DATETIME,
    ReviewType INT DEFAULT 0, ReviewOfficerID INT DEFAULT 0, ReviewOfficer VARCHAR(255),
    ReviewFollowUp BOOLEAN DEFAULT 0, ReviewFollowUpDate DATETIME, ReviewNote TEXT
);

CREATE TABLE PerformanceEvaluationText (
    LineCounter INT AUTO_INCREMENT PRIMARY KEY,
    PerformanceLineCounter INT DEFAULT 0, PerfomanceType INT DEFAULT 0, Language VARCHAR(255),
    EvaluationKey INT DEFAULT 0, EvaluationHead VARCHAR(255), EvaluationQuestion TEXT, EvaluationAnswer TEXT,
    EvaluationPoints INT DEFAULT 0
);

-- Opened by frmEmployee's Load, which closes the form if one is missing; no column of them is used.

CREATE TABLE CourseEvaluationKey (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE WageCodes (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uHoliday (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uRelation (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uMatStat (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uTitle (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uEmployment (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uLeaving (ID INT AUTO_INCREMENT PRIMARY KEY);
CREATE TABLE uPeriods (ID INT AUTO_INCREMENT PRIMARY KEY);

-- Seed rows. No install date and no registration key: the first start begins the trial.

INSERT INTO MyRec (Company, Adress1, Zip, Town, Country, `E-MailAdress`, LanguageScreen, LanguagePrint,
    PreferredDepartmentName, PrefferedDepartmentID, WeekWorkHours, DayWorkHours, HourLunch,
    `25HoursFrom`, `25HoursTo`, `50HoursFrom`, `50HoursTo`, `100HoursFrom`, `100HoursTo`)
VALUES ('Example Ltd', '1 Example Street', 'EX1 1AA', 'Exampleton', 'United Kingdom', 'office@localhost',
    'English', 'English', 'Administration', 1, 37.5, 7.5, 0.5,
    '1899-12-30 17:00', '1899-12-30 19:00', '1899-12-30 19:00', '1899-12-30 22:00', '1899-12-30 22:00', '1899-12-30 06:00');

INSERT INTO Supplier (SupplierSMTPServer, SupplierEmailSysResponse) VALUES ('127.0.0.1', 'supplier@localhost');

-- The administrator; frmLogIn compares the password in IDThisSystem as plain text. Born on 29 February, so the
-- birthday card seldom shows at start.
INSERT INTO Employee (UserCounter, UserID, IDThisSystem, FirstName, SurName, DateOfBirth, Department, PositionInCompany,
    SecurityLevel, EMail, EvaluationTypeNo)
VALUES (1, 'admin', 'admin', 'Ada', 'Admin', '1984-02-29', 1, 'Administrator', 1, 'admin@localhost', 1);

INSERT INTO Department (LineCounter, DepartmentNumber, DepartmentText, DepartmentResponsible, DepartmentResponsibleID)
VALUES (1, 1, 'Administration', 'Ada Admin', 1);

INSERT INTO Unions (UnionName) VALUES ('Example Union');

INSERT INTO Country (Country, Currency, ExchangeRate, CountryPrefix, CountryLanguage)
VALUES ('United Kingdom', 'GBP', 1, 44, 'English');

INSERT INTO CoursesGroups (CourseGroupID, CourseGroupName, Language) VALUES (1, 'General', 'English');

INSERT INTO TimeDimension (Language, Dimension) VALUES ('English', 'Hours'), ('English', 'Days'), ('English', 'Weeks');

INSERT INTO PerformanceType (PerformanceTypeNo, PerformanceDescription) VALUES (1, 'Annual review');

INSERT INTO PerformancePoints (Language, EvaluationPoint, EvaluationDescription)
VALUES ('English', 1, 'Poor'), ('English', 2, 'Fair'), ('English', 3, 'Good'), ('English', 4, 'Very good'),
    ('English', 5, 'Excellent');
