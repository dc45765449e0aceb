-- Procedures of the parties area: parties (ParticipantCls), companies (CompanyCls, CompanyService), contracts or
-- "works" with their parties and money (ContractCls, ContractService), and the journal lines of TransService.
-- The folder, file, FTP, note and warning procedures that ContractService, CompanyService and
-- FileFolderServices reach through CaseCls stand in 20_procs_cases.sql, as do GetPartyFullName and GetCaseName.
-- Each procedure takes the parameters the DAL sends (names without @) and returns the columns it reads.
-- Opr codes: Add/Insert, Update, Delete; Select reads. Code parameters of filters take NULL, 0 or -1 as "any".
-- A party's full name is its four name parts joined by spaces; Add or Update of a party whose full name another
-- party has answers one row with ParticipantCode -1000 (frmParticipants tests it) and saves nothing.
-- A contract is linked to a case by its CaseCode (_Contract_Link_CaseCode; a NULL or 0 case unlinks it).

-- A party as the DAL reads it (ParticipantCls maps every column by name).
CREATE OR REPLACE VIEW vw_Party AS
SELECT p.ParticipantCode, p.P_Fname, p.P_Sname, p.p_Tname, p.P_FamilyName, p.P_IsLawyer, p.P_WebSite, p.P_Mail,
       p.P_PBox, p.P_Address, p.P_Note, p.Active, GetUserName(p.LastUpdatedBy) AS LastUpdatedByName, p.LastUpdatedDate,
       p.A_M1, p.A_M2, p.A_M3, p.A_H1, p.A_H2, p.A_H3, p.A_OfC1, p.A_OFC2, p.A_OFC3,
       CONCAT_WS(' ', NULLIF(p.P_Fname, ''), NULLIF(p.P_Sname, ''), NULLIF(p.p_Tname, ''), NULLIF(p.P_FamilyName, '')) AS FullName,
       p.P_Fax, p.P_PBoxCode, p.P_IsOfficeLawyer, p.P_ParticipantType, t.P_Type_Name AS P_ParticipantTypeName,
       p.P_Money_Record, p.P_Social_No, (SELECT MIN(u.UserCode) FROM Users u WHERE u.PartyCode = p.ParticipantCode) AS UserCode,
       p.P_AssociativeNo, p.CreationDate
FROM Party p LEFT JOIN ParticipantType t ON t.P_Type_Code = p.P_ParticipantType;

-- A contract with the names of its codes and of its case.
CREATE OR REPLACE VIEW vw_Contract AS
SELECT c.ContractCode, c.ContractType, ct.ContractTypeName, c.ContractName, c.ContractNotes,
       c.ContractDepartment, d.DepartmentName AS ContractDepartmentName, c.ContractGovProc, g.GovProcName AS ContractGovProcName,
       c.HearingAppearance, a.AppearanceName AS HearingAppearanceName, c.ParticipantCode,
       GetPartyFullName(c.ParticipantCode) AS ParticipantName, c.ContractDate, c.WarningDate, c.CaseCode,
       GetCaseName(c.CaseCode) AS CaseName, GetUserName(c.LastUpdatedBy) AS LastUpdatedByName, c.LastUpdatedDate,
       c.ContractType_Sub, c.ContractStatus, c.Contract_Gov_No, c.Contract_Location, c.Contract_Court,
       cs.ContractTypeSubName, k.Case_Serial AS CaseSerial, k.Case_Year AS CaseYear, YEAR(c.ContractDate) AS ContractYear
FROM Contract c
LEFT JOIN ContractType ct ON ct.ContractTypeCode = c.ContractType
LEFT JOIN ContractTypeSub cs ON cs.ContractTypeSubCode = c.ContractType_Sub
LEFT JOIN Department d ON d.DepartmentCode = c.ContractDepartment
LEFT JOIN GovProc g ON g.GovProcCode = c.ContractGovProc
LEFT JOIN Appearance a ON a.AppearanceCode = c.HearingAppearance
LEFT JOIN Cases k ON k.CaseID = c.CaseCode;

-- A company with the names of its codes.
CREATE OR REPLACE VIEW vw_Company AS
SELECT m.CompanyCode, m.CompanyTypeCode, t.CompanyTypeName, m.CompanyField, m.CompanyNo, m.CompanyNatNo,
       m.CompanyEstablishCode, e.CompanyEstablishName, m.CompanyCapital, m.CompanyStatusCode, s.CompanyStatusName,
       m.CompanyDividend, m.CompanyCapitalPaid, m.CompanyEmail, m.CompanyFax, m.CompanyTel, m.CompanyAddress,
       m.LastUpdatedBy, m.LastUpdatedDate, m.CompanyCreationDate, m.CompanyTypeCodeTwo, m.CompanyYear,
       GetPartyFullName(m.CompanyCode) AS CompanyName
FROM Company_Main m
LEFT JOIN CompanyType t ON t.CompanyTypeCode = m.CompanyTypeCode
LEFT JOIN CompanyEstablish e ON e.CompanyEstablishCode = m.CompanyEstablishCode
LEFT JOIN CompanyStatus s ON s.CompanyStatusCode = m.CompanyStatusCode;

DELIMITER $$

-- Parties -------------------------------------------------------------------------------------------

-- Party type filter of the search screen (Globals.ParticipantType): NULL, -1, 0 or 10 any; 11 all but the
-- office's lawyers and staff and the other side's lawyers; 12 the office's lawyers and staff; else that type.
DROP FUNCTION IF EXISTS Party_TypeMatches $$
CREATE FUNCTION Party_TypeMatches(pType INT, pFilter INT) RETURNS INT
    DETERMINISTIC
