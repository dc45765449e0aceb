-- Procedures of the cases area: cases (CaseCls, CaseService, CaseStatusProgressCls), their parties, classes, judges, results,
-- notes, warnings, folders and files; hearings (HearingCls); case money (CaseFinancialCls and CaseCls'
-- base/expense/client money); alerts (AlertCls) and the calendar (CalenderCls); and the scalar functions
-- the raw SQL of GalreniaService calls (GetUserName is in 10_procs_start.sql).
-- Each procedure takes the parameters the DAL sends (names without @) and returns the columns it reads.
-- Opr codes: Add/Insert, Update, Delete (any case); Select reads. Code parameters of filters take NULL, 0
-- or -1 as "any".
-- A case number (location + court type + serial + year, or the custom code) names one case: _Case_Insert
-- and _Case_Update refuse one that another case has (no row back), _Case_CheckExists finds it.
-- Related cases share CaseGroup, ordered by Case_SerialOrder 1..n; unlinking or deleting one closes the
-- gap and keeps the others' order. Deleting a case deletes its parties, classes, judges, results, notes,
-- warnings, status history, folders and files, hearings and money rows.

DELIMITER $$

-- Scalar functions ------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS Get_Desc_by_Desc_Category $$
CREATE FUNCTION Get_Desc_by_Desc_Category(pCategory VARCHAR(50), pCode INT) RETURNS VARCHAR(200) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT d.DescText FROM Desc_Category d WHERE d.DescCategory = pCategory AND d.DescCode = pCode);
END $$

-- The time left before a calendar item starts, in words (pMinutes: from now to its start).
DROP FUNCTION IF EXISTS CreateTimeLeftDesc $$
CREATE FUNCTION CreateTimeLeftDesc(pMinutes INT, pSubject VARCHAR(400), pCategory INT, pStatus INT)
    RETURNS VARCHAR(400) CHARSET utf8mb4
    DETERMINISTIC
BEGIN
    DECLARE vAbs INT;
    DECLARE vText VARCHAR(100);
    IF pStatus = 3 THEN RETURN 'مكتملة'; END IF;
    IF pMinutes IS NULL THEN RETURN ''; END IF;
    SET vAbs = ABS(pMinutes);
    SET vText = CASE
        WHEN vAbs < 60 THEN CONCAT(vAbs, ' دقيقة')
        WHEN vAbs < 1440 THEN CONCAT(vAbs DIV 60, ' ساعة ', vAbs MOD 60, ' دقيقة')
        ELSE CONCAT(vAbs DIV 1440, ' يوم') END;
    IF pMinutes < 0 THEN RETURN CONCAT('متأخرة ', vText); END IF;
    RETURN CONCAT('بعد ', vText);
END $$

DROP FUNCTION IF EXISTS GetPartyFullName $$
CREATE FUNCTION GetPartyFullName(pPartyCode INT) RETURNS VARCHAR(400) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT CONCAT_WS(' ', NULLIF(p.P_Fname, ''), NULLIF(p.P_Sname, ''), NULLIF(p.p_Tname, ''), NULLIF(p.P_FamilyName, ''))
            FROM Party p WHERE p.ParticipantCode = pPartyCode);
END $$

-- The name of the party a user stands for, else the user's own name.
DROP FUNCTION IF EXISTS GetPartyName_byUserCode $$
CREATE FUNCTION GetPartyName_byUserCode(pUserCode INT) RETURNS VARCHAR(400) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT COALESCE(GetPartyFullName(u.PartyCode), u.UserFullName) FROM Users u WHERE u.UserCode = pUserCode);
END $$

DROP FUNCTION IF EXISTS GetJudgeFullName $$
CREATE FUNCTION GetJudgeFullName(pJudgeCode INT) RETURNS VARCHAR(400) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT CONCAT_WS(' ', NULLIF(j.JudgeFirstName, ''), NULLIF(j.JudgeSecondName, ''), NULLIF(j.JudgeThirdName, ''),
                   NULLIF(j.JudgeFamilyName, '')) FROM Judge j WHERE j.JudgeCode = pJudgeCode);
END $$

-- A case's name: serial - year - court type - location.
DROP FUNCTION IF EXISTS GetCaseName $$
CREATE FUNCTION GetCaseName(pCaseID INT) RETURNS VARCHAR(400) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT CONCAT_WS(' - ', c.Case_Serial, c.Case_Year, t.CourtTypeName, l.LocationName)
            FROM Cases c LEFT JOIN Ctype t ON t.CourtTypeCode = c.Case_Ctype LEFT JOIN Location l ON l.LocationCode = c.Case_Location
            WHERE c.CaseID = pCaseID);
END $$

-- The names of a case's parties on one side (1 the office's client, 2 the other side).
DROP FUNCTION IF EXISTS GetCaseSideParties $$
CREATE FUNCTION GetCaseSideParties(pCaseID INT, pSide INT) RETURNS VARCHAR(2000) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT GROUP_CONCAT(GetPartyFullName(cp.PartyCode) ORDER BY cp.CasePartyCode SEPARATOR '، ')
            FROM Case_Party cp WHERE cp.CaseCode = pCaseID AND cp.PartySide = pSide);
END $$

-- The name of the record a calendar item or money row is about (Globals.RelatedCategory: 1 case,
-- 2 hearing, 3 work/contract, 4 party). A contract is named from the contracts area's table when it is there.
DROP FUNCTION IF EXISTS GetCaseContractName $$
CREATE FUNCTION GetCaseContractName(pRelatedCode INT, pCategory INT) RETURNS VARCHAR(400) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    DECLARE vName VARCHAR(400) DEFAULT NULL;
    DECLARE CONTINUE HANDLER FOR SQLEXCEPTION SET vName = NULL;
    IF pRelatedCode IS NULL THEN RETURN NULL; END IF;
    CASE pCategory
        WHEN 1 THEN SET vName = GetCaseName(pRelatedCode);
        WHEN 2 THEN SET vName = (SELECT GetCaseName(h.CaseCode) FROM Hearing h WHERE h.HearingCode = pRelatedCode);
        WHEN 3 THEN SET vName = (SELECT k.ContractName FROM Contract k WHERE k.ContractCode = pRelatedCode);
        WHEN 4 THEN SET vName = GetPartyFullName(pRelatedCode);
        ELSE SET vName = NULL;
    END CASE;
    RETURN vName;
END $$

DELIMITER ;

-- Views the procedures read: a case with its names, a hearing with its case, a calendar item with its
-- descriptions.

CREATE OR REPLACE VIEW vw_Cases AS
SELECT IFNULL(c.Case_SerialOrder, 0) AS Case_SerialOrder, c.CaseGroup, c.CaseID, c.CaseOfficeCode, c.Case_Location, c.Case_Ctype, c.Case_Serial,
       c.Case_Year, c.Case_Date, c.CaseStatus, GetUserName(c.LastUpdatedBy) AS LastUpdatedByName, c.LastUpdatedDate,
       c.CaseType, CONCAT_WS(' - ', c.Case_Serial, c.Case_Year, t.CourtTypeName, l.LocationName) AS CaseName,
       s.CaseStatusName, y.CaseTypeName, c.CaseExclusive,
       IF(IFNULL(c.CaseExclusive, 0) > 0, GetUserName(c.CaseExclusive), '') AS ExculsiveTo,
       c.CaseCodeCustom, c.CaseMoneyRecord,
       (SELECT r.CaseResultType FROM CaseResult r WHERE r.CaseCode = c.CaseID
        ORDER BY r.CaseResultDate DESC, r.CaseResultCode DESC LIMIT 1) AS Pre_Case_Result,
       c.CaseDesc, c.CaseAgreedFees, c.CaseValue, c.CurrentAppearance, a.AppearanceName AS CaseAppearanceName,
       l.LocationName, t.CourtTypeName, c.Case_Year AS XYear,
       GetCaseSideParties(c.CaseID, 1) AS OfficeAttParty, GetCaseSideParties(c.CaseID, 2) AS PlainyiffParty,
       c.CreatedBy, c.LastUpdatedBy
FROM Cases c
LEFT JOIN Ctype t ON t.CourtTypeCode = c.Case_Ctype
LEFT JOIN Location l ON l.LocationCode = c.Case_Location
LEFT JOIN CaseStatus s ON s.CaseStatusCode = c.CaseStatus
LEFT JOIN CaseType y ON y.CaseTypeCode = c.CaseType
LEFT JOIN Appearance a ON a.AppearanceCode = c.CurrentAppearance;

CREATE OR REPLACE VIEW vw_Hearing AS
SELECT h.CaseCode, h.HearingCode, h.AlertCode, h.HearingReason, h.HearingNote, h.HearingDate, h.HearingTime,
       h.HearingRepresenter, GetUserName(h.HearingRepresenter) AS HearingRepresenterName, v.CaseName,
       a.AppearanceName, h.HearingAppearance AS HearingAppearanceCode, v.OfficeAttParty, v.PlainyiffParty,
       GetUserName(h.LastUpdatedBy) AS UserFullName, h.LastUpdatedDate, h.IsHearingOpr,
       Get_Desc_by_Desc_Category('Hearing-Type-Desc', h.IsHearingOpr) AS HearingTypeName,
       h.DepartmentCode, d.DepartmentName, v.CaseCodeCustom, h.RowOrder,
       YEAR(h.HearingDate) AS HYear, MONTH(h.HearingDate) AS HMonth,
       v.Case_Location, v.Case_Ctype, v.Case_Serial, v.Case_Year, v.ExculsiveTo, v.CaseExclusive,
       v.CaseTypeName, v.CaseStatusName,
       CreateTimeLeftDesc(TIMESTAMPDIFF(MINUTE, NOW(), h.HearingDate), h.HearingReason, 2, NULL) AS diffDateDesc
FROM Hearing h
JOIN vw_Cases v ON v.CaseID = h.CaseCode
LEFT JOIN Appearance a ON a.AppearanceCode = h.HearingAppearance
LEFT JOIN Department d ON d.DepartmentCode = h.DepartmentCode;

CREATE OR REPLACE VIEW vw_Calender AS
SELECT k.TEMCode, k.TEMTypeCode, k.TEMCategoryCode, k.TEMSubject, k.TEMNote, k.TEMDate, k.TEMStart, k.TEMEnd,
       k.TEMStatus, Get_Desc_by_Desc_Category('TEM-Status-Desc', k.TEMStatus) AS TEMStatusDesc,
       Get_Desc_by_Desc_Category('TEM-Status-Desc', k.TEMStatus) AS StatusName,
       k.ReminderDurationCode, k.ReminderDurationTime, k.SendTo,
       IF(k.SendTo = 9999990, 'إلى الجميع', GetUserName(k.SendTo)) AS SendToName,
       k.SendFrom, GetPartyName_byUserCode(k.SendFrom) AS SendFromName, k.TEMAllDay,
       Get_Desc_by_Desc_Category('TEM-Type-Desc', k.TEMTypeCode) AS TEMTypeDesc,
       Get_Desc_by_Desc_Category('TEM-Category-Desc', k.TEMCategoryCode) AS TEMCategoryDesc,
       k.LastUpdatedDate, GetUserName(k.LastUpdatedBy) AS LastUpdatedByName,
       k.RelatedCode, k.RelatedCategoryCode, GetCaseContractName(k.RelatedCode, k.RelatedCategoryCode) AS RelatedName,
       CreateTimeLeftDesc(TIMESTAMPDIFF(MINUTE, NOW(), k.TEMStart), k.TEMSubject, k.TEMCategoryCode, k.TEMStatus) AS myTimeDesc,
       k.SubRelatedCatCode
FROM _HK_Calender k;

DELIMITER $$

-- Cases ----------------------------------------------------------------------------------------------

