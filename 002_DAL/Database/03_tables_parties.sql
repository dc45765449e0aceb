-- Tables of the parties area: parties and their types, companies (main data, commissioners, shareholders,
-- managers, contacts, the company lookups), contracts ("works") with their parties, money and types, and the
-- journal lines of TransService (MariaDB, utf8mb4). Names and columns follow the parameters the DAL sends
-- and the columns it reads back (30_procs_parties.sql). Cases, Folder and File stand in
-- 02_tables_cases.sql.

SET NAMES utf8mb4;

-- Parties ------------------------------------------------------------------------------------------

CREATE TABLE IF NOT EXISTS Party (
    ParticipantCode INT AUTO_INCREMENT PRIMARY KEY,
    P_Fname VARCHAR(100) NULL, P_Sname VARCHAR(100) NULL, p_Tname VARCHAR(100) NULL, P_FamilyName VARCHAR(100) NULL,
    P_IsLawyer TINYINT(1) NOT NULL DEFAULT 0, P_IsOfficeLawyer TINYINT(1) NOT NULL DEFAULT 0,
    P_ParticipantType INT NULL, P_Money_Record VARCHAR(100) NULL, P_Social_No VARCHAR(100) NULL,
    P_AssociativeNo VARCHAR(100) NULL,
    P_WebSite VARCHAR(200) NULL, P_Mail VARCHAR(200) NULL, P_PBox VARCHAR(50) NULL, P_PBoxCode VARCHAR(50) NULL,
    P_Address VARCHAR(400) NULL, P_Note VARCHAR(1000) NULL, P_Fax VARCHAR(50) NULL,
    A_M1 VARCHAR(50) NULL, A_M2 VARCHAR(50) NULL, A_M3 VARCHAR(50) NULL,
    A_H1 VARCHAR(50) NULL, A_H2 VARCHAR(50) NULL, A_H3 VARCHAR(50) NULL,
    A_OfC1 VARCHAR(50) NULL, A_OFC2 VARCHAR(50) NULL, A_OFC3 VARCHAR(50) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- When the party was entered (the dashboard searches: new clients this month, parties of a year).
ALTER TABLE Party ADD COLUMN IF NOT EXISTS CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP;

-- Party kinds: Globals.ParticipantType 1..9.
CREATE TABLE IF NOT EXISTS ParticipantType (
    P_Type_Code INT PRIMARY KEY,
    P_Type_Name VARCHAR(200) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO ParticipantType (P_Type_Code, P_Type_Name) VALUES
    (1, 'طرف'), (2, 'محامي المكتب'), (3, 'محامي الخصم'), (4, 'موظف المكتب'), (5, 'شركة'),
    (6, 'موكل'), (7, 'مورد'), (8, 'خبير'), (9, 'أصول');

-- Companies ----------------------------------------------------------------------------------------

-- A company's file; CompanyCode is the company's own party code when the screen sends one.
CREATE TABLE IF NOT EXISTS Company_Main (
    CompanyCode INT AUTO_INCREMENT PRIMARY KEY,
    CompanyTypeCode INT NULL, CompanyTypeCodeTwo INT NULL, CompanyYear INT NULL,
    CompanyField VARCHAR(200) NULL, CompanyNo VARCHAR(100) NULL, CompanyNatNo VARCHAR(100) NULL,
    CompanyEstablishCode INT NULL, CompanyCapital VARCHAR(100) NULL, CompanyStatusCode INT NULL,
    CompanyDividend VARCHAR(100) NULL, CompanyCapitalPaid VARCHAR(100) NULL,
    CompanyEmail VARCHAR(200) NULL, CompanyFax VARCHAR(50) NULL, CompanyTel VARCHAR(50) NULL,
    CompanyAddress VARCHAR(400) NULL, CompanyCreationDate DATETIME NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Company_Commi (
    CompCommCode INT AUTO_INCREMENT PRIMARY KEY,
    CompanyCode INT NOT NULL, CommTypeCode INT NULL, CommPartyID INT NULL,
    CommIssueDate DATETIME NULL, CommLawNO VARCHAR(100) NULL, CommNote VARCHAR(1000) NULL,
    KEY IX_Company_Commi (CompanyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Company_ShareHolder (
    ShareHolderCode INT AUTO_INCREMENT PRIMARY KEY,
    CompanyCode INT NOT NULL, CompPartyID INT NULL,
    CompPartyShare_Dividend VARCHAR(100) NULL, CompPartyShare_PIK VARCHAR(100) NULL,
    CompanyPartyNote VARCHAR(1000) NULL,
    KEY IX_Company_ShareHolder (CompanyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Company_Managment (
    MgtCode INT AUTO_INCREMENT PRIMARY KEY,
    CompanyCode INT NOT NULL, MgtPartyID INT NULL, MgtPartyRoleCode INT NULL,
    MgtStartDate DATETIME NULL, MgtEndDate DATETIME NULL,
    KEY IX_Company_Managment (CompanyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- ContactCode: the contact person's party code.
CREATE TABLE IF NOT EXISTS Company_Contacts (
    RowCode INT AUTO_INCREMENT PRIMARY KEY,
    CompanyCode INT NOT NULL, ContactCode INT NULL,
    ContactTel VARCHAR(100) NULL, ContactNote VARCHAR(1000) NULL,
    KEY IX_Company_Contacts (CompanyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The company lookups that have no table of their own (Opr of _Company_Lookups_Operations):
-- Field (second company type), Comm (commission types), Manager (manager roles), AlertContact.
CREATE TABLE IF NOT EXISTS Company_Lookup (
    Category VARCHAR(50) NOT NULL,
    TheCode INT NOT NULL,
    TheName VARCHAR(200) NOT NULL,
    PRIMARY KEY (Category, TheCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO Company_Lookup (Category, TheCode, TheName) VALUES
    ('Field', 1, 'تجاري'), ('Field', 2, 'صناعي'), ('Field', 3, 'خدمي'),
    ('Comm', 1, 'مفوض بالتوقيع'), ('Comm', 2, 'وكيل'),
    ('Manager', 1, 'مدير عام'), ('Manager', 2, 'رئيس مجلس الإدارة'), ('Manager', 3, 'عضو مجلس الإدارة'),
    ('AlertContact', 1, 'هاتف'), ('AlertContact', 2, 'بريد إلكتروني');

-- Contracts (works) --------------------------------------------------------------------------------

-- Work types 1..8 (UC_Work): agreements, consultations, meetings, powers of attorney, warnings, bonds,
-- regulations, requests; each may have sub types.
CREATE TABLE IF NOT EXISTS ContractType (
    ContractTypeCode INT PRIMARY KEY,
    ContractTypeName VARCHAR(200) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO ContractType (ContractTypeCode, ContractTypeName) VALUES
    (1, 'اتفاقيات'), (2, 'استشارات'), (3, 'اجتماعات'), (4, 'وكالات'),
    (5, 'إنذارات'), (6, 'سندات'), (7, 'لوائح'), (8, 'طلبات');

CREATE TABLE IF NOT EXISTS ContractTypeSub (
    ContractTypeSubCode INT AUTO_INCREMENT PRIMARY KEY,
    ContractType INT NOT NULL,
    ContractTypeSubName VARCHAR(200) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- CaseCode: the case the work is linked to (NULL: none). ContractStatus: ContractData.intContract_IsRejected.
CREATE TABLE IF NOT EXISTS Contract (
    ContractCode INT AUTO_INCREMENT PRIMARY KEY,
    ContractType INT NULL, ContractType_Sub INT NULL,
    ContractName VARCHAR(400) NULL, ContractNotes TEXT NULL,
    ContractDepartment INT NULL, ContractGovProc INT NULL,
    ContractDate DATETIME NULL, WarningDate DATETIME NULL,
    HearingAppearance INT NULL, ParticipantCode INT NULL, CaseCode INT NULL,
    ContractStatus INT NULL, Contract_Gov_No VARCHAR(100) NULL,
    Contract_Location INT NULL, Contract_Court INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KEY IX_Contract_Case (CaseCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- PartySide: 1 the client's side, 2 the other side, 3 others; PartyTypeCode: PartyTypeDefinition.
CREATE TABLE IF NOT EXISTS Contract_Party (
    ContractPartyCode INT AUTO_INCREMENT PRIMARY KEY,
    ContractCode INT NOT NULL, PartyCode INT NOT NULL,
    PartyTypeCode INT NULL, PartyTypeName VARCHAR(200) NULL,
    PartyAtternoyCode INT NULL, PartySide INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Contract_Party (ContractCode, PartyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ContractMoney (
    ConCode INT AUTO_INCREMENT PRIMARY KEY,
    ContractCode INT NOT NULL,
    ConName VARCHAR(400) NULL, ConDesc VARCHAR(1000) NULL,
    ConIsPaid TINYINT(1) NOT NULL DEFAULT 0, ConDate DATETIME NULL,
    ConAmount DECIMAL(18,3) NULL, ConPaidType INT NULL, OrginalAmount DECIMAL(18,3) NULL,
    ConReceiveDate DATETIME NULL,
    KEY IX_ContractMoney (ContractCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Journal lines (TransService): one debit or credit line of entry Trans_Code on account Acc_Code.
CREATE TABLE IF NOT EXISTS TransDetail (
    LineCode INT AUTO_INCREMENT PRIMARY KEY,
    Trans_Code INT NOT NULL, SerialCode INT NULL,
    Debit DECIMAL(18,3) NOT NULL DEFAULT 0, Credit DECIMAL(18,3) NOT NULL DEFAULT 0,
    Acc_Code INT NULL,
    KEY IX_TransDetail (Trans_Code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