BEGIN
    RETURN CASE
        WHEN pFilter IS NULL OR pFilter IN (-1, 0, 10) THEN 1
        WHEN pFilter = 11 THEN IFNULL(pType, 0) NOT IN (2, 3, 4)
        WHEN pFilter = 12 THEN IFNULL(pType, 0) IN (2, 4)
        ELSE IFNULL(pType = pFilter, 0) END;
END $$

-- The code of another party with this full name (NULL: none).
DROP FUNCTION IF EXISTS Party_FindByName $$
CREATE FUNCTION Party_FindByName(pCode INT, pF VARCHAR(100), pS VARCHAR(100), pT VARCHAR(100), pFam VARCHAR(100))
    RETURNS INT
    READS SQL DATA
BEGIN
    RETURN (SELECT MIN(v.ParticipantCode) FROM vw_Party v
            WHERE v.FullName = CONCAT_WS(' ', NULLIF(TRIM(pF), ''), NULLIF(TRIM(pS), ''), NULLIF(TRIM(pT), ''), NULLIF(TRIM(pFam), ''))
              AND NOT (v.ParticipantCode <=> pCode));
END $$

-- Opr: Select (every party, or the one of ParticipantCode), Add, Update (each answers the saved party, or the
-- -1000 row when the full name is taken), Delete (answers no row).
DROP PROCEDURE IF EXISTS _Party_Operations $$
CREATE PROCEDURE _Party_Operations(
    IN Opr VARCHAR(50), IN ParticipantCode INT, IN P_Fname VARCHAR(100), IN P_Sname VARCHAR(100), IN p_Tname VARCHAR(100),
    IN P_FamilyName VARCHAR(100), IN P_IsLawyer INT, IN P_WebSite VARCHAR(200), IN P_Mail VARCHAR(200), IN P_PBox VARCHAR(50),
    IN P_Address VARCHAR(400), IN P_Note VARCHAR(1000), IN Active INT, IN CreatedBy INT, IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME, IN A_M1 VARCHAR(50), IN A_M2 VARCHAR(50), IN A_M3 VARCHAR(50), IN A_H1 VARCHAR(50),
    IN A_H2 VARCHAR(50), IN A_H3 VARCHAR(50), IN A_OfC1 VARCHAR(50), IN A_OFC2 VARCHAR(50), IN A_OFC3 VARCHAR(50),
    IN P_Fax VARCHAR(50), IN P_PBoxCode VARCHAR(50), IN P_IsOfficeLawyer INT, IN P_ParticipantType INT,
    IN P_Money_Record VARCHAR(100), IN P_Social_No VARCHAR(100), IN P_AssociativeNo VARCHAR(100))
BEGIN
    DECLARE vCode INT DEFAULT ParticipantCode;
    IF Opr IN ('Add', 'Insert', 'Update') AND Party_FindByName(IF(Opr = 'Update', vCode, NULL), P_Fname, P_Sname, p_Tname, P_FamilyName) IS NOT NULL THEN
        SELECT -1000 AS ParticipantCode, v.P_Fname, v.P_Sname, v.p_Tname, v.P_FamilyName, v.P_IsLawyer, v.P_WebSite, v.P_Mail,
               v.P_PBox, v.P_Address, v.P_Note, v.Active, v.LastUpdatedByName, v.LastUpdatedDate, v.A_M1, v.A_M2, v.A_M3,
               v.A_H1, v.A_H2, v.A_H3, v.A_OfC1, v.A_OFC2, v.A_OFC3, v.FullName, v.P_Fax, v.P_PBoxCode, v.P_IsOfficeLawyer,
               v.P_ParticipantType, v.P_ParticipantTypeName, v.P_Money_Record, v.P_Social_No, v.UserCode, v.P_AssociativeNo,
               '-1000' AS strMessage
        FROM vw_Party v WHERE v.ParticipantCode = Party_FindByName(IF(Opr = 'Update', vCode, NULL), P_Fname, P_Sname, p_Tname, P_FamilyName);
    ELSEIF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Party (P_Fname, P_Sname, p_Tname, P_FamilyName, P_IsLawyer, P_WebSite, P_Mail, P_PBox, P_Address, P_Note,
                           Active, CreatedBy, LastUpdatedBy, LastUpdatedDate, A_M1, A_M2, A_M3, A_H1, A_H2, A_H3,
                           A_OfC1, A_OFC2, A_OFC3, P_Fax, P_PBoxCode, P_IsOfficeLawyer, P_ParticipantType, P_Money_Record,
                           P_Social_No, P_AssociativeNo, CreationDate)
        VALUES (TRIM(P_Fname), TRIM(P_Sname), TRIM(p_Tname), TRIM(P_FamilyName), IFNULL(P_IsLawyer, 0), P_WebSite, P_Mail,
                P_PBox, P_Address, P_Note, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW(),
                A_M1, A_M2, A_M3, A_H1, A_H2, A_H3, A_OfC1, A_OFC2, A_OFC3, P_Fax, P_PBoxCode, IFNULL(P_IsOfficeLawyer, 0),
                P_ParticipantType, P_Money_Record, P_Social_No, P_AssociativeNo, NOW());
        SELECT v.*, '-100' AS strMessage FROM vw_Party v WHERE v.ParticipantCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE Party p SET p.P_Fname = TRIM(P_Fname), p.P_Sname = TRIM(P_Sname), p.p_Tname = TRIM(p_Tname),
            p.P_FamilyName = TRIM(P_FamilyName), p.P_IsLawyer = IFNULL(P_IsLawyer, p.P_IsLawyer), p.P_WebSite = P_WebSite,
            p.P_Mail = P_Mail, p.P_PBox = P_PBox, p.P_Address = P_Address, p.P_Note = P_Note, p.Active = IFNULL(Active, p.Active),
            p.LastUpdatedBy = LastUpdatedBy, p.LastUpdatedDate = NOW(), p.A_M1 = A_M1, p.A_M2 = A_M2, p.A_M3 = A_M3,
            p.A_H1 = A_H1, p.A_H2 = A_H2, p.A_H3 = A_H3, p.A_OfC1 = A_OfC1, p.A_OFC2 = A_OFC2, p.A_OFC3 = A_OFC3,
            p.P_Fax = P_Fax, p.P_PBoxCode = P_PBoxCode, p.P_IsOfficeLawyer = IFNULL(P_IsOfficeLawyer, p.P_IsOfficeLawyer),
            p.P_ParticipantType = IFNULL(P_ParticipantType, p.P_ParticipantType), p.P_Money_Record = P_Money_Record,
            p.P_Social_No = P_Social_No, p.P_AssociativeNo = P_AssociativeNo
        WHERE p.ParticipantCode = vCode;
        SELECT v.*, '-200' AS strMessage FROM vw_Party v WHERE v.ParticipantCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Party WHERE Party.ParticipantCode = vCode;
        SELECT v.*, '-300' AS strMessage FROM vw_Party v WHERE v.ParticipantCode = vCode;
    ELSE
        SELECT v.*, NULL AS strMessage FROM vw_Party v WHERE vCode IS NULL OR v.ParticipantCode = vCode ORDER BY v.FullName;
    END IF;