-- Puts a case at the end of a group's order (pGroup NULL: takes it out of its group), closes the gap it
-- leaves, and dissolves a group left with one case.
DROP PROCEDURE IF EXISTS Case_SetGroup $$
CREATE PROCEDURE Case_SetGroup(IN pCaseID INT, IN pGroup INT)
BEGIN
    DECLARE vOld INT;
    DECLARE vOrder INT;
    SELECT c.CaseGroup, c.Case_SerialOrder INTO vOld, vOrder FROM Cases c WHERE c.CaseID = pCaseID;
    IF NOT (vOld <=> pGroup) THEN
        IF vOld IS NOT NULL THEN
            UPDATE Cases c SET c.Case_SerialOrder = c.Case_SerialOrder - 1
            WHERE c.CaseGroup = vOld AND c.CaseID <> pCaseID AND c.Case_SerialOrder > IFNULL(vOrder, 0);
            IF (SELECT COUNT(*) FROM Cases c WHERE c.CaseGroup = vOld AND c.CaseID <> pCaseID) = 1 THEN
                UPDATE Cases c SET c.CaseGroup = NULL, c.Case_SerialOrder = NULL WHERE c.CaseGroup = vOld AND c.CaseID <> pCaseID;
            END IF;
        END IF;
        UPDATE Cases c SET c.CaseGroup = pGroup,
            c.Case_SerialOrder = IF(pGroup IS NULL, NULL,
                (SELECT IFNULL(MAX(o.Case_SerialOrder), 0) + 1 FROM Cases o WHERE o.CaseGroup = pGroup))
        WHERE c.CaseID = pCaseID;
    END IF;
END $$

-- Links pCaseID to pLinkedID: both end in the linked case's group (a new group, numbered after the
-- linked case, when it has none).
DROP PROCEDURE IF EXISTS Case_Link $$
CREATE PROCEDURE Case_Link(IN pCaseID INT, IN pLinkedID INT, IN pGroup INT)
BEGIN
    DECLARE vGroup INT;
    IF pLinkedID IS NOT NULL AND pLinkedID > 0 AND pLinkedID <> pCaseID
            AND EXISTS (SELECT 1 FROM Cases c WHERE c.CaseID = pLinkedID) THEN
        SELECT COALESCE(c.CaseGroup, NULLIF(pGroup, 0), c.CaseID) INTO vGroup FROM Cases c WHERE c.CaseID = pLinkedID;
        CALL Case_SetGroup(pLinkedID, vGroup);
        CALL Case_SetGroup(pCaseID, vGroup);
    ELSEIF pGroup IS NOT NULL AND pGroup > 0 THEN
        CALL Case_SetGroup(pCaseID, pGroup);
    END IF;
END $$

-- The case of an ID, else of a custom code, else of a number.
DROP FUNCTION IF EXISTS Case_Find $$
CREATE FUNCTION Case_Find(pCaseID INT, pLocation INT, pCtype INT, pSerial INT, pYear INT, pCustom VARCHAR(100)) RETURNS INT
    READS SQL DATA
BEGIN
    IF IFNULL(pCaseID, 0) > 0 THEN
        RETURN (SELECT c.CaseID FROM Cases c WHERE c.CaseID = pCaseID);
    ELSEIF IFNULL(pCustom, '') <> '' THEN
        RETURN (SELECT c.CaseID FROM Cases c WHERE c.CaseCodeCustom = pCustom ORDER BY c.CaseID LIMIT 1);
    END IF;
    RETURN (SELECT c.CaseID FROM Cases c WHERE c.Case_Location = pLocation AND c.Case_Ctype = pCtype
            AND c.Case_Serial = pSerial AND c.Case_Year = pYear ORDER BY c.CaseID LIMIT 1);
END $$

-- Whether another case than pCaseID has the number or the custom code.
DROP FUNCTION IF EXISTS Case_NumberTaken $$
CREATE FUNCTION Case_NumberTaken(pCaseID INT, pLocation INT, pCtype INT, pSerial INT, pYear INT, pCustom VARCHAR(100)) RETURNS INT
    READS SQL DATA
BEGIN
    RETURN EXISTS (SELECT 1 FROM Cases c WHERE NOT (c.CaseID <=> pCaseID)
        AND ((c.Case_Location = pLocation AND c.Case_Ctype = pCtype AND c.Case_Serial = pSerial AND c.Case_Year = pYear)
             OR (IFNULL(pCustom, '') <> '' AND c.CaseCodeCustom = pCustom)));
END $$

-- One row always: CaseID -1 when no case has the number, -100 when the case is reserved to another user.
DROP PROCEDURE IF EXISTS _Case_CheckExists $$
CREATE PROCEDURE _Case_CheckExists(
    IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN LoggedUser INT,
    IN CaseCodeCustom VARCHAR(100), IN CaseCode INT)
BEGIN
    DECLARE vID INT DEFAULT Case_Find(CaseCode, Case_Location, Case_Ctype, Case_Serial, Case_Year, CaseCodeCustom);
    IF vID IS NULL THEN
        SELECT -1 AS CaseID, NULL AS CurrentAppearance, NULL AS CaseName, Case_Location AS Case_Location,
               Case_Ctype AS Case_Ctype, Case_Serial AS Case_Serial, Case_Year AS Case_Year, CaseCodeCustom AS CaseCodeCustom;
    ELSE
        SELECT IF(IFNULL(v.CaseExclusive, 0) > 0 AND NOT (v.CaseExclusive <=> LoggedUser), -100, v.CaseID) AS CaseID,
               v.CurrentAppearance, v.CaseName, v.Case_Location, v.Case_Ctype, v.Case_Serial, v.Case_Year, v.CaseCodeCustom
        FROM vw_Cases v WHERE v.CaseID = vID;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Case_Get $$
CREATE PROCEDURE _Case_Get(
    IN CaseID INT, IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN LoggedUser INT,
    IN CaseCodeCustom VARCHAR(100))
BEGIN
    DECLARE vID INT DEFAULT Case_Find(CaseID, Case_Location, Case_Ctype, Case_Serial, Case_Year, CaseCodeCustom);
    SELECT v.* FROM vw_Cases v WHERE v.CaseID = vID;
END $$

DROP PROCEDURE IF EXISTS _Case_Insert $$
CREATE PROCEDURE _Case_Insert(
    IN GroupCode INT, IN RelatedCaseGroup INT, IN RelatedCaseID INT, IN CaseOfficeCode INT, IN Case_Location INT,
    IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN Case_Date DATETIME, IN CreatedBy INT, IN Case_Status INT,
    IN LastUpdatedBy INT, IN CaseType INT, IN CaseExclusive INT, IN CaseCodeCustom VARCHAR(100),
    IN CaseMoneyRecord VARCHAR(100), IN CaseDesc VARCHAR(1000), IN CaseAgreedFees VARCHAR(200), IN CaseValue VARCHAR(200))
