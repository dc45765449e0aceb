-- Tables of the settings, users and rights, office, log, favourites, lookups, finance settings and HR
-- areas (MariaDB, utf8mb4). Names and columns follow the parameters the DAL sends and the columns it
-- reads back (see 10_procs_start.sql and 11_procs_settings.sql). Other areas add their tables in
-- 02_tables_*.sql.
-- Every entity: an AUTO_INCREMENT key, Active where the DAL sends it, and the audit columns
-- CreatedBy, LastUpdatedBy (user codes) and LastUpdatedDate.

SET NAMES utf8mb4;

-- Users and rights ------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS UserSecurity (
    GroupCode INT AUTO_INCREMENT PRIMARY KEY,
    GroupName VARCHAR(200) NOT NULL,
    CaseAccess INT NOT NULL DEFAULT 0, CaseDelete INT NOT NULL DEFAULT 0, CaseReport INT NOT NULL DEFAULT 0,
    CaseUnlink INT NOT NULL DEFAULT 0, CaseViewOnly INT NOT NULL DEFAULT 0,
    WorkAccess INT NOT NULL DEFAULT 0, WorkDelete INT NOT NULL DEFAULT 0, WorkReport INT NOT NULL DEFAULT 0,
    WorkViewOnly INT NOT NULL DEFAULT 0,
    SettingAccess INT NOT NULL DEFAULT 0, SettingDelete INT NOT NULL DEFAULT 0,
    AdminAccess INT NOT NULL DEFAULT 0, OfficeAccess INT NOT NULL DEFAULT 0, BalanceAccess INT NOT NULL DEFAULT 0,
    MoneyAccess INT NOT NULL DEFAULT 0, MoneyReport INT NOT NULL DEFAULT 0, MoneyDelete INT NOT NULL DEFAULT 0,
    MoneyViewOnly INT NOT NULL DEFAULT 0, MoneyPost INT NOT NULL DEFAULT 0,
    ExpensAccess INT NOT NULL DEFAULT 0, ExpensePost INT NOT NULL DEFAULT 0, ExpensDelete INT NOT NULL DEFAULT 0,
    ExpenseReport INT NOT NULL DEFAULT 0, ExpenseViewOnly INT NOT NULL DEFAULT 0,
    CollectAccess INT NOT NULL DEFAULT 0, CollectPost INT NOT NULL DEFAULT 0, CollectDelete INT NOT NULL DEFAULT 0,
    CollectReport INT NOT NULL DEFAULT 0, CollectViewOnly INT NOT NULL DEFAULT 0,
    ClientPortal INT NOT NULL DEFAULT 0, PartyAccess INT NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Roles are Globals.LoginType's positive values.
CREATE TABLE IF NOT EXISTS UserRole (
    RoleCode INT PRIMARY KEY,
    RoleName VARCHAR(100) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Users (
    UserCode INT AUTO_INCREMENT PRIMARY KEY,
    UserFullName VARCHAR(200) NULL,
    UserLoginName VARCHAR(100) NOT NULL,
    UserPassword VARCHAR(200) NULL,
    UserEmail VARCHAR(200) NULL,
    UserRoleCode INT NULL,
    External_Type INT NULL,
    PartyCode INT NULL,
    GroupCode INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    IsLoggedIn TINYINT(1) NOT NULL DEFAULT 0,
    LastTimeAccess DATETIME NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Users_Login (UserLoginName)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Office and activity log ----------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS Office (
    OfficeCode INT AUTO_INCREMENT PRIMARY KEY,
    OfficeName VARCHAR(200) NULL, OfficeNameTwo VARCHAR(200) NULL, OfficeAddress VARCHAR(400) NULL,
    OfficeMainLawer VARCHAR(200) NULL, OfficeNoOne VARCHAR(50) NULL, OfficeNoTwo VARCHAR(50) NULL,
    OfficeNoThree VARCHAR(50) NULL, OfficeMobileOne VARCHAR(50) NULL, OfficeMobileTwo VARCHAR(50) NULL,
    OfficeFax VARCHAR(50) NULL, OfficeEmail VARCHAR(200) NULL, OfficeWebSite VARCHAR(200) NULL,
    OfficePBox VARCHAR(50) NULL, OfficePBoxCode VARCHAR(50) NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS LogCategory (
    CategoryCode INT PRIMARY KEY,
    CategoryName VARCHAR(100) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ActivityLog (
    ACode INT AUTO_INCREMENT PRIMARY KEY,
    APage VARCHAR(200) NULL,
    ADesc VARCHAR(1000) NULL,
    ALinkCode VARCHAR(100) NULL,
    ACategory INT NULL,
    ANewData TEXT NULL,
    AOldData TEXT NULL,
    ACreatedBy INT NULL,
    ACreatedDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS MyFav (
    FavCode INT AUTO_INCREMENT PRIMARY KEY,
    UserCode INT NOT NULL,
    RelatedCode VARCHAR(100) NOT NULL,
    RelatedCategory INT NULL,
    VoucherType INT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Settings lookups --------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS Agency (
    AgencyCode INT AUTO_INCREMENT PRIMARY KEY, AgencyName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Location (
    LocationCode INT AUTO_INCREMENT PRIMARY KEY, LocationName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS RegBook (
    RegistryBookCode INT AUTO_INCREMENT PRIMARY KEY, RegistryBookName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Court types (Ctype), each in a registry book.
CREATE TABLE IF NOT EXISTS Ctype (
    CourtTypeCode INT AUTO_INCREMENT PRIMARY KEY, CourtTypeName VARCHAR(200) NOT NULL,
    RegBook INT NULL, CourtNoOfAppearance VARCHAR(50) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Custom_Ctype (
    TheCode INT AUTO_INCREMENT PRIMARY KEY, Ctype_Code INT NULL, TheName VARCHAR(200) NOT NULL,
    TheType VARCHAR(50) NULL, IsSearchable TINYINT(1) NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Values of the custom fields on a case.
CREATE TABLE IF NOT EXISTS Case_Custom_Field (
    CaseCode INT NOT NULL, TheCode INT NOT NULL, Ctype_Code INT NULL, TheValue VARCHAR(1000) NULL,
    PRIMARY KEY (CaseCode, TheCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseClass (
    CaseClassCode INT AUTO_INCREMENT PRIMARY KEY, CaseClassName VARCHAR(200) NOT NULL, CourtTypeCode INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseStatus (
    CaseStatusCode INT AUTO_INCREMENT PRIMARY KEY, CaseStatusName VARCHAR(200) NOT NULL,
    CaseClosed TINYINT(1) NOT NULL DEFAULT 0, CaseWinLose TINYINT(1) NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseType (
    CaseTypeCode INT AUTO_INCREMENT PRIMARY KEY, CaseTypeName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CompanyEstablish (
    CompanyEstablishCode INT AUTO_INCREMENT PRIMARY KEY, CompanyEstablishName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CompanyStatus (
    CompanyStatusCode INT AUTO_INCREMENT PRIMARY KEY, CompanyStatusName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CompanyType (
    CompanyTypeCode INT AUTO_INCREMENT PRIMARY KEY, CompanyTypeName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Department (
    DepartmentCode INT AUTO_INCREMENT PRIMARY KEY, DepartmentName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Government procedures, each under a department.
CREATE TABLE IF NOT EXISTS GovProc (
    GovProcCode INT AUTO_INCREMENT PRIMARY KEY, DepartmentCode INT NULL, GovProcName VARCHAR(200) NOT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Judge (
    JudgeCode INT AUTO_INCREMENT PRIMARY KEY,
    JudgeFirstName VARCHAR(100) NULL, JudgeSecondName VARCHAR(100) NULL, JudgeThirdName VARCHAR(100) NULL,
    JudgeFamilyName VARCHAR(100) NULL, JudgeCourt INT NULL, JudgeLocation INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Judges' panels (appearances) of a court type at a location, and the judges on each panel.
CREATE TABLE IF NOT EXISTS Appearance (
    AppearanceCode INT AUTO_INCREMENT PRIMARY KEY, AppearanceName VARCHAR(200) NOT NULL,
    AppearanceCourt INT NULL, AppearanceLocation INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS AppearanceJudge (
    AppearanceCode INT NOT NULL, JudgeCode INT NOT NULL, AppearanceName VARCHAR(200) NULL,
    AppearanceCourt INT NULL, JudgeLocation INT NULL, JudgeChief INT NOT NULL DEFAULT 0,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    PRIMARY KEY (AppearanceCode, JudgeCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Party types (per court type) and party type definitions (per side).
CREATE TABLE IF NOT EXISTS PartyType (
    P_Type_Code INT AUTO_INCREMENT PRIMARY KEY, P_Type_Name VARCHAR(200) NOT NULL, CourtType INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS PartyTypeDefinition (
    P_Type_Code INT AUTO_INCREMENT PRIMARY KEY, P_Type_Name VARCHAR(200) NOT NULL, SideCode INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Rate (
    RateCode INT AUTO_INCREMENT PRIMARY KEY, RateName VARCHAR(200) NOT NULL,
    RatePerHour DECIMAL(18,3) NOT NULL DEFAULT 0,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Finance settings --------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS Tax (
    TaxCode INT AUTO_INCREMENT PRIMARY KEY, TaxName VARCHAR(200) NOT NULL,
    TaxPerHour DECIMAL(18,3) NOT NULL DEFAULT 0,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS FinanceYear (
    Fin_Code INT AUTO_INCREMENT PRIMARY KEY, Fin_Name VARCHAR(200) NOT NULL,
    Fin_Start DATETIME NULL, Fin_End DATETIME NULL,
    MonthCloseStart INT NULL, MonthCloseEnd INT NULL, IsMonthClosed TINYINT(1) NOT NULL DEFAULT 0,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Chart of accounts: head > control > sub (Account_SUB) > account (Accounts).
CREATE TABLE IF NOT EXISTS Account_SUB (
    Acc_Sub_Cnt_Code INT AUTO_INCREMENT PRIMARY KEY,
    Acc_Control_Code INT NULL, Acc_Head_Code INT NULL,
    Acc_Sub_Cnt_Desc VARCHAR(200) NOT NULL, Acc_Sub_Cnt_Desc_Ar VARCHAR(200) NULL,
    Account_Explanation VARCHAR(1000) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1, IsPaymentMethod TINYINT(1) NOT NULL DEFAULT 0,
    GroupOf INT NULL, AllowSub INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Accounts (
    Acc_Code INT AUTO_INCREMENT PRIMARY KEY,
    Acc_Sub_Cnt_Code INT NULL, Acc_Control_Code INT NULL, Acc_Head_Code INT NULL,
    Acc_Desc VARCHAR(200) NOT NULL, Acc_Desc_Ar VARCHAR(200) NULL,
    Account_Explanation VARCHAR(1000) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1, IsPaymentMethod TINYINT(1) NOT NULL DEFAULT 0,
    GroupOf INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Services (sub items Srv_Sub_Code under a category Srv_Code), posted from one account to another.
CREATE TABLE IF NOT EXISTS Services (
    Srv_Sub_Code INT AUTO_INCREMENT PRIMARY KEY, Srv_Code INT NULL, Srv_Desc VARCHAR(200) NOT NULL,
    Acc_Code INT NULL, Acc_Code_To INT NULL,
    Calculate_Type INT NULL, TheValue DECIMAL(18,3) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- HR ------------------------------------------------------------------------------------------------

-- Incen_Value_Type: 1 a fixed amount, 2 a percentage of the salary.
CREATE TABLE IF NOT EXISTS HR_Incentive (
    Incen_Code INT AUTO_INCREMENT PRIMARY KEY, Incen_Name VARCHAR(200) NOT NULL,
    Incen_Value_Type INT NULL, Incentive_Value DOUBLE NULL, Acc_Code INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS HR_Cuts (
    Incen_Code INT AUTO_INCREMENT PRIMARY KEY, Incen_Name VARCHAR(200) NOT NULL,
    Incen_Value_Type INT NULL, Cut_Value DOUBLE NULL, Acc_Code INT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- An employee's salary (one row a party).
CREATE TABLE IF NOT EXISTS HR_EMP_SAL (
    SALCode INT AUTO_INCREMENT PRIMARY KEY, PartyCode INT NOT NULL,
    P_Main_Sal DOUBLE NULL, P_Social_Sal DOUBLE NULL, P_Net_Sal DOUBLE NULL,
    ServCode INT NULL, P_SocialSecurity_No VARCHAR(50) NULL,
    Active INT NOT NULL DEFAULT 1,
    UNIQUE KEY UX_HR_EMP_SAL_Party (PartyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Incentives (Incen_Code) and cuts (Cut_Code) given to an employee.
CREATE TABLE IF NOT EXISTS HR_EMP_Incen (
    EmpIncenCode INT AUTO_INCREMENT PRIMARY KEY, PartyCode INT NOT NULL,
    Incen_Code INT NULL, Cut_Code INT NULL,
    P_EffectiveDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Punishments/rewards (Cat_Pun_Rew: 1 reward, 2 punishment) and loans (Cat_Pun_Rew NULL,
-- IsMultiPayment 1 when paid in NoofPayment monthly instalments): the DAL sends both to one procedure.
CREATE TABLE IF NOT EXISTS HR_Punish_Rewards (
    TheCode INT AUTO_INCREMENT PRIMARY KEY, PartyCode INT NULL,
    Reason VARCHAR(1000) NULL, IsPosted TINYINT(1) NOT NULL DEFAULT 0,
    Cat_Pun_Rew INT NULL, Amount DOUBLE NULL, IssueDate DATETIME NULL,
    IsMultiPayment INT NULL, TheStatus INT NULL, NoofPayment INT NULL, StartPayDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS HR_Loan_Payment (
    PayCode INT AUTO_INCREMENT PRIMARY KEY, TheCode INT NOT NULL,
    PayDate DATETIME NULL, Amount DOUBLE NULL,
    -- INT, not TINYINT(1) (a Bit, "False" as text): EmpLoanCls reads both through their text into Longs.
    IsPaid INT NOT NULL DEFAULT 0, IsPosted INT NOT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- First data: the user the code logs in as (MDIMain_Load: admin / 123), in a group with every right.
INSERT INTO UserRole (RoleCode, RoleName) VALUES
    (1, 'Admin'), (2, 'Normal user'), (3, 'Super admin'), (4, 'Browser'), (5, 'Browser with print')
    ON DUPLICATE KEY UPDATE RoleName = VALUES(RoleName);

INSERT INTO UserSecurity (GroupCode, GroupName,
    CaseAccess, CaseDelete, CaseReport, CaseUnlink, CaseViewOnly, WorkAccess, WorkDelete, WorkReport, WorkViewOnly,
    SettingAccess, SettingDelete, AdminAccess, OfficeAccess, BalanceAccess,
    MoneyAccess, MoneyReport, MoneyDelete, MoneyViewOnly, MoneyPost,
    ExpensAccess, ExpensePost, ExpensDelete, ExpenseReport, ExpenseViewOnly,
    CollectAccess, CollectPost, CollectDelete, CollectReport, CollectViewOnly, ClientPortal, PartyAccess,
    CreatedBy, LastUpdatedBy, LastUpdatedDate)
SELECT 1, 'Administrators', 1,1,1,1,1, 1,1,1,1, 1,1,1,1,1, 1,1,1,1,1, 1,1,1,1,1, 1,1,1,1,1, 1,1, 1,1,NOW()
FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM UserSecurity WHERE GroupCode = 1);

INSERT INTO Users (UserCode, UserFullName, UserLoginName, UserPassword, UserRoleCode, GroupCode, Active,
                   CreatedBy, LastUpdatedBy, LastUpdatedDate)
SELECT 1, 'admin', 'admin', '123', 1, 1, 1, 1, 1, NOW()
FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM Users WHERE UserCode = 1);

INSERT INTO Office (OfficeCode, OfficeName)
SELECT 1, '' FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM Office);

INSERT INTO LogCategory (CategoryCode, CategoryName) VALUES
    (1, 'Add'), (2, 'Update'), (3, 'Delete'), (4, 'LogIn'), (5, 'LogOff')
    ON DUPLICATE KEY UPDATE CategoryName = VALUES(CategoryName);