END $$

-- The search screen. Opr: Search (name parts, phone, social number, party type), GetCaseParty /
-- GetContractParty (the parties of case / contract RelatedCode), ClientThisMonth (of type IsLawyerDefOff,
-- entered this month), PartyOpenType / PartyOpenTypeYearly (of type IsLawyerDefOff, entered in Year; 0 any year);
-- any other Opr: every party. IsExists is 1 on a row whose name parts are exactly the ones searched.
DROP PROCEDURE IF EXISTS _Party_Search $$
CREATE PROCEDURE _Party_Search(
    IN Opr VARCHAR(50), IN P_PartyCode INT, IN P_Fname VARCHAR(100), IN P_Sname VARCHAR(100), IN p_Tname VARCHAR(100),
    IN P_FamilyName VARCHAR(100), IN TelNo VARCHAR(50), IN IsLawyerDefOff INT, IN Year INT, IN P_Social_No VARCHAR(100),
    IN RelatedCode INT)
BEGIN
    DECLARE vF VARCHAR(100) DEFAULT NULLIF(TRIM(P_Fname), '');
    DECLARE vS VARCHAR(100) DEFAULT NULLIF(TRIM(P_Sname), '');
    DECLARE vT VARCHAR(100) DEFAULT NULLIF(TRIM(p_Tname), '');
    DECLARE vFam VARCHAR(100) DEFAULT NULLIF(TRIM(P_FamilyName), '');
    DECLARE vTel VARCHAR(50) DEFAULT NULLIF(TRIM(TelNo), '');
    DECLARE vSocial VARCHAR(100) DEFAULT NULLIF(TRIM(P_Social_No), '');
    SELECT v.*,
           IF(IFNULL(v.P_Fname, '') = IFNULL(vF, '') AND IFNULL(v.P_Sname, '') = IFNULL(vS, '')
              AND IFNULL(v.p_Tname, '') = IFNULL(vT, '') AND IFNULL(v.P_FamilyName, '') = IFNULL(vFam, ''), 1, 0) AS IsExists
    FROM vw_Party v
    WHERE CASE
        WHEN Opr = 'GetCaseParty' THEN
            EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = RelatedCode
                    AND (cp.PartyCode = v.ParticipantCode OR cp.PartyAtternoyCode = v.ParticipantCode))
        WHEN Opr = 'GetContractParty' THEN
            EXISTS (SELECT 1 FROM Contract_Party cp WHERE cp.ContractCode = RelatedCode
                    AND (cp.PartyCode = v.ParticipantCode OR cp.PartyAtternoyCode = v.ParticipantCode))
        WHEN Opr = 'ClientThisMonth' THEN
            Party_TypeMatches(v.P_ParticipantType, IsLawyerDefOff)
            AND YEAR(v.CreationDate) = YEAR(NOW()) AND MONTH(v.CreationDate) = MONTH(NOW())
        WHEN Opr IN ('PartyOpenType', 'PartyOpenTypeYearly') THEN
            Party_TypeMatches(v.P_ParticipantType, IsLawyerDefOff)
            AND (IFNULL(Year, 0) <= 0 OR YEAR(v.CreationDate) = Year)
        WHEN Opr = 'Search' THEN
            (IFNULL(P_PartyCode, 0) <= 0 OR v.ParticipantCode = P_PartyCode)
            AND (vF IS NULL OR v.P_Fname LIKE CONCAT('%', vF, '%'))
            AND (vS IS NULL OR v.P_Sname LIKE CONCAT('%', vS, '%'))
            AND (vT IS NULL OR v.p_Tname LIKE CONCAT('%', vT, '%'))
            AND (vFam IS NULL OR v.P_FamilyName LIKE CONCAT('%', vFam, '%'))
            AND (vTel IS NULL OR CONCAT_WS(' ', v.A_M1, v.A_M2, v.A_M3, v.A_H1, v.A_H2, v.A_H3, v.A_OfC1, v.A_OFC2, v.A_OFC3)
                 LIKE CONCAT('%', vTel, '%'))
            AND (vSocial IS NULL OR v.P_Social_No LIKE CONCAT('%', vSocial, '%'))
            AND Party_TypeMatches(v.P_ParticipantType, IsLawyerDefOff)
        ELSE 1 END
    ORDER BY v.FullName;