BEGIN
    DECLARE vID INT DEFAULT NULL;
    IF NOT Case_NumberTaken(NULL, Case_Location, Case_Ctype, Case_Serial, Case_Year, CaseCodeCustom) THEN
        -- The office's own number of the case (the case screen shows it): the next one when none is given.
        IF CaseOfficeCode IS NULL THEN SELECT IFNULL(MAX(c.CaseOfficeCode), 0) + 1 INTO CaseOfficeCode FROM Cases c; END IF;
        INSERT INTO Cases (CaseOfficeCode, Case_Location, Case_Ctype, Case_Serial, Case_Year, Case_Date, CaseStatus, CaseType,
                           CaseExclusive, CaseCodeCustom, CaseMoneyRecord, CaseDesc, CaseAgreedFees, CaseValue,
                           CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseOfficeCode, Case_Location, Case_Ctype, Case_Serial, Case_Year, IFNULL(Case_Date, NOW()), Case_Status, CaseType,
                CaseExclusive, NULLIF(CaseCodeCustom, ''), CaseMoneyRecord, CaseDesc, CaseAgreedFees, CaseValue,
                CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
        SET vID = LAST_INSERT_ID();
        CALL Case_Link(vID, RelatedCaseID, COALESCE(NULLIF(GroupCode, 0), NULLIF(RelatedCaseGroup, 0)));
    END IF;
    SELECT v.* FROM vw_Cases v WHERE v.CaseID = vID;
END $$

DROP PROCEDURE IF EXISTS _Case_Update $$
CREATE PROCEDURE _Case_Update(
    IN CaseCode INT, IN LinkedCaseCode INT, IN GroupCode INT, IN Case_Serial INT, IN Case_Year INT, IN Case_Date DATETIME,
    IN Case_Status INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN CaseType INT, IN CaseExclusive INT,
    IN CaseCodeCustom VARCHAR(100), IN CaseMoneyRecord VARCHAR(100), IN CaseDesc VARCHAR(1000),
    IN CaseAgreedFees VARCHAR(200), IN CaseValue VARCHAR(200))
BEGIN
    DECLARE vID INT DEFAULT NULL;
    DECLARE vLocation INT;
    DECLARE vCtype INT;
    SELECT c.CaseID, c.Case_Location, c.Case_Ctype INTO vID, vLocation, vCtype FROM Cases c WHERE c.CaseID = CaseCode;
    IF vID IS NOT NULL AND Case_NumberTaken(vID, vLocation, vCtype,
            IFNULL(Case_Serial, (SELECT c.Case_Serial FROM Cases c WHERE c.CaseID = vID)),
            IFNULL(Case_Year, (SELECT c.Case_Year FROM Cases c WHERE c.CaseID = vID)), CaseCodeCustom) THEN
        SET vID = NULL;
    END IF;
    IF vID IS NOT NULL THEN
        UPDATE Cases c SET c.Case_Serial = IFNULL(Case_Serial, c.Case_Serial), c.Case_Year = IFNULL(Case_Year, c.Case_Year),
            c.Case_Date = IFNULL(Case_Date, c.Case_Date), c.CaseStatus = Case_Status, c.CaseType = CaseType,
            c.CaseExclusive = CaseExclusive, c.CaseCodeCustom = NULLIF(CaseCodeCustom, ''), c.CaseMoneyRecord = CaseMoneyRecord,
            c.CaseDesc = CaseDesc, c.CaseAgreedFees = CaseAgreedFees, c.CaseValue = CaseValue,
            c.LastUpdatedBy = IFNULL(LastUpdatedBy, c.LastUpdatedBy), c.LastUpdatedDate = NOW()
        WHERE c.CaseID = vID;
        CALL Case_Link(vID, LinkedCaseCode, GroupCode);
    END IF;
    SELECT v.* FROM vw_Cases v WHERE v.CaseID = vID;
END $$

DROP PROCEDURE IF EXISTS _Case_UnLink $$
CREATE PROCEDURE _Case_UnLink(IN CaseCode INT)
BEGIN
    CALL Case_SetGroup(CaseCode, NULL);
END $$

DROP PROCEDURE IF EXISTS _Case_Delete $$
CREATE PROCEDURE _Case_Delete(IN CaseID INT)
BEGIN
    DECLARE vID INT DEFAULT CaseID;
    IF EXISTS (SELECT 1 FROM Cases c WHERE c.CaseID = vID) THEN
        CALL Case_SetGroup(vID, NULL);
        DELETE FROM Case_Party WHERE Case_Party.CaseCode = vID;
        DELETE FROM Case_CaseClass WHERE Case_CaseClass.CaseCode = vID;
        DELETE FROM CaseAppearanceJudge WHERE CaseAppearanceJudge.CaseCode = vID;
        DELETE FROM CaseResult WHERE CaseResult.CaseCode = vID;
        DELETE FROM CaseStatusProgress WHERE CaseStatusProgress.CaseCode = vID;
        DELETE FROM Note WHERE Note.CaseCode = vID;
        DELETE FROM Warning WHERE Warning.CaseCode = vID;
        DELETE FROM Case_Custom_Field WHERE Case_Custom_Field.CaseCode = vID;
        DELETE FROM File WHERE File.CaseCode = vID;
        DELETE FROM Folder WHERE Folder.CaseCode = vID;
        DELETE f FROM FTP_File f JOIN FTP_Folder d ON d.FolderCode = f.FolderCode WHERE d.RelatedCode = vID AND d.FolderCategory = 1;
        DELETE FROM FTP_Folder WHERE FTP_Folder.RelatedCode = vID AND FTP_Folder.FolderCategory = 1;
        DELETE FROM _HK_Calender WHERE _HK_Calender.RelatedCategoryCode = 2
            AND _HK_Calender.RelatedCode IN (SELECT h.HearingCode FROM Hearing h WHERE h.CaseCode = vID);
        DELETE FROM _HK_Calender WHERE _HK_Calender.RelatedCategoryCode = 1 AND _HK_Calender.RelatedCode = vID;
        DELETE FROM Hearing WHERE Hearing.CaseCode = vID;
        DELETE FROM CaseMoney WHERE CaseMoney.CaseID = vID;
        DELETE FROM BaseMoney WHERE BaseMoney.CaseCode = vID;
        DELETE FROM ExpMoney WHERE ExpMoney.CaseCode = vID;
        DELETE FROM ClnMoney WHERE ClnMoney.CaseCode = vID;
        DELETE FROM Cases WHERE Cases.CaseID = vID;
    END IF;
END $$

-- The cases of a group (CaseID's, else GroupCode), in their order.
DROP PROCEDURE IF EXISTS _Case_GetRelated $$
CREATE PROCEDURE _Case_GetRelated(IN CaseID INT, IN GroupCode INT)
BEGIN
    DECLARE vGroup INT DEFAULT COALESCE((SELECT c.CaseGroup FROM Cases c WHERE c.CaseID = CaseID), NULLIF(GroupCode, 0));
    SELECT v.*, v.Pre_Case_Result AS RelatedCaseResult FROM vw_Cases v
    WHERE v.CaseGroup = vGroup ORDER BY v.Case_SerialOrder, v.CaseID;
END $$

-- Moves a case to position SerialOrder in its group; the case there takes its old position.
DROP PROCEDURE IF EXISTS _Case_Update_GetRelated_SerialOrder $$
CREATE PROCEDURE _Case_Update_GetRelated_SerialOrder(IN CaseID INT, IN SerialOrder INT)
BEGIN
    DECLARE vGroup INT;
    DECLARE vOld INT;
    SELECT c.CaseGroup, c.Case_SerialOrder INTO vGroup, vOld FROM Cases c WHERE c.CaseID = CaseID;
    IF vGroup IS NOT NULL AND SerialOrder IS NOT NULL THEN
        UPDATE Cases c SET c.Case_SerialOrder = vOld
        WHERE c.CaseGroup = vGroup AND c.Case_SerialOrder = SerialOrder AND c.CaseID <> CaseID;
        UPDATE Cases c SET c.Case_SerialOrder = SerialOrder WHERE c.CaseID = CaseID;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Case_getByPartyCode $$
CREATE PROCEDURE _Case_getByPartyCode(IN PartyCode INT)
BEGIN
    SELECT DISTINCT v.CaseID, v.CaseName, v.CaseStatusName, v.CaseTypeName, v.Case_Date, v.PlainyiffParty, v.OfficeAttParty,
           v.CaseCodeCustom
    FROM vw_Cases v JOIN Case_Party cp ON cp.CaseCode = v.CaseID
    WHERE cp.PartyCode = PartyCode OR cp.PartyAtternoyCode = PartyCode
    ORDER BY v.Case_Date DESC, v.CaseID DESC;
END $$

-- Opr: Closed / Open the cases whose status is (is not) a closed one, ThisMonth the cases dated this month (the
-- dashboards' presets); any other: no such filter. Year: the year of Case_Date.
DROP PROCEDURE IF EXISTS _Case_Search_ByCase $$
CREATE PROCEDURE _Case_Search_ByCase(
    IN Opr VARCHAR(50), IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN Case_Status INT,
    IN Case_Type INT, IN DateFrom DATETIME, IN DateTo DATETIME, IN PartyCode INT, IN Year INT,
    IN SearchCustomField VARCHAR(400), IN CaseGroup INT)
BEGIN
    SELECT v.*, v.CaseAppearanceName AS AppearanceName FROM vw_Cases v
    WHERE (IFNULL(Case_Location, 0) <= 0 OR v.Case_Location = Case_Location)
      AND (IFNULL(Case_Ctype, 0) <= 0 OR v.Case_Ctype = Case_Ctype)
      AND (IFNULL(Case_Serial, 0) <= 0 OR v.Case_Serial = Case_Serial)
      AND (IFNULL(Case_Year, 0) <= 0 OR v.Case_Year = Case_Year)
      AND (IFNULL(Case_Status, 0) <= 0 OR v.CaseStatus = Case_Status)
      AND (IFNULL(Case_Type, 0) <= 0 OR v.CaseType = Case_Type)
      AND (DateFrom IS NULL OR v.Case_Date >= DateFrom)
      AND (DateTo IS NULL OR v.Case_Date < DATE_ADD(DATE(DateTo), INTERVAL 1 DAY))
      AND (IFNULL(Year, 0) <= 0 OR YEAR(v.Case_Date) = Year)
      AND (IFNULL(CaseGroup, 0) <= 0 OR v.CaseGroup = CaseGroup)
      AND (IFNULL(Opr, '') NOT IN ('Closed', 'Open')
            OR (Opr = 'Closed') = IFNULL((SELECT s.CaseClosed = 1 FROM CaseStatus s WHERE s.CaseStatusCode = v.CaseStatus), 0))
      AND (IFNULL(Opr, '') <> 'ThisMonth' OR DATE_FORMAT(v.Case_Date, '%Y%m') = DATE_FORMAT(NOW(), '%Y%m'))
      AND (IFNULL(PartyCode, 0) <= 0 OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = v.CaseID
            AND (cp.PartyCode = PartyCode OR cp.PartyAtternoyCode = PartyCode)))
      AND (IFNULL(SearchCustomField, '') = '' OR v.CaseCodeCustom LIKE CONCAT('%', SearchCustomField, '%')
            OR v.CaseDesc LIKE CONCAT('%', SearchCustomField, '%')
            OR EXISTS (SELECT 1 FROM Case_Custom_Field f WHERE f.CaseCode = v.CaseID AND f.TheValue LIKE CONCAT('%', SearchCustomField, '%')))
    ORDER BY v.Case_Date DESC, v.CaseID DESC;
END $$

DROP PROCEDURE IF EXISTS _Case_Search_ByCase_Group_Sum $$
CREATE PROCEDURE _Case_Search_ByCase_Group_Sum(
    IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN Case_Status INT, IN Case_Type INT,
    IN DateFrom DATETIME, IN DateTo DATETIME, IN PartyCode INT)
BEGIN
    SELECT v.Case_Year, v.CaseStatusName, v.CaseTypeName, GetPartyFullName(PartyCode) AS PartyName, v.CourtTypeName,
           v.LocationName, COUNT(*) AS NoofCases
    FROM vw_Cases v
    WHERE (IFNULL(Case_Location, 0) <= 0 OR v.Case_Location = Case_Location)
      AND (IFNULL(Case_Ctype, 0) <= 0 OR v.Case_Ctype = Case_Ctype)
      AND (IFNULL(Case_Serial, 0) <= 0 OR v.Case_Serial = Case_Serial)
      AND (IFNULL(Case_Year, 0) <= 0 OR v.Case_Year = Case_Year)
      AND (IFNULL(Case_Status, 0) <= 0 OR v.CaseStatus = Case_Status)
      AND (IFNULL(Case_Type, 0) <= 0 OR v.CaseType = Case_Type)
      AND (DateFrom IS NULL OR v.Case_Date >= DateFrom)
      AND (DateTo IS NULL OR v.Case_Date < DATE_ADD(DATE(DateTo), INTERVAL 1 DAY))
      AND (IFNULL(PartyCode, 0) <= 0 OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = v.CaseID
            AND (cp.PartyCode = PartyCode OR cp.PartyAtternoyCode = PartyCode)))
    GROUP BY v.Case_Year, v.CaseStatusName, v.CaseTypeName, v.CourtTypeName, v.LocationName
    ORDER BY v.Case_Year DESC;
END $$

-- Cases with a party whose name parts (each given part, anywhere in it) and phone match.
-- IsLawyerDefOff: NULL/0 any party, 1 the office's client side, 2 the other side, 3 a party's lawyer.
DROP PROCEDURE IF EXISTS _Case_Search_ByParty $$
CREATE PROCEDURE _Case_Search_ByParty(
    IN P_Fname VARCHAR(100), IN P_Sname VARCHAR(100), IN p_Tname VARCHAR(100), IN P_FamilyName VARCHAR(100),
    IN TelNo VARCHAR(50), IN IsLawyerDefOff INT)
BEGIN
    SELECT v.* FROM vw_Cases v
    WHERE EXISTS (SELECT 1 FROM Case_Party cp
        JOIN Party p ON p.ParticipantCode = IF(IFNULL(IsLawyerDefOff, 0) = 3, cp.PartyAtternoyCode, cp.PartyCode)
        WHERE cp.CaseCode = v.CaseID
          AND (IFNULL(IsLawyerDefOff, 0) NOT IN (1, 2) OR cp.PartySide = IsLawyerDefOff)
          AND (IFNULL(P_Fname, '') = '' OR p.P_Fname LIKE CONCAT('%', P_Fname, '%'))
          AND (IFNULL(P_Sname, '') = '' OR p.P_Sname LIKE CONCAT('%', P_Sname, '%'))
          AND (IFNULL(p_Tname, '') = '' OR p.p_Tname LIKE CONCAT('%', p_Tname, '%'))
          AND (IFNULL(P_FamilyName, '') = '' OR p.P_FamilyName LIKE CONCAT('%', P_FamilyName, '%'))
          AND (IFNULL(TelNo, '') = '' OR CONCAT_WS(' ', p.A_M1, p.A_M2, p.A_M3, p.A_H1, p.A_H2, p.A_H3, p.A_OfC1, p.A_OFC2, p.A_OFC3)
                LIKE CONCAT('%', TelNo, '%')))
    ORDER BY v.Case_Date DESC, v.CaseID DESC;
END $$

-- Cases with a judge (on the case's panel, or on its current appearance) whose name parts match.
DROP PROCEDURE IF EXISTS _Case_Search_ByJudge $$
CREATE PROCEDURE _Case_Search_ByJudge(
    IN P_Fname VARCHAR(100), IN P_Sname VARCHAR(100), IN p_Tname VARCHAR(100), IN P_FamilyName VARCHAR(100))
BEGIN
    SELECT v.* FROM vw_Cases v
    WHERE EXISTS (SELECT 1 FROM Judge j
        WHERE (j.JudgeCode IN (SELECT cj.JudgeCode FROM CaseAppearanceJudge cj WHERE cj.CaseCode = v.CaseID)
               OR j.JudgeCode IN (SELECT aj.JudgeCode FROM AppearanceJudge aj WHERE aj.AppearanceCode = v.CurrentAppearance))
          AND (IFNULL(P_Fname, '') = '' OR j.JudgeFirstName LIKE CONCAT('%', P_Fname, '%'))
          AND (IFNULL(P_Sname, '') = '' OR j.JudgeSecondName LIKE CONCAT('%', P_Sname, '%'))
          AND (IFNULL(p_Tname, '') = '' OR j.JudgeThirdName LIKE CONCAT('%', p_Tname, '%'))
          AND (IFNULL(P_FamilyName, '') = '' OR j.JudgeFamilyName LIKE CONCAT('%', P_FamilyName, '%')))
    ORDER BY v.Case_Date DESC, v.CaseID DESC;
END $$

-- A case's status history (CaseStatusProgressCls). Opr Add/Insert (a status given at a date), Delete (that
-- status at that date, or the whole history without them); any Opr returns the case's history, newest first.
DROP PROCEDURE IF EXISTS _CaseStatusProgress_Operations $$
CREATE PROCEDURE _CaseStatusProgress_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN CaseStatusCode INT, IN CaseStatusDate DATETIME, IN CreatedBy INT, IN LastUpdatedBy INT)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO CaseStatusProgress (CaseCode, CaseStatusCode, CaseStatusDate, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseCode, CaseStatusCode, IFNULL(CaseStatusDate, NOW()), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CaseStatusProgress WHERE CaseStatusProgress.CaseCode = CaseCode
            AND (CaseStatusCode IS NULL OR CaseStatusProgress.CaseStatusCode = CaseStatusCode)
            AND (CaseStatusDate IS NULL OR CaseStatusProgress.CaseStatusDate = CaseStatusDate);
    END IF;
    SELECT p.CaseCode, p.CaseStatusCode, s.CaseStatusName, p.CaseStatusDate
    FROM CaseStatusProgress p LEFT JOIN CaseStatus s ON s.CaseStatusCode = p.CaseStatusCode
    WHERE p.CaseCode = CaseCode ORDER BY p.CaseStatusDate DESC, p.StatusProgressCode DESC;
END $$

-- Case classes ---------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _Case_CaseClass_Operations $$
CREATE PROCEDURE _Case_CaseClass_Operations(IN Opr VARCHAR(50), IN CaseClassCode INT, IN CaseCode INT, IN MainClassCode INT)
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        INSERT INTO Case_CaseClass (CaseCode, CaseClassCode, MainClassCode) VALUES (CaseCode, CaseClassCode, IFNULL(MainClassCode, 0))
        ON DUPLICATE KEY UPDATE MainClassCode = IFNULL(VALUES(MainClassCode), 0);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Case_CaseClass WHERE Case_CaseClass.CaseCode = CaseCode AND Case_CaseClass.CaseClassCode = CaseClassCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Case_GetClassesByCaseID $$
CREATE PROCEDURE _Case_GetClassesByCaseID(IN CaseID INT)
BEGIN
    SELECT cc.CaseClassCode, cc.MainClassCode AS CaseClassMainCode, k.CaseClassName, cc.CaseCode
    FROM Case_CaseClass cc LEFT JOIN CaseClass k ON k.CaseClassCode = cc.CaseClassCode
    WHERE cc.CaseCode = CaseID ORDER BY cc.MainClassCode DESC, k.CaseClassName;
END $$

-- The classes of a court type (the DAL sends the case's court type).
DROP PROCEDURE IF EXISTS _Case_GetClassesByRegBook $$
CREATE PROCEDURE _Case_GetClassesByRegBook(IN Case_RegBook INT)
BEGIN
    SELECT k.CaseClassCode, k.CaseClassName FROM CaseClass k
    WHERE k.Active = 1 AND (IFNULL(Case_RegBook, 0) <= 0 OR k.CourtTypeCode = Case_RegBook) ORDER BY k.CaseClassName;
END $$

-- Case parties ---------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _Case_Party_Operations $$
CREATE PROCEDURE _Case_Party_Operations(
    IN Opr VARCHAR(50), IN PartyCode INT, IN PartyTypeCode INT, IN PartyAtternoyCode INT, IN CaseCode INT,
    IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN PartySide INT)
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        INSERT INTO Case_Party (CaseCode, PartyCode, PartyTypeCode, PartyAtternoyCode, PartySide, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseCode, PartyCode, PartyTypeCode, PartyAtternoyCode, PartySide, CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW())
        ON DUPLICATE KEY UPDATE PartyTypeCode = VALUES(PartyTypeCode), PartyAtternoyCode = VALUES(PartyAtternoyCode),
            PartySide = VALUES(PartySide), LastUpdatedBy = VALUES(LastUpdatedBy), LastUpdatedDate = NOW();
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Case_Party WHERE Case_Party.CaseCode = CaseCode AND Case_Party.PartyCode = PartyCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _GetPartyCaseByCaseCode $$
CREATE PROCEDURE _GetPartyCaseByCaseCode(IN CaseCode INT)
BEGIN
    SELECT cp.CaseCode, cp.PartyTypeCode, cp.PartyCode, cp.PartyAtternoyCode AS LawyerCode,
           GetPartyFullName(cp.PartyCode) AS PartyFullName, COALESCE(t.P_Type_Name, d.P_Type_Name) AS PartyTypeName,
           GetPartyFullName(cp.PartyAtternoyCode) AS LawyerFullName, cp.PartySide
    FROM Case_Party cp
    LEFT JOIN PartyType t ON t.P_Type_Code = cp.PartyTypeCode
    LEFT JOIN PartyTypeDefinition d ON d.P_Type_Code = cp.PartyTypeCode
    WHERE cp.CaseCode = CaseCode ORDER BY cp.PartySide, cp.CasePartyCode;
END $$

-- Judges of a case ----------------------------------------------------------------------------------

-- Delete clears the case's judges (the case screen then adds each again); Add adds one and makes its
-- panel the case's current appearance.
DROP PROCEDURE IF EXISTS _CaseAppearanceJudge_Operations $$
CREATE PROCEDURE _CaseAppearanceJudge_Operations(
    IN Opr VARCHAR(50), IN AppearanceCode INT, IN JudgeChiefCode INT, IN CaseCode INT, IN JudgeCode INT)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        IF JudgeCode IS NOT NULL THEN
            INSERT INTO CaseAppearanceJudge (CaseCode, AppearanceCode, JudgeCode, JudgeChiefCode)
            VALUES (CaseCode, AppearanceCode, JudgeCode, JudgeChiefCode);
        END IF;
        IF AppearanceCode IS NOT NULL THEN
            UPDATE Cases c SET c.CurrentAppearance = AppearanceCode WHERE c.CaseID = CaseCode;
        END IF;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CaseAppearanceJudge WHERE CaseAppearanceJudge.CaseCode = CaseCode
            AND (JudgeCode IS NULL OR CaseAppearanceJudge.JudgeCode = JudgeCode);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _GetAppearanceByCaseCode $$
CREATE PROCEDURE _GetAppearanceByCaseCode(IN CaseCode INT)
BEGIN
    SELECT cj.CaseCode, cj.AppearanceCode, cj.JudgeChiefCode AS ChiefCode, cj.JudgeCode,
           GetJudgeFullName(cj.JudgeCode) AS FullName
    FROM CaseAppearanceJudge cj WHERE cj.CaseCode = CaseCode;
END $$

-- Results, notes, warnings ---------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _CaseResult_Operations $$
CREATE PROCEDURE _CaseResult_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN CaseResultCode INT, IN CaseResultType VARCHAR(200),
    IN CaseResultNotes VARCHAR(2000), IN Active INT, IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME,
    IN CaseResultDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO CaseResult (CaseCode, CaseResultType, CaseResultNotes, CaseResultDate, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseCode, CaseResultType, CaseResultNotes, IFNULL(CaseResultDate, NOW()), IFNULL(Active, 1), CreatedBy,
                IFNULL(LastUpdatedBy, CreatedBy), NOW());
    ELSEIF Opr = 'Update' THEN
        UPDATE CaseResult r SET r.CaseResultType = CaseResultType, r.CaseResultNotes = CaseResultNotes,
            r.CaseResultDate = IFNULL(CaseResultDate, r.CaseResultDate), r.Active = IFNULL(Active, r.Active),
            r.LastUpdatedBy = LastUpdatedBy, r.LastUpdatedDate = NOW()
        WHERE r.CaseResultCode = CaseResultCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CaseResult WHERE CaseResult.CaseResultCode = CaseResultCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CaseResult_GetByCaseCode $$
CREATE PROCEDURE _CaseResult_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT r.CaseCode, r.CaseResultCode, r.CaseResultType, r.CaseResultNotes, GetUserName(r.LastUpdatedBy) AS LastUpdatedByName,
           r.LastUpdatedDate, r.CaseResultDate
    FROM CaseResult r WHERE r.CaseCode = CaseCode ORDER BY r.CaseResultDate DESC, r.CaseResultCode DESC;
END $$

DROP PROCEDURE IF EXISTS _Note_Operations $$
CREATE PROCEDURE _Note_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN NoteCode INT, IN NoteType VARCHAR(200), IN Notes TEXT, IN Active INT,
    IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Note (CaseCode, NoteType, Notes, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseCode, NoteType, Notes, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
    ELSEIF Opr = 'Update' THEN
        UPDATE Note n SET n.NoteType = NoteType, n.Notes = Notes, n.Active = IFNULL(Active, n.Active),
            n.LastUpdatedBy = LastUpdatedBy, n.LastUpdatedDate = NOW()
        WHERE n.NoteCode = NoteCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Note WHERE Note.NoteCode = NoteCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Note_GetByCaseCode $$
CREATE PROCEDURE _Note_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT n.CaseCode, n.NoteCode, n.NoteType, n.Notes, GetUserName(n.LastUpdatedBy) AS LastUpdatedByName, n.LastUpdatedDate
    FROM Note n WHERE n.CaseCode = CaseCode ORDER BY n.LastUpdatedDate DESC, n.NoteCode DESC;
END $$

DROP PROCEDURE IF EXISTS _Warning_Operations $$
CREATE PROCEDURE _Warning_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN WarningCode INT, IN WarningNumber VARCHAR(100), IN WarningDate DATETIME,
    IN AppealDate DATETIME, IN Notes VARCHAR(2000), IN Active INT, IN CreatedBy INT, IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Warning (CaseCode, WarningNumber, WarningDate, AppealDate, Notes, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (CaseCode, WarningNumber, WarningDate, AppealDate, Notes, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
    ELSEIF Opr = 'Update' THEN
        UPDATE Warning w SET w.WarningNumber = WarningNumber, w.WarningDate = WarningDate, w.AppealDate = AppealDate,
            w.Notes = Notes, w.Active = IFNULL(Active, w.Active), w.LastUpdatedBy = LastUpdatedBy, w.LastUpdatedDate = NOW()
        WHERE w.WarningCode = WarningCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Warning WHERE Warning.WarningCode = WarningCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Warning_GetByCaseCode $$
CREATE PROCEDURE _Warning_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT w.CaseCode, w.WarningCode, w.WarningNumber, w.Notes, w.WarningDate, w.AppealDate,
           GetUserName(w.LastUpdatedBy) AS LastUpdatedByName, w.LastUpdatedDate
    FROM Warning w WHERE w.CaseCode = CaseCode ORDER BY w.WarningDate DESC, w.WarningCode DESC;
END $$

-- Folders and files ---------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _Folder_Operations $$
CREATE PROCEDURE _Folder_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN FolderCode INT, IN FolderName VARCHAR(400), IN FolderPath VARCHAR(1000),
    IN FolderDesc VARCHAR(1000), IN LastUpdatedDate DATETIME, IN FolderCategory INT)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Folder (CaseCode, FolderName, FolderPath, FolderDesc, FolderCategory, LastUpdatedDate)
        VALUES (CaseCode, FolderName, FolderPath, FolderDesc, FolderCategory, NOW());
        SELECT LAST_INSERT_ID() AS FolderCode;
    ELSEIF Opr = 'Update' THEN
        UPDATE Folder f SET f.FolderName = FolderName, f.FolderPath = FolderPath, f.FolderDesc = FolderDesc,
            f.FolderCategory = IFNULL(FolderCategory, f.FolderCategory), f.LastUpdatedDate = NOW()
        WHERE f.FolderCode = FolderCode;
    ELSEIF Opr = 'Delete' THEN
        -- With no FolderCode (ContractService.DeleteContract): every folder of CaseCode in FolderCategory.
        DELETE FROM File WHERE File.FolderCode IN (SELECT d.FolderCode FROM Folder d WHERE d.FolderCode = FolderCode
            OR (FolderCode IS NULL AND d.CaseCode = CaseCode AND d.FolderCategory = FolderCategory));
        DELETE FROM Folder WHERE Folder.FolderCode = FolderCode
            OR (FolderCode IS NULL AND Folder.CaseCode = CaseCode AND Folder.FolderCategory = FolderCategory);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Folder_GetByCaseCode $$
CREATE PROCEDURE _Folder_GetByCaseCode(IN CaseCode INT, IN FolderCategory INT)
BEGIN
    SELECT f.CaseCode, f.FolderCode, f.FolderName, f.FolderPath, f.FolderDesc, f.LastUpdatedDate, f.FolderCategory
    FROM Folder f WHERE f.CaseCode = CaseCode AND (FolderCategory IS NULL OR f.FolderCategory = FolderCategory)
    ORDER BY f.FolderName;
END $$

DROP PROCEDURE IF EXISTS _File_Operations $$
CREATE PROCEDURE _File_Operations(
    IN Opr VARCHAR(50), IN FileCode INT, IN FileNamee VARCHAR(400), IN FolderCode INT, IN FileSizee VARCHAR(50),
    IN CaseCode INT, IN FileName VARCHAR(400), IN FilePath VARCHAR(1000), IN FileDesc VARCHAR(1000),
    IN LastUpdatedDate DATETIME, IN FileCategory INT, IN FolderName VARCHAR(400))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO File (CaseCode, FolderCode, FileName, FilePath, FileDesc, FileCategory, FolderName, LastUpdatedDate)
        VALUES (CaseCode, FolderCode, IFNULL(FileName, FileNamee), FilePath, FileDesc, FileCategory, FolderName, NOW());
    ELSEIF Opr = 'Update' THEN
        UPDATE File f SET f.FolderCode = IFNULL(FolderCode, f.FolderCode), f.FileName = IFNULL(FileName, f.FileName),
            f.FilePath = IFNULL(FilePath, f.FilePath), f.FileDesc = FileDesc, f.FileCategory = IFNULL(FileCategory, f.FileCategory),
            f.FolderName = IFNULL(FolderName, f.FolderName), f.LastUpdatedDate = NOW()
        WHERE f.FileCode = FileCode;
    ELSEIF Opr = 'Delete' THEN
        -- With no FileCode (ContractService and CompanyService deleting a record): every file of CaseCode in FileCategory.
        DELETE FROM File WHERE File.FileCode = FileCode
            OR (FileCode IS NULL AND File.CaseCode = CaseCode AND File.FileCategory = FileCategory);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _File_GetByCaseCode $$
CREATE PROCEDURE _File_GetByCaseCode(IN CaseCode INT, IN FileCategory INT)
BEGIN
    SELECT f.CaseCode, f.FileCode, f.FileName, f.FilePath, f.FileDesc, f.LastUpdatedDate, f.FileCategory, f.FolderCode,
           COALESCE(d.FolderName, f.FolderName) AS FolderName
    FROM File f LEFT JOIN Folder d ON d.FolderCode = f.FolderCode
    WHERE f.CaseCode = CaseCode AND (FileCategory IS NULL OR f.FileCategory = FileCategory)
    ORDER BY f.FileName;
END $$

-- Opr Add returns the new FolderCode; Delete deletes the folder's files too.
DROP PROCEDURE IF EXISTS _FTP_Folder_Operations $$
CREATE PROCEDURE _FTP_Folder_Operations(
    IN Opr VARCHAR(50), IN RelatedCode INT, IN FolderCode INT, IN FolderName VARCHAR(400), IN FolderPath VARCHAR(1000),
    IN FolderCategory INT)
BEGIN
    DECLARE vCode INT DEFAULT FolderCode;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO FTP_Folder (RelatedCode, FolderName, FolderPath, FolderCategory, LastUpdatedDate)
        VALUES (RelatedCode, FolderName, FolderPath, FolderCategory, NOW());
        SET vCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE FTP_Folder f SET f.FolderName = IFNULL(FolderName, f.FolderName), f.FolderPath = IFNULL(FolderPath, f.FolderPath),
            f.LastUpdatedDate = NOW()
        WHERE f.FolderCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM FTP_File WHERE FTP_File.FolderCode = vCode;
        DELETE FROM FTP_Folder WHERE FTP_Folder.FolderCode = vCode;
    END IF;
    SELECT vCode AS FolderCode;
END $$

DROP PROCEDURE IF EXISTS _FTP_File_Operations $$
CREATE PROCEDURE _FTP_File_Operations(
    IN Opr VARCHAR(50), IN FileCode INT, IN FileNamee VARCHAR(400), IN FolderCode INT, IN FileSizee VARCHAR(50))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO FTP_File (FolderCode, FileNamee, FileSizee, LastUpdated) VALUES (FolderCode, FileNamee, FileSizee, NOW());
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM FTP_File WHERE (FileCode IS NOT NULL AND FTP_File.FileCode = FileCode)
            OR (FileCode IS NULL AND FTP_File.FolderCode = FolderCode AND FTP_File.FileNamee = FileNamee);
    END IF;
END $$

-- The folders of a record (set 0), then their files (set 1).
DROP PROCEDURE IF EXISTS _Folder_Get_By_Related $$
CREATE PROCEDURE _Folder_Get_By_Related(IN RelatedCode INT, IN FolderCategory INT)
BEGIN
    SELECT f.RelatedCode, f.FolderCode, f.FolderName, f.FolderPath, f.FolderCategory
    FROM FTP_Folder f WHERE f.RelatedCode = RelatedCode AND (FolderCategory IS NULL OR f.FolderCategory = FolderCategory)
    ORDER BY f.FolderName;
    SELECT x.FileCode, x.FileNamee, x.FolderCode, x.FileSizee, x.LastUpdated
    FROM FTP_File x JOIN FTP_Folder f ON f.FolderCode = x.FolderCode
    WHERE f.RelatedCode = RelatedCode AND (FolderCategory IS NULL OR f.FolderCategory = FolderCategory)
    ORDER BY x.FileNamee;
END $$

-- Hearings -------------------------------------------------------------------------------------------

-- Opr Add/Insert, Update, Delete, Select. Set 0: strMessage ('-100' added, '-200' updated, '-300' deleted,
-- '-400' not found, '-500' unknown operation) and the HearingCode; set 1: the case's hearings.
DROP PROCEDURE IF EXISTS _Hearing_Operations $$
CREATE PROCEDURE _Hearing_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN HearingCode INT, IN AlertCode INT, IN HearingReason VARCHAR(1000),
    IN HearingNote VARCHAR(2000), IN HearingDate DATETIME, IN HearingTime DATETIME, IN HearingRepresenter INT,
    IN HearingAppearance INT, IN LastUpdatedBy INT, IN IsHearingOpr INT, IN LastUpdatedDate DATETIME, IN DepartmentCode INT,
    IN RowOrder INT)
BEGIN
    DECLARE vCode INT DEFAULT HearingCode;
    DECLARE vCase INT DEFAULT CaseCode;
    DECLARE vMsg VARCHAR(20) DEFAULT NULL;
    IF vCase IS NULL THEN
        SELECT h.CaseCode INTO vCase FROM Hearing h WHERE h.HearingCode = vCode;
    END IF;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Hearing (CaseCode, AlertCode, HearingReason, HearingNote, HearingDate, HearingTime, HearingRepresenter,
                             HearingAppearance, IsHearingOpr, DepartmentCode, RowOrder, LastUpdatedBy, LastUpdatedDate)
        VALUES (vCase, AlertCode, HearingReason, HearingNote, HearingDate, HearingTime, HearingRepresenter, HearingAppearance,
                IFNULL(IsHearingOpr, 1), DepartmentCode,
                IFNULL(RowOrder, (SELECT IFNULL(MAX(o.RowOrder), 0) + 1 FROM Hearing o WHERE o.CaseCode = vCase)),
                LastUpdatedBy, NOW());
        SET vCode = LAST_INSERT_ID(), vMsg = '-100';
    ELSEIF Opr = 'Update' THEN
        UPDATE Hearing h SET h.AlertCode = IFNULL(AlertCode, h.AlertCode), h.HearingReason = HearingReason,
            h.HearingNote = HearingNote, h.HearingDate = HearingDate, h.HearingTime = HearingTime,
            h.HearingRepresenter = HearingRepresenter, h.HearingAppearance = HearingAppearance,
            h.IsHearingOpr = IFNULL(IsHearingOpr, h.IsHearingOpr), h.DepartmentCode = DepartmentCode,
            h.RowOrder = IFNULL(RowOrder, h.RowOrder), h.LastUpdatedBy = LastUpdatedBy, h.LastUpdatedDate = NOW()
        WHERE h.HearingCode = vCode;
        SET vMsg = IF(ROW_COUNT() > 0 OR EXISTS (SELECT 1 FROM Hearing h WHERE h.HearingCode = vCode), '-200', '-400');
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM _HK_Calender WHERE _HK_Calender.RelatedCategoryCode = 2 AND _HK_Calender.RelatedCode = vCode;
        DELETE FROM Hearing WHERE Hearing.HearingCode = vCode;
        SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
    ELSEIF Opr NOT IN ('Select', 'Search') THEN
        SET vMsg = '-500';
    END IF;
    SELECT vMsg AS strMessage, vCode AS HearingCode;
    SELECT h.* FROM vw_Hearing h WHERE h.CaseCode = vCase ORDER BY h.HearingDate, h.RowOrder;
END $$

-- IsHearingOpr NULL/0: every type.
DROP PROCEDURE IF EXISTS _Hearing_GetByCaseCode $$
CREATE PROCEDURE _Hearing_GetByCaseCode(IN CaseCode INT, IN dateFrom DATETIME, IN dateTo DATETIME, IN IsHearingOpr INT)
BEGIN
    SELECT h.* FROM vw_Hearing h
    WHERE h.CaseCode = CaseCode AND (IFNULL(IsHearingOpr, 0) <= 0 OR h.IsHearingOpr = IsHearingOpr)
      AND (dateFrom IS NULL OR h.HearingDate >= DATE(dateFrom))
      AND (dateTo IS NULL OR h.HearingDate < DATE_ADD(DATE(dateTo), INTERVAL 1 DAY))
    ORDER BY h.HearingDate DESC, h.RowOrder DESC;
END $$

-- Hearings of every case in a date range (whole days). UserCode: the user searching (cases reserved to
-- another user are left out). HearingNotice > 0 without a start date: the next HearingNotice days.
DROP PROCEDURE IF EXISTS _Hearing_Search $$
CREATE PROCEDURE _Hearing_Search(
    IN UserCode INT, IN dateFrom DATETIME, IN dateTo DATETIME, IN IsHearingOpr INT, IN Case_Location INT, IN Case_Ctype INT,
    IN HearingNotice INT)
BEGIN
    DECLARE vFrom DATETIME DEFAULT IF(dateFrom IS NULL AND IFNULL(HearingNotice, 0) > 0, CURDATE(), DATE(dateFrom));
    DECLARE vTo DATETIME DEFAULT IF(dateTo IS NULL AND IFNULL(HearingNotice, 0) > 0 AND dateFrom IS NULL,
        DATE_ADD(CURDATE(), INTERVAL HearingNotice DAY), DATE(dateTo));
    SELECT h.* FROM vw_Hearing h
    WHERE (vFrom IS NULL OR h.HearingDate >= vFrom)
      AND (vTo IS NULL OR h.HearingDate < DATE_ADD(vTo, INTERVAL 1 DAY))
      AND (IFNULL(IsHearingOpr, 0) <= 0 OR h.IsHearingOpr = IsHearingOpr)
      AND (IFNULL(Case_Location, 0) <= 0 OR h.Case_Location = Case_Location)
      AND (IFNULL(Case_Ctype, 0) <= 0 OR h.Case_Ctype = Case_Ctype)
      AND (IFNULL(h.CaseExclusive, 0) <= 0 OR UserCode IS NULL OR h.CaseExclusive = UserCode)
    ORDER BY h.HearingDate, h.RowOrder;
END $$

-- The last LastNumberofHear hearings (type 1) and the last LastNumberofOpr other rows of a party's cases.
DROP PROCEDURE IF EXISTS _Hearing_GetByPartyCode $$
CREATE PROCEDURE _Hearing_GetByPartyCode(IN PartyCode INT, IN LastNumberofHear INT, IN LastNumberofOpr INT)
BEGIN
    DECLARE vHear INT DEFAULT GREATEST(IFNULL(LastNumberofHear, 0), 0);
    DECLARE vOpr INT DEFAULT GREATEST(IFNULL(LastNumberofOpr, 0), 0);
    SELECT x.* FROM (
        (SELECT h.*, Get_Desc_by_Desc_Category('Party-Side-Desc', cp.PartySide) AS PartySideName,
                GetPartyFullName(cp.PartyAtternoyCode) AS LawyerFullName, t.P_Type_Name
         FROM vw_Hearing h JOIN Case_Party cp ON cp.CaseCode = h.CaseCode
         LEFT JOIN PartyType t ON t.P_Type_Code = cp.PartyTypeCode
         WHERE cp.PartyCode = PartyCode AND IFNULL(h.IsHearingOpr, 1) = 1
         ORDER BY h.HearingDate DESC LIMIT vHear)
        UNION ALL
        (SELECT h.*, Get_Desc_by_Desc_Category('Party-Side-Desc', cp.PartySide) AS PartySideName,
                GetPartyFullName(cp.PartyAtternoyCode) AS LawyerFullName, t.P_Type_Name
         FROM vw_Hearing h JOIN Case_Party cp ON cp.CaseCode = h.CaseCode
         LEFT JOIN PartyType t ON t.P_Type_Code = cp.PartyTypeCode
         WHERE cp.PartyCode = PartyCode AND IFNULL(h.IsHearingOpr, 1) <> 1
         ORDER BY h.HearingDate DESC LIMIT vOpr)
    ) x ORDER BY x.HearingDate DESC;
END $$

-- Case money ------------------------------------------------------------------------------------------

-- A fee or payment of a party on a case or contract (FECode). Add/Insert, Update, Delete, Pay (marks it paid).
DROP PROCEDURE IF EXISTS _CaseMoney_Operations $$
CREATE PROCEDURE _CaseMoney_Operations(
    IN Opr VARCHAR(50), IN CaseMoneyRecord VARCHAR(100), IN PartyMoneyRecord VARCHAR(100), IN FECode INT,
    IN FEName VARCHAR(400), IN FEPaymentType INT, IN FEType INT, IN FEHour INT, IN FEMint INT, IN FERate INT,
    IN FEValue DECIMAL(18,3), IN FENote VARCHAR(2000), IN FEDueDate DATETIME, IN FEPayDate DATETIME, IN FEIsPaid INT,
    IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN FEIsFee INT, IN PartyCode INT, IN CaseID INT,
    IN ContractCode INT, IN ContractType INT, IN Case_Location INT, IN Case_Ctype INT, IN Case_Year INT, IN Case_Serial INT,
    IN AlertCode INT)
BEGIN
    DECLARE vCase INT DEFAULT NULLIF(CaseID, 0);
    IF vCase IS NULL AND Case_Serial IS NOT NULL THEN
        SET vCase = Case_Find(NULL, Case_Location, Case_Ctype, Case_Serial, Case_Year, NULL);
    END IF;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO CaseMoney (CaseMoneyRecord, PartyMoneyRecord, FEName, FEPaymentType, FEType, FEHour, FEMint, FERate, FEValue,
                               FENote, FEDueDate, FEPayDate, FEIsPaid, FEIsFee, PartyCode, CaseID, ContractCode, ContractType,
                               Case_Location, Case_Ctype, Case_Year, Case_Serial, AlertCode, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        SELECT COALESCE(CaseMoneyRecord, c.CaseMoneyRecord), PartyMoneyRecord, FEName, FEPaymentType, FEType, FEHour, FEMint, FERate,
               FEValue, FENote, FEDueDate, FEPayDate, IFNULL(FEIsPaid, 0), IFNULL(FEIsFee, 0), PartyCode, vCase, ContractCode,
               ContractType, COALESCE(c.Case_Location, Case_Location), COALESCE(c.Case_Ctype, Case_Ctype),
               COALESCE(c.Case_Year, Case_Year), COALESCE(c.Case_Serial, Case_Serial), AlertCode, CreatedBy,
               IFNULL(LastUpdatedBy, CreatedBy), NOW()
        FROM (SELECT 1 AS one) d LEFT JOIN Cases c ON c.CaseID = vCase;
    ELSEIF Opr = 'Update' THEN
        UPDATE CaseMoney m SET m.CaseMoneyRecord = IFNULL(CaseMoneyRecord, m.CaseMoneyRecord),
            m.PartyMoneyRecord = IFNULL(PartyMoneyRecord, m.PartyMoneyRecord), m.FEName = FEName, m.FEPaymentType = FEPaymentType,
            m.FEType = FEType, m.FEHour = FEHour, m.FEMint = FEMint, m.FERate = FERate, m.FEValue = FEValue, m.FENote = FENote,
            m.FEDueDate = FEDueDate, m.FEPayDate = FEPayDate, m.FEIsPaid = IFNULL(FEIsPaid, m.FEIsPaid),
            m.FEIsFee = IFNULL(FEIsFee, m.FEIsFee), m.PartyCode = IFNULL(PartyCode, m.PartyCode),
            m.CaseID = IFNULL(vCase, m.CaseID), m.ContractCode = IFNULL(ContractCode, m.ContractCode),
            m.ContractType = IFNULL(ContractType, m.ContractType), m.AlertCode = IFNULL(AlertCode, m.AlertCode),
            m.LastUpdatedBy = LastUpdatedBy, m.LastUpdatedDate = NOW()
        WHERE m.FECode = FECode;
    ELSEIF Opr = 'Pay' THEN
        UPDATE CaseMoney m SET m.FEIsPaid = 1, m.FEPayDate = IFNULL(FEPayDate, NOW()), m.LastUpdatedBy = LastUpdatedBy,
            m.LastUpdatedDate = NOW()
        WHERE m.FECode = FECode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CaseMoney WHERE CaseMoney.FECode = FECode;
    END IF;
END $$

DROP FUNCTION IF EXISTS MonthNameAr $$
CREATE FUNCTION MonthNameAr(pMonth INT) RETURNS VARCHAR(20) CHARSET utf8mb4
    DETERMINISTIC
BEGIN
    RETURN ELT(pMonth, 'يناير', 'فبراير', 'مارس', 'أبريل', 'مايو', 'يونيو', 'يوليو', 'أغسطس', 'سبتمبر', 'أكتوبر', 'نوفمبر', 'ديسمبر');
END $$

DELIMITER ;

CREATE OR REPLACE VIEW vw_CaseMoney AS
SELECT m.CaseMoneyRecord, m.PartyMoneyRecord, m.FECode, m.FEName, m.FEPaymentType, m.FEType,
       Get_Desc_by_Desc_Category('Paid-Type-Desc', m.FEPaymentType) AS FEPaymentTypeName,
       Get_Desc_by_Desc_Category('Fee-Type-Desc', m.FEType) AS FETypeName,
       m.FEHour, m.FEMint, m.FERate, m.FEValue, m.FENote, m.FEDueDate, m.FEPayDate, m.FEIsPaid, m.FEIsFee,
       IF(m.FEIsFee = 1, 'أتعاب', 'مصاريف') AS FEIsFeeName, IF(m.FEIsPaid = 1, 'مدفوع', 'غير مدفوع') AS FEIsPaidName,
       MonthNameAr(MONTH(m.FEDueDate)) AS MonthName, YEAR(m.FEDueDate) AS DueDateYear, m.InvoiceNo,
       m.Case_Location, m.Case_Ctype, m.Case_Year, m.Case_Serial, m.AlertCode,
       GetPartyFullName(m.PartyCode) AS PartyName, GetCaseContractName(m.ContractCode, 3) AS ContractName, m.ContractType,
       GetCaseName(m.CaseID) AS CaseName,
       COALESCE(GetCaseName(m.CaseID), GetCaseContractName(m.ContractCode, 3), m.FEName) AS MoneyDesc,
       m.PartyCode, m.CaseID, m.ContractCode
FROM CaseMoney m;

DELIMITER $$

-- The money rows of a case money record, a party, a case or a contract (each one given narrows).
DROP PROCEDURE IF EXISTS _CaseMoney_Get_By_Code $$
CREATE PROCEDURE _CaseMoney_Get_By_Code(
    IN Opr VARCHAR(50), IN CaseMoneyRecord VARCHAR(100), IN PartyCode INT, IN CaseCode INT, IN ContractCode INT,
    IN ContractTypeCode INT)
BEGIN
    SELECT m.* FROM vw_CaseMoney m
    WHERE (IFNULL(CaseMoneyRecord, '') = '' OR m.CaseMoneyRecord = CaseMoneyRecord)
      AND (IFNULL(PartyCode, 0) <= 0 OR m.PartyCode = PartyCode)
      AND (IFNULL(CaseCode, 0) <= 0 OR m.CaseID = CaseCode)
      AND (IFNULL(ContractCode, 0) <= 0 OR m.ContractCode = ContractCode)
      AND (IFNULL(ContractTypeCode, 0) <= 0 OR m.ContractType = ContractTypeCode)
    ORDER BY m.FEDueDate, m.FECode;
END $$

-- Opr lookup: the cases of a party (PartyCode NULL: every case).
DROP PROCEDURE IF EXISTS _CaseMoney_Lookup $$
CREATE PROCEDURE _CaseMoney_Lookup(IN Opr VARCHAR(50), IN PartyCode INT)
BEGIN
    SELECT v.CaseID AS intLookupId, v.CaseName AS strLookupText, v.CaseName, v.CaseCodeCustom, v.CaseMoneyRecord, v.CaseID
    FROM vw_Cases v
    WHERE IFNULL(PartyCode, 0) <= 0 OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = v.CaseID AND cp.PartyCode = PartyCode)
    ORDER BY v.CaseName;
END $$

-- The amount agreed with a party on a case money record. Opr select, add, update (add on a record that
-- has one updates it; AgreedCode NULL, 0 or -1, frmCaseFin's "none yet", finds the record's row). Returns the
-- record's rows.
DROP PROCEDURE IF EXISTS _CaseMoney_AgreedAmount_Operations $$
CREATE PROCEDURE _CaseMoney_AgreedAmount_Operations(
    IN Opr VARCHAR(50), IN CaseMoneyRecord VARCHAR(100), IN PartyMoneyRecord VARCHAR(100), IN PartyCode INT, IN AgreedCode INT,
    IN AgreedValue DECIMAL(18,3), IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT IF(AgreedCode > 0, AgreedCode, NULL);
    IF vCode IS NULL THEN
        SELECT a.AgreedCode INTO vCode FROM CaseMoney_AgreedAmount a
        WHERE a.CaseMoneyRecord <=> CaseMoneyRecord AND a.PartyCode <=> PartyCode ORDER BY a.AgreedCode LIMIT 1;
    END IF;
    IF Opr IN ('add', 'insert', 'update') THEN
        IF vCode IS NULL THEN
            INSERT INTO CaseMoney_AgreedAmount (CaseMoneyRecord, PartyMoneyRecord, PartyCode, AgreedValue, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CaseMoneyRecord, PartyMoneyRecord, PartyCode, AgreedValue, CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
        ELSE
            UPDATE CaseMoney_AgreedAmount a SET a.AgreedValue = AgreedValue,
                a.PartyMoneyRecord = IFNULL(PartyMoneyRecord, a.PartyMoneyRecord), a.LastUpdatedBy = LastUpdatedBy,
                a.LastUpdatedDate = NOW()
            WHERE a.AgreedCode = vCode;
        END IF;
    ELSEIF Opr = 'delete' THEN
        DELETE FROM CaseMoney_AgreedAmount WHERE CaseMoney_AgreedAmount.AgreedCode = vCode;
    END IF;
    SELECT a.CaseMoneyRecord, a.PartyMoneyRecord, a.AgreedValue, a.AgreedCode, a.PartyCode FROM CaseMoney_AgreedAmount a
    WHERE a.CaseMoneyRecord <=> CaseMoneyRecord AND (IFNULL(PartyCode, 0) <= 0 OR a.PartyCode = PartyCode)
    ORDER BY a.AgreedCode;
END $$

-- bln_paid / IsFee NULL or -1: either; dates on the due date (whole days); Year: the due date's year.
DROP PROCEDURE IF EXISTS _Money_Search $$
CREATE PROCEDURE _Money_Search(
    IN Opr VARCHAR(50), IN CaseMoneyRecord VARCHAR(100), IN PartyMoneyRecord VARCHAR(100), IN bln_paid INT, IN PartyCode INT,
    IN dateFrom DATETIME, IN dateTo DATETIME, IN IsFee INT, IN Year INT)
BEGIN
    SELECT m.* FROM vw_CaseMoney m
    WHERE (IFNULL(CaseMoneyRecord, '') = '' OR m.CaseMoneyRecord = CaseMoneyRecord)
      AND (IFNULL(PartyMoneyRecord, '') = '' OR m.PartyMoneyRecord = PartyMoneyRecord)
      AND (bln_paid IS NULL OR bln_paid < 0 OR m.FEIsPaid = bln_paid)
      AND (IFNULL(PartyCode, 0) <= 0 OR m.PartyCode = PartyCode)
      AND (dateFrom IS NULL OR m.FEDueDate >= DATE(dateFrom))
      AND (dateTo IS NULL OR m.FEDueDate < DATE_ADD(DATE(dateTo), INTERVAL 1 DAY))
      AND (IsFee IS NULL OR IsFee < 0 OR m.FEIsFee = IsFee)
      AND (IFNULL(Year, 0) <= 0 OR m.DueDateYear = Year)
    ORDER BY m.FEDueDate, m.FECode;
END $$

-- Base, expense and client money of a case -------------------------------------------------------------

DROP PROCEDURE IF EXISTS _BaseMoney_Operations $$
CREATE PROCEDURE _BaseMoney_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN BaseCode INT, IN BaseName VARCHAR(400), IN BaseDesc VARCHAR(1000), IN BaseIsPaid INT,
    IN BaseDate DATETIME, IN BaseAmount DECIMAL(18,3), IN BasePaidType INT, IN OrginalAmount DECIMAL(18,3),
    IN BaseReceiveDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO BaseMoney (CaseCode, BaseName, BaseDesc, BaseIsPaid, BaseDate, BaseAmount, BasePaidType, OrginalAmount, BaseReceiveDate)
        VALUES (CaseCode, BaseName, BaseDesc, IFNULL(BaseIsPaid, 0), BaseDate, BaseAmount, BasePaidType, OrginalAmount, BaseReceiveDate);
    ELSEIF Opr = 'Update' THEN
        UPDATE BaseMoney b SET b.BaseName = BaseName, b.BaseDesc = BaseDesc, b.BaseIsPaid = IFNULL(BaseIsPaid, b.BaseIsPaid),
            b.BaseDate = BaseDate, b.BaseAmount = BaseAmount, b.BasePaidType = BasePaidType, b.OrginalAmount = OrginalAmount,
            b.BaseReceiveDate = BaseReceiveDate
        WHERE b.BaseCode = BaseCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM BaseMoney WHERE BaseMoney.BaseCode = BaseCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _BaseMoney_GetByCaseCode $$
CREATE PROCEDURE _BaseMoney_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT b.CaseCode, b.BaseCode, b.BaseName, b.BaseDesc, b.BaseDate, b.BaseIsPaid, b.BaseAmount, b.BasePaidType,
           Get_Desc_by_Desc_Category('Paid-Type-Desc', b.BasePaidType) AS BasePaidTypeDesc, b.OrginalAmount, b.BaseReceiveDate,
           c.CaseCodeCustom
    FROM BaseMoney b LEFT JOIN Cases c ON c.CaseID = b.CaseCode WHERE b.CaseCode = CaseCode ORDER BY b.BaseDate, b.BaseCode;
END $$

DROP PROCEDURE IF EXISTS _ExpMoney_Operations $$
CREATE PROCEDURE _ExpMoney_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN ExpCode INT, IN ExpName VARCHAR(400), IN ExpDesc VARCHAR(1000), IN ExpIsPaid INT,
    IN ExpDate DATETIME, IN ExpAmount DECIMAL(18,3), IN ExpPaidType INT, IN OrginalAmount DECIMAL(18,3),
    IN ExpReceiveDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO ExpMoney (CaseCode, ExpName, ExpDesc, ExpIsPaid, ExpDate, ExpAmount, ExpPaidType, OrginalAmount, ExpReceiveDate)
        VALUES (CaseCode, ExpName, ExpDesc, IFNULL(ExpIsPaid, 0), ExpDate, ExpAmount, ExpPaidType, OrginalAmount, ExpReceiveDate);
    ELSEIF Opr = 'Update' THEN
        UPDATE ExpMoney b SET b.ExpName = ExpName, b.ExpDesc = ExpDesc, b.ExpIsPaid = IFNULL(ExpIsPaid, b.ExpIsPaid),
            b.ExpDate = ExpDate, b.ExpAmount = ExpAmount, b.ExpPaidType = ExpPaidType, b.OrginalAmount = OrginalAmount,
            b.ExpReceiveDate = ExpReceiveDate
        WHERE b.ExpCode = ExpCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM ExpMoney WHERE ExpMoney.ExpCode = ExpCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _ExpMoney_GetByCaseCode $$
CREATE PROCEDURE _ExpMoney_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT b.CaseCode, b.ExpCode, b.ExpName, b.ExpDesc, b.ExpDate, b.ExpIsPaid, b.ExpAmount, b.ExpPaidType,
           Get_Desc_by_Desc_Category('Paid-Type-Desc', b.ExpPaidType) AS ExpPaidTypeDesc, b.OrginalAmount, b.ExpReceiveDate,
           c.CaseCodeCustom
    FROM ExpMoney b LEFT JOIN Cases c ON c.CaseID = b.CaseCode WHERE b.CaseCode = CaseCode ORDER BY b.ExpDate, b.ExpCode;
END $$

DROP PROCEDURE IF EXISTS _ClnMoney_Operations $$
CREATE PROCEDURE _ClnMoney_Operations(
    IN Opr VARCHAR(50), IN CaseCode INT, IN ClnCode INT, IN ClnName VARCHAR(400), IN ClnDesc VARCHAR(1000), IN ClnIsPaid INT,
    IN ClnDate DATETIME, IN ClnAmount DECIMAL(18,3), IN ClnPaidType INT, IN OrginalAmount DECIMAL(18,3),
    IN ClnReceiveDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO ClnMoney (CaseCode, ClnName, ClnDesc, ClnIsPaid, ClnDate, ClnAmount, ClnPaidType, OrginalAmount, ClnReceiveDate)
        VALUES (CaseCode, ClnName, ClnDesc, IFNULL(ClnIsPaid, 0), ClnDate, ClnAmount, ClnPaidType, OrginalAmount, ClnReceiveDate);
    ELSEIF Opr = 'Update' THEN
        UPDATE ClnMoney b SET b.ClnName = ClnName, b.ClnDesc = ClnDesc, b.ClnIsPaid = IFNULL(ClnIsPaid, b.ClnIsPaid),
            b.ClnDate = ClnDate, b.ClnAmount = ClnAmount, b.ClnPaidType = ClnPaidType, b.OrginalAmount = OrginalAmount,
            b.ClnReceiveDate = ClnReceiveDate
        WHERE b.ClnCode = ClnCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM ClnMoney WHERE ClnMoney.ClnCode = ClnCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _ClnMoney_GetByCaseCode $$
CREATE PROCEDURE _ClnMoney_GetByCaseCode(IN CaseCode INT)
BEGIN
    SELECT b.CaseCode, b.ClnCode, b.ClnName, b.ClnDesc, b.ClnDate, b.ClnIsPaid, b.ClnAmount, b.ClnPaidType,
           Get_Desc_by_Desc_Category('Paid-Type-Desc', b.ClnPaidType) AS ClnPaidTypeDesc, b.OrginalAmount, b.ClnReceiveDate,
           c.CaseCodeCustom
    FROM ClnMoney b LEFT JOIN Cases c ON c.CaseID = b.CaseCode WHERE b.CaseCode = CaseCode ORDER BY b.ClnDate, b.ClnCode;
END $$

-- MoneyType 1 base, 2 expense, 3 client money (NULL/0: all); dates on the row's date; amounts inclusive.
DROP PROCEDURE IF EXISTS _BasicMoney_Search $$
CREATE PROCEDURE _BasicMoney_Search(
    IN MoneyType INT, IN dateFrom DATETIME, IN dateTo DATETIME, IN MinMoney DECIMAL(18,3), IN MaxMoney DECIMAL(18,3))
BEGIN
    SELECT x.PName, x.Amount, x.IsPaid, x.OrginalAmount, x.PaidType,
           Get_Desc_by_Desc_Category('Paid-Type-Desc', x.PaidType) AS PaidTypeName, x.ReceiveDate,
           v.Case_Location, v.Case_Ctype, v.Case_Serial, v.Case_Year, v.CaseName, IF(x.IsPaid = 1, 0, x.Amount) AS Remain,
           ELT(x.MType, 'أساسية', 'مصاريف', 'الموكل') AS MoneyType, v.CaseTypeName AS CaseType, v.CaseStatusName AS CaseStatus,
           v.ExculsiveTo, v.CaseCodeCustom
    FROM (
        SELECT 1 AS MType, b.CaseCode, b.BaseName AS PName, b.BaseAmount AS Amount, b.BaseIsPaid AS IsPaid, b.OrginalAmount,
               b.BasePaidType AS PaidType, b.BaseReceiveDate AS ReceiveDate, b.BaseDate AS TheDate FROM BaseMoney b
        UNION ALL
        SELECT 2, e.CaseCode, e.ExpName, e.ExpAmount, e.ExpIsPaid, e.OrginalAmount, e.ExpPaidType, e.ExpReceiveDate, e.ExpDate FROM ExpMoney e
        UNION ALL
        SELECT 3, k.CaseCode, k.ClnName, k.ClnAmount, k.ClnIsPaid, k.OrginalAmount, k.ClnPaidType, k.ClnReceiveDate, k.ClnDate FROM ClnMoney k
    ) x JOIN vw_Cases v ON v.CaseID = x.CaseCode
    WHERE (IFNULL(MoneyType, 0) <= 0 OR x.MType = MoneyType)
      AND (dateFrom IS NULL OR x.TheDate >= DATE(dateFrom))
      AND (dateTo IS NULL OR x.TheDate < DATE_ADD(DATE(dateTo), INTERVAL 1 DAY))
      AND (MinMoney IS NULL OR x.Amount >= MinMoney)
      AND (MaxMoney IS NULL OR MaxMoney <= 0 OR x.Amount <= MaxMoney)
    ORDER BY x.TheDate, x.MType;
END $$

-- Calendar -----------------------------------------------------------------------------------------------

-- Opr Add/Insert, Update, Delete, UpdateStatus (TEMStatus only). Returns the item's TEMCode.
DROP PROCEDURE IF EXISTS _Calender_Operations $$
CREATE PROCEDURE _Calender_Operations(
    IN Opr VARCHAR(50), IN TEMCode INT, IN TEMTypeCode INT, IN TEMCategoryCode INT, IN TEMSubject VARCHAR(400),
    IN TEMNote VARCHAR(2000), IN TEMDate DATETIME, IN TEMStart DATETIME, IN TEMEnd DATETIME, IN TEMStatus INT, IN TEMAllDay INT,
    IN ReminderDurationCode INT, IN ReminderDurationTime INT, IN SendTo INT, IN CreatedBy INT, IN LastUpdatedBy INT,
    IN RelatedCode INT, IN RelatedCategoryCode INT, IN SendFrom INT, IN SubRelatedCatCode INT)
BEGIN
    DECLARE vCode INT DEFAULT TEMCode;
    DECLARE vMinutes INT DEFAULT IFNULL(ReminderDurationTime,
        (SELECT d.DescValue FROM Desc_Category d WHERE d.DescCategory = 'Reminder-Duration' AND d.DescCode = ReminderDurationCode));
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO _HK_Calender (TEMTypeCode, TEMCategoryCode, TEMSubject, TEMNote, TEMDate, TEMStart, TEMEnd, TEMStatus, TEMAllDay,
                                  ReminderDurationCode, ReminderDurationTime, SendTo, SendFrom, RelatedCode, RelatedCategoryCode,
                                  SubRelatedCatCode, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (TEMTypeCode, TEMCategoryCode, TEMSubject, TEMNote, IFNULL(TEMDate, TEMStart), TEMStart, TEMEnd, IFNULL(TEMStatus, 1),
                IFNULL(TEMAllDay, 0), ReminderDurationCode, vMinutes, SendTo, IFNULL(SendFrom, CreatedBy), RelatedCode,
                RelatedCategoryCode, SubRelatedCatCode, CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
        SET vCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE _HK_Calender k SET k.TEMTypeCode = TEMTypeCode, k.TEMCategoryCode = TEMCategoryCode, k.TEMSubject = TEMSubject,
            k.TEMNote = TEMNote, k.TEMDate = IFNULL(TEMDate, TEMStart), k.TEMStart = TEMStart, k.TEMEnd = TEMEnd,
            k.TEMStatus = IFNULL(TEMStatus, k.TEMStatus), k.TEMAllDay = IFNULL(TEMAllDay, k.TEMAllDay),
            k.ReminderDurationCode = ReminderDurationCode, k.ReminderDurationTime = vMinutes, k.SendTo = SendTo,
            k.SendFrom = IFNULL(SendFrom, k.SendFrom), k.RelatedCode = RelatedCode, k.RelatedCategoryCode = RelatedCategoryCode,
            k.SubRelatedCatCode = SubRelatedCatCode, k.LastUpdatedBy = LastUpdatedBy, k.LastUpdatedDate = NOW()
        WHERE k.TEMCode = vCode;
    ELSEIF Opr = 'UpdateStatus' THEN
        UPDATE _HK_Calender k SET k.TEMStatus = TEMStatus, k.LastUpdatedBy = LastUpdatedBy, k.LastUpdatedDate = NOW()
        WHERE k.TEMCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CalendarParty WHERE CalendarParty.AlertCode = vCode;
        DELETE FROM _HK_Calender WHERE _HK_Calender.TEMCode = vCode;
    END IF;
    SELECT vCode AS TEMCode;
END $$

DROP PROCEDURE IF EXISTS _Calender_Delete_Item $$
CREATE PROCEDURE _Calender_Delete_Item(IN TEMCode INT)
BEGIN
    DELETE FROM CalendarParty WHERE CalendarParty.AlertCode = TEMCode;
    DELETE FROM _HK_Calender WHERE _HK_Calender.TEMCode = TEMCode;
END $$

DROP PROCEDURE IF EXISTS _Calender_Get_By_TEMCode $$
CREATE PROCEDURE _Calender_Get_By_TEMCode(IN TEMCode INT)
BEGIN
    SELECT k.* FROM vw_Calender k WHERE k.TEMCode = TEMCode;
END $$

-- Items sent to a user (or to everyone, 9999990) or by the user.
DROP FUNCTION IF EXISTS Calender_IsForUser $$
CREATE FUNCTION Calender_IsForUser(pSendTo INT, pSendFrom INT, pUser INT) RETURNS INT
    DETERMINISTIC
BEGIN
    RETURN pUser IS NULL OR pSendTo = pUser OR pSendTo = 9999990 OR pSendFrom = pUser;
END $$

-- Filters given narrow; TEMDateFrom/TEMDateTo on the start (whole days); SearchMyTask 1/Y/True: only items
-- sent to SendTo (not by it).
DROP PROCEDURE IF EXISTS _Calender_Search $$
CREATE PROCEDURE _Calender_Search(
    IN Opr VARCHAR(50), IN TEMCode INT, IN TEMTypeCode INT, IN TEMCategoryCode INT, IN TEMStatus INT, IN TEMDateFrom DATETIME,
    IN TEMDateTo DATETIME, IN SendTo INT, IN SendFrom INT, IN SearchMyTask VARCHAR(10), IN MySystemDateTime DATETIME)
BEGIN
    SELECT k.* FROM vw_Calender k
    WHERE (IFNULL(TEMCode, 0) <= 0 OR k.TEMCode = TEMCode)
      AND (IFNULL(TEMTypeCode, 0) <= 0 OR k.TEMTypeCode = TEMTypeCode)
      AND (IFNULL(TEMCategoryCode, 0) <= 0 OR k.TEMCategoryCode = TEMCategoryCode)
      AND (IFNULL(TEMStatus, 0) <= 0 OR k.TEMStatus = TEMStatus)
      AND (TEMDateFrom IS NULL OR k.TEMStart >= DATE(TEMDateFrom))
      AND (TEMDateTo IS NULL OR k.TEMStart < DATE_ADD(DATE(TEMDateTo), INTERVAL 1 DAY))
      AND (IFNULL(SendFrom, 0) <= 0 OR k.SendFrom = SendFrom)
      AND (IFNULL(SendTo, 0) <= 0 OR IF(SearchMyTask IN ('1', 'Y', 'True'), k.SendTo = SendTo OR k.SendTo = 9999990,
            Calender_IsForUser(k.SendTo, k.SendFrom, SendTo)))
    ORDER BY k.TEMStart, k.TEMCode;
END $$

-- A user's items starting in one month.
DROP PROCEDURE IF EXISTS _Calender_Search_By_month $$
CREATE PROCEDURE _Calender_Search_By_month(
    IN Opr VARCHAR(50), IN TEMCategoryCode INT, IN TEMStatus INT, IN SendTo INT, IN Year INT, IN Month INT)
BEGIN
    SELECT k.* FROM vw_Calender k
    WHERE YEAR(k.TEMStart) = Year AND MONTH(k.TEMStart) = Month
      AND (IFNULL(TEMCategoryCode, 0) <= 0 OR k.TEMCategoryCode = TEMCategoryCode)
      AND (IFNULL(TEMStatus, 0) <= 0 OR k.TEMStatus = TEMStatus)
      AND Calender_IsForUser(k.SendTo, k.SendFrom, NULLIF(SendTo, 0))
    ORDER BY k.TEMStart, k.TEMCode;
END $$

-- The items sent to a user whose reminder is due at MySystemDateTime: not completed, the reminder time
-- (ReminderDurationTime minutes before the start) passed, the item's last day not over yet.
DROP PROCEDURE IF EXISTS _Calender_Reminder $$
CREATE PROCEDURE _Calender_Reminder(IN SendTo INT, IN MySystemDateTime DATETIME)
BEGIN
    DECLARE vNow DATETIME DEFAULT IFNULL(MySystemDateTime, NOW());
    SELECT k.* FROM vw_Calender k
    WHERE (k.SendTo = SendTo OR k.SendTo = 9999990) AND k.TEMStatus <> 3
      AND DATE_SUB(k.TEMStart, INTERVAL IFNULL(k.ReminderDurationTime, 0) MINUTE) <= vNow
      AND DATE(IFNULL(k.TEMEnd, k.TEMStart)) >= DATE(vNow)
    ORDER BY k.TEMStart, k.TEMCode;
END $$

-- Opr All: the user's items (set 0) and the count of new items sent to the user (set 1, newMesgs);
-- any other Opr: the count alone.
DROP PROCEDURE IF EXISTS _Calender_Get_All_By_UserCode $$
CREATE PROCEDURE _Calender_Get_All_By_UserCode(IN UserCode INT, IN Opr VARCHAR(50), IN MySystemDateTime DATETIME)
BEGIN
    IF Opr = 'All' THEN
        SELECT k.* FROM vw_Calender k WHERE Calender_IsForUser(k.SendTo, k.SendFrom, UserCode) ORDER BY k.TEMStart DESC, k.TEMCode DESC;
    END IF;
    SELECT COUNT(*) AS newMesgs FROM _HK_Calender k WHERE (k.SendTo = UserCode OR k.SendTo = 9999990) AND k.TEMStatus = 1;
END $$

-- The items about one record (TheCode: the related code), then the count of the new ones.
DROP PROCEDURE IF EXISTS _Calender_Get_By_FormandCode $$
CREATE PROCEDURE _Calender_Get_By_FormandCode(IN TheCode INT)
BEGIN
    SELECT k.* FROM vw_Calender k WHERE k.RelatedCode = TheCode ORDER BY k.TEMStart DESC, k.TEMCode DESC;
    SELECT COUNT(*) AS newMesgs FROM _HK_Calender k WHERE k.RelatedCode = TheCode AND k.TEMStatus = 1;
END $$

-- Opr Summary_Numbers: counts of the items (of the record when RelatedCode is given, of the user when
-- UserCode is): all, new, in progress, completed, and those not completed starting today, this week, this
-- month. Any other Opr: the items of that count (Summary_All, _New, _InProg, _Complete, _Today, _Week,
-- _Month; Summary_Today_All as _Today).
DROP PROCEDURE IF EXISTS _Calender_Get_Summary $$
CREATE PROCEDURE _Calender_Get_Summary(IN RelatedCode INT, IN RelatedCategoryCode INT, IN opr VARCHAR(50), IN UserCode INT)
BEGIN
    IF opr = 'Summary_Numbers' THEN
        SELECT COUNT(*) AS Events_Totals, IFNULL(SUM(k.TEMStatus = 1), 0) AS Events_New,
               IFNULL(SUM(k.TEMStatus = 2), 0) AS Events_InProgress, IFNULL(SUM(k.TEMStatus = 3), 0) AS Events_Completed,
               IFNULL(SUM(k.TEMStatus <> 3 AND DATE(k.TEMStart) = CURDATE()), 0) AS Events_Today,
               IFNULL(SUM(k.TEMStatus <> 3 AND YEARWEEK(k.TEMStart, 1) = YEARWEEK(CURDATE(), 1)), 0) AS Events_Week,
               IFNULL(SUM(k.TEMStatus <> 3 AND YEAR(k.TEMStart) = YEAR(CURDATE()) AND MONTH(k.TEMStart) = MONTH(CURDATE())), 0) AS Events_Month
        FROM _HK_Calender k
        WHERE (IFNULL(RelatedCode, 0) <= 0 OR (k.RelatedCode = RelatedCode
                AND (IFNULL(RelatedCategoryCode, 0) <= 0 OR k.RelatedCategoryCode = RelatedCategoryCode)))
          AND Calender_IsForUser(k.SendTo, k.SendFrom, NULLIF(UserCode, 0));
    ELSE
        SELECT k.* FROM vw_Calender k
        WHERE (IFNULL(RelatedCode, 0) <= 0 OR (k.RelatedCode = RelatedCode
                AND (IFNULL(RelatedCategoryCode, 0) <= 0 OR k.RelatedCategoryCode = RelatedCategoryCode)))
          AND Calender_IsForUser(k.SendTo, k.SendFrom, NULLIF(UserCode, 0))
          AND CASE opr WHEN 'Summary_New' THEN k.TEMStatus = 1 WHEN 'Summary_InProg' THEN k.TEMStatus = 2
                       WHEN 'Summary_Complete' THEN k.TEMStatus = 3
                       WHEN 'Summary_Today' THEN k.TEMStatus <> 3 AND DATE(k.TEMStart) = CURDATE()
                       WHEN 'Summary_Today_All' THEN k.TEMStatus <> 3 AND DATE(k.TEMStart) = CURDATE()
                       WHEN 'Summary_Week' THEN k.TEMStatus <> 3 AND YEARWEEK(k.TEMStart, 1) = YEARWEEK(CURDATE(), 1)
                       WHEN 'Summary_Month' THEN k.TEMStatus <> 3 AND YEAR(k.TEMStart) = YEAR(CURDATE()) AND MONTH(k.TEMStart) = MONTH(CURDATE())
                       ELSE TRUE END
        ORDER BY k.TEMStart DESC, k.TEMCode DESC;
    END IF;
END $$

-- Opr ReminderDur (reminder durations, with their minutes), TEMStatus, TEMType, TEMCategory.
DROP PROCEDURE IF EXISTS _Calender_Lookups_Operations $$
CREATE PROCEDURE _Calender_Lookups_Operations(IN Opr VARCHAR(50))
BEGIN
    SELECT d.DescCode AS intLookupId, d.DescText AS strLookupText, d.DescValue AS ReminderDuration
    FROM Desc_Category d
    WHERE d.DescCategory = CASE Opr WHEN 'ReminderDur' THEN 'Reminder-Duration' WHEN 'TEMStatus' THEN 'TEM-Status-Desc'
                                    WHEN 'TEMType' THEN 'TEM-Type-Desc' WHEN 'TEMCategory' THEN 'TEM-Category-Desc' ELSE Opr END
    ORDER BY d.DescCode;
END $$

-- Alert and calendar parties ------------------------------------------------------------------------------

-- Opr Add/Insert; Delete (the one party, or every party of the alert when AlertPartyCode and AlertUserCode are NULL).
DROP PROCEDURE IF EXISTS _AlertParty_Operations $$
CREATE PROCEDURE _AlertParty_Operations(
    IN Opr VARCHAR(50), IN AlertCode INT, IN AlertPartyCode INT, IN AlertPartyType INT, IN AlertUserCode INT,
    IN AlertPartyEmail VARCHAR(200))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO AlertParty (AlertCode, AlertPartyCode, AlertPartyType, AlertUserCode, AlertPartyEmail)
        VALUES (AlertCode, AlertPartyCode, AlertPartyType, AlertUserCode, AlertPartyEmail);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM AlertParty WHERE AlertParty.AlertCode = AlertCode
            AND (AlertPartyCode IS NULL OR AlertParty.AlertPartyCode = AlertPartyCode)
            AND (AlertUserCode IS NULL OR AlertParty.AlertUserCode = AlertUserCode);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _AlertParty_Get_By_AlertCode $$
CREATE PROCEDURE _AlertParty_Get_By_AlertCode(IN Opr VARCHAR(50), IN AlertCode INT)
BEGIN
    SELECT a.AlertCode, a.AlertUserCode, a.AlertPartyEmail, a.AlertPartyCode, a.AlertPartyType,
           COALESCE(GetPartyFullName(a.AlertPartyCode), GetUserName(a.AlertUserCode)) AS PartyName
    FROM AlertParty a WHERE a.AlertCode = AlertCode;
END $$

DROP PROCEDURE IF EXISTS _CalendartParty_Operations $$
CREATE PROCEDURE _CalendartParty_Operations(IN Opr VARCHAR(50), IN AlertCode INT, IN AlertPartyCode INT, IN AlertUserCode INT)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO CalendarParty (AlertCode, AlertPartyCode, AlertUserCode) VALUES (AlertCode, AlertPartyCode, AlertUserCode);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM CalendarParty WHERE CalendarParty.AlertCode = AlertCode
            AND (AlertPartyCode IS NULL OR CalendarParty.AlertPartyCode = AlertPartyCode)
            AND (AlertUserCode IS NULL OR CalendarParty.AlertUserCode = AlertUserCode);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CalendarParty_Get_By_AlertCode $$
CREATE PROCEDURE _CalendarParty_Get_By_AlertCode(IN Opr VARCHAR(50), IN AlertCode INT)
BEGIN
    SELECT a.AlertCode, a.AlertUserCode, (SELECT u.UserEmail FROM Users u WHERE u.UserCode = a.AlertUserCode) AS AlertPartyEmail,
           a.AlertPartyCode, COALESCE(GetPartyFullName(a.AlertPartyCode), GetUserName(a.AlertUserCode)) AS PartyName
    FROM CalendarParty a WHERE a.AlertCode = AlertCode;
END $$

DELIMITER ;
