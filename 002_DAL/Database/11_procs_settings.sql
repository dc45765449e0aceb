-- Procedures of the settings and lookups, users and groups, the activity log, favourites, finance settings
-- and HR (the DAL classes AgencyCls ... PunishRewardCls, VoucherCls' tax/services/finance-year/account
-- methods). Codes in strMessage as 10_procs_start.sql describes: '-100' added, '-200' updated,
-- '-300' deleted, '-1000' the name is taken already, '-400' not found, '-500' unknown operation.
-- The *_Operations procedures of one entity share a shape: Opr Select (the rows, filtered by the key or the
-- parent codes sent), lookup (the active rows as intLookupId/strLookupText plus their columns),
-- Add/Update/Delete (then the row saved, with strMessage).

DELIMITER $$

DROP PROCEDURE IF EXISTS _Agency_Operations $$
CREATE PROCEDURE _Agency_Operations(
    IN Opr VARCHAR(400),
    IN AgencyCode INT,
    IN AgencyName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN CourtNoOfAppearance VARCHAR(400))
BEGIN
    DECLARE vCode INT DEFAULT AgencyCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Agency t WHERE (AgencyCode IS NULL OR t.AgencyCode = AgencyCode) ORDER BY t.AgencyName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.AgencyCode AS intLookupId, t.AgencyName AS strLookupText, t.* FROM Agency t WHERE t.Active = 1 ORDER BY t.AgencyName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Agency o WHERE o.AgencyName = AgencyName
                AND (Opr <> 'Update' OR o.AgencyCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Agency (AgencyName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (AgencyName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Agency t SET t.AgencyName = IFNULL(AgencyName, t.AgencyName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.AgencyCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Agency WHERE Agency.AgencyCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Agency t ON t.AgencyCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Location_Operations $$
CREATE PROCEDURE _Location_Operations(
    IN Opr VARCHAR(400),
    IN LocationCode INT,
    IN LocationName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT LocationCode;
    DECLARE vMsg VARCHAR(20);
    -- A new CLocationData carries code 0 (its constructor), so a Select of a fresh one asks for all: 0 is no code.
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Location t WHERE (IFNULL(LocationCode, 0) = 0 OR t.LocationCode = LocationCode) ORDER BY t.LocationName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.LocationCode AS intLookupId, t.LocationName AS strLookupText, t.* FROM Location t WHERE t.Active = 1 ORDER BY t.LocationName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Location o WHERE o.LocationName = LocationName
                AND (Opr <> 'Update' OR o.LocationCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Location (LocationName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (LocationName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Location t SET t.LocationName = IFNULL(LocationName, t.LocationName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.LocationCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Location WHERE Location.LocationCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Location t ON t.LocationCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _RegBook_Operations $$
CREATE PROCEDURE _RegBook_Operations(
    IN Opr VARCHAR(400),
    IN RegistryBookCode INT,
    IN RegistryBookName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT RegistryBookCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM RegBook t WHERE (RegistryBookCode IS NULL OR t.RegistryBookCode = RegistryBookCode) ORDER BY t.RegistryBookName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.RegistryBookCode AS intLookupId, t.RegistryBookName AS strLookupText, t.* FROM RegBook t WHERE t.Active = 1 ORDER BY t.RegistryBookName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM RegBook o WHERE o.RegistryBookName = RegistryBookName
                AND (Opr <> 'Update' OR o.RegistryBookCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO RegBook (RegistryBookName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (RegistryBookName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE RegBook t SET t.RegistryBookName = IFNULL(RegistryBookName, t.RegistryBookName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.RegistryBookCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM RegBook WHERE RegBook.RegistryBookCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN RegBook t ON t.RegistryBookCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Ctype_Operations $$
CREATE PROCEDURE _Ctype_Operations(
    IN Opr VARCHAR(400),
    IN RegBook INT,
    IN CourtTypeCode INT,
    IN CourtTypeName VARCHAR(400),
    IN CourtNoOfAppearance VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CourtTypeCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Ctype t WHERE (CourtTypeCode IS NULL OR t.CourtTypeCode = CourtTypeCode) AND (RegBook IS NULL OR t.RegBook = RegBook) ORDER BY t.CourtTypeName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CourtTypeCode AS intLookupId, t.CourtTypeName AS strLookupText, t.* FROM Ctype t WHERE t.Active = 1 AND (RegBook IS NULL OR t.RegBook = RegBook) ORDER BY t.CourtTypeName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Ctype o WHERE o.CourtTypeName = CourtTypeName AND o.RegBook <=> RegBook
                AND (Opr <> 'Update' OR o.CourtTypeCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Ctype (CourtTypeName, RegBook, CourtNoOfAppearance, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CourtTypeName, RegBook, CourtNoOfAppearance, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Ctype t SET t.CourtTypeName = IFNULL(CourtTypeName, t.CourtTypeName),
                t.RegBook = IFNULL(RegBook, t.RegBook),
                t.CourtNoOfAppearance = IFNULL(CourtNoOfAppearance, t.CourtNoOfAppearance),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CourtTypeCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Ctype WHERE Ctype.CourtTypeCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Ctype t ON t.CourtTypeCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Custom_Ctype_Operations $$
CREATE PROCEDURE _Custom_Ctype_Operations(
    IN Opr VARCHAR(400),
    IN TheCode INT,
    IN Ctype_Code INT,
    IN TheName VARCHAR(400),
    IN TheType VARCHAR(400),
    IN IsSearchable INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT TheCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Custom_Ctype t WHERE (TheCode IS NULL OR t.TheCode = TheCode) AND (Ctype_Code IS NULL OR t.Ctype_Code = Ctype_Code) ORDER BY t.TheName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.TheCode AS intLookupId, t.TheName AS strLookupText, t.* FROM Custom_Ctype t WHERE (Ctype_Code IS NULL OR t.Ctype_Code = Ctype_Code) ORDER BY t.TheName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Custom_Ctype o WHERE o.TheName = TheName AND o.Ctype_Code <=> Ctype_Code
                AND (Opr <> 'Update' OR o.TheCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Custom_Ctype (Ctype_Code, TheName, TheType, IsSearchable, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (Ctype_Code, TheName, TheType, IFNULL(IsSearchable, 0), LastUpdatedBy, IFNULL(LastUpdatedBy, LastUpdatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Custom_Ctype t SET t.Ctype_Code = IFNULL(Ctype_Code, t.Ctype_Code),
                t.TheName = IFNULL(TheName, t.TheName),
                t.TheType = IFNULL(TheType, t.TheType),
                t.IsSearchable = IFNULL(IsSearchable, t.IsSearchable),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.TheCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Custom_Ctype WHERE Custom_Ctype.TheCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Custom_Ctype t ON t.TheCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CaseClass_Operations $$
CREATE PROCEDURE _CaseClass_Operations(
    IN Opr VARCHAR(400),
    IN CaseClassCode INT,
    IN CaseClassName VARCHAR(400),
    IN CourtTypeCode INT,
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CaseClassCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CaseClass t WHERE (CaseClassCode IS NULL OR t.CaseClassCode = CaseClassCode) AND (CourtTypeCode IS NULL OR t.CourtTypeCode = CourtTypeCode) ORDER BY t.CaseClassName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CaseClassCode AS intLookupId, t.CaseClassName AS strLookupText, t.* FROM CaseClass t WHERE t.Active = 1 AND (CourtTypeCode IS NULL OR t.CourtTypeCode = CourtTypeCode) ORDER BY t.CaseClassName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CaseClass o WHERE o.CaseClassName = CaseClassName AND o.CourtTypeCode <=> CourtTypeCode
                AND (Opr <> 'Update' OR o.CaseClassCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CaseClass (CaseClassName, CourtTypeCode, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CaseClassName, CourtTypeCode, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CaseClass t SET t.CaseClassName = IFNULL(CaseClassName, t.CaseClassName),
                t.CourtTypeCode = IFNULL(CourtTypeCode, t.CourtTypeCode),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CaseClassCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CaseClass WHERE CaseClass.CaseClassCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CaseClass t ON t.CaseClassCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CaseStatus_Operations $$
CREATE PROCEDURE _CaseStatus_Operations(
    IN Opr VARCHAR(400),
    IN CaseStatusCode INT,
    IN CaseStatusName VARCHAR(400),
    IN CaseClosed INT,
    IN CaseWinLose INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CaseStatusCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CaseStatus t WHERE (CaseStatusCode IS NULL OR t.CaseStatusCode = CaseStatusCode) ORDER BY t.CaseStatusName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CaseStatusCode AS intLookupId, t.CaseStatusName AS strLookupText, t.* FROM CaseStatus t WHERE 1 = 1 ORDER BY t.CaseStatusName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CaseStatus o WHERE o.CaseStatusName = CaseStatusName
                AND (Opr <> 'Update' OR o.CaseStatusCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CaseStatus (CaseStatusName, CaseClosed, CaseWinLose, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CaseStatusName, IFNULL(CaseClosed, 0), IFNULL(CaseWinLose, 0), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CaseStatus t SET t.CaseStatusName = IFNULL(CaseStatusName, t.CaseStatusName),
                t.CaseClosed = IFNULL(CaseClosed, t.CaseClosed),
                t.CaseWinLose = IFNULL(CaseWinLose, t.CaseWinLose),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CaseStatusCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CaseStatus WHERE CaseStatus.CaseStatusCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CaseStatus t ON t.CaseStatusCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CaseType_Operations $$
CREATE PROCEDURE _CaseType_Operations(
    IN Opr VARCHAR(400),
    IN CaseTypeCode INT,
    IN CaseTypeName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CaseTypeCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CaseType t WHERE (CaseTypeCode IS NULL OR t.CaseTypeCode = CaseTypeCode) ORDER BY t.CaseTypeName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CaseTypeCode AS intLookupId, t.CaseTypeName AS strLookupText, t.* FROM CaseType t WHERE t.Active = 1 ORDER BY t.CaseTypeName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CaseType o WHERE o.CaseTypeName = CaseTypeName
                AND (Opr <> 'Update' OR o.CaseTypeCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CaseType (CaseTypeName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CaseTypeName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CaseType t SET t.CaseTypeName = IFNULL(CaseTypeName, t.CaseTypeName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CaseTypeCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CaseType WHERE CaseType.CaseTypeCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CaseType t ON t.CaseTypeCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CompanyEstablish_Operations $$
CREATE PROCEDURE _CompanyEstablish_Operations(
    IN Opr VARCHAR(400),
    IN CompanyEstablishCode INT,
    IN CompanyEstablishName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CompanyEstablishCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CompanyEstablish t WHERE (CompanyEstablishCode IS NULL OR t.CompanyEstablishCode = CompanyEstablishCode) ORDER BY t.CompanyEstablishName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CompanyEstablishCode AS intLookupId, t.CompanyEstablishName AS strLookupText, t.* FROM CompanyEstablish t WHERE t.Active = 1 ORDER BY t.CompanyEstablishName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CompanyEstablish o WHERE o.CompanyEstablishName = CompanyEstablishName
                AND (Opr <> 'Update' OR o.CompanyEstablishCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CompanyEstablish (CompanyEstablishName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CompanyEstablishName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CompanyEstablish t SET t.CompanyEstablishName = IFNULL(CompanyEstablishName, t.CompanyEstablishName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CompanyEstablishCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CompanyEstablish WHERE CompanyEstablish.CompanyEstablishCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CompanyEstablish t ON t.CompanyEstablishCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CompanyStatus_Operations $$
CREATE PROCEDURE _CompanyStatus_Operations(
    IN Opr VARCHAR(400),
    IN CompanyStatusCode INT,
    IN CompanyStatusName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CompanyStatusCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CompanyStatus t WHERE (CompanyStatusCode IS NULL OR t.CompanyStatusCode = CompanyStatusCode) ORDER BY t.CompanyStatusName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CompanyStatusCode AS intLookupId, t.CompanyStatusName AS strLookupText, t.* FROM CompanyStatus t WHERE t.Active = 1 ORDER BY t.CompanyStatusName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CompanyStatus o WHERE o.CompanyStatusName = CompanyStatusName
                AND (Opr <> 'Update' OR o.CompanyStatusCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CompanyStatus (CompanyStatusName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CompanyStatusName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CompanyStatus t SET t.CompanyStatusName = IFNULL(CompanyStatusName, t.CompanyStatusName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CompanyStatusCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CompanyStatus WHERE CompanyStatus.CompanyStatusCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CompanyStatus t ON t.CompanyStatusCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _CompanyType_Operations $$
CREATE PROCEDURE _CompanyType_Operations(
    IN Opr VARCHAR(400),
    IN CompanyTypeCode INT,
    IN CompanyTypeName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CompanyTypeCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM CompanyType t WHERE (CompanyTypeCode IS NULL OR t.CompanyTypeCode = CompanyTypeCode) ORDER BY t.CompanyTypeName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.CompanyTypeCode AS intLookupId, t.CompanyTypeName AS strLookupText, t.* FROM CompanyType t WHERE t.Active = 1 ORDER BY t.CompanyTypeName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM CompanyType o WHERE o.CompanyTypeName = CompanyTypeName
                AND (Opr <> 'Update' OR o.CompanyTypeCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO CompanyType (CompanyTypeName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (CompanyTypeName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE CompanyType t SET t.CompanyTypeName = IFNULL(CompanyTypeName, t.CompanyTypeName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.CompanyTypeCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM CompanyType WHERE CompanyType.CompanyTypeCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN CompanyType t ON t.CompanyTypeCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Department_Operations $$
CREATE PROCEDURE _Department_Operations(
    IN Opr VARCHAR(400),
    IN DepartmentCode INT,
    IN DepartmentName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT DepartmentCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Department t WHERE (DepartmentCode IS NULL OR t.DepartmentCode = DepartmentCode) ORDER BY t.DepartmentName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.DepartmentCode AS intLookupId, t.DepartmentName AS strLookupText, t.* FROM Department t WHERE t.Active = 1 ORDER BY t.DepartmentName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Department o WHERE o.DepartmentName = DepartmentName
                AND (Opr <> 'Update' OR o.DepartmentCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Department (DepartmentName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (DepartmentName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Department t SET t.DepartmentName = IFNULL(DepartmentName, t.DepartmentName),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.DepartmentCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Department WHERE Department.DepartmentCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Department t ON t.DepartmentCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _GovProc_Operations $$
CREATE PROCEDURE _GovProc_Operations(
    IN Opr VARCHAR(400),
    IN DepartmentCode INT,
    IN GovProcCode INT,
    IN GovProcName VARCHAR(400),
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT GovProcCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM GovProc t WHERE (GovProcCode IS NULL OR t.GovProcCode = GovProcCode) AND (DepartmentCode IS NULL OR t.DepartmentCode = DepartmentCode) ORDER BY t.GovProcName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.GovProcCode AS intLookupId, t.GovProcName AS strLookupText, t.* FROM GovProc t WHERE (DepartmentCode IS NULL OR t.DepartmentCode = DepartmentCode) ORDER BY t.GovProcName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM GovProc o WHERE o.GovProcName = GovProcName AND o.DepartmentCode <=> DepartmentCode
                AND (Opr <> 'Update' OR o.GovProcCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO GovProc (DepartmentCode, GovProcName, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (DepartmentCode, GovProcName, CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE GovProc t SET t.DepartmentCode = IFNULL(DepartmentCode, t.DepartmentCode),
                t.GovProcName = IFNULL(GovProcName, t.GovProcName),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.GovProcCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM GovProc WHERE GovProc.GovProcCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN GovProc t ON t.GovProcCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Judge_Operations $$
CREATE PROCEDURE _Judge_Operations(
    IN Opr VARCHAR(400),
    IN JudgeCode INT,
    IN JudgeLocation INT,
    IN JudgeFirstName VARCHAR(400),
    IN JudgeSecondName VARCHAR(400),
    IN JudgeThirdName VARCHAR(400),
    IN JudgeFamilyName VARCHAR(400),
    IN JudgeCourt INT,
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT JudgeCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName, CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName) AS FullName FROM Judge t WHERE (JudgeCode IS NULL OR t.JudgeCode = JudgeCode) AND (JudgeCourt IS NULL OR t.JudgeCourt = JudgeCourt) AND (JudgeLocation IS NULL OR t.JudgeLocation = JudgeLocation) ORDER BY CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName);
    ELSEIF Opr = 'lookup' THEN
        SELECT t.JudgeCode AS intLookupId, CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName) AS strLookupText, t.*, CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName) AS FullName FROM Judge t WHERE t.Active = 1 ORDER BY CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName);
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Judge o WHERE CONCAT_WS(' ', o.JudgeFirstName, o.JudgeSecondName, o.JudgeThirdName, o.JudgeFamilyName) = CONCAT_WS(' ', JudgeFirstName, JudgeSecondName, JudgeThirdName, JudgeFamilyName)
                AND (Opr <> 'Update' OR o.JudgeCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Judge (JudgeFirstName, JudgeSecondName, JudgeThirdName, JudgeFamilyName, JudgeCourt, JudgeLocation, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (JudgeFirstName, JudgeSecondName, JudgeThirdName, JudgeFamilyName, JudgeCourt, JudgeLocation, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Judge t SET t.JudgeFirstName = IFNULL(JudgeFirstName, t.JudgeFirstName),
                t.JudgeSecondName = IFNULL(JudgeSecondName, t.JudgeSecondName),
                t.JudgeThirdName = IFNULL(JudgeThirdName, t.JudgeThirdName),
                t.JudgeFamilyName = IFNULL(JudgeFamilyName, t.JudgeFamilyName),
                t.JudgeCourt = IFNULL(JudgeCourt, t.JudgeCourt),
                t.JudgeLocation = IFNULL(JudgeLocation, t.JudgeLocation),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.JudgeCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Judge WHERE Judge.JudgeCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        -- Active never null: JudgeData.intActive keeps its value in a String field, and a null (no row, as after
        -- -1000 or -300) throws when set.
        SELECT t.JudgeCode, t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName, t.JudgeCourt, t.JudgeLocation,
            IFNULL(t.Active, 0) AS Active, t.CreatedBy, t.LastUpdatedBy, t.LastUpdatedDate,
            vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName, CONCAT_WS(' ', t.JudgeFirstName, t.JudgeSecondName, t.JudgeThirdName, t.JudgeFamilyName) AS FullName FROM (SELECT 1 AS one) d LEFT JOIN Judge t ON t.JudgeCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Appearance_Operations $$
CREATE PROCEDURE _Appearance_Operations(
    IN Opr VARCHAR(400),
    IN AppearanceCode INT,
    IN AppearanceName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN AppearanceCourt INT,
    IN AppearanceLocation INT)
BEGIN
    DECLARE vCode INT DEFAULT AppearanceCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Appearance t WHERE (AppearanceCode IS NULL OR t.AppearanceCode = AppearanceCode) AND (AppearanceCourt IS NULL OR t.AppearanceCourt = AppearanceCourt) AND (AppearanceLocation IS NULL OR t.AppearanceLocation = AppearanceLocation) ORDER BY t.AppearanceName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.AppearanceCode AS intLookupId, t.AppearanceName AS strLookupText, t.* FROM Appearance t WHERE t.Active = 1 AND (AppearanceCourt IS NULL OR t.AppearanceCourt = AppearanceCourt) AND (AppearanceLocation IS NULL OR t.AppearanceLocation = AppearanceLocation) ORDER BY t.AppearanceName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Appearance o WHERE o.AppearanceName = AppearanceName AND o.AppearanceCourt <=> AppearanceCourt AND o.AppearanceLocation <=> AppearanceLocation
                AND (Opr <> 'Update' OR o.AppearanceCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Appearance (AppearanceName, AppearanceCourt, AppearanceLocation, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (AppearanceName, AppearanceCourt, AppearanceLocation, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Appearance t SET t.AppearanceName = IFNULL(AppearanceName, t.AppearanceName),
                t.AppearanceCourt = IFNULL(AppearanceCourt, t.AppearanceCourt),
                t.AppearanceLocation = IFNULL(AppearanceLocation, t.AppearanceLocation),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.AppearanceCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Appearance WHERE Appearance.AppearanceCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Appearance t ON t.AppearanceCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _PartyType_Operations $$
CREATE PROCEDURE _PartyType_Operations(
    IN Opr VARCHAR(400),
    IN P_Type_Code INT,
    IN P_Type_Name VARCHAR(400),
    IN CourtType INT,
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT P_Type_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM PartyType t WHERE (P_Type_Code IS NULL OR t.P_Type_Code = P_Type_Code) AND (CourtType IS NULL OR t.CourtType = CourtType) ORDER BY t.P_Type_Name;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.P_Type_Code AS intLookupId, t.P_Type_Name AS strLookupText, t.* FROM PartyType t WHERE t.Active = 1 AND (CourtType IS NULL OR t.CourtType = CourtType) ORDER BY t.P_Type_Name;
    ELSEIF Opr = 'PartyDefinition' THEN
        SELECT t.P_Type_Code AS intLookupId, t.P_Type_Name AS strLookupText, t.* FROM PartyTypeDefinition t WHERE t.Active = 1 ORDER BY t.P_Type_Name;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM PartyType o WHERE o.P_Type_Name = P_Type_Name AND o.CourtType <=> CourtType
                AND (Opr <> 'Update' OR o.P_Type_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO PartyType (P_Type_Name, CourtType, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (P_Type_Name, CourtType, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE PartyType t SET t.P_Type_Name = IFNULL(P_Type_Name, t.P_Type_Name),
                t.CourtType = IFNULL(CourtType, t.CourtType),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.P_Type_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM PartyType WHERE PartyType.P_Type_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN PartyType t ON t.P_Type_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _PartyTypeDefinition_Operations $$
CREATE PROCEDURE _PartyTypeDefinition_Operations(
    IN Opr VARCHAR(400),
    IN P_Type_Code INT,
    IN P_Type_Name VARCHAR(400),
    IN SideCode INT,
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT P_Type_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM PartyTypeDefinition t WHERE (P_Type_Code IS NULL OR t.P_Type_Code = P_Type_Code) AND (SideCode IS NULL OR t.SideCode = SideCode) ORDER BY t.P_Type_Name;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.P_Type_Code AS intLookupId, t.P_Type_Name AS strLookupText, t.* FROM PartyTypeDefinition t WHERE t.Active = 1 AND (SideCode IS NULL OR t.SideCode = SideCode) ORDER BY t.P_Type_Name;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM PartyTypeDefinition o WHERE o.P_Type_Name = P_Type_Name AND o.SideCode <=> SideCode
                AND (Opr <> 'Update' OR o.P_Type_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO PartyTypeDefinition (P_Type_Name, SideCode, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (P_Type_Name, SideCode, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE PartyTypeDefinition t SET t.P_Type_Name = IFNULL(P_Type_Name, t.P_Type_Name),
                t.SideCode = IFNULL(SideCode, t.SideCode),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.P_Type_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM PartyTypeDefinition WHERE PartyTypeDefinition.P_Type_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN PartyTypeDefinition t ON t.P_Type_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Rate_Operations $$
CREATE PROCEDURE _Rate_Operations(
    IN Opr VARCHAR(400),
    IN RateCode INT,
    IN RateName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN RatePerHour DECIMAL(18,3))
BEGIN
    DECLARE vCode INT DEFAULT RateCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Rate t WHERE (RateCode IS NULL OR t.RateCode = RateCode) ORDER BY t.RateName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.RateCode AS intLookupId, t.RateName AS strLookupText, t.* FROM Rate t WHERE t.Active = 1 ORDER BY t.RateName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Rate o WHERE o.RateName = RateName
                AND (Opr <> 'Update' OR o.RateCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Rate (RateName, RatePerHour, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (RateName, IFNULL(RatePerHour, 0), IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Rate t SET t.RateName = IFNULL(RateName, t.RateName),
                t.RatePerHour = IFNULL(RatePerHour, t.RatePerHour),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.RateCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Rate WHERE Rate.RateCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        -- RatePerHour never null: the DAL reads it through its text into a Double, and "" (no row, as after -1000) would not convert.
        SELECT t.RateCode, t.RateName, IFNULL(t.RatePerHour, 0) AS RatePerHour, t.Active, t.CreatedBy, t.LastUpdatedBy, t.LastUpdatedDate,
            vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Rate t ON t.RateCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Tax_Operations $$
CREATE PROCEDURE _Tax_Operations(
    IN Opr VARCHAR(400),
    IN TaxCode INT,
    IN TaxName VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN TaxPerHour DECIMAL(18,3))
BEGIN
    DECLARE vCode INT DEFAULT TaxCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Tax t WHERE (TaxCode IS NULL OR t.TaxCode = TaxCode) ORDER BY t.TaxName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.TaxCode AS intLookupId, t.TaxName AS strLookupText, t.* FROM Tax t WHERE t.Active = 1 ORDER BY t.TaxName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Tax o WHERE o.TaxName = TaxName
                AND (Opr <> 'Update' OR o.TaxCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Tax (TaxName, TaxPerHour, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (TaxName, IFNULL(TaxPerHour, 0), IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Tax t SET t.TaxName = IFNULL(TaxName, t.TaxName),
                t.TaxPerHour = IFNULL(TaxPerHour, t.TaxPerHour),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.TaxCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Tax WHERE Tax.TaxCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        -- TaxPerHour never null: the DAL reads it through its text with CDbl, and "" (no row, as after -1000) would not convert.
        SELECT t.TaxCode, t.TaxName, IFNULL(t.TaxPerHour, 0) AS TaxPerHour, t.Active, t.CreatedBy, t.LastUpdatedBy, t.LastUpdatedDate,
            vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Tax t ON t.TaxCode = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _FinanceYear_Operations $$
CREATE PROCEDURE _FinanceYear_Operations(
    IN Opr VARCHAR(400),
    IN Fin_Code INT,
    IN Fin_Name VARCHAR(400),
    IN Fin_Start DATETIME,
    IN Fin_End DATETIME,
    IN MonthCloseStart INT,
    IN MonthCloseEnd INT,
    IN IsMonthClosed INT,
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT Fin_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM FinanceYear t WHERE (Fin_Code IS NULL OR t.Fin_Code = Fin_Code) ORDER BY t.Fin_Name;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.Fin_Code AS intLookupId, t.Fin_Name AS strLookupText, t.* FROM FinanceYear t WHERE t.Active = 1 ORDER BY t.Fin_Name;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM FinanceYear o WHERE o.Fin_Name = Fin_Name
                AND (Opr <> 'Update' OR o.Fin_Code <> vCode)) THEN
            SET vMsg = '-1000';
        -- One active year a day: an active year whose days overlap another active year's is refused.
        ELSEIF Opr IN ('Add', 'Insert', 'Update') AND IFNULL(Active, 1) = 1 AND EXISTS (SELECT 1 FROM FinanceYear o WHERE o.Active = 1
                AND (Opr <> 'Update' OR o.Fin_Code <> vCode) AND DATE(o.Fin_Start) <= DATE(Fin_End) AND DATE(o.Fin_End) >= DATE(Fin_Start)) THEN
            SET vMsg = '-1100';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO FinanceYear (Fin_Name, Fin_Start, Fin_End, MonthCloseStart, MonthCloseEnd, IsMonthClosed, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (Fin_Name, Fin_Start, Fin_End, MonthCloseStart, MonthCloseEnd, IFNULL(IsMonthClosed, 0), IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE FinanceYear t SET t.Fin_Name = IFNULL(Fin_Name, t.Fin_Name),
                t.Fin_Start = IFNULL(Fin_Start, t.Fin_Start),
                t.Fin_End = IFNULL(Fin_End, t.Fin_End),
                t.MonthCloseStart = IFNULL(MonthCloseStart, t.MonthCloseStart),
                t.MonthCloseEnd = IFNULL(MonthCloseEnd, t.MonthCloseEnd),
                t.IsMonthClosed = IFNULL(IsMonthClosed, t.IsMonthClosed),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.Fin_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM FinanceYear WHERE FinanceYear.Fin_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        -- FinanceYearData's dates and IsMonthClosed are plain Date/Boolean, which take no null: with no row (as after -1000
        -- or -300) the dates sent come back, and IsMonthClosed 0.
        SELECT t.Fin_Code, t.Fin_Name, IFNULL(t.Fin_Start, Fin_Start) AS Fin_Start, IFNULL(t.Fin_End, Fin_End) AS Fin_End,
            t.MonthCloseStart, t.MonthCloseEnd, IFNULL(t.IsMonthClosed, 0) AS IsMonthClosed, t.Active, t.CreatedBy, t.LastUpdatedBy, t.LastUpdatedDate,
            vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN FinanceYear t ON t.Fin_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Account_SUB_Operations $$
CREATE PROCEDURE _Account_SUB_Operations(
    IN Opr VARCHAR(400),
    IN Acc_Sub_Cnt_Code INT,
    IN Acc_Control_Code INT,
    IN Acc_Head_Code INT,
    IN Acc_Sub_Cnt_Desc VARCHAR(400),
    IN Acc_Sub_Cnt_Desc_Ar VARCHAR(400),
    IN Account_Explanation VARCHAR(400),
    IN Active INT,
    IN IsPaymentMethod INT,
    IN GroupOf INT,
    IN AllowSub INT)
BEGIN
    DECLARE vCode INT DEFAULT Acc_Sub_Cnt_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Account_SUB t WHERE (Acc_Sub_Cnt_Code IS NULL OR t.Acc_Sub_Cnt_Code = Acc_Sub_Cnt_Code) AND (Acc_Control_Code IS NULL OR t.Acc_Control_Code = Acc_Control_Code) ORDER BY t.Acc_Sub_Cnt_Desc;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.Acc_Sub_Cnt_Code AS intLookupId, t.Acc_Sub_Cnt_Desc AS strLookupText, t.* FROM Account_SUB t WHERE t.Active = 1 AND (Acc_Control_Code IS NULL OR t.Acc_Control_Code = Acc_Control_Code) ORDER BY t.Acc_Sub_Cnt_Desc;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Account_SUB o WHERE o.Acc_Sub_Cnt_Desc = Acc_Sub_Cnt_Desc AND o.Acc_Control_Code <=> Acc_Control_Code
                AND (Opr <> 'Update' OR o.Acc_Sub_Cnt_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Account_SUB (Acc_Control_Code, Acc_Head_Code, Acc_Sub_Cnt_Desc, Acc_Sub_Cnt_Desc_Ar, Account_Explanation, Active, IsPaymentMethod, GroupOf, AllowSub, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (Acc_Control_Code, Acc_Head_Code, Acc_Sub_Cnt_Desc, Acc_Sub_Cnt_Desc_Ar, Account_Explanation, IFNULL(Active, 1), IFNULL(IsPaymentMethod, 0), GroupOf, AllowSub, LastUpdatedBy, IFNULL(LastUpdatedBy, LastUpdatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Account_SUB t SET t.Acc_Control_Code = IFNULL(Acc_Control_Code, t.Acc_Control_Code),
                t.Acc_Head_Code = IFNULL(Acc_Head_Code, t.Acc_Head_Code),
                t.Acc_Sub_Cnt_Desc = IFNULL(Acc_Sub_Cnt_Desc, t.Acc_Sub_Cnt_Desc),
                t.Acc_Sub_Cnt_Desc_Ar = IFNULL(Acc_Sub_Cnt_Desc_Ar, t.Acc_Sub_Cnt_Desc_Ar),
                t.Account_Explanation = IFNULL(Account_Explanation, t.Account_Explanation),
                t.Active = IFNULL(Active, t.Active),
                t.IsPaymentMethod = IFNULL(IsPaymentMethod, t.IsPaymentMethod),
                t.GroupOf = IFNULL(GroupOf, t.GroupOf),
                t.AllowSub = IFNULL(AllowSub, t.AllowSub),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.Acc_Sub_Cnt_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Account_SUB WHERE Account_SUB.Acc_Sub_Cnt_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Account_SUB t ON t.Acc_Sub_Cnt_Code = vCode;
    END IF;
END $$

-- The accounts themselves (VoucherCls.Sql_Account_Trans). The DAL reads
-- strMessage as a number (the balance): 0 here, as no posting is kept in these tables.
DROP PROCEDURE IF EXISTS _Account_Operations $$
CREATE PROCEDURE _Account_Operations(
    IN Opr VARCHAR(400),
    IN Acc_Code INT,
    IN Acc_Sub_Cnt_Code INT,
    IN Acc_Control_Code INT,
    IN Acc_Head_Code INT,
    IN Acc_Desc VARCHAR(400),
    IN Acc_Desc_Ar VARCHAR(400),
    IN Account_Explanation VARCHAR(400),
    IN Active INT,
    IN IsPaymentMethod INT,
    IN GroupOf INT)
BEGIN
    DECLARE vCode INT DEFAULT Acc_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, '0' AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Accounts t WHERE (Acc_Code IS NULL OR t.Acc_Code = Acc_Code) AND (Acc_Sub_Cnt_Code IS NULL OR t.Acc_Sub_Cnt_Code = Acc_Sub_Cnt_Code) ORDER BY t.Acc_Desc;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.Acc_Code AS intLookupId, t.Acc_Desc AS strLookupText, t.* FROM Accounts t WHERE t.Active = 1 AND (Acc_Sub_Cnt_Code IS NULL OR t.Acc_Sub_Cnt_Code = Acc_Sub_Cnt_Code) ORDER BY t.Acc_Desc;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Accounts o WHERE o.Acc_Desc = Acc_Desc AND o.Acc_Sub_Cnt_Code <=> Acc_Sub_Cnt_Code
                AND (Opr <> 'Update' OR o.Acc_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Accounts (Acc_Sub_Cnt_Code, Acc_Control_Code, Acc_Head_Code, Acc_Desc, Acc_Desc_Ar, Account_Explanation, Active, IsPaymentMethod, GroupOf, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (Acc_Sub_Cnt_Code, Acc_Control_Code, Acc_Head_Code, Acc_Desc, Acc_Desc_Ar, Account_Explanation, IFNULL(Active, 1), IFNULL(IsPaymentMethod, 0), GroupOf, LastUpdatedBy, IFNULL(LastUpdatedBy, LastUpdatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Accounts t SET t.Acc_Sub_Cnt_Code = IFNULL(Acc_Sub_Cnt_Code, t.Acc_Sub_Cnt_Code),
                t.Acc_Control_Code = IFNULL(Acc_Control_Code, t.Acc_Control_Code),
                t.Acc_Head_Code = IFNULL(Acc_Head_Code, t.Acc_Head_Code),
                t.Acc_Desc = IFNULL(Acc_Desc, t.Acc_Desc),
                t.Acc_Desc_Ar = IFNULL(Acc_Desc_Ar, t.Acc_Desc_Ar),
                t.Account_Explanation = IFNULL(Account_Explanation, t.Account_Explanation),
                t.Active = IFNULL(Active, t.Active),
                t.IsPaymentMethod = IFNULL(IsPaymentMethod, t.IsPaymentMethod),
                t.GroupOf = IFNULL(GroupOf, t.GroupOf),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.Acc_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Accounts WHERE Accounts.Acc_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN Accounts t ON t.Acc_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Services_Operations $$
CREATE PROCEDURE _Services_Operations(
    IN Opr VARCHAR(400),
    IN Srv_Sub_Code INT,
    IN Srv_Code INT,
    IN Srv_Desc VARCHAR(400),
    IN Acc_Code VARCHAR(400),
    IN Acc_Code_To VARCHAR(400),
    IN Active INT,
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN Calculate_Type INT,
    IN TheValue DECIMAL(18,3))
BEGIN
    DECLARE vCode INT DEFAULT Srv_Sub_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code) AS ACC_Desc, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code_To) AS ACC_Desc_To FROM Services t WHERE (Srv_Sub_Code IS NULL OR t.Srv_Sub_Code = Srv_Sub_Code) AND (Srv_Code IS NULL OR t.Srv_Code = Srv_Code) ORDER BY t.Srv_Desc;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.Srv_Sub_Code AS intLookupId, t.Srv_Desc AS strLookupText, t.*, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code) AS ACC_Desc, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code_To) AS ACC_Desc_To FROM Services t WHERE t.Active = 1 AND (Srv_Code IS NULL OR t.Srv_Code = Srv_Code) ORDER BY t.Srv_Desc;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM Services o WHERE o.Srv_Desc = Srv_Desc AND o.Srv_Code <=> Srv_Code
                AND (Opr <> 'Update' OR o.Srv_Sub_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Services (Srv_Code, Srv_Desc, Acc_Code, Acc_Code_To, Calculate_Type, TheValue, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (Srv_Code, Srv_Desc, Acc_Code, Acc_Code_To, Calculate_Type, TheValue, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE Services t SET t.Srv_Code = IFNULL(Srv_Code, t.Srv_Code),
                t.Srv_Desc = IFNULL(Srv_Desc, t.Srv_Desc),
                t.Acc_Code = IFNULL(Acc_Code, t.Acc_Code),
                t.Acc_Code_To = IFNULL(Acc_Code_To, t.Acc_Code_To),
                t.Calculate_Type = IFNULL(Calculate_Type, t.Calculate_Type),
                t.TheValue = IFNULL(TheValue, t.TheValue),
                t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.Srv_Sub_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Services WHERE Services.Srv_Sub_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code) AS ACC_Desc, (SELECT a.Acc_Desc FROM Accounts a WHERE a.Acc_Code = t.Acc_Code_To) AS ACC_Desc_To FROM (SELECT 1 AS one) d LEFT JOIN Services t ON t.Srv_Sub_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _HR_Incentive_Operations $$
CREATE PROCEDURE _HR_Incentive_Operations(
    IN Opr VARCHAR(400),
    IN Incen_Code INT,
    IN Incen_Name VARCHAR(400),
    IN Active INT,
    IN Incen_Value_Type INT,
    IN Incentive_Value DOUBLE,
    IN Acc_Code INT)
BEGIN
    DECLARE vCode INT DEFAULT Incen_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM HR_Incentive t WHERE (Incen_Code IS NULL OR t.Incen_Code = Incen_Code) ORDER BY t.Incen_Name;
    ELSEIF Opr = 'lookup' THEN
        -- The DAL reads type, account and value through their text into numbers: none may be null ("").
        SELECT t.Incen_Code AS intLookupId, t.Incen_Name AS strLookupText, t.Incen_Code, t.Incen_Name, t.Active,
            IFNULL(t.Incen_Value_Type, 0) AS Incen_Value_Type, IFNULL(t.Incentive_Value, 0) AS Incentive_Value, IFNULL(t.Acc_Code, 0) AS Acc_Code,
            CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM HR_Incentive t WHERE t.Active = 1 ORDER BY t.Incen_Name;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM HR_Incentive o WHERE o.Incen_Name = Incen_Name
                AND (Opr <> 'Update' OR o.Incen_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO HR_Incentive (Incen_Name, Incen_Value_Type, Incentive_Value, Acc_Code, Active)
            VALUES (Incen_Name, Incen_Value_Type, Incentive_Value, Acc_Code, IFNULL(Active, 1));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE HR_Incentive t SET t.Incen_Name = IFNULL(Incen_Name, t.Incen_Name),
                t.Incen_Value_Type = IFNULL(Incen_Value_Type, t.Incen_Value_Type),
                t.Incentive_Value = IFNULL(Incentive_Value, t.Incentive_Value),
                t.Acc_Code = IFNULL(Acc_Code, t.Acc_Code),
                t.Active = IFNULL(Active, t.Active)
            WHERE t.Incen_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM HR_Incentive WHERE HR_Incentive.Incen_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM (SELECT 1 AS one) d LEFT JOIN HR_Incentive t ON t.Incen_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _HR_Cuts_Operations $$
CREATE PROCEDURE _HR_Cuts_Operations(
    IN Opr VARCHAR(400),
    IN Incen_Code INT,
    IN Incen_Name VARCHAR(400),
    IN Active INT,
    IN Incen_Value_Type INT,
    IN Cut_Value DOUBLE,
    IN Acc_Code INT)
BEGIN
    DECLARE vCode INT DEFAULT Incen_Code;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM HR_Cuts t WHERE (Incen_Code IS NULL OR t.Incen_Code = Incen_Code) ORDER BY t.Incen_Name;
    ELSEIF Opr = 'lookup' THEN
        -- The DAL reads type, account and value through their text into numbers: none may be null ("").
        SELECT t.Incen_Code AS intLookupId, t.Incen_Name AS strLookupText, t.Incen_Code, t.Incen_Name, t.Active,
            IFNULL(t.Incen_Value_Type, 0) AS Incen_Value_Type, IFNULL(t.Cut_Value, 0) AS Cut_Value, IFNULL(t.Acc_Code, 0) AS Acc_Code,
            CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM HR_Cuts t WHERE t.Active = 1 ORDER BY t.Incen_Name;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM HR_Cuts o WHERE o.Incen_Name = Incen_Name
                AND (Opr <> 'Update' OR o.Incen_Code <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO HR_Cuts (Incen_Name, Incen_Value_Type, Cut_Value, Acc_Code, Active)
            VALUES (Incen_Name, Incen_Value_Type, Cut_Value, Acc_Code, IFNULL(Active, 1));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE HR_Cuts t SET t.Incen_Name = IFNULL(Incen_Name, t.Incen_Name),
                t.Incen_Value_Type = IFNULL(Incen_Value_Type, t.Incen_Value_Type),
                t.Cut_Value = IFNULL(Cut_Value, t.Cut_Value),
                t.Acc_Code = IFNULL(Acc_Code, t.Acc_Code),
                t.Active = IFNULL(Active, t.Active)
            WHERE t.Incen_Code = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM HR_Cuts WHERE HR_Cuts.Incen_Code = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, CASE t.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS Incen_Value_Type_Name FROM (SELECT 1 AS one) d LEFT JOIN HR_Cuts t ON t.Incen_Code = vCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _UserSecurity_Operations $$
CREATE PROCEDURE _UserSecurity_Operations(
    IN Opr VARCHAR(400),
    IN GroupCode INT,
    IN GroupName VARCHAR(400),
    IN CreatedBy INT,
    IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME,
    IN CaseAccess INT,
    IN CaseDelete INT,
    IN CaseReport INT,
    IN CaseUnlink INT,
    IN WorkAccess INT,
    IN WorkDelete INT,
    IN WorkReport INT,
    IN SettingAccess INT,
    IN SettingDelete INT,
    IN AdminAccess INT,
    IN OfficeAccess INT,
    IN BalanceAccess INT,
    IN MoneyAccess INT,
    IN MoneyReport INT,
    IN ExpensAccess INT,
    IN CollectAccess INT,
    IN CollectPost INT,
    IN CollectDelete INT,
    IN CollectReport INT,
    IN CollectViewOnly INT,
    IN ExpensePost INT,
    IN ExpensDelete INT,
    IN ExpenseReport INT,
    IN ExpenseViewOnly INT,
    IN MoneyDelete INT,
    IN MoneyViewOnly INT,
    IN MoneyPost INT,
    IN WorkViewOnly INT,
    IN CaseViewOnly INT,
    IN ClientPortal INT,
    IN PartyAccess INT)
BEGIN
    DECLARE vCode INT DEFAULT GroupCode;
    DECLARE vMsg VARCHAR(20);
    IF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM UserSecurity t WHERE (GroupCode IS NULL OR t.GroupCode = GroupCode) ORDER BY t.GroupName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.GroupCode AS intLookupId, t.GroupName AS strLookupText, t.* FROM UserSecurity t WHERE 1 = 1 ORDER BY t.GroupName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM UserSecurity o WHERE o.GroupName = GroupName
                AND (Opr <> 'Update' OR o.GroupCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO UserSecurity (GroupName, CaseAccess, CaseDelete, CaseReport, CaseUnlink, CaseViewOnly, WorkAccess, WorkDelete, WorkReport, WorkViewOnly, SettingAccess, SettingDelete, AdminAccess, OfficeAccess, BalanceAccess, MoneyAccess, MoneyReport, MoneyDelete, MoneyViewOnly, MoneyPost, ExpensAccess, ExpensePost, ExpensDelete, ExpenseReport, ExpenseViewOnly, CollectAccess, CollectPost, CollectDelete, CollectReport, CollectViewOnly, ClientPortal, PartyAccess, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (GroupName, IFNULL(CaseAccess, 0), IFNULL(CaseDelete, 0), IFNULL(CaseReport, 0), IFNULL(CaseUnlink, 0), IFNULL(CaseViewOnly, 0), IFNULL(WorkAccess, 0), IFNULL(WorkDelete, 0), IFNULL(WorkReport, 0), IFNULL(WorkViewOnly, 0), IFNULL(SettingAccess, 0), IFNULL(SettingDelete, 0), IFNULL(AdminAccess, 0), IFNULL(OfficeAccess, 0), IFNULL(BalanceAccess, 0), IFNULL(MoneyAccess, 0), IFNULL(MoneyReport, 0), IFNULL(MoneyDelete, 0), IFNULL(MoneyViewOnly, 0), IFNULL(MoneyPost, 0), IFNULL(ExpensAccess, 0), IFNULL(ExpensePost, 0), IFNULL(ExpensDelete, 0), IFNULL(ExpenseReport, 0), IFNULL(ExpenseViewOnly, 0), IFNULL(CollectAccess, 0), IFNULL(CollectPost, 0), IFNULL(CollectDelete, 0), IFNULL(CollectReport, 0), IFNULL(CollectViewOnly, 0), IFNULL(ClientPortal, 0), IFNULL(PartyAccess, 0), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE UserSecurity t SET t.GroupName = IFNULL(GroupName, t.GroupName),
                t.CaseAccess = IFNULL(CaseAccess, t.CaseAccess),
                t.CaseDelete = IFNULL(CaseDelete, t.CaseDelete),
                t.CaseReport = IFNULL(CaseReport, t.CaseReport),
                t.CaseUnlink = IFNULL(CaseUnlink, t.CaseUnlink),
                t.CaseViewOnly = IFNULL(CaseViewOnly, t.CaseViewOnly),
                t.WorkAccess = IFNULL(WorkAccess, t.WorkAccess),
                t.WorkDelete = IFNULL(WorkDelete, t.WorkDelete),
                t.WorkReport = IFNULL(WorkReport, t.WorkReport),
                t.WorkViewOnly = IFNULL(WorkViewOnly, t.WorkViewOnly),
                t.SettingAccess = IFNULL(SettingAccess, t.SettingAccess),
                t.SettingDelete = IFNULL(SettingDelete, t.SettingDelete),
                t.AdminAccess = IFNULL(AdminAccess, t.AdminAccess),
                t.OfficeAccess = IFNULL(OfficeAccess, t.OfficeAccess),
                t.BalanceAccess = IFNULL(BalanceAccess, t.BalanceAccess),
                t.MoneyAccess = IFNULL(MoneyAccess, t.MoneyAccess),
                t.MoneyReport = IFNULL(MoneyReport, t.MoneyReport),
                t.MoneyDelete = IFNULL(MoneyDelete, t.MoneyDelete),
                t.MoneyViewOnly = IFNULL(MoneyViewOnly, t.MoneyViewOnly),
                t.MoneyPost = IFNULL(MoneyPost, t.MoneyPost),
                t.ExpensAccess = IFNULL(ExpensAccess, t.ExpensAccess),
                t.ExpensePost = IFNULL(ExpensePost, t.ExpensePost),
                t.ExpensDelete = IFNULL(ExpensDelete, t.ExpensDelete),
                t.ExpenseReport = IFNULL(ExpenseReport, t.ExpenseReport),
                t.ExpenseViewOnly = IFNULL(ExpenseViewOnly, t.ExpenseViewOnly),
                t.CollectAccess = IFNULL(CollectAccess, t.CollectAccess),
                t.CollectPost = IFNULL(CollectPost, t.CollectPost),
                t.CollectDelete = IFNULL(CollectDelete, t.CollectDelete),
                t.CollectReport = IFNULL(CollectReport, t.CollectReport),
                t.CollectViewOnly = IFNULL(CollectViewOnly, t.CollectViewOnly),
                t.ClientPortal = IFNULL(ClientPortal, t.ClientPortal),
                t.PartyAccess = IFNULL(PartyAccess, t.PartyAccess),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy),
                t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.GroupCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM UserSecurity WHERE UserSecurity.GroupCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM (SELECT 1 AS one) d LEFT JOIN UserSecurity t ON t.GroupCode = vCode;
    END IF;
END $$

-- Judges' panels -------------------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _GetAppearance $$
CREATE PROCEDURE _GetAppearance(IN AppearanceCourt INT, IN AppearanceLocation INT)
BEGIN
    SELECT aj.AppearanceCode, IFNULL(a.AppearanceName, aj.AppearanceName) AS AppearanceName,
           IFNULL(a.AppearanceCourt, aj.AppearanceCourt) AS AppearanceCourt, aj.JudgeLocation, aj.JudgeCode,
           aj.JudgeChief, aj.Active, GetUserName(aj.LastUpdatedBy) AS LastUpdatedByName, aj.LastUpdatedDate
    FROM AppearanceJudge aj LEFT JOIN Appearance a ON a.AppearanceCode = aj.AppearanceCode
    WHERE (AppearanceCourt IS NULL OR IFNULL(a.AppearanceCourt, aj.AppearanceCourt) = AppearanceCourt)
      AND (AppearanceLocation IS NULL OR IFNULL(a.AppearanceLocation, aj.JudgeLocation) = AppearanceLocation)
    ORDER BY aj.AppearanceCode, aj.JudgeChief DESC, aj.JudgeCode;
END $$

DROP PROCEDURE IF EXISTS _GetJudges $$
CREATE PROCEDURE _GetJudges(IN JudgeCourt INT, IN JudgeLocation INT)
BEGIN
    SELECT j.JudgeCode, j.JudgeCourt, j.JudgeLocation,
           CONCAT_WS(' ', j.JudgeFirstName, j.JudgeSecondName, j.JudgeThirdName, j.JudgeFamilyName) AS FullName,
           c.CourtNoOfAppearance, j.Active
    FROM Judge j LEFT JOIN Ctype c ON c.CourtTypeCode = j.JudgeCourt
    WHERE j.Active = 1 AND (JudgeCourt IS NULL OR j.JudgeCourt = JudgeCourt)
      AND (JudgeLocation IS NULL OR j.JudgeLocation = JudgeLocation)
    ORDER BY FullName;
END $$

-- Opr: Add (one judge on the panel), Delete (every judge of the panel: JudgesService clears them first).
DROP PROCEDURE IF EXISTS _AppearanceJudge_Operations $$
CREATE PROCEDURE _AppearanceJudge_Operations(
    IN Opr VARCHAR(50), IN AppearanceCode INT, IN AppearanceName VARCHAR(400), IN AppearanceCourt INT,
    IN JudgeLocation INT, IN JudgeCode INT, IN JudgeChief INT, IN Active INT, IN CreatedBy INT,
    IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        REPLACE INTO AppearanceJudge (AppearanceCode, JudgeCode, AppearanceName, AppearanceCourt, JudgeLocation, JudgeChief,
                                      Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (AppearanceCode, JudgeCode, AppearanceName, AppearanceCourt, JudgeLocation, IFNULL(JudgeChief, 0),
                IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
        SELECT '-100' AS strMessage;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM AppearanceJudge WHERE AppearanceJudge.AppearanceCode = AppearanceCode;
        SELECT '-300' AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

-- Case types, custom fields, registry books, courts ------------------------------------------------------

-- Opr: lookup, GetCustNames (the same list with the names of the type's custom fields).
DROP PROCEDURE IF EXISTS _CaseType_Lookup $$
CREATE PROCEDURE _CaseType_Lookup(IN Opr VARCHAR(50))
BEGIN
    SELECT t.CaseTypeCode AS intLookupId, t.CaseTypeName AS strLookupText,
           IF(Opr = 'GetCustNames',
              (SELECT GROUP_CONCAT(c.TheName ORDER BY c.TheCode SEPARATOR ', ') FROM Custom_Ctype c WHERE c.Ctype_Code = t.CaseTypeCode),
              NULL) AS CustomNamesList
    FROM CaseType t WHERE t.Active = 1 ORDER BY t.CaseTypeName;
END $$

DROP PROCEDURE IF EXISTS _CaseType_GetAll $$
CREATE PROCEDURE _CaseType_GetAll()
BEGIN
    SELECT t.CaseTypeCode, t.Active, t.CaseTypeName, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName, t.LastUpdatedDate
    FROM CaseType t ORDER BY t.CaseTypeName;
END $$

-- Opr: Add / Update (saves a case's value of one field), Delete (that value), DeleteALL (every value of the case).
DROP PROCEDURE IF EXISTS _Case_Custom_Field_Operations $$
CREATE PROCEDURE _Case_Custom_Field_Operations(
    IN Opr VARCHAR(50), IN TheCode INT, IN Ctype_Code INT, IN TheValue VARCHAR(1000), IN CaseCode INT)
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        INSERT INTO Case_Custom_Field (CaseCode, TheCode, Ctype_Code, TheValue)
        VALUES (CaseCode, TheCode, Ctype_Code, TheValue)
        ON DUPLICATE KEY UPDATE Ctype_Code = VALUES(Ctype_Code), TheValue = VALUES(TheValue);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Case_Custom_Field WHERE Case_Custom_Field.CaseCode = CaseCode AND Case_Custom_Field.TheCode = TheCode;
    ELSEIF Opr = 'DeleteALL' THEN
        DELETE FROM Case_Custom_Field WHERE Case_Custom_Field.CaseCode = CaseCode;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Case_Get_Custom $$
CREATE PROCEDURE _Case_Get_Custom(IN CaseCode INT)
BEGIN
    SELECT f.TheCode, f.Ctype_Code, f.TheValue, f.CaseCode, c.TheName
    FROM Case_Custom_Field f LEFT JOIN Custom_Ctype c ON c.TheCode = f.TheCode
    WHERE f.CaseCode = CaseCode ORDER BY f.TheCode;
END $$

DROP PROCEDURE IF EXISTS _Registry_Operations $$
CREATE PROCEDURE _Registry_Operations()
BEGIN
    SELECT t.RegistryBookCode AS intLookupId, t.RegistryBookName AS strLookupText
    FROM RegBook t WHERE t.Active = 1 ORDER BY t.RegistryBookName;
END $$

-- CourtCls: the court locations.
DROP PROCEDURE IF EXISTS GetAuthors $$
CREATE PROCEDURE GetAuthors()
BEGIN
    SELECT t.LocationCode AS C_Code, t.Active AS C_Active, t.LocationName AS C_name FROM Location t ORDER BY t.LocationName;
END $$

-- Users and groups -------------------------------------------------------------------------------------

-- Opr: lookup, User, GetEMP, GetLawyers, TasksUsers, TsksUsrLimited: the active users.
DROP PROCEDURE IF EXISTS _User_lookup $$
CREATE PROCEDURE _User_lookup(IN Opr VARCHAR(50))
BEGIN
    SELECT u.UserCode AS intLookupId, u.UserFullName AS strLookupText, u.UserEmail AS P_Mail,
           NULL AS P_Social_No, NULL AS P_Email_Password, u.UserLoginName, u.UserCode
    FROM Users u WHERE u.Active = 1 ORDER BY u.UserFullName;
END $$

DROP PROCEDURE IF EXISTS _User_Get_byCode $$
CREATE PROCEDURE _User_Get_byCode(IN Opr VARCHAR(50), IN UserCode VARCHAR(50))
BEGIN
    SELECT u.UserCode AS intLookupId, u.UserFullName AS strLookupText, u.UserEmail AS P_Mail,
           NULL AS P_Social_No, NULL AS P_Email_Password, u.UserLoginName, u.UserCode
    FROM Users u WHERE u.UserCode = CAST(UserCode AS INT);
END $$

DROP PROCEDURE IF EXISTS _Users_GetAll $$
CREATE PROCEDURE _Users_GetAll()
BEGIN
    SELECT u.UserCode, u.Active, u.UserRoleCode, u.UserLoginName, u.UserFullName, u.UserPassword,
           GetUserName(u.LastUpdatedBy) AS LastUpdatedByName, u.LastUpdatedDate, u.PartyCode, u.GroupCode, u.UserEmail
    FROM Users u ORDER BY u.UserFullName;
END $$

DROP PROCEDURE IF EXISTS _UserRole_lookup $$
CREATE PROCEDURE _UserRole_lookup()
BEGIN
    SELECT r.RoleCode AS intLookupId, r.RoleName AS strLookupText FROM UserRole r ORDER BY r.RoleCode;
END $$

-- Opr: lookup (the groups).
DROP PROCEDURE IF EXISTS _UsersSecurity_Operations $$
CREATE PROCEDURE _UsersSecurity_Operations(IN Opr VARCHAR(50))
BEGIN
    SELECT s.GroupCode AS intLookupId, s.GroupName AS strLookupText FROM UserSecurity s ORDER BY s.GroupName;
END $$

DROP PROCEDURE IF EXISTS _UsersSecurity_GetAll $$
CREATE PROCEDURE _UsersSecurity_GetAll()
BEGIN
    SELECT s.*, GetUserName(s.LastUpdatedBy) AS LastUpdatedByName FROM UserSecurity s ORDER BY s.GroupName;
END $$

-- Activity log and favourites --------------------------------------------------------------------------

-- The log between two days (both whole days), of one user and one category when given.
DROP PROCEDURE IF EXISTS _Log_Operations $$
CREATE PROCEDURE _Log_Operations(IN Opr VARCHAR(50), IN UserCode INT, IN dateFrom DATETIME, IN dateTo DATETIME, IN CategoryCode INT)
BEGIN
    SELECT l.ACode, l.APage, l.ADesc, l.ALinkCode, l.ACreatedBy, l.ACreatedDate, l.ACategory, c.CategoryName,
           GetUserName(l.ACreatedBy) AS username, l.ANewData, l.AOldData
    FROM ActivityLog l LEFT JOIN LogCategory c ON c.CategoryCode = l.ACategory
    WHERE (UserCode IS NULL OR l.ACreatedBy = UserCode)
      AND (dateFrom IS NULL OR l.ACreatedDate >= DATE(dateFrom))
      AND (dateTo IS NULL OR l.ACreatedDate < DATE(dateTo) + INTERVAL 1 DAY)
      AND (CategoryCode IS NULL OR l.ACategory = CategoryCode)
    ORDER BY l.ACode DESC;
END $$

-- Opr: Add, Delete (by FavCode, or the user's favourite of that item), CheckIfFav, Select (the user's).
DROP PROCEDURE IF EXISTS _MyFav_Operations $$
CREATE PROCEDURE _MyFav_Operations(
    IN Opr VARCHAR(50), IN FavCode INT, IN UserCode INT, IN RelatedCode VARCHAR(100), IN RelatedCategory INT, IN VoucherType INT)
BEGIN
    IF Opr = 'Add' THEN
        IF NOT EXISTS (SELECT 1 FROM MyFav f WHERE f.UserCode = UserCode AND f.RelatedCode = RelatedCode
                       AND f.RelatedCategory <=> RelatedCategory) THEN
            INSERT INTO MyFav (UserCode, RelatedCode, RelatedCategory, VoucherType)
            VALUES (UserCode, RelatedCode, RelatedCategory, VoucherType);
        END IF;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM MyFav WHERE (FavCode IS NOT NULL AND MyFav.FavCode = FavCode)
            OR (FavCode IS NULL AND MyFav.UserCode = UserCode AND MyFav.RelatedCode = RelatedCode
                AND MyFav.RelatedCategory <=> RelatedCategory);
    ELSEIF Opr = 'CheckIfFav' THEN
        SELECT IF(EXISTS (SELECT 1 FROM MyFav f WHERE f.UserCode = UserCode AND f.RelatedCode = RelatedCode
                          AND f.RelatedCategory <=> RelatedCategory), 1, 0) AS blnFav;
    ELSEIF Opr = 'Select' THEN
        -- A case shows its name (vw_Cases), the others their code; the kind by Globals.FavCategory.
        SELECT f.FavCode, f.UserCode, f.RelatedCode, f.RelatedCategory,
               IFNULL(IF(f.RelatedCategory = 1, (SELECT v.CaseName FROM vw_Cases v WHERE v.CaseID = f.RelatedCode), NULL), f.RelatedCode) AS RelatedName,
               ELT(f.RelatedCategory, 'قضية', NULL, 'عمل', NULL, NULL, NULL, 'فاتورة مبيعات', 'فاتورة مشتريات') AS RelatedDesc,
               f.VoucherType AS VoucherTypeCode, NULL AS VoucherTypeName_AR
        FROM MyFav f WHERE (UserCode IS NULL OR f.UserCode = UserCode) ORDER BY f.FavCode DESC;
    END IF;
END $$

-- Finance years ----------------------------------------------------------------------------------------

-- Opr: FinYear (the active finance years).
DROP PROCEDURE IF EXISTS _Finance_Lookup $$
CREATE PROCEDURE _Finance_Lookup(IN Opr VARCHAR(50))
BEGIN
    SELECT t.Fin_Code AS intLookupId, t.Fin_Name AS strLookupText FROM FinanceYear t WHERE t.Active = 1 ORDER BY t.Fin_Start DESC;
END $$

-- ValidateMessege: '1' the date is in an active finance year, '0' it is in none, '-1' its month is closed.
-- The DAL sends the date as text.
DROP PROCEDURE IF EXISTS _FinanceYear_Checker $$
CREATE PROCEDURE _FinanceYear_Checker(IN DateToValidate VARCHAR(100))
BEGIN
    DECLARE vDate DATETIME;
    SET vDate = COALESCE(STR_TO_DATE(DateToValidate, '%m/%d/%Y %H:%i:%s'), STR_TO_DATE(DateToValidate, '%m/%d/%Y %r'),
                         STR_TO_DATE(DateToValidate, '%Y/%m/%d %H:%i:%s'), STR_TO_DATE(DateToValidate, '%Y-%m-%d %H:%i:%s'),
                         STR_TO_DATE(DateToValidate, '%Y/%m/%d'), STR_TO_DATE(DateToValidate, '%Y-%m-%d'),
                         STR_TO_DATE(DateToValidate, '%m/%d/%Y'));
    IF NOT EXISTS (SELECT 1 FROM FinanceYear f WHERE f.Active = 1 AND DATE(vDate) BETWEEN DATE(f.Fin_Start) AND DATE(f.Fin_End)) THEN
        SELECT '0' AS ValidateMessege;
    ELSEIF EXISTS (SELECT 1 FROM FinanceYear f WHERE f.Active = 1 AND DATE(vDate) BETWEEN DATE(f.Fin_Start) AND DATE(f.Fin_End)
                   AND f.IsMonthClosed = 1 AND MONTH(vDate) BETWEEN f.MonthCloseStart AND f.MonthCloseEnd) THEN
        SELECT '-1' AS ValidateMessege;
    ELSE
        SELECT '1' AS ValidateMessege;
    END IF;
END $$

-- HR -------------------------------------------------------------------------------------------------

-- Punishments/rewards (PunishRewardCls, Cat_Pun_Rew Globals.RewardsPunish: 1 reward, 2 punishment) and loans (EmpLoanCls sends no
-- Cat_Pun_Rew). Opr: Select, Add, Update, Delete; no Opr (EmpLoanCls.Sql_Master_GetData): the party's loans,
-- then their instalments. A loan is paid in NoofPayment monthly instalments from StartPayDate.
DROP PROCEDURE IF EXISTS _HR_Punish_Rewards_Operations $$
CREATE PROCEDURE _HR_Punish_Rewards_Operations(
    IN Opr VARCHAR(50), IN TheCode INT, IN Reason VARCHAR(1000), IN IsPosted INT, IN Cat_Pun_Rew INT, IN Amount DOUBLE,
    IN IssueDate DATETIME, IN PartyCode INT, IN IsMultiPayment INT, IN TheStatus INT, IN NoofPayment INT,
    IN StartPayDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT TheCode;
    DECLARE vMsg VARCHAR(20);
    DECLARE i INT DEFAULT 0;
    DECLARE n INT;
    IF Opr IS NULL THEN
        SELECT t.TheCode, t.IsPosted, t.Reason, NULL AS strMessage, t.Amount, t.IsMultiPayment,
               IF(t.IsMultiPayment = 1, 'Instalments', 'One payment') AS IsMultiPayment_Name, t.IssueDate, t.StartPayDate,
               t.PartyCode, t.NoofPayment, t.TheStatus, CASE t.TheStatus WHEN 1 THEN 'Open' WHEN 2 THEN 'Paid' END AS TheStatus_Name
        FROM HR_Punish_Rewards t WHERE t.Cat_Pun_Rew IS NULL AND (PartyCode IS NULL OR t.PartyCode = PartyCode) ORDER BY t.TheCode;
        SELECT p.TheCode, p.IsPaid, p.IsPosted, p.PayDate, p.Amount
        FROM HR_Loan_Payment p JOIN HR_Punish_Rewards t ON t.TheCode = p.TheCode
        WHERE t.Cat_Pun_Rew IS NULL AND (PartyCode IS NULL OR t.PartyCode = PartyCode) ORDER BY p.TheCode, p.PayDate;
    ELSEIF Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, CASE t.Cat_Pun_Rew WHEN 1 THEN 'Reward' WHEN 2 THEN 'Punishment' END AS Cat_Pun_Rew_Name
        FROM HR_Punish_Rewards t WHERE t.Cat_Pun_Rew IS NOT NULL AND (PartyCode IS NULL OR t.PartyCode = PartyCode)
          AND (Cat_Pun_Rew IS NULL OR t.Cat_Pun_Rew = Cat_Pun_Rew)
        ORDER BY t.IssueDate DESC, t.TheCode DESC;
    ELSE
        IF Opr IN ('Add', 'Insert') THEN
            INSERT INTO HR_Punish_Rewards (PartyCode, Reason, IsPosted, Cat_Pun_Rew, Amount, IssueDate, IsMultiPayment,
                                           TheStatus, NoofPayment, StartPayDate)
            VALUES (PartyCode, Reason, IFNULL(IsPosted, 0), Cat_Pun_Rew, Amount, IssueDate, IsMultiPayment,
                    IF(Cat_Pun_Rew IS NULL, IFNULL(TheStatus, 1), TheStatus), NoofPayment, StartPayDate);
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE HR_Punish_Rewards t SET t.PartyCode = IFNULL(PartyCode, t.PartyCode), t.Reason = IFNULL(Reason, t.Reason),
                t.IsPosted = IFNULL(IsPosted, t.IsPosted), t.Cat_Pun_Rew = IFNULL(Cat_Pun_Rew, t.Cat_Pun_Rew),
                t.Amount = IFNULL(Amount, t.Amount), t.IssueDate = IFNULL(IssueDate, t.IssueDate),
                t.IsMultiPayment = IFNULL(IsMultiPayment, t.IsMultiPayment), t.TheStatus = IFNULL(TheStatus, t.TheStatus),
                t.NoofPayment = IFNULL(NoofPayment, t.NoofPayment), t.StartPayDate = IFNULL(StartPayDate, t.StartPayDate)
            WHERE t.TheCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM HR_Loan_Payment WHERE HR_Loan_Payment.TheCode = vCode;
            DELETE FROM HR_Punish_Rewards WHERE HR_Punish_Rewards.TheCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        -- A loan's instalments follow its amount while none is paid.
        IF vMsg IN ('-100', '-200') AND EXISTS (SELECT 1 FROM HR_Punish_Rewards t WHERE t.TheCode = vCode AND t.Cat_Pun_Rew IS NULL)
           AND NOT EXISTS (SELECT 1 FROM HR_Loan_Payment p WHERE p.TheCode = vCode AND p.IsPaid = 1) THEN
            DELETE FROM HR_Loan_Payment WHERE HR_Loan_Payment.TheCode = vCode;
            SELECT IF(t.IsMultiPayment = 1 AND IFNULL(t.NoofPayment, 0) > 1, t.NoofPayment, 1) INTO n
            FROM HR_Punish_Rewards t WHERE t.TheCode = vCode;
            WHILE i < n DO
                INSERT INTO HR_Loan_Payment (TheCode, PayDate, Amount)
                SELECT t.TheCode, IFNULL(t.StartPayDate, t.IssueDate) + INTERVAL i MONTH, ROUND(t.Amount / n, 3)
                FROM HR_Punish_Rewards t WHERE t.TheCode = vCode;
                SET i = i + 1;
            END WHILE;
        END IF;
        SELECT t.*, vMsg AS strMessage, CASE t.Cat_Pun_Rew WHEN 1 THEN 'Reward' WHEN 2 THEN 'Punishment' END AS Cat_Pun_Rew_Name
        FROM (SELECT 1 AS one) d LEFT JOIN HR_Punish_Rewards t ON t.TheCode = vCode;
    END IF;
END $$

-- An employee's salary. Opr: Add / Update (one row a party), Delete.
DROP PROCEDURE IF EXISTS _HR_EMP_SAL_Operations $$
CREATE PROCEDURE _HR_EMP_SAL_Operations(
    IN Opr VARCHAR(50), IN PartyCode INT, IN P_Main_Sal DOUBLE, IN P_Social_Sal DOUBLE, IN P_Net_Sal DOUBLE,
    IN Active INT, IN SALCode INT, IN ServCode INT, IN P_SocialSecurity_No VARCHAR(50))
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        INSERT INTO HR_EMP_SAL (PartyCode, P_Main_Sal, P_Social_Sal, P_Net_Sal, Active, ServCode, P_SocialSecurity_No)
        VALUES (PartyCode, P_Main_Sal, P_Social_Sal, P_Net_Sal, IFNULL(Active, 1), ServCode, P_SocialSecurity_No)
        ON DUPLICATE KEY UPDATE P_Main_Sal = VALUES(P_Main_Sal), P_Social_Sal = VALUES(P_Social_Sal),
            P_Net_Sal = VALUES(P_Net_Sal), Active = VALUES(Active), ServCode = VALUES(ServCode),
            P_SocialSecurity_No = VALUES(P_SocialSecurity_No);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM HR_EMP_SAL WHERE HR_EMP_SAL.PartyCode = PartyCode OR HR_EMP_SAL.SALCode = SALCode;
    END IF;
END $$

-- The incentives (Incen_Code) and cuts (Cut_Code) of an employee. Opr: Add, Delete (the one given, or all
-- of the party when none is given).
DROP PROCEDURE IF EXISTS _HR_EMP_Incen_Operations $$
CREATE PROCEDURE _HR_EMP_Incen_Operations(IN Opr VARCHAR(50), IN PartyCode INT, IN Incen_Code INT, IN Cut_Code INT)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        IF NOT EXISTS (SELECT 1 FROM HR_EMP_Incen e WHERE e.PartyCode = PartyCode AND e.Incen_Code <=> Incen_Code
                       AND e.Cut_Code <=> Cut_Code) THEN
            INSERT INTO HR_EMP_Incen (PartyCode, Incen_Code, Cut_Code) VALUES (PartyCode, Incen_Code, Cut_Code);
        END IF;
    ELSEIF Opr IN ('Delete', 'DeleteALL') THEN
        DELETE FROM HR_EMP_Incen WHERE HR_EMP_Incen.PartyCode = PartyCode
            AND (Incen_Code IS NULL OR HR_EMP_Incen.Incen_Code = Incen_Code)
            AND (Cut_Code IS NULL OR HR_EMP_Incen.Cut_Code = Cut_Code);
    END IF;
END $$

-- The employee's salary, then the incentives (Cat_Code 1) and cuts (Cat_Code 2) given to them.
DROP PROCEDURE IF EXISTS _HR_EMP_GetData $$
CREATE PROCEDURE _HR_EMP_GetData(IN Opr VARCHAR(50), IN Party_Code INT)
BEGIN
    SELECT s.PartyCode, s.P_Main_Sal, s.P_Social_Sal, s.P_Net_Sal, s.Active, s.SALCode, s.ServCode, s.P_SocialSecurity_No
    FROM HR_EMP_SAL s WHERE s.PartyCode = Party_Code;
    SELECT i.Incen_Code AS Serv_Code, i.Incen_Name AS Srv_Desc, i.Incen_Value_Type AS Calculate_Type,
           CASE i.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END AS CalculateTypeName,
           i.Incentive_Value AS TheValue, e.PartyCode AS Party_Code, 1 AS Cat_Code, i.Acc_Code, e.P_EffectiveDate,
           (SELECT s.SALCode FROM HR_EMP_SAL s WHERE s.PartyCode = e.PartyCode) AS SALCode
    FROM HR_EMP_Incen e JOIN HR_Incentive i ON i.Incen_Code = e.Incen_Code WHERE e.PartyCode = Party_Code
    UNION ALL
    SELECT c.Incen_Code, c.Incen_Name, c.Incen_Value_Type,
           CASE c.Incen_Value_Type WHEN 1 THEN 'Amount' WHEN 2 THEN 'Percentage' END,
           c.Cut_Value, e.PartyCode, 2, c.Acc_Code, e.P_EffectiveDate,
           (SELECT s.SALCode FROM HR_EMP_SAL s WHERE s.PartyCode = e.PartyCode)
    FROM HR_EMP_Incen e JOIN HR_Cuts c ON c.Incen_Code = e.Cut_Code WHERE e.PartyCode = Party_Code;
END $$

DELIMITER ;
