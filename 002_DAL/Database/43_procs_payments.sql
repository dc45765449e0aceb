-- Procedures of the money lookup (FinLookupCls, frmFinLookUp): the cases and works a party's money can belong to.
-- Parameter names are the DAL's without '@'; a parameter the DAL does not send arrives as NULL.

DELIMITER $$

-- The cases of a money record (and of the party, when sent).
DROP PROCEDURE IF EXISTS _FinLookup_Get $$
CREATE PROCEDURE _FinLookup_Get(IN Opr VARCHAR(50), IN PartyCode INT, IN CaseMoneyRecord VARCHAR(100))
BEGIN
    SELECT GetCaseName(c.CaseID) AS CaseName, c.CaseCodeCustom FROM Cases c
    WHERE c.CaseMoneyRecord = CaseMoneyRecord
      AND (IFNULL(PartyCode, 0) <= 0 OR EXISTS (SELECT 1 FROM Case_Party p WHERE p.CaseCode = c.CaseID AND p.PartyCode = PartyCode))
    ORDER BY c.CaseID;
END $$

-- A party's cases (CaseName; the work's names '---') and works (CaseName '---'), newest first. SearchType 1: cases
-- only, 2: works only, else both; the other values narrow when sent (dates on the case's or work's date).
DROP PROCEDURE IF EXISTS _lookup_GetCase_contract_By_PartyCode_With_Filter $$
CREATE PROCEDURE _lookup_GetCase_contract_By_PartyCode_With_Filter(
    IN SearchType INT, IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN ContractType INT,
    IN DateFrom DATETIME, IN DateTo DATETIME, IN PartyCode INT)
BEGIN
    SELECT r.*, COUNT(*) OVER () AS TotalRecords FROM (
        SELECT c.CaseID, GetCaseName(c.CaseID) AS CaseName, NULL AS ContractCode, '---' AS ContractName, '---' AS ContractTypeName,
               NULL AS ContractType, c.Case_Date AS MyDate, c.Case_Location, c.Case_Ctype, c.Case_Serial, c.Case_Year, c.CaseMoneyRecord
        FROM Cases c
        WHERE IFNULL(SearchType, 0) <> 2
          AND EXISTS (SELECT 1 FROM Case_Party p WHERE p.CaseCode = c.CaseID AND p.PartyCode = PartyCode)
          AND (IFNULL(Case_Location, 0) <= 0 OR c.Case_Location = Case_Location)
          AND (IFNULL(Case_Ctype, 0) <= 0 OR c.Case_Ctype = Case_Ctype)
          AND (IFNULL(Case_Serial, 0) <= 0 OR c.Case_Serial = Case_Serial)
          AND (IFNULL(Case_Year, 0) <= 0 OR c.Case_Year = Case_Year)
          AND (DateFrom IS NULL OR c.Case_Date >= DATE(DateFrom)) AND (DateTo IS NULL OR c.Case_Date < DATE(DateTo) + INTERVAL 1 DAY)
        UNION ALL
        SELECT NULL, '---', k.ContractCode, k.ContractName, t.ContractTypeName, k.ContractType, k.ContractDate, NULL, NULL, NULL, NULL, NULL
        FROM Contract k LEFT JOIN ContractType t ON t.ContractTypeCode = k.ContractType
        WHERE IFNULL(SearchType, 0) <> 1
          AND (k.ParticipantCode = PartyCode OR EXISTS (SELECT 1 FROM Contract_Party p WHERE p.ContractCode = k.ContractCode AND p.PartyCode = PartyCode))
          AND (IFNULL(ContractType, 0) <= 0 OR k.ContractType = ContractType)
          AND (DateFrom IS NULL OR k.ContractDate >= DATE(DateFrom)) AND (DateTo IS NULL OR k.ContractDate < DATE(DateTo) + INTERVAL 1 DAY)
    ) r ORDER BY r.MyDate DESC;
END $$

DELIMITER ;