END $$

-- The pickers' search: P_Fname is matched against every name part, the full name (its words in order) and
-- the social number. IsExists is 1 on a row whose full name is the text itself.
DROP PROCEDURE IF EXISTS _Party_QuickSearch $$
CREATE PROCEDURE _Party_QuickSearch(IN Opr VARCHAR(50), IN P_Fname VARCHAR(400))
BEGIN
    DECLARE vText VARCHAR(400) DEFAULT IFNULL(TRIM(P_Fname), '');
    SELECT v.*, IF(v.FullName = vText, 1, 0) AS IsExists
    FROM vw_Party v
    WHERE vText = ''
       OR v.P_Fname LIKE CONCAT('%', vText, '%') OR v.P_Sname LIKE CONCAT('%', vText, '%')
       OR v.p_Tname LIKE CONCAT('%', vText, '%') OR v.P_FamilyName LIKE CONCAT('%', vText, '%')
       OR v.FullName LIKE CONCAT('%', REPLACE(vText, ' ', '%'), '%')
       OR v.P_Social_No = vText
    ORDER BY IF(v.FullName = vText, 0, 1), v.FullName;
END $$

DROP PROCEDURE IF EXISTS _ParticipantType_Lookup $$
CREATE PROCEDURE _ParticipantType_Lookup()
BEGIN
    SELECT t.P_Type_Code AS intLookupId, t.P_Type_Name AS strLookupText FROM ParticipantType t ORDER BY t.P_Type_Code;
END $$

-- Companies -----------------------------------------------------------------------------------------

