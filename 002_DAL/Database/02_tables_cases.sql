-- Tables of the cases area: cases and their parties, classes, judges, results, notes, warnings, folders and
-- files, hearings, case money (fees, base/expense/client money, agreed amounts), the calendar (_HK_Calender)
-- and its alert parties, and the description lookups the calendar functions read (MariaDB, utf8mb4).
-- Names and columns follow the parameters the DAL sends and the columns it reads back (20_procs_cases.sql).
-- Party is the parties area's table (03_tables_parties.sql).

SET NAMES utf8mb4;

-- Descriptions by category and code (Get_Desc_by_Desc_Category): calendar categories, statuses, types and
-- reminder durations, payment and fee types, hearing types.
CREATE TABLE IF NOT EXISTS Desc_Category (
    DescCategory VARCHAR(50) NOT NULL,
    DescCode INT NOT NULL,
    DescText VARCHAR(200) NOT NULL,
    DescValue INT NULL,
    PRIMARY KEY (DescCategory, DescCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO Desc_Category (DescCategory, DescCode, DescText, DescValue) VALUES
    ('TEM-Status-Desc', 1, 'جديدة', NULL), ('TEM-Status-Desc', 2, 'قيد التنفيذ', NULL), ('TEM-Status-Desc', 3, 'مكتملة', NULL),
    ('TEM-Type-Desc', 1, 'مهمة', NULL), ('TEM-Type-Desc', 2, 'موعد', NULL), ('TEM-Type-Desc', 3, 'تذكير', NULL),
    ('TEM-Category-Desc', 0, 'أخرى', NULL), ('TEM-Category-Desc', 1, 'قضايا', NULL), ('TEM-Category-Desc', 2, 'جلسات', NULL),
    ('TEM-Category-Desc', 3, 'أعمال محاماة', NULL), ('TEM-Category-Desc', 4, 'مشاركين', NULL), ('TEM-Category-Desc', 5, 'شركات', NULL),
    ('TEM-Category-Desc', 6, 'مكتب', NULL), ('TEM-Category-Desc', 7, 'فواتير', NULL), ('TEM-Category-Desc', 8, 'مصاريف', NULL),
    ('TEM-Category-Desc', 9, 'رواتب', NULL), ('TEM-Category-Desc', 10, 'تحصيلات', NULL), ('TEM-Category-Desc', 11, 'محاسبة', NULL),
    ('TEM-Category-Desc', 12, 'أصول', NULL),
    ('Reminder-Duration', 1, '15 دقيقة', 15), ('Reminder-Duration', 2, '30 دقيقة', 30), ('Reminder-Duration', 3, 'ساعة', 60),
    ('Reminder-Duration', 4, 'يوم', 1440), ('Reminder-Duration', 5, 'أسبوع', 10080),
    ('Paid-Type-Desc', 1, 'نقدا', NULL), ('Paid-Type-Desc', 2, 'شيك', NULL), ('Paid-Type-Desc', 3, 'تحويل', NULL),
    ('Fee-Type-Desc', 1, 'مبلغ ثابت', NULL), ('Fee-Type-Desc', 2, 'بالساعة', NULL),
    ('Hearing-Type-Desc', 1, 'جلسة', NULL), ('Hearing-Type-Desc', 2, 'إجراء', NULL), ('Hearing-Type-Desc', 3, 'مسودة', NULL),
    ('Party-Side-Desc', 1, 'الموكل', NULL), ('Party-Side-Desc', 2, 'الخصم', NULL);

-- Cases ---------------------------------------------------------------------------------------------

-- A case number is location + court type + serial + year (or the custom code). Related cases share
-- CaseGroup and are ordered by Case_SerialOrder; a case that stands alone has neither.
-- CaseExclusive: the user code the case is reserved to (NULL or 0: everyone).
CREATE TABLE IF NOT EXISTS Cases (
    CaseID INT AUTO_INCREMENT PRIMARY KEY,
    CaseGroup INT NULL,
    Case_SerialOrder INT NULL,
    CaseOfficeCode INT NULL,
    Case_Location INT NULL,
    Case_Ctype INT NULL,
    Case_Serial INT NULL,
    Case_Year INT NULL,
    Case_Date DATETIME NULL,
    CaseStatus INT NULL,
    CaseType INT NULL,
    CaseExclusive INT NULL,
    CaseCodeCustom VARCHAR(100) NULL,
    CaseMoneyRecord VARCHAR(100) NULL,
    CaseDesc VARCHAR(1000) NULL,
    CaseAgreedFees VARCHAR(200) NULL,
    CaseValue VARCHAR(200) NULL,
    CurrentAppearance INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_Cases_No (Case_Location, Case_Ctype, Case_Serial, Case_Year),
    KEY IX_Cases_Group (CaseGroup)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- A case's status history: each status it was given and when.
CREATE TABLE IF NOT EXISTS CaseStatusProgress (
    StatusProgressCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    CaseStatusCode INT NULL,
    CaseStatusDate DATETIME NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_CaseStatusProgress_Case (CaseCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- PartySide: 1 the office's side (client), 2 the other side.
CREATE TABLE IF NOT EXISTS Case_Party (
    CasePartyCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    PartyCode INT NOT NULL,
    PartyTypeCode INT NULL,
    PartyAtternoyCode INT NULL,
    PartySide INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Case_Party (CaseCode, PartyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- MainClassCode: 1 the case's main class, 0 another.
CREATE TABLE IF NOT EXISTS Case_CaseClass (
    CaseCode INT NOT NULL,
    CaseClassCode INT NOT NULL,
    MainClassCode INT NOT NULL DEFAULT 0,
    PRIMARY KEY (CaseCode, CaseClassCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseAppearanceJudge (
    CaseCode INT NOT NULL,
    AppearanceCode INT NULL,
    JudgeCode INT NOT NULL,
    JudgeChiefCode INT NULL,
    KEY IX_CaseAppearanceJudge_Case (CaseCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseResult (
    CaseResultCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    CaseResultType VARCHAR(200) NULL,
    CaseResultNotes VARCHAR(2000) NULL,
    CaseResultDate DATETIME NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Note (
    NoteCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    NoteType VARCHAR(200) NULL,
    Notes TEXT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Warning (
    WarningCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    WarningNumber VARCHAR(100) NULL,
    WarningDate DATETIME NULL,
    AppealDate DATETIME NULL,
    Notes VARCHAR(2000) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Folders and files of a case (FolderCategory / FileCategory: Globals.FilesTypeLocations).
CREATE TABLE IF NOT EXISTS Folder (
    FolderCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NULL,
    FolderName VARCHAR(400) NULL,
    FolderPath VARCHAR(1000) NULL,
    FolderDesc VARCHAR(1000) NULL,
    FolderCategory INT NULL,
    LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS File (
    FileCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NULL,
    FolderCode INT NULL,
    FileName VARCHAR(400) NULL,
    FilePath VARCHAR(1000) NULL,
    FileDesc VARCHAR(1000) NULL,
    FileCategory INT NULL,
    FolderName VARCHAR(400) NULL,
    LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Folders kept on the file server, of any record (RelatedCode in FolderCategory), and their files.
CREATE TABLE IF NOT EXISTS FTP_Folder (
    FolderCode INT AUTO_INCREMENT PRIMARY KEY,
    RelatedCode INT NULL,
    FolderName VARCHAR(400) NULL,
    FolderPath VARCHAR(1000) NULL,
    FolderCategory INT NULL,
    LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS FTP_File (
    FileCode INT AUTO_INCREMENT PRIMARY KEY,
    FolderCode INT NOT NULL,
    FileNamee VARCHAR(400) NULL,
    FileSizee VARCHAR(50) NULL,
    LastUpdated DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Hearings -----------------------------------------------------------------------------------------

-- IsHearingOpr: the hearing type (Hearing-Type-Desc); HearingRepresenter: the user who attends.
CREATE TABLE IF NOT EXISTS Hearing (
    HearingCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    AlertCode INT NULL,
    HearingReason VARCHAR(1000) NULL,
    HearingNote VARCHAR(2000) NULL,
    HearingDate DATETIME NULL,
    HearingTime DATETIME NULL,
    HearingRepresenter INT NULL,
    HearingAppearance INT NULL,
    IsHearingOpr INT NULL,
    DepartmentCode INT NULL,
    RowOrder INT NULL,
    LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_Hearing_Case (CaseCode),
    KEY IX_Hearing_Date (HearingDate)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Case money ---------------------------------------------------------------------------------------

-- Fees and payments of a party on a case (CaseID) or a contract (ContractCode).
CREATE TABLE IF NOT EXISTS CaseMoney (
    FECode INT AUTO_INCREMENT PRIMARY KEY,
    CaseMoneyRecord VARCHAR(100) NULL,
    PartyMoneyRecord VARCHAR(100) NULL,
    FEName VARCHAR(400) NULL,
    FEPaymentType INT NULL,
    FEType INT NULL,
    FEHour INT NULL, FEMint INT NULL, FERate INT NULL,
    FEValue DECIMAL(18,3) NULL,
    FENote VARCHAR(2000) NULL,
    FEDueDate DATETIME NULL,
    FEPayDate DATETIME NULL,
    FEIsPaid INT NOT NULL DEFAULT 0,
    FEIsFee INT NOT NULL DEFAULT 0,
    PartyCode INT NULL,
    CaseID INT NULL,
    ContractCode INT NULL,
    ContractType INT NULL,
    Case_Location INT NULL, Case_Ctype INT NULL, Case_Year INT NULL, Case_Serial INT NULL,
    AlertCode INT NULL,
    InvoiceNo VARCHAR(100) NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_CaseMoney_Case (CaseID)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CaseMoney_AgreedAmount (
    AgreedCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseMoneyRecord VARCHAR(100) NULL,
    PartyMoneyRecord VARCHAR(100) NULL,
    PartyCode INT NULL,
    AgreedValue DECIMAL(18,3) NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS BaseMoney (
    BaseCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    BaseName VARCHAR(400) NULL, BaseDesc VARCHAR(1000) NULL,
    BaseIsPaid TINYINT(1) NOT NULL DEFAULT 0, BaseDate DATETIME NULL,
    BaseAmount DECIMAL(18,3) NULL, BasePaidType INT NULL, OrginalAmount DECIMAL(18,3) NULL,
    BaseReceiveDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ExpMoney (
    ExpCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    ExpName VARCHAR(400) NULL, ExpDesc VARCHAR(1000) NULL,
    ExpIsPaid TINYINT(1) NOT NULL DEFAULT 0, ExpDate DATETIME NULL,
    ExpAmount DECIMAL(18,3) NULL, ExpPaidType INT NULL, OrginalAmount DECIMAL(18,3) NULL,
    ExpReceiveDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ClnMoney (
    ClnCode INT AUTO_INCREMENT PRIMARY KEY,
    CaseCode INT NOT NULL,
    ClnName VARCHAR(400) NULL, ClnDesc VARCHAR(1000) NULL,
    ClnIsPaid TINYINT(1) NOT NULL DEFAULT 0, ClnDate DATETIME NULL,
    ClnAmount DECIMAL(18,3) NULL, ClnPaidType INT NULL, OrginalAmount DECIMAL(18,3) NULL,
    ClnReceiveDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Calendar and alerts ------------------------------------------------------------------------------

-- A task or appointment (TEMTypeCode) sent from one user to another (SendTo: a user code, 9999990 everyone),
-- about a record (RelatedCode in RelatedCategoryCode: Globals.RelatedCategory). Its reminder is due
-- ReminderDurationTime minutes before TEMStart. TEMStatus: Globals.TEMStatus.
CREATE TABLE IF NOT EXISTS _HK_Calender (
    TEMCode INT AUTO_INCREMENT PRIMARY KEY,
    TEMTypeCode INT NULL,
    TEMCategoryCode INT NULL,
    TEMSubject VARCHAR(400) NULL,
    TEMNote VARCHAR(2000) NULL,
    TEMDate DATETIME NULL,
    TEMStart DATETIME NULL,
    TEMEnd DATETIME NULL,
    TEMStatus INT NOT NULL DEFAULT 1,
    TEMAllDay INT NOT NULL DEFAULT 0,
    ReminderDurationCode INT NULL,
    ReminderDurationTime INT NULL,
    SendTo INT NULL,
    SendFrom INT NULL,
    RelatedCode INT NULL,
    RelatedCategoryCode INT NULL,
    SubRelatedCatCode INT NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_HK_Calender_SendTo (SendTo, TEMStart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Parties (users or parties) told of an alert (AlertParty) or a calendar item (CalendarParty).
CREATE TABLE IF NOT EXISTS AlertParty (
    AlertCode INT NOT NULL,
    AlertPartyCode INT NULL,
    AlertPartyType INT NULL,
    AlertUserCode INT NULL,
    AlertPartyEmail VARCHAR(200) NULL,
    KEY IX_AlertParty (AlertCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS CalendarParty (
    AlertCode INT NOT NULL,
    AlertPartyCode INT NULL,
    AlertUserCode INT NULL,
    KEY IX_CalendarParty (AlertCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
