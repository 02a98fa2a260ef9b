-- The database of MisaVia: every table that the forms use, and the first rows.
-- The forms read SELECT * by position, so the columns stand in the order that they read.
CREATE TABLE tb_Office (f_OfficeName TEXT, f_CEO TEXT, f_Address TEXT, f_Email TEXT, f_Telephone TEXT, f_Website TEXT, f_UserID TEXT, f_Date TEXT);
CREATE TABLE tb_Staff (f_StaffID TEXT PRIMARY KEY, f_Name TEXT, f_Pass TEXT, f_DepartmentID INTEGER, f_StaffGroupID TEXT, f_Locked TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_StaffGroup (f_StaffGroupID TEXT PRIMARY KEY, f_Description TEXT, f_svcType TEXT, f_cp TEXT, f_model TEXT, f_fault TEXT, f_wtystatus TEXT, f_customer TEXT, f_staff TEXT, f_technicalremark TEXT, f_repairstatus TEXT, f_replacementpart TEXT, f_specification TEXT, f_repairs TEXT, f_business TEXT, f_reassigned TEXT, f_staffgroup TEXT, f_department TEXT, f_log TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Department (f_DepartmentID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_SVCType (f_SVCTypeID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_CP (f_CPID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Model (f_ModelID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Fault (f_FaultID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_WtyStatus (f_WtyStatusID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_TechnicalRemark (f_TechnicalRemarkID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_ReplacementPart (f_ReplacementPartID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_RepairStatus (f_RepairStatusID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Customer (f_CustomerID TEXT PRIMARY KEY, f_Name TEXT, f_Address TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Specification (f_SpecificationID TEXT PRIMARY KEY, f_GSPN TEXT, f_CID TEXT, f_SVCTypeID TEXT, f_CPID TEXT, f_ModelID TEXT, f_IMEI TEXT, f_SN TEXT, f_FaultID TEXT, f_WtyStatusID TEXT, f_CustomerID TEXT, f_InitialPayment REAL, f_PaidYesNo TEXT, f_Date TEXT, f_UserID TEXT, f_Assigned TEXT);
CREATE TABLE tb_Business (f_BusinessID TEXT PRIMARY KEY, f_SpecificationID TEXT, f_DateIn TEXT, f_StaffID TEXT, f_AssignDate TEXT, f_ExpectedDateOut TEXT, f_ReassignedID INTEGER, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_ReassignedDetails (f_ReassignedID INTEGER PRIMARY KEY AUTOINCREMENT, f_BusinessID TEXT, f_LOC TEXT, f_CaseHold TEXT, f_StartedDate TEXT, f_Message TEXT, f_CustomerResponse TEXT, f_ConfirmationDate TEXT, f_StaffID TEXT, f_EndDate TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Repairs (f_RepairID INTEGER PRIMARY KEY AUTOINCREMENT, f_BusinessID TEXT, f_RepairDate TEXT, f_RepairDescription TEXT, f_TechnicalRemarkID INTEGER, f_ReplacementPartID INTEGER, f_QCTested TEXT, f_CostofRepair REAL, f_DeliveredDate TEXT, f_RepairStatusID INTEGER, f_PaidYesNo TEXT, f_Date TEXT, f_UserID TEXT);
CREATE TABLE tb_Log (f_LogID INTEGER PRIMARY KEY AUTOINCREMENT, f_Name TEXT, f_Description TEXT, f_Amount REAL, f_Date TEXT, f_StaffID TEXT);

-- First login: Admin / Admin (see the login help), in department 1 and a group with every right.
-- f_Pass holds the password hashed as HashPassword (modPhone) keeps it.
INSERT INTO tb_Department (f_Name, f_Description, f_Date, f_UserID) VALUES ('ADMINISTRATION', 'ADMINISTRATION DESCRIPTION', '2026-01-01', 'Admin');
INSERT INTO tb_StaffGroup VALUES ('Admin', 'Administrators', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', 'Yes', '2026-01-01', 'Admin');
INSERT INTO tb_Staff VALUES ('Admin', 'Administrator', 'PBKDF2:pkKsaNQcCVXQHtpozbl2gg==:euzy84Gfw1mRAypqg5reA+LLF/Aspu9/D7UWGzQs1sM=', 1, 'Admin', 'No', '2026-01-01', 'Admin');
INSERT INTO tb_Office VALUES ('MisaVia Phone Repairs', 'CEO', 'Address', 'office@example.com', 'Telephone', 'www.example.com', 'Admin', '2026-01-01');