-- Opr: Add / Update save the company (a CompanyCode not saved yet is added under that code) and answer its
-- code in the first column; Delete deletes it with its commissioners, shareholders, managers and contacts;
-- Select answers it.
DROP PROCEDURE IF EXISTS _Company_Main_Operations $$
CREATE PROCEDURE _Company_Main_Operations(
    IN Opr VARCHAR(50), IN CompanyCode INT, IN CompanyTypeCode INT, IN CompanyYear INT, IN CompanyField VARCHAR(200),
    IN CompanyNo VARCHAR(100), IN CompanyNatNo VARCHAR(100), IN CompanyEstablishCode INT, IN CompanyCapital VARCHAR(100),
    IN CompanyStatusCode INT, IN CompanyDividend VARCHAR(100), IN CompanyCapitalPaid VARCHAR(100),
    IN CompanyEmail VARCHAR(200), IN CompanyFax VARCHAR(50), IN CompanyTel VARCHAR(50), IN CompanyAddress VARCHAR(400),
    IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN CompanyTypeCodeTwo INT,
    IN CompanyCreationDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT CompanyCode;
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        IF vCode IS NULL OR NOT EXISTS (SELECT 1 FROM Company_Main m WHERE m.CompanyCode = vCode) THEN
            INSERT INTO Company_Main (CompanyCode, CreatedBy) VALUES (vCode, CreatedBy);
            SET vCode = IFNULL(vCode, LAST_INSERT_ID());
        END IF;
        UPDATE Company_Main m SET m.CompanyTypeCode = CompanyTypeCode, m.CompanyYear = CompanyYear,
            m.CompanyField = CompanyField, m.CompanyNo = CompanyNo, m.CompanyNatNo = CompanyNatNo,
            m.CompanyEstablishCode = CompanyEstablishCode, m.CompanyCapital = CompanyCapital,
            m.CompanyStatusCode = CompanyStatusCode, m.CompanyDividend = CompanyDividend,
            m.CompanyCapitalPaid = CompanyCapitalPaid, m.CompanyEmail = CompanyEmail, m.CompanyFax = CompanyFax,
            m.CompanyTel = CompanyTel, m.CompanyAddress = CompanyAddress, m.CompanyTypeCodeTwo = CompanyTypeCodeTwo,
            m.CompanyCreationDate = CompanyCreationDate, m.LastUpdatedBy = IFNULL(LastUpdatedBy, CreatedBy),
            m.LastUpdatedDate = NOW()
        WHERE m.CompanyCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Company_Commi WHERE Company_Commi.CompanyCode = vCode;
        DELETE FROM Company_ShareHolder WHERE Company_ShareHolder.CompanyCode = vCode;
        DELETE FROM Company_Managment WHERE Company_Managment.CompanyCode = vCode;
        DELETE FROM Company_Contacts WHERE Company_Contacts.CompanyCode = vCode;
        DELETE FROM Company_Main WHERE Company_Main.CompanyCode = vCode;
    END IF;
    SELECT IFNULL(vCode, 0) AS CompanyCode;
END $$

DROP PROCEDURE IF EXISTS _Get_Company_Main_by_Code $$
CREATE PROCEDURE _Get_Company_Main_by_Code(IN CompanyCode INT)
BEGIN
    SELECT c.* FROM vw_Company c WHERE c.CompanyCode = CompanyCode;
END $$

-- Companies by type, status, establishment and year (of its creation date, else its CompanyYear), and of a
-- party (the company itself, or one of its commissioners, shareholders, managers or contacts). PartyCode and
-- PartyName: that party (the company when none is given); CompanyName: the company's own party name.
DROP PROCEDURE IF EXISTS _Get_Company_Search $$
CREATE PROCEDURE _Get_Company_Search(
    IN Opr VARCHAR(50), IN PartyCode INT, IN CompanyStatusCode INT, IN CompanyTypeCode INT, IN CompanyEstablishCode INT,
    IN Year INT)
BEGIN
    DECLARE vParty INT DEFAULT IF(IFNULL(PartyCode, 0) <= 0, NULL, PartyCode);
    SELECT c.*, IFNULL(vParty, c.CompanyCode) AS PartyCode, GetPartyFullName(IFNULL(vParty, c.CompanyCode)) AS PartyName
    FROM vw_Company c
    WHERE (IFNULL(CompanyStatusCode, 0) <= 0 OR c.CompanyStatusCode = CompanyStatusCode)
      AND (IFNULL(CompanyTypeCode, 0) <= 0 OR c.CompanyTypeCode = CompanyTypeCode)
      AND (IFNULL(CompanyEstablishCode, 0) <= 0 OR c.CompanyEstablishCode = CompanyEstablishCode)
      AND (IFNULL(Year, 0) <= 0 OR IFNULL(YEAR(c.CompanyCreationDate), c.CompanyYear) = Year)
      AND (vParty IS NULL OR c.CompanyCode = vParty
           OR EXISTS (SELECT 1 FROM Company_Commi x WHERE x.CompanyCode = c.CompanyCode AND x.CommPartyID = vParty)
           OR EXISTS (SELECT 1 FROM Company_ShareHolder x WHERE x.CompanyCode = c.CompanyCode AND x.CompPartyID = vParty)
           OR EXISTS (SELECT 1 FROM Company_Managment x WHERE x.CompanyCode = c.CompanyCode AND x.MgtPartyID = vParty)
           OR EXISTS (SELECT 1 FROM Company_Contacts x WHERE x.CompanyCode = c.CompanyCode AND x.ContactCode = vParty))
    ORDER BY c.CompanyName, c.CompanyCode;
END $$

-- Opr: Est, Status, Type (the settings tables), Field, Comm, Manager, AlertContact (Company_Lookup).
DROP PROCEDURE IF EXISTS _Company_Lookups_Operations $$
CREATE PROCEDURE _Company_Lookups_Operations(IN Opr VARCHAR(50))
BEGIN
    IF Opr = 'Est' THEN
        SELECT e.CompanyEstablishCode AS intLookupId, e.CompanyEstablishName AS strLookupText
        FROM CompanyEstablish e WHERE e.Active = 1 ORDER BY e.CompanyEstablishName;
    ELSEIF Opr = 'Status' THEN
        SELECT s.CompanyStatusCode AS intLookupId, s.CompanyStatusName AS strLookupText
        FROM CompanyStatus s WHERE s.Active = 1 ORDER BY s.CompanyStatusName;
    ELSEIF Opr = 'Type' THEN
        SELECT t.CompanyTypeCode AS intLookupId, t.CompanyTypeName AS strLookupText
        FROM CompanyType t WHERE t.Active = 1 ORDER BY t.CompanyTypeName;
    ELSE
        SELECT l.TheCode AS intLookupId, l.TheName AS strLookupText
        FROM Company_Lookup l WHERE l.Category = Opr ORDER BY l.TheCode;
    END IF;
END $$

-- The company's lists are saved whole: CompanyService / CompanyCls send Delete (every row of the company),
-- then Add for each row.
DROP PROCEDURE IF EXISTS _Company_Commi_Operations $$
CREATE PROCEDURE _Company_Commi_Operations(
    IN Opr VARCHAR(50), IN CompanyCode INT, IN CompCommCode INT, IN CommTypeCode INT, IN CommPartyID INT,
    IN CommIssueDate DATETIME, IN CommLawNO VARCHAR(100), IN CommNote VARCHAR(1000))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Company_Commi (CompanyCode, CommTypeCode, CommPartyID, CommIssueDate, CommLawNO, CommNote)
        VALUES (CompanyCode, CommTypeCode, CommPartyID, CommIssueDate, CommLawNO, CommNote);
        SELECT '-100' AS strMessage;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Company_Commi WHERE Company_Commi.CompanyCode = CompanyCode;
        SELECT '-300' AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Get_Company_Comm_by_Code $$
CREATE PROCEDURE _Get_Company_Comm_by_Code(IN CompanyCode INT)
BEGIN
    SELECT x.CompanyCode, x.CompCommCode, x.CommTypeCode, l.TheName AS CommTypeName, x.CommPartyID,
           GetPartyFullName(x.CommPartyID) AS PartyName, x.CommIssueDate, x.CommLawNO, x.CommNote
    FROM Company_Commi x LEFT JOIN Company_Lookup l ON l.Category = 'Comm' AND l.TheCode = x.CommTypeCode
    WHERE x.CompanyCode = CompanyCode ORDER BY x.CompCommCode;
END $$

DROP PROCEDURE IF EXISTS _Company_ShareHolder_Operations $$
CREATE PROCEDURE _Company_ShareHolder_Operations(
    IN Opr VARCHAR(50), IN CompanyCode INT, IN ShareHolderCode INT, IN CompPartyID INT,
    IN CompPartyShare_Dividend VARCHAR(100), IN CompPartyShare_PIK VARCHAR(100))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Company_ShareHolder (CompanyCode, CompPartyID, CompPartyShare_Dividend, CompPartyShare_PIK)
        VALUES (CompanyCode, CompPartyID, CompPartyShare_Dividend, CompPartyShare_PIK);
        SELECT '-100' AS strMessage;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Company_ShareHolder WHERE Company_ShareHolder.CompanyCode = CompanyCode;
        SELECT '-300' AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Get_Company_Share_by_Code $$
CREATE PROCEDURE _Get_Company_Share_by_Code(IN CompanyCode INT)
BEGIN
    SELECT x.CompanyCode, x.ShareHolderCode, x.CompPartyID, GetPartyFullName(x.CompPartyID) AS PartyName,
           x.CompPartyShare_Dividend, x.CompPartyShare_PIK, x.CompanyPartyNote
    FROM Company_ShareHolder x WHERE x.CompanyCode = CompanyCode ORDER BY x.ShareHolderCode;
END $$

DROP PROCEDURE IF EXISTS _Company_Managment_Operations $$
CREATE PROCEDURE _Company_Managment_Operations(
    IN Opr VARCHAR(50), IN CompanyCode INT, IN MgtCode INT, IN MgtPartyID INT, IN MgtPartyRoleCode INT,
    IN MgtStartDate DATETIME, IN MgtEndDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Company_Managment (CompanyCode, MgtPartyID, MgtPartyRoleCode, MgtStartDate, MgtEndDate)
        VALUES (CompanyCode, MgtPartyID, MgtPartyRoleCode, MgtStartDate, MgtEndDate);
        SELECT '-100' AS strMessage;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Company_Managment WHERE Company_Managment.CompanyCode = CompanyCode;
        SELECT '-300' AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Get_Company_Mgt_by_Code $$
CREATE PROCEDURE _Get_Company_Mgt_by_Code(IN CompanyCode INT)
BEGIN
    SELECT x.CompanyCode, x.MgtCode, x.MgtPartyRoleCode, l.TheName AS MgtPartyRoleName, x.MgtPartyID,
           GetPartyFullName(x.MgtPartyID) AS PartyName, x.MgtStartDate, x.MgtEndDate
    FROM Company_Managment x LEFT JOIN Company_Lookup l ON l.Category = 'Manager' AND l.TheCode = x.MgtPartyRoleCode
    WHERE x.CompanyCode = CompanyCode ORDER BY x.MgtCode;
END $$

-- ContactCode: the contact person's party code.
DROP PROCEDURE IF EXISTS _Company_Contacts_Operations $$
CREATE PROCEDURE _Company_Contacts_Operations(
    IN Opr VARCHAR(50), IN CompanyCode INT, IN ContactCode INT, IN ContactTel VARCHAR(100), IN ContactNote VARCHAR(1000))
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Company_Contacts (CompanyCode, ContactCode, ContactTel, ContactNote)
        VALUES (CompanyCode, ContactCode, ContactTel, ContactNote);
        SELECT '-100' AS strMessage;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Company_Contacts WHERE Company_Contacts.CompanyCode = CompanyCode;
        SELECT '-300' AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _Get_Company_Contact_by_Code $$
CREATE PROCEDURE _Get_Company_Contact_by_Code(IN CompanyCode INT)
BEGIN
    SELECT x.CompanyCode, x.ContactCode, GetPartyFullName(x.ContactCode) AS PartyName, x.ContactTel, x.ContactNote
    FROM Company_Contacts x WHERE x.CompanyCode = CompanyCode ORDER BY x.RowCode;
END $$

-- Contracts (works) ---------------------------------------------------------------------------------

-- Opr: ContractType (the work types), ContractTypeSub (the sub types of ContractType; NULL, 0 or -1 all).
DROP PROCEDURE IF EXISTS _Contract_Lookups_Operations $$
CREATE PROCEDURE _Contract_Lookups_Operations(IN Opr VARCHAR(50), IN ContractType INT)
BEGIN
    IF Opr = 'ContractTypeSub' THEN
        SELECT s.ContractTypeSubCode AS intLookupId, s.ContractTypeSubName AS strLookupText
        FROM ContractTypeSub s WHERE IFNULL(ContractType, 0) <= 0 OR s.ContractType = ContractType
        ORDER BY s.ContractTypeSubName;
    ELSE
        SELECT t.ContractTypeCode AS intLookupId, t.ContractTypeName AS strLookupText
        FROM ContractType t ORDER BY t.ContractTypeCode;
    END IF;
END $$

-- Opr: Add (answers the new contract), Update (answers it), Delete (deletes it with its parties and money;
-- answers no row), UnLink (clears its case), Select (the contract of ContractCode, or every contract).
DROP PROCEDURE IF EXISTS _Contract_Operations $$
CREATE PROCEDURE _Contract_Operations(
    IN Opr VARCHAR(50), IN ContractCode INT, IN ContractType INT, IN ContractName VARCHAR(400), IN ContractNotes TEXT,
    IN ContractDepartment INT, IN ContractGovProc INT, IN ContractDate DATETIME, IN WarningDate DATETIME,
    IN HearingAppearance INT, IN ParticipantCode INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME,
    IN ContractType_Sub INT, IN ContractStatus INT, IN Contract_Gov_No VARCHAR(100), IN Contract_Location INT,
    IN Contract_Court INT, IN CaseCode INT)
BEGIN
    DECLARE vCode INT DEFAULT ContractCode;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Contract (ContractType, ContractType_Sub, ContractName, ContractNotes, ContractDepartment, ContractGovProc,
                              ContractDate, WarningDate, HearingAppearance, ParticipantCode, CaseCode, ContractStatus,
                              Contract_Gov_No, Contract_Location, Contract_Court, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (ContractType, ContractType_Sub, ContractName, ContractNotes, ContractDepartment, ContractGovProc,
                ContractDate, WarningDate, HearingAppearance, ParticipantCode, NULLIF(CaseCode, 0), ContractStatus,
                Contract_Gov_No, Contract_Location, Contract_Court, LastUpdatedBy, LastUpdatedBy, NOW());
        SET vCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE Contract c SET c.ContractType = ContractType, c.ContractType_Sub = ContractType_Sub,
            c.ContractName = ContractName, c.ContractNotes = ContractNotes, c.ContractDepartment = ContractDepartment,
            c.ContractGovProc = ContractGovProc, c.ContractDate = ContractDate, c.WarningDate = WarningDate,
            c.HearingAppearance = HearingAppearance, c.ParticipantCode = ParticipantCode,
            c.CaseCode = NULLIF(CaseCode, 0), c.ContractStatus = ContractStatus, c.Contract_Gov_No = Contract_Gov_No,
            c.Contract_Location = Contract_Location, c.Contract_Court = Contract_Court,
            c.LastUpdatedBy = LastUpdatedBy, c.LastUpdatedDate = NOW()
        WHERE c.ContractCode = vCode;
    ELSEIF Opr IN ('UnLink', 'Unlink') THEN
        UPDATE Contract c SET c.CaseCode = NULL, c.LastUpdatedBy = IFNULL(LastUpdatedBy, c.LastUpdatedBy), c.LastUpdatedDate = NOW()
        WHERE c.ContractCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Contract_Party WHERE Contract_Party.ContractCode = vCode;
        DELETE FROM ContractMoney WHERE ContractMoney.ContractCode = vCode;
        DELETE FROM Contract WHERE Contract.ContractCode = vCode;
    END IF;
    SELECT v.* FROM vw_Contract v WHERE (vCode IS NULL AND Opr NOT IN ('Add', 'Insert', 'Update', 'Delete')) OR v.ContractCode = vCode
    ORDER BY v.ContractDate DESC, v.ContractCode DESC;
END $$

DROP PROCEDURE IF EXISTS _Contract_By_ID $$
CREATE PROCEDURE _Contract_By_ID(IN ContractCode INT)
BEGIN
    SELECT v.* FROM vw_Contract v WHERE v.ContractCode = ContractCode;
END $$

DROP PROCEDURE IF EXISTS _Contract_By_CaseCode $$
CREATE PROCEDURE _Contract_By_CaseCode(IN CaseCode INT)
BEGIN
    SELECT v.* FROM vw_Contract v WHERE v.CaseCode = CaseCode ORDER BY v.ContractDate DESC, v.ContractCode DESC;
END $$

-- Links contract ContractCode to case CaseCode (NULL or 0: unlinks it) and answers the contract.
DROP PROCEDURE IF EXISTS _Contract_Link_CaseCode $$
CREATE PROCEDURE _Contract_Link_CaseCode(IN CaseCode INT, IN ContractCode INT)
BEGIN
    UPDATE Contract c SET c.CaseCode = NULLIF(CaseCode, 0), c.LastUpdatedDate = NOW() WHERE c.ContractCode = ContractCode;
    SELECT v.* FROM vw_Contract v WHERE v.ContractCode = ContractCode;
END $$

-- The works search (ContractCls.Sql_Get_Contract): of type ContractType, of party PartyCode (the contract's
-- own party, or one of its parties or their lawyers), dated from dateFrom to dateTo, of Year (0 any year),
-- linked to case RelatedCode. Opr is not needed to tell these apart.
DROP PROCEDURE IF EXISTS _Contract_GetByPartyCode $$
CREATE PROCEDURE _Contract_GetByPartyCode(
    IN Opr VARCHAR(50), IN ContractType INT, IN PartyCode INT, IN dateFrom DATETIME, IN dateTo DATETIME, IN Year INT,
    IN RelatedCode INT)
BEGIN
    SELECT v.* FROM vw_Contract v
    WHERE (IFNULL(ContractType, 0) <= 0 OR v.ContractType = ContractType)
      AND (IFNULL(PartyCode, 0) <= 0 OR v.ParticipantCode = PartyCode
           OR EXISTS (SELECT 1 FROM Contract_Party cp WHERE cp.ContractCode = v.ContractCode
                      AND (cp.PartyCode = PartyCode OR cp.PartyAtternoyCode = PartyCode)))
      AND (dateFrom IS NULL OR v.ContractDate >= DATE(dateFrom))
      AND (dateTo IS NULL OR v.ContractDate < DATE(dateTo) + INTERVAL 1 DAY)
      AND (IFNULL(Year, 0) <= 0 OR v.ContractYear = Year)
      AND (IFNULL(RelatedCode, 0) <= 0 OR v.CaseCode = RelatedCode)
    ORDER BY v.ContractDate DESC, v.ContractCode DESC;
END $$

-- A contract's parties. Opr: Add / Update (one party, by contract and party), Delete (that party; with no
-- PartyCode, every party of the contract).
DROP PROCEDURE IF EXISTS _Contract_Party_Operations $$
CREATE PROCEDURE _Contract_Party_Operations(
    IN Opr VARCHAR(50), IN PartyCode INT, IN PartyTypeName VARCHAR(200), IN PartyTypeCode INT, IN PartyAtternoyCode INT,
    IN ContractCode INT, IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN PartySide INT)
BEGIN
    IF Opr IN ('Add', 'Insert', 'Update') THEN
        INSERT INTO Contract_Party (ContractCode, PartyCode, PartyTypeCode, PartyTypeName, PartyAtternoyCode, PartySide,
                                    CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (ContractCode, PartyCode, PartyTypeCode, PartyTypeName, PartyAtternoyCode, PartySide,
                CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW())
        ON DUPLICATE KEY UPDATE PartyTypeCode = VALUES(PartyTypeCode), PartyTypeName = VALUES(PartyTypeName),
            PartyAtternoyCode = VALUES(PartyAtternoyCode), PartySide = VALUES(PartySide),
            LastUpdatedBy = VALUES(LastUpdatedBy), LastUpdatedDate = NOW();
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Contract_Party
        WHERE Contract_Party.ContractCode = ContractCode AND (PartyCode IS NULL OR Contract_Party.PartyCode = PartyCode);
    END IF;
END $$

-- PartyTypeCode is never NULL: ContractCls reads it through strConvertToString into a number.
DROP PROCEDURE IF EXISTS _GetPartyContractByContractCode $$
CREATE PROCEDURE _GetPartyContractByContractCode(IN ContractCode INT)
BEGIN
    SELECT cp.ContractCode, cp.PartyCode, cp.PartyAtternoyCode AS LawyerCode, GetPartyFullName(cp.PartyCode) AS PartyFullName,
           COALESCE(d.P_Type_Name, cp.PartyTypeName) AS PartyTypeName, GetPartyFullName(cp.PartyAtternoyCode) AS LawyerFullName,
           IFNULL(cp.PartyTypeCode, 0) AS PartyTypeCode, p.P_Address AS PAddress, COALESCE(NULLIF(p.A_M1, ''), NULLIF(p.A_OfC1, ''), p.A_H1) AS MainTell,
           l.P_Social_No AS Social_Lawyer, p.P_Social_No AS Social_Party, cp.PartySide
    FROM Contract_Party cp
    LEFT JOIN Party p ON p.ParticipantCode = cp.PartyCode
    LEFT JOIN Party l ON l.ParticipantCode = cp.PartyAtternoyCode
    LEFT JOIN PartyTypeDefinition d ON d.P_Type_Code = cp.PartyTypeCode
    WHERE cp.ContractCode = ContractCode ORDER BY cp.PartySide, cp.ContractPartyCode;
END $$

-- A contract's money. Opr: Add, Update (row ConCode), Delete (row ConCode; with no ConCode every row of the
-- contract).
DROP PROCEDURE IF EXISTS _ContractMoney_Operations $$
CREATE PROCEDURE _ContractMoney_Operations(
    IN Opr VARCHAR(50), IN ContractCode INT, IN ConCode INT, IN ConName VARCHAR(400), IN ConDesc VARCHAR(1000),
    IN ConIsPaid INT, IN ConDate DATETIME, IN ConAmount DECIMAL(18,3), IN ConPaidType INT, IN OrginalAmount DECIMAL(18,3),
    IN ConReceiveDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO ContractMoney (ContractCode, ConName, ConDesc, ConIsPaid, ConDate, ConAmount, ConPaidType, OrginalAmount, ConReceiveDate)
        VALUES (ContractCode, ConName, ConDesc, IFNULL(ConIsPaid, 0), ConDate, ConAmount, ConPaidType, OrginalAmount, ConReceiveDate);
    ELSEIF Opr = 'Update' THEN
        UPDATE ContractMoney m SET m.ConName = ConName, m.ConDesc = ConDesc, m.ConIsPaid = IFNULL(ConIsPaid, m.ConIsPaid),
            m.ConDate = ConDate, m.ConAmount = ConAmount, m.ConPaidType = ConPaidType, m.OrginalAmount = OrginalAmount,
            m.ConReceiveDate = ConReceiveDate
        WHERE m.ConCode = ConCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM ContractMoney
        WHERE (ConCode IS NOT NULL AND ContractMoney.ConCode = ConCode)
           OR (ConCode IS NULL AND ContractMoney.ContractCode = ContractCode);
    END IF;
END $$

DROP PROCEDURE IF EXISTS _ConMoney_GetByContractCode $$
CREATE PROCEDURE _ConMoney_GetByContractCode(IN ContractCode INT)
BEGIN
    SELECT m.ContractCode, m.ConCode, m.ConName, m.ConDesc, m.ConDate, m.ConIsPaid, m.ConAmount, m.ConPaidType,
           Get_Desc_by_Desc_Category('Paid-Type-Desc', m.ConPaidType) AS ConPaidTypeDesc, m.OrginalAmount, m.ConReceiveDate
    FROM ContractMoney m WHERE m.ContractCode = ContractCode ORDER BY m.ConDate, m.ConCode;
END $$

-- Journal lines (TransService) ----------------------------------------------------------------------

-- Opr: Add (TransService also sends some lines with no Opr: added too), Delete (the lines of Trans_Code),
-- Select. Answers the lines of entry Trans_Code.
DROP PROCEDURE IF EXISTS _TransDetail_Operations $$
CREATE PROCEDURE _TransDetail_Operations(
    IN Opr VARCHAR(50), IN Trans_Code INT, IN SerialCode INT, IN Debit DECIMAL(18,3), IN Credit DECIMAL(18,3), IN Acc_Code INT)
BEGIN
    IF Opr IS NULL OR Opr IN ('Add', 'Insert') THEN
        INSERT INTO TransDetail (Trans_Code, SerialCode, Debit, Credit, Acc_Code)
        VALUES (Trans_Code, SerialCode, IFNULL(Debit, 0), IFNULL(Credit, 0), Acc_Code);
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM TransDetail WHERE TransDetail.Trans_Code = Trans_Code;
    END IF;
    SELECT t.Trans_Code, t.SerialCode, t.Debit, t.Credit, t.Acc_Code
    FROM TransDetail t WHERE t.Trans_Code = Trans_Code ORDER BY t.SerialCode, t.LineCode;
END $$

DELIMITER ;
