-- Client subscriptions (SubscriptionCls, frmSubscribtion): a client's subscription (its office code, dates,
-- agreed fees and cycle, limits, online database and FTP flags, connection and FTP account) and its plan (the
-- features it grants, one row a subscription). Plain data: nothing here is read by the licence check.
-- Parameter names are the DAL's without '@'; a parameter the DAL does not send arrives as NULL.

CREATE TABLE IF NOT EXISTS Subscription_M (
    Sub_Code INT AUTO_INCREMENT PRIMARY KEY,
    Office_Code VARCHAR(50) NOT NULL, PartyCode INT NULL, Plan_Code INT NULL,
    AgreedFees DECIMAL(18,3) NULL, Cycle INT NULL, F_Start DATETIME NULL, F_End DATETIME NULL,
    F_MaxUsers INT NULL, F_MaxStorage INT NULL, F_OnlineStorage INT NOT NULL DEFAULT 0, F_OnlineDB INT NOT NULL DEFAULT 0,
    ConnString VARCHAR(1000) NULL, FTP_Address VARCHAR(200) NULL, FTP_UserName VARCHAR(100) NULL, FTP_Password VARCHAR(100) NULL,
    Active TINYINT(1) NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_Subscription_Party (PartyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS Plan_M (
    Sub_Code INT PRIMARY KEY, Plan_Code INT NULL, Office_Code VARCHAR(50) NULL,
    F_Base INT NOT NULL DEFAULT 0, F_Work INT NOT NULL DEFAULT 0, F_CustomFields INT NOT NULL DEFAULT 0,
    F_Company INT NOT NULL DEFAULT 0, F_Income INT NOT NULL DEFAULT 0, F_Outcome INT NOT NULL DEFAULT 0,
    F_Collect INT NOT NULL DEFAULT 0, F_Payroll INT NOT NULL DEFAULT 0, F_Accounting INT NOT NULL DEFAULT 0,
    F_DocSearch INT NOT NULL DEFAULT 0, F_Start DATETIME NULL, F_End DATETIME NULL,
    Active TINYINT(1) NOT NULL DEFAULT 0, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

DELIMITER $$

-- Opr: Select/Search or none (one subscription by SubscriptionCode, else a party's, the latest first), Add,
-- Update, Post (made active), Delete (with its plan). Then the subscription with strMessage.
DROP PROCEDURE IF EXISTS _Subscription_M_Operations $$
CREATE PROCEDURE _Subscription_M_Operations(
    IN Opr VARCHAR(50), IN SubscriptionCode INT, IN OfficeCode VARCHAR(50), IN PartyCode INT, IN PlanCode INT,
    IN AgreedFees DECIMAL(18,3), IN Cycle INT, IN StartDate DATETIME, IN EndDate DATETIME, IN MaxUsers INT,
    IN MaxStorage INT, IN F_FTPOnline INT, IN F_DBOnline INT, IN ConnString VARCHAR(1000), IN FTP_Address VARCHAR(200),
    IN FTP_UserName VARCHAR(100), IN FTP_Password VARCHAR(100), IN Active INT, IN CreatedBy INT, IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT NULLIF(SubscriptionCode, 0);
    DECLARE vMsg VARCHAR(20);
    IF Opr IS NULL OR Opr IN ('Select', 'Search') THEN
        SELECT s.*, NULL AS strMessage, GetUserName(s.LastUpdatedBy) AS LastUpdatedByName FROM Subscription_M s
        WHERE (vCode IS NULL OR s.Sub_Code = vCode) AND (vCode IS NOT NULL OR s.PartyCode = PartyCode)
        ORDER BY s.F_Start DESC, s.Sub_Code DESC;
    ELSE
        IF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Subscription_M (Office_Code, PartyCode, Plan_Code, AgreedFees, Cycle, F_Start, F_End, F_MaxUsers, F_MaxStorage,
                F_OnlineStorage, F_OnlineDB, ConnString, FTP_Address, FTP_UserName, FTP_Password, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (OfficeCode, PartyCode, PlanCode, AgreedFees, Cycle, StartDate, EndDate, MaxUsers, MaxStorage, IFNULL(F_FTPOnline, 0),
                IFNULL(F_DBOnline, 0), ConnString, FTP_Address, FTP_UserName, FTP_Password, IFNULL(Active, 0), CreatedBy,
                IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF NOT EXISTS (SELECT 1 FROM Subscription_M s WHERE s.Sub_Code = vCode) THEN
            SET vMsg = '-400';
        ELSEIF Opr = 'Update' THEN
            UPDATE Subscription_M s SET s.Office_Code = OfficeCode, s.PartyCode = PartyCode, s.Plan_Code = PlanCode, s.AgreedFees = AgreedFees,
                s.Cycle = Cycle, s.F_Start = StartDate, s.F_End = EndDate, s.F_MaxUsers = MaxUsers, s.F_MaxStorage = MaxStorage,
                s.F_OnlineStorage = IFNULL(F_FTPOnline, 0), s.F_OnlineDB = IFNULL(F_DBOnline, 0), s.ConnString = ConnString,
                s.FTP_Address = FTP_Address, s.FTP_UserName = FTP_UserName, s.FTP_Password = FTP_Password, s.Active = IFNULL(Active, s.Active),
                s.LastUpdatedBy = LastUpdatedBy, s.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE s.Sub_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Post' THEN
            UPDATE Subscription_M s SET s.Active = 1, s.LastUpdatedBy = IFNULL(LastUpdatedBy, s.LastUpdatedBy), s.LastUpdatedDate = NOW()
            WHERE s.Sub_Code = vCode;
            UPDATE Plan_M p SET p.Active = 1 WHERE p.Sub_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Plan_M WHERE Plan_M.Sub_Code = vCode;
            DELETE FROM Subscription_M WHERE Subscription_M.Sub_Code = vCode;
            SET vMsg = '-300';
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT s.*, vMsg AS strMessage, GetUserName(s.LastUpdatedBy) AS LastUpdatedByName
        FROM (SELECT 1 AS one) d LEFT JOIN Subscription_M s ON s.Sub_Code = vCode;
    END IF;
END $$

-- Opr: Select or none (the subscription's plan), Save/Add/Update (the plan of SubscriptionCode written, made
-- when missing; it takes the subscription's office code, dates and active flag). Then the plan.
DROP PROCEDURE IF EXISTS _Plan_M_Operations $$
CREATE PROCEDURE _Plan_M_Operations(
    IN Opr VARCHAR(50), IN SubscriptionCode INT, IN PlanCode INT, IN F_Base INT, IN F_Work INT, IN F_CustomFields INT,
    IN F_Company INT, IN F_Income INT, IN F_Outcome INT, IN F_Collect INT, IN F_Payroll INT, IN F_Accounting INT,
    IN F_DocSearch INT)
BEGIN
    IF Opr IN ('Save', 'Add', 'Update') THEN
        INSERT INTO Plan_M (Sub_Code, Plan_Code, F_Base, F_Work, F_CustomFields, F_Company, F_Income, F_Outcome, F_Collect, F_Payroll,
            F_Accounting, F_DocSearch, LastUpdatedDate)
        VALUES (SubscriptionCode, PlanCode, IFNULL(F_Base, 0), IFNULL(F_Work, 0), IFNULL(F_CustomFields, 0), IFNULL(F_Company, 0),
            IFNULL(F_Income, 0), IFNULL(F_Outcome, 0), IFNULL(F_Collect, 0), IFNULL(F_Payroll, 0), IFNULL(F_Accounting, 0),
            IFNULL(F_DocSearch, 0), NOW())
        ON DUPLICATE KEY UPDATE Plan_Code = VALUES(Plan_Code), F_Base = VALUES(F_Base), F_Work = VALUES(F_Work),
            F_CustomFields = VALUES(F_CustomFields), F_Company = VALUES(F_Company), F_Income = VALUES(F_Income),
            F_Outcome = VALUES(F_Outcome), F_Collect = VALUES(F_Collect), F_Payroll = VALUES(F_Payroll),
            F_Accounting = VALUES(F_Accounting), F_DocSearch = VALUES(F_DocSearch), LastUpdatedDate = NOW();
        UPDATE Plan_M p JOIN Subscription_M s ON s.Sub_Code = p.Sub_Code
        SET p.Office_Code = s.Office_Code, p.F_Start = s.F_Start, p.F_End = s.F_End, p.Active = s.Active
        WHERE p.Sub_Code = SubscriptionCode;
    END IF;
    SELECT p.* FROM Plan_M p WHERE p.Sub_Code = SubscriptionCode;
END $$

DELIMITER ;
