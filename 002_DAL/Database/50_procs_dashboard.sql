-- Procedures of the dashboards (DashBoardCls, all its files): the counts and sums of cases, works, parties,
-- vouchers, fees and office expenses by year, month, status and type (MariaDB).
-- Each procedure takes the parameters the DAL sends (names without @) and returns, in order, the result sets
-- and columns it reads. They read the tables of the other areas (01_ to 04_tables*.sql) and their names
-- (GetUserName, GetPartyFullName, GetCaseName, GetCaseContractName, MonthNameAr, vw_Cases, vw_Hearing,
-- vw_Party, vw_Contract, vw_CaseMoney, Voucher_Master_List, MoneyVoucherPaid, MoneyPayTypeName).
-- Rules kept here:
--   * Opr 'ThisYear' (with a Year above 0): the rows of that year, one row a month 1..12 (months without
--     rows give zeros); any other Opr ('All'): every year that has rows, one row a year (month 0, its name
--     the year); the cases page gets first a row of the totals (year Year, or 0 for All), the works and
--     parties pages the totals of all years (year 0) and for ThisYear then the year's (Dash_YearFrame),
--     the money pages for All a first row of the totals with no year (their charts skip it);
--   * the date of a row: a case its Case_Date, a work its ContractDate, a party its CreationDate, a voucher
--     its VDate, a fee its FEDueDate, an invoice its InvoiceDate, an office expense its ExpYear/ExpMonth;
--   * a case is closed when its status is (CaseStatus.CaseClosed), won or lost when closed with
--     CaseWinLose 1 or 0; opened otherwise;
--   * vouchers: deleted ones (VStatus 4) are left out; income is the sales invoices (VType 2), expenses the
--     purchase invoices (VType 1) and the office expenses; where VCType is sent, the vouchers of that type;
--     what is received or paid on a voucher is its payments (MoneyVoucherPaid); open / partially paid / paid
--     are VStatus 1 (and 5) / 2 / 3;
--   * fees (CaseMoney): paid is FEIsPaid; over due: not paid and due before today; in bills: on an invoice
--     (InvoiceNo); FeeType filters FEIsFee (NULL or below 0: both);
--   * PrecDiff: the percentage change of a total from the row before it (the month or year before; 0 on the
--     first row, 100 when the one before is 0 and this one is not); the single PrecDiff rows compare Year with
--     the year before;
--   * the balance brought forward (OldBalance) is what is left of the vouchers dated before the year;
--   * the expense breakdown: CaseWorkEXP the purchase invoices of a case or work, Rent / Wages / Util the
--     office expenses whose name or description says so, Other the rest.

DELIMITER $$

-- Helpers -----------------------------------------------------------------------------------------------

DROP FUNCTION IF EXISTS Dash_PrecDiff $$
CREATE FUNCTION Dash_PrecDiff(pCur DECIMAL(18,3), pPrev DECIMAL(18,3)) RETURNS DECIMAL(18,2)
    DETERMINISTIC
BEGIN
    IF pPrev IS NULL THEN RETURN 0; END IF;
    IF pPrev = 0 THEN RETURN IF(IFNULL(pCur, 0) = 0, 0, 100); END IF;
    RETURN ROUND((IFNULL(pCur, 0) - pPrev) * 100 / ABS(pPrev), 2);
END $$

-- A period's name: the month's, or the year for a yearly row (month 0).
DROP FUNCTION IF EXISTS Dash_PeriodName $$
CREATE FUNCTION Dash_PeriodName(pYear INT, pMonth INT) RETURNS VARCHAR(20) CHARSET utf8mb4
    DETERMINISTIC
BEGIN
    RETURN IF(IFNULL(pMonth, 0) = 0, CAST(pYear AS CHAR), MonthNameAr(pMonth));
END $$

-- The kind of an office expense in the breakdown, from its name and description: Rent, Wages, Util or Other.
DROP FUNCTION IF EXISTS Dash_ExpKind $$
CREATE FUNCTION Dash_ExpKind(pName VARCHAR(400), pDesc VARCHAR(2000)) RETURNS VARCHAR(10)
    DETERMINISTIC
BEGIN
    DECLARE v VARCHAR(2500) DEFAULT LOWER(CONCAT_WS(' ', pName, pDesc));
    IF v REGEXP 'إيجار|ايجار|أجرة المكتب|rent' THEN RETURN 'Rent'; END IF;
    IF v REGEXP 'راتب|رواتب|أجور|اجور|wage|salar|payroll' THEN RETURN 'Wages'; END IF;
    IF v REGEXP 'كهرباء|مياه|ماء|هاتف|انترنت|إنترنت|electric|water|phone|internet|util' THEN RETURN 'Util'; END IF;
    RETURN 'Other';
END $$

-- The periods of a dashboard into tDashFrame (IsSum, PYear, PMonth): the months of pYear for ThisYear, else the
-- years of the caller's tDashItem rows; with pSummary 1 a first row (IsSum 1) that totals them all: year pYear
-- for ThisYear, 0 for All (the screens show the first row of the year asked, 0 for all years, and their charts
-- skip it).
DROP PROCEDURE IF EXISTS Dash_Frame $$
CREATE PROCEDURE Dash_Frame(IN pByMonth INT, IN pYear INT, IN pSummary INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tDashFrame;
    CREATE TEMPORARY TABLE tDashFrame (IsSum INT NOT NULL, PYear INT NOT NULL, PMonth INT NOT NULL,
                                       PRIMARY KEY (IsSum, PYear, PMonth));
    IF pSummary = 1 THEN
        INSERT INTO tDashFrame VALUES (1, IF(pByMonth = 1, pYear, 0), 0);
    END IF;
    IF pByMonth = 1 THEN
        INSERT INTO tDashFrame VALUES (0, pYear, 1), (0, pYear, 2), (0, pYear, 3), (0, pYear, 4), (0, pYear, 5),
            (0, pYear, 6), (0, pYear, 7), (0, pYear, 8), (0, pYear, 9), (0, pYear, 10), (0, pYear, 11), (0, pYear, 12);
    ELSE
        INSERT IGNORE INTO tDashFrame SELECT DISTINCT 0, i.PYear, 0 FROM tDashItem i WHERE i.PYear IS NOT NULL;
    END IF;
END $$

-- The periods of the works and parties pages (MajorDashBoard reads row 0 for all years, row 1 for a year; the
-- UC_* twins the first row of the year asked): All as Dash_Frame with its totals row (year 0); ThisYear first
-- the totals of all years (year 0, IsSum 2), then the year's (year pYear, IsSum 1), then its months.
-- The caller's tDashItem holds the rows of every year (by month for ThisYear).
DROP PROCEDURE IF EXISTS Dash_YearFrame $$
CREATE PROCEDURE Dash_YearFrame(IN pByMonth INT, IN pYear INT)
BEGIN
    CALL Dash_Frame(pByMonth, pYear, 1);
    IF pByMonth = 1 THEN
        INSERT INTO tDashFrame VALUES (2, 0, 0);
    END IF;
END $$

-- Vouchers in force into tDashItem: one row each, Side 'I' (the income type) or 'E' (the expense type), of
-- the period (pByMonth 1: pYear only), with its amount, what is paid, its status and its balance left.
-- Office expenses join the expense side when pWithOffice is 1. pParty narrows to one party (NULL, 0: all).
DROP PROCEDURE IF EXISTS Dash_MoneyItems $$
CREATE PROCEDURE Dash_MoneyItems(IN pByMonth INT, IN pYear INT, IN pInType INT, IN pExpType INT, IN pWithOffice INT,
                                 IN pParty INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem (
        PYear INT NULL, PMonth INT NULL, Side CHAR(1) NOT NULL, Amount DECIMAL(18,3) NOT NULL DEFAULT 0,
        Paid DECIMAL(18,3) NOT NULL DEFAULT 0, VStatus INT NULL, PartyCode INT NULL, Kind VARCHAR(10) NULL);
    INSERT INTO tDashItem (PYear, PMonth, Side, Amount, Paid, VStatus, PartyCode, Kind)
    SELECT YEAR(m.VDate), IF(pByMonth = 1, MONTH(m.VDate), 0), IF(m.VType = pInType, 'I', 'E'), m.VAmountATD,
           MoneyVoucherPaid(m.VoucherNo), m.VStatus, m.PartyCode,
           IF(m.RelatedCategoryCode IN (1, 3) AND IFNULL(m.RelatedCode, 0) > 0, 'CaseWork', 'Other')
    FROM Voucher_Master m
    WHERE m.VStatus <> 4 AND (m.VType = pInType OR m.VType = pExpType)
      AND (pByMonth = 0 OR YEAR(m.VDate) = pYear) AND (IFNULL(pParty, 0) <= 0 OR m.PartyCode = pParty);
    IF pWithOffice = 1 THEN
        INSERT INTO tDashItem (PYear, PMonth, Side, Amount, Paid, VStatus, PartyCode, Kind)
        SELECT e.ExpYear, IF(pByMonth = 1, e.ExpMonth, 0), 'E', e.ExpAmount, IF(e.ExpIsPaid = 1, e.ExpAmount, 0),
               IF(e.ExpIsPaid = 1, 3, 1), NULL, Dash_ExpKind(e.ExpName, e.ExpDesc)
        FROM ExpOfficeMoney e
        WHERE pByMonth = 0 OR e.ExpYear = pYear;
    END IF;
END $$

-- What is left of the vouchers of type pType dated before pYear (of party pParty when sent).
DROP FUNCTION IF EXISTS Dash_OldBalance $$
CREATE FUNCTION Dash_OldBalance(pType INT, pYear INT, pParty INT) RETURNS DECIMAL(18,3)
    READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT SUM(m.VAmountATD - MoneyVoucherPaid(m.VoucherNo)) FROM Voucher_Master m
                   WHERE m.VStatus <> 4 AND m.VType = pType AND YEAR(m.VDate) < pYear
                     AND (IFNULL(pParty, 0) <= 0 OR m.PartyCode = pParty)), 0);
END $$

-- The total of the vouchers of type pType in year pYear (office expenses too when pWithOffice is 1).
DROP FUNCTION IF EXISTS Dash_YearTotal $$
CREATE FUNCTION Dash_YearTotal(pType INT, pYear INT, pWithOffice INT) RETURNS DECIMAL(18,3)
    READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT SUM(m.VAmountATD) FROM Voucher_Master m
                   WHERE m.VStatus <> 4 AND m.VType = pType AND YEAR(m.VDate) = pYear), 0)
         + IF(pWithOffice = 1, IFNULL((SELECT SUM(e.ExpAmount) FROM ExpOfficeMoney e WHERE e.ExpYear = pYear), 0), 0);
END $$

-- The latest payments, the latest vouchers and the five parties with the most left to pay, of the vouchers of
-- type pType in the period (sets 2 to 4 of _DashBoard_Income_V3 and of _DashBoard_Office with VCType).
DROP PROCEDURE IF EXISTS Dash_VoucherLists $$
CREATE PROCEDURE Dash_VoucherLists(IN pByMonth INT, IN pYear INT, IN pType INT)
BEGIN
    SELECT p.Amount, l.PartyName AS ClientName, p.VoucherNo, MoneyPayTypeName(p.PayType) AS PayTypeName, p.PaymentNo,
           p.PayDate, l.RelatedName, l.VType, l.RelatedCategoryCode
    FROM Voucher_Pay_Master p JOIN Voucher_Master_List l ON l.VoucherNo = p.VoucherNo
    WHERE p.PStatus = 0 AND l.VStatus <> 4 AND l.VType = pType AND (pByMonth = 0 OR YEAR(p.PayDate) = pYear)
    ORDER BY p.PayDate DESC, p.Pay_Code DESC LIMIT 10;

    SELECT l.VAmountATD, l.PartyName, l.VoucherNo, l.VstatusName, l.VTypeName, l.RelatedName, l.RelatedCategoryCode,
           l.VDate, l.VType
    FROM Voucher_Master_List l
    WHERE l.VStatus <> 4 AND l.VType = pType AND (pByMonth = 0 OR YEAR(l.VDate) = pYear)
    ORDER BY l.VDate DESC, l.V_Code DESC LIMIT 10;

    SELECT SUM(l.VAmountATD) AS Total, SUM(l.Paid) AS Paid, SUM(l.RemainBalance) AS Balance, l.PartyCode,
           MAX(l.PartyName) AS PartyName
    FROM Voucher_Master_List l
    WHERE l.VStatus <> 4 AND l.VType = pType AND (pByMonth = 0 OR YEAR(l.VDate) = pYear)
    GROUP BY l.PartyCode
    ORDER BY Balance DESC, Total DESC LIMIT 5;
END $$

-- A summary with its totals row (pSummary 1) of a period without rows gives no rows: the pages that read its
-- totals row show zeros for an empty list (a totals row of nothing would give them 0 of 0).
DROP PROCEDURE IF EXISTS Dash_EmptySummary $$
CREATE PROCEDURE Dash_EmptySummary(IN pSummary INT)
BEGIN
    IF pSummary = 1 AND NOT EXISTS (SELECT 1 FROM tDashItem) THEN
        DELETE FROM tDashFrame;
    END IF;
END $$

-- Office expenses and expense vouchers (VType 6, not deleted; paid when VStatus 3) by period (pCum 1: running totals), the columns of the office and cost sets; with pSummary 1
-- first a row of the totals (year pYear for ThisYear, 0 for All: the office and balance pages read row 0).
DROP PROCEDURE IF EXISTS Dash_OfficeSummary $$
CREATE PROCEDURE Dash_OfficeSummary(IN pByMonth INT, IN pYear INT, IN pCum INT, IN pSummary INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem AS
    SELECT e.ExpYear AS PYear, IF(pByMonth = 1, e.ExpMonth, 0) AS PMonth, 1 AS One, e.ExpAmount AS Amount, e.ExpIsPaid AS IsPaid
    FROM ExpOfficeMoney e WHERE pByMonth = 0 OR e.ExpYear = pYear
    UNION ALL
    SELECT YEAR(m.VDate), IF(pByMonth = 1, MONTH(m.VDate), 0), 1, m.VAmountATD, m.VStatus = 3
    FROM Voucher_Master m WHERE m.VType = 6 AND m.VStatus <> 4 AND (pByMonth = 0 OR YEAR(m.VDate) = pYear);
    CALL Dash_Frame(pByMonth, pYear, pSummary);
    CALL Dash_EmptySummary(pSummary);
    SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
           Dash_PrecDiff(x.total, LAG(x.total) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS precDiff,
           x.noofTotalCount, x.total, x.paidCount, x.Paid, x.notPaidCount, x.notPaid
    FROM (SELECT a.IsSum, a.ExpYear, a.ExpMonth, a.MyMonthName,
                 IF(pCum = 1, SUM(a.Cnt) OVER w, a.Cnt) AS noofTotalCount,
                 IF(pCum = 1, SUM(a.Total) OVER w, a.Total) AS total,
                 IF(pCum = 1, SUM(a.PaidCnt) OVER w, a.PaidCnt) AS paidCount,
                 IF(pCum = 1, SUM(a.Paid) OVER w, a.Paid) AS Paid,
                 IF(pCum = 1, SUM(a.Cnt - a.PaidCnt) OVER w, a.Cnt - a.PaidCnt) AS notPaidCount,
                 IF(pCum = 1, SUM(a.Total - a.Paid) OVER w, a.Total - a.Paid) AS notPaid
          FROM (SELECT f.IsSum, f.PYear AS ExpYear, f.PMonth AS ExpMonth,
                       IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
                       COUNT(i.One) AS Cnt, IFNULL(SUM(i.Amount), 0) AS Total, IFNULL(SUM(i.IsPaid = 1), 0) AS PaidCnt,
                       IFNULL(SUM(IF(i.IsPaid = 1, i.Amount, 0)), 0) AS Paid
                FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
                GROUP BY f.IsSum, f.PYear, f.PMonth) a
          WINDOW w AS (PARTITION BY a.IsSum ORDER BY a.ExpYear, a.ExpMonth)) x
    ORDER BY x.IsSum DESC, x.ExpYear, x.ExpMonth;
END $$

-- Fees (CaseMoney) by period (pCum 1: running totals): the money columns with over due and in / out of bills;
-- pSummary as in Dash_OfficeSummary.
DROP PROCEDURE IF EXISTS Dash_FeeSummary $$
CREATE PROCEDURE Dash_FeeSummary(IN pByMonth INT, IN pYear INT, IN pFeeType INT, IN pCum INT, IN pWithExpDiff INT, IN pSummary INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem AS
    SELECT YEAR(c.FEDueDate) AS PYear, IF(pByMonth = 1, MONTH(c.FEDueDate), 0) AS PMonth, 1 AS One, IFNULL(c.FEValue, 0) AS Amount,
           c.FEIsPaid AS IsPaid, (c.FEIsPaid = 0 AND c.FEDueDate < CURDATE()) AS IsOver,
           (IFNULL(c.InvoiceNo, '') <> '') AS InBill
    FROM CaseMoney c
    WHERE c.FEDueDate IS NOT NULL AND (IFNULL(pFeeType, -1) < 0 OR c.FEIsFee = pFeeType)
      AND (pByMonth = 0 OR YEAR(c.FEDueDate) = pYear);
    CALL Dash_Frame(pByMonth, pYear, pSummary);
    CALL Dash_EmptySummary(pSummary);
    DROP TEMPORARY TABLE IF EXISTS tDashExp;
    CREATE TEMPORARY TABLE tDashExp AS
    SELECT e.ExpYear AS PYear, IF(pByMonth = 1, e.ExpMonth, 0) AS PMonth, SUM(e.ExpAmount) AS Total
    FROM ExpOfficeMoney e WHERE pWithExpDiff = 1 AND (pByMonth = 0 OR e.ExpYear = pYear)
    GROUP BY e.ExpYear, IF(pByMonth = 1, e.ExpMonth, 0);
    SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
           Dash_PrecDiff(x.total, LAG(x.total) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS precDiff,
           Dash_PrecDiff(x.ExpTotal, LAG(x.ExpTotal) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff_Exp,
           x.noofTotalCount, x.total, x.paidCount, x.Paid, x.notPaidCount, x.notPaid, x.OverDueCount, x.OverDue,
           x.InBillsCount, x.InBills, x.OutBillsCount, x.OutBills
    FROM (SELECT a.IsSum, a.ExpYear, a.ExpMonth, a.MyMonthName, IFNULL(d.Total, 0) AS ExpTotal,
                 IF(pCum = 1, SUM(a.Cnt) OVER w, a.Cnt) AS noofTotalCount,
                 IF(pCum = 1, SUM(a.Total) OVER w, a.Total) AS total,
                 IF(pCum = 1, SUM(a.PaidCnt) OVER w, a.PaidCnt) AS paidCount,
                 IF(pCum = 1, SUM(a.Paid) OVER w, a.Paid) AS Paid,
                 IF(pCum = 1, SUM(a.Cnt - a.PaidCnt) OVER w, a.Cnt - a.PaidCnt) AS notPaidCount,
                 IF(pCum = 1, SUM(a.Total - a.Paid) OVER w, a.Total - a.Paid) AS notPaid,
                 IF(pCum = 1, SUM(a.OverCnt) OVER w, a.OverCnt) AS OverDueCount,
                 IF(pCum = 1, SUM(a.OverAmt) OVER w, a.OverAmt) AS OverDue,
                 IF(pCum = 1, SUM(a.InCnt) OVER w, a.InCnt) AS InBillsCount,
                 IF(pCum = 1, SUM(a.InAmt) OVER w, a.InAmt) AS InBills,
                 IF(pCum = 1, SUM(a.Cnt - a.InCnt) OVER w, a.Cnt - a.InCnt) AS OutBillsCount,
                 IF(pCum = 1, SUM(a.Total - a.InAmt) OVER w, a.Total - a.InAmt) AS OutBills
          FROM (SELECT f.IsSum, f.PYear AS ExpYear, f.PMonth AS ExpMonth,
                       IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
                       COUNT(i.One) AS Cnt, IFNULL(SUM(i.Amount), 0) AS Total,
                       IFNULL(SUM(i.IsPaid = 1), 0) AS PaidCnt, IFNULL(SUM(IF(i.IsPaid = 1, i.Amount, 0)), 0) AS Paid,
                       IFNULL(SUM(i.IsOver), 0) AS OverCnt, IFNULL(SUM(IF(i.IsOver, i.Amount, 0)), 0) AS OverAmt,
                       IFNULL(SUM(i.InBill), 0) AS InCnt, IFNULL(SUM(IF(i.InBill, i.Amount, 0)), 0) AS InAmt
                FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
                GROUP BY f.IsSum, f.PYear, f.PMonth) a
          LEFT JOIN tDashExp d ON a.IsSum = 0 AND d.PYear = a.ExpYear AND d.PMonth = a.ExpMonth
          WINDOW w AS (PARTITION BY a.IsSum ORDER BY a.ExpYear, a.ExpMonth)) x
    ORDER BY x.IsSum DESC, x.ExpYear, x.ExpMonth;
END $$

-- Income and expenses by period (tDashItem of Dash_MoneyItems, Dash_Frame done; its summary row with no year):
-- the set of _DashBoard_Home_V2 and _DashBoard_ProfitLoss.
DROP PROCEDURE IF EXISTS Dash_InOutSummary $$
CREATE PROCEDURE Dash_InOutSummary()
BEGIN
    SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
           Dash_PrecDiff(x.Total_In, LAG(x.Total_In) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff_In,
           x.noofTotalCount_in, x.Total_In, x.Received,
           Dash_PrecDiff(x.Total_Exp, LAG(x.Total_Exp) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff_Exp,
           x.noofTotalCount_Exp, x.Total_Exp, x.Paid
    FROM (SELECT f.IsSum, IF(f.IsSum = 1, NULL, f.PYear) AS ExpYear, f.PMonth AS ExpMonth,
                 IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
                 IFNULL(SUM(i.Side = 'I'), 0) AS noofTotalCount_in, IFNULL(SUM(IF(i.Side = 'I', i.Amount, 0)), 0) AS Total_In,
                 IFNULL(SUM(IF(i.Side = 'I', i.Paid, 0)), 0) AS Received, IFNULL(SUM(i.Side = 'E'), 0) AS noofTotalCount_Exp,
                 IFNULL(SUM(IF(i.Side = 'E', i.Amount, 0)), 0) AS Total_Exp, IFNULL(SUM(IF(i.Side = 'E', i.Paid, 0)), 0) AS Paid
          FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
          GROUP BY f.IsSum, f.PYear, f.PMonth) x
    ORDER BY x.IsSum DESC, x.ExpYear, x.ExpMonth;
END $$

-- The expense breakdown of tDashItem (Dash_MoneyItems).
DROP PROCEDURE IF EXISTS Dash_ExpBreakdown $$
CREATE PROCEDURE Dash_ExpBreakdown()
BEGIN
    SELECT IFNULL(SUM(IF(i.Kind = 'CaseWork', i.Amount, 0)), 0) AS CaseWorkEXP,
           IFNULL(SUM(IF(i.Kind = 'Rent', i.Amount, 0)), 0) AS Rent,
           IFNULL(SUM(IF(i.Kind = 'Wages', i.Amount, 0)), 0) AS Wages,
           IFNULL(SUM(IF(i.Kind = 'Util', i.Amount, 0)), 0) AS Util,
           IFNULL(SUM(IF(i.Kind = 'Other', i.Amount, 0)), 0) AS Other
    FROM tDashItem i WHERE i.Side = 'E';
END $$

-- Home --------------------------------------------------------------------------------------------------

-- Month: the month number (UC_Main), Year, UserCode. 1) the month's new cases, works, files and clients,
-- the user's tasks of today, the files' size and the user's favourites; 2) income and expenses of each
-- month of the year; 3) the year's expense breakdown.
DROP PROCEDURE IF EXISTS _DashBoard_Home_V2 $$
CREATE PROCEDURE _DashBoard_Home_V2(IN Month VARCHAR(50), IN Year INT, IN UserCode INT)
BEGIN
    DECLARE vYear INT DEFAULT IF(IFNULL(Year, 0) > 0, Year, YEAR(CURDATE()));
    DECLARE vMonth INT DEFAULT IF(Month REGEXP '^[0-9]+$' AND CAST(Month AS UNSIGNED) BETWEEN 1 AND 12,
                                  CAST(Month AS UNSIGNED), MONTH(CURDATE()));
    DECLARE vBytes DECIMAL(30,0) DEFAULT (SELECT IFNULL(SUM(CAST(f.FileSizee AS DECIMAL(30,0))), 0) FROM FTP_File f
                                          WHERE f.FileSizee REGEXP '^[0-9]+$');
    DECLARE vUnit VARCHAR(2) DEFAULT IF(vBytes >= POW(1024, 4), 'TB', IF(vBytes >= POW(1024, 3), 'GB', 'MB'));
    DECLARE vSize DECIMAL(30,3) DEFAULT vBytes / POW(1024, CASE vUnit WHEN 'TB' THEN 4 WHEN 'GB' THEN 3 ELSE 2 END);
    SELECT (SELECT COUNT(*) FROM Cases c WHERE YEAR(c.Case_Date) = vYear AND MONTH(c.Case_Date) = vMonth) AS CaseThisMonth,
           (SELECT COUNT(*) FROM Contract k WHERE YEAR(k.ContractDate) = vYear AND MONTH(k.ContractDate) = vMonth) AS WorkThisMonth,
           (SELECT COUNT(*) FROM File f WHERE YEAR(f.LastUpdatedDate) = vYear AND MONTH(f.LastUpdatedDate) = vMonth) AS FilesThisMonth,
           (SELECT COUNT(*) FROM Party p WHERE p.P_ParticipantType = 6 AND YEAR(p.CreationDate) = vYear
                AND MONTH(p.CreationDate) = vMonth) AS ClientThisMonth,
           (SELECT COUNT(*) FROM _HK_Calender t WHERE (t.SendTo = UserCode OR t.SendTo = 9999990) AND t.TEMStatus <> 3
                AND DATE(t.TEMStart) = CURDATE()) AS TaskToday,
           IF(vBytes = 0, '', CONCAT(ROUND(vSize, 2), ' Size In ', vUnit)) AS SizeOfFiles_Desc,
           CEILING(vSize) AS SizeOfFiles,
           (SELECT COUNT(*) FROM MyFav v WHERE v.UserCode = UserCode) AS TotalFav;
    CALL Dash_MoneyItems(1, vYear, 2, 1, 1, NULL);
    CALL Dash_Frame(1, vYear, 0);
    CALL Dash_InOutSummary();
    CALL Dash_ExpBreakdown();
END $$

-- The older home page (no caller in the tree). 1) the month's counts, its office expenses (Cost) and fees
-- (INV) with the change from the month before, its bills and its balance (fees less costs; _Actual: what was
-- paid of each); 2) the office expenses of each month of the year; 3) the fees of each month.
DROP PROCEDURE IF EXISTS _DashBoard_Home $$
CREATE PROCEDURE _DashBoard_Home(IN Month VARCHAR(50), IN Year INT)
BEGIN
    DECLARE vYear INT DEFAULT IF(IFNULL(Year, 0) > 0, Year, YEAR(CURDATE()));
    DECLARE vMonth INT DEFAULT IF(Month REGEXP '^[0-9]+$' AND CAST(Month AS UNSIGNED) BETWEEN 1 AND 12,
                                  CAST(Month AS UNSIGNED), MONTH(CURDATE()));
    DECLARE vStart DATE DEFAULT MAKEDATE(vYear, 1) + INTERVAL (vMonth - 1) MONTH;
    DECLARE vPrev DATE DEFAULT vStart - INTERVAL 1 MONTH;
    DECLARE vCost, vCostPaid, vCostPrev, vInv, vInvPaid, vInvPrev, vInvPrevPaid, vCostPrevPaid DECIMAL(18,3);
    SELECT IFNULL(SUM(e.ExpAmount), 0), IFNULL(SUM(IF(e.ExpIsPaid = 1, e.ExpAmount, 0)), 0) INTO vCost, vCostPaid
    FROM ExpOfficeMoney e WHERE e.ExpYear = vYear AND e.ExpMonth = vMonth;
    SELECT IFNULL(SUM(e.ExpAmount), 0), IFNULL(SUM(IF(e.ExpIsPaid = 1, e.ExpAmount, 0)), 0) INTO vCostPrev, vCostPrevPaid
    FROM ExpOfficeMoney e WHERE e.ExpYear = YEAR(vPrev) AND e.ExpMonth = MONTH(vPrev);
    SELECT IFNULL(SUM(c.FEValue), 0), IFNULL(SUM(IF(c.FEIsPaid = 1, c.FEValue, 0)), 0) INTO vInv, vInvPaid
    FROM CaseMoney c WHERE YEAR(c.FEDueDate) = vYear AND MONTH(c.FEDueDate) = vMonth;
    SELECT IFNULL(SUM(c.FEValue), 0), IFNULL(SUM(IF(c.FEIsPaid = 1, c.FEValue, 0)), 0) INTO vInvPrev, vInvPrevPaid
    FROM CaseMoney c WHERE YEAR(c.FEDueDate) = YEAR(vPrev) AND MONTH(c.FEDueDate) = MONTH(vPrev);
    SELECT (SELECT COUNT(*) FROM Cases c WHERE YEAR(c.Case_Date) = vYear AND MONTH(c.Case_Date) = vMonth) AS CaseThisMonth,
           (SELECT COUNT(*) FROM Contract k WHERE YEAR(k.ContractDate) = vYear AND MONTH(k.ContractDate) = vMonth) AS WorkThisMonth,
           (SELECT COUNT(*) FROM File f WHERE YEAR(f.LastUpdatedDate) = vYear AND MONTH(f.LastUpdatedDate) = vMonth) AS FilesThisMonth,
           (SELECT COUNT(*) FROM Party p WHERE p.P_ParticipantType = 6 AND YEAR(p.CreationDate) = vYear
                AND MONTH(p.CreationDate) = vMonth) AS ClientThisMonth,
           Dash_PrecDiff(vCost, vCostPrev) AS Cost_Prec, vCost AS CostTotal, e.Cnt AS CostCount_Total,
           e.PaidCnt AS CostCount_Paid, vCostPaid AS CostsThisMoth_Paid,
           e.Cnt - e.PaidCnt AS CostCount_NotPaid, vCost - vCostPaid AS Cost_NotPaid,
           e.OverCnt AS CostCount_OverDue, e.OverAmt AS Cost_OverDue,
           Dash_PrecDiff(vInv, vInvPrev) AS INV_Prec, f.Cnt AS INVCount_Total, vInv AS INV_Total,
           f.PaidCnt AS INVCount_Paid, vInvPaid AS INV_Paid, f.Cnt - f.PaidCnt AS INVCount_NotPaid, vInv - vInvPaid AS INV_NotPaid,
           f.OverCnt AS INVCount_OverDue, f.OverAmt AS INV_OverDue,
           f.InCnt AS Bill_IN_Count_Total, f.InAmt AS Bill_IN_Total, f.Cnt - f.InCnt AS Bill_OUT_Count_Total,
           vInv - f.InAmt AS Bill_OUT_Total,
           vInvPaid - vCostPaid AS BalanceThisMonth_Actual,
           Dash_PrecDiff(vInvPaid - vCostPaid, vInvPrevPaid - vCostPrevPaid) AS BalanceThisMonth_Prec_Actual,
           vInv - vCost AS BalanceThisMonth,
           Dash_PrecDiff(vInv - vCost, vInvPrev - vCostPrev) AS BalanceThisMonth_Prec
    FROM (SELECT COUNT(*) AS Cnt, IFNULL(SUM(x.ExpIsPaid = 1), 0) AS PaidCnt,
                 IFNULL(SUM(x.ExpIsPaid = 0 AND x.ExpDate < CURDATE()), 0) AS OverCnt,
                 IFNULL(SUM(IF(x.ExpIsPaid = 0 AND x.ExpDate < CURDATE(), x.ExpAmount, 0)), 0) AS OverAmt
          FROM ExpOfficeMoney x WHERE x.ExpYear = vYear AND x.ExpMonth = vMonth) e,
         (SELECT COUNT(*) AS Cnt, IFNULL(SUM(c.FEIsPaid = 1), 0) AS PaidCnt,
                 IFNULL(SUM(c.FEIsPaid = 0 AND c.FEDueDate < CURDATE()), 0) AS OverCnt,
                 IFNULL(SUM(IF(c.FEIsPaid = 0 AND c.FEDueDate < CURDATE(), c.FEValue, 0)), 0) AS OverAmt,
                 IFNULL(SUM(IFNULL(c.InvoiceNo, '') <> ''), 0) AS InCnt,
                 IFNULL(SUM(IF(IFNULL(c.InvoiceNo, '') <> '', c.FEValue, 0)), 0) AS InAmt
          FROM CaseMoney c WHERE YEAR(c.FEDueDate) = vYear AND MONTH(c.FEDueDate) = vMonth) f;
    CALL Dash_OfficeSummary(1, vYear, 0, 0);
    CALL Dash_FeeSummary(1, vYear, NULL, 0, 1, 0);
END $$

-- Cases -------------------------------------------------------------------------------------------------

-- 1) cases by period: all, closed, opened, won, lost; 2) the ten cases updated last; 3) the ten latest case
-- results; 4) the next ten hearings from today (drafts left out). ThisYear narrows 2) and 3) to the year.
DROP PROCEDURE IF EXISTS _DashBoard_Cases $$
CREATE PROCEDURE _DashBoard_Cases(IN Opr VARCHAR(50), IN Year INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem AS
    SELECT YEAR(c.Case_Date) AS PYear, IF(vByMonth = 1, MONTH(c.Case_Date), 0) AS PMonth,
           IFNULL(s.CaseClosed, 0) AS IsClosed, IFNULL(s.CaseWinLose, 0) AS IsWin
    FROM Cases c LEFT JOIN CaseStatus s ON s.CaseStatusCode = c.CaseStatus
    WHERE c.Case_Date IS NOT NULL AND (vByMonth = 0 OR YEAR(c.Case_Date) = Year);
    CALL Dash_Frame(vByMonth, Year, 1);
    SELECT f.PYear AS TheYear, f.PMonth AS ExpMonth, IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
           COUNT(i.PYear) AS Total, IFNULL(SUM(i.IsClosed = 1), 0) AS Closed, IFNULL(SUM(i.IsClosed <> 1), 0) AS opened,
           IFNULL(SUM(i.IsClosed = 1 AND i.IsWin = 1), 0) AS Win, IFNULL(SUM(i.IsClosed = 1 AND i.IsWin <> 1), 0) AS lost
    FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
    GROUP BY f.IsSum, f.PYear, f.PMonth
    ORDER BY f.IsSum DESC, f.PYear, f.PMonth;

    SELECT v.CaseID, v.CaseName, v.CaseStatusName, v.CaseTypeName, v.LastUpdatedByName, v.LastUpdatedDate, v.Case_Date,
           v.Case_SerialOrder, v.Case_Location, v.Case_Ctype, v.Case_Serial, v.Case_Year
    FROM vw_Cases v WHERE vByMonth = 0 OR YEAR(v.Case_Date) = Year
    ORDER BY v.LastUpdatedDate DESC, v.CaseID DESC LIMIT 10;

    SELECT r.CaseCode, GetCaseName(r.CaseCode) AS CaseName, r.CaseResultCode, r.CaseResultType, r.CaseResultNotes,
           r.CaseResultDate
    FROM CaseResult r WHERE vByMonth = 0 OR YEAR(r.CaseResultDate) = Year
    ORDER BY r.CaseResultDate DESC, r.CaseResultCode DESC LIMIT 10;

    SELECT h.CaseCode, h.HearingCode, h.HearingReason, h.HearingNote, h.HearingDate, h.HearingTime,
           h.HearingRepresenterName, h.CaseName, h.AppearanceName, h.HearingTypeName, h.RowOrder, h.CaseStatusName,
           h.diffDateDesc, h.Case_Year, h.Case_Serial, h.Case_Location, h.Case_Ctype
    FROM vw_Hearing h WHERE h.HearingDate >= CURDATE() AND IFNULL(h.IsHearingOpr, 0) <> 3
    ORDER BY h.HearingDate, h.HearingTime, h.HearingCode LIMIT 10;
END $$

-- The years that have rows, newest first, of Opr: Case, Work, Party, Income (sales invoices), Outcome
-- (purchase invoices and office expenses).
DROP PROCEDURE IF EXISTS _DashBoard_Cases_Get_Years $$
CREATE PROCEDURE _DashBoard_Cases_Get_Years(IN Opr VARCHAR(50))
BEGIN
    SELECT y.TheYear AS intLookupId, CAST(y.TheYear AS CHAR) AS strLookupText
    FROM (SELECT YEAR(c.Case_Date) AS TheYear FROM Cases c WHERE Opr = 'Case'
          UNION SELECT YEAR(k.ContractDate) FROM Contract k WHERE Opr = 'Work'
          UNION SELECT YEAR(p.CreationDate) FROM Party p WHERE Opr = 'Party'
          UNION SELECT YEAR(m.VDate) FROM Voucher_Master m WHERE Opr = 'Income' AND m.VType = 2 AND m.VStatus <> 4
          UNION SELECT YEAR(m.VDate) FROM Voucher_Master m WHERE Opr = 'Outcome' AND m.VType = 1 AND m.VStatus <> 4
          UNION SELECT e.ExpYear FROM ExpOfficeMoney e WHERE Opr = 'Outcome') y
    WHERE y.TheYear IS NOT NULL
    ORDER BY y.TheYear DESC;
END $$

-- Works -------------------------------------------------------------------------------------------------

-- 1) works by period and by type (Globals.WorkType 1..8); 2) the ten works of the period updated last.
DROP PROCEDURE IF EXISTS _DashBoard_Work $$
CREATE PROCEDURE _DashBoard_Work(IN Opr VARCHAR(50), IN Year INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem AS
    SELECT YEAR(k.ContractDate) AS PYear, IF(vByMonth = 1, MONTH(k.ContractDate), 0) AS PMonth, k.ContractType AS TheType
    FROM Contract k WHERE k.ContractDate IS NOT NULL;
    CALL Dash_YearFrame(vByMonth, Year);
    SELECT f.PYear AS TheYear, f.PMonth AS ExpMonth, IF(f.PYear = 0, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
           COUNT(i.PYear) AS Total, IFNULL(SUM(i.TheType = 1), 0) AS xContract, IFNULL(SUM(i.TheType = 2), 0) AS CConsult,
           IFNULL(SUM(i.TheType = 3), 0) AS CMeeting, IFNULL(SUM(i.TheType = 4), 0) AS CWarrent,
           IFNULL(SUM(i.TheType = 5), 0) AS CWarning, IFNULL(SUM(i.TheType = 6), 0) AS CBonds,
           IFNULL(SUM(i.TheType = 7), 0) AS CLawTable, IFNULL(SUM(i.TheType = 8), 0) AS CRequest
    FROM tDashFrame f LEFT JOIN tDashItem i ON f.PYear = 0 OR (i.PYear = f.PYear AND (f.PMonth = 0 OR i.PMonth = f.PMonth))
    GROUP BY f.IsSum, f.PYear, f.PMonth
    ORDER BY f.IsSum DESC, f.PYear, f.PMonth;

    SELECT v.ContractCode, v.ContractType, v.ContractTypeName, v.ContractName, v.ContractNotes, v.ContractDepartment,
           v.ContractDepartmentName, v.ContractGovProc, v.ContractGovProcName, v.HearingAppearance, v.HearingAppearanceName,
           v.ParticipantCode, v.ParticipantName, v.ContractDate, v.WarningDate, v.CaseCode, v.CaseName,
           v.LastUpdatedByName, v.LastUpdatedDate, v.ContractType_Sub, v.ContractStatus, v.Contract_Gov_No,
           v.Contract_Location, v.Contract_Court, v.ContractTypeSubName
    FROM vw_Contract v WHERE vByMonth = 0 OR YEAR(v.ContractDate) = Year
    ORDER BY v.LastUpdatedDate DESC, v.ContractCode DESC LIMIT 10;
END $$

-- Parties -----------------------------------------------------------------------------------------------

-- 1) parties entered by period and by type (Globals.ParticipantType); 2) the ten entered last in the period.
DROP PROCEDURE IF EXISTS _DashBoard_Participant $$
CREATE PROCEDURE _DashBoard_Participant(IN Opr VARCHAR(50), IN Year INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DROP TEMPORARY TABLE IF EXISTS tDashItem;
    CREATE TEMPORARY TABLE tDashItem AS
    SELECT YEAR(p.CreationDate) AS PYear, IF(vByMonth = 1, MONTH(p.CreationDate), 0) AS PMonth,
           p.P_ParticipantType AS TheType
    FROM Party p;
    CALL Dash_YearFrame(vByMonth, Year);
    SELECT f.PYear AS TheYear, f.PMonth AS ExpMonth, IF(f.PYear = 0, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
           COUNT(i.PYear) AS Total, IFNULL(SUM(i.TheType = 1), 0) AS xOthers, IFNULL(SUM(i.TheType = 2), 0) AS xOfcLawyer,
           IFNULL(SUM(i.TheType = 3), 0) AS xAgLawyer, IFNULL(SUM(i.TheType = 4), 0) AS xofcEmp,
           IFNULL(SUM(i.TheType = 5), 0) AS xCompany, IFNULL(SUM(i.TheType = 6), 0) AS xClient,
           IFNULL(SUM(i.TheType = 7), 0) AS xSupplier, IFNULL(SUM(i.TheType = 8), 0) AS XExperts
    FROM tDashFrame f LEFT JOIN tDashItem i ON f.PYear = 0 OR (i.PYear = f.PYear AND (f.PMonth = 0 OR i.PMonth = f.PMonth))
    GROUP BY f.IsSum, f.PYear, f.PMonth
    ORDER BY f.IsSum DESC, f.PYear, f.PMonth;

    SELECT v.ParticipantCode, v.FullName, v.P_ParticipantType, v.P_ParticipantTypeName, v.P_Social_No, v.CreationDate
    FROM vw_Party v WHERE vByMonth = 0 OR YEAR(v.CreationDate) = Year
    ORDER BY v.CreationDate DESC, v.ParticipantCode DESC LIMIT 10;
END $$

-- One client (PartyCode; NULL or 0: every party). 1) its cases: the total (year Year, or 0 for All), then for
-- All one row a year; 2) its works the same way; 3) its
-- vouchers of type VCType by period: total, paid (Amount), the balance brought forward on the first month,
-- open / partially paid / paid counts; 4) its ten cases, works and vouchers updated last.
DROP PROCEDURE IF EXISTS _DashBoard_Client $$
CREATE PROCEDURE _DashBoard_Client(IN opr VARCHAR(50), IN Year INT, IN VCType INT, IN PartyCode INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DECLARE vParty INT DEFAULT IF(IFNULL(PartyCode, 0) > 0, PartyCode, NULL);
    DECLARE vType INT DEFAULT IFNULL(NULLIF(VCType, 0), 2);
    SELECT t.TheYear, t.Total
    FROM (SELECT 1 AS IsSum, IF(vByMonth = 1, Year, 0) AS TheYear, COUNT(*) AS Total
          FROM Cases c
          WHERE c.Case_Date IS NOT NULL AND (vByMonth = 0 OR YEAR(c.Case_Date) = Year)
            AND (vParty IS NULL OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = c.CaseID AND cp.PartyCode = vParty))
          UNION ALL
          SELECT 0, YEAR(c.Case_Date), COUNT(*)
          FROM Cases c
          WHERE vByMonth = 0 AND c.Case_Date IS NOT NULL
            AND (vParty IS NULL OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = c.CaseID AND cp.PartyCode = vParty))
          GROUP BY YEAR(c.Case_Date)) t
    ORDER BY t.IsSum DESC, t.TheYear;

    SELECT t.TheYear, t.Total
    FROM (SELECT 1 AS IsSum, IF(vByMonth = 1, Year, 0) AS TheYear, COUNT(*) AS Total
          FROM Contract k
          WHERE k.ContractDate IS NOT NULL AND (vByMonth = 0 OR YEAR(k.ContractDate) = Year)
            AND (vParty IS NULL OR k.ParticipantCode = vParty
                 OR EXISTS (SELECT 1 FROM Contract_Party cp WHERE cp.ContractCode = k.ContractCode AND cp.PartyCode = vParty))
          UNION ALL
          SELECT 0, YEAR(k.ContractDate), COUNT(*)
          FROM Contract k
          WHERE vByMonth = 0 AND k.ContractDate IS NOT NULL
            AND (vParty IS NULL OR k.ParticipantCode = vParty
                 OR EXISTS (SELECT 1 FROM Contract_Party cp WHERE cp.ContractCode = k.ContractCode AND cp.PartyCode = vParty))
          GROUP BY YEAR(k.ContractDate)) t
    ORDER BY t.IsSum DESC, t.TheYear;

    CALL Dash_MoneyItems(vByMonth, Year, vType, -1, 0, vParty);
    CALL Dash_Frame(vByMonth, Year, 0);
    SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
           Dash_PrecDiff(x.Total, LAG(x.Total) OVER (ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff,
           x.noofTotalCount, x.Total, x.Amount,
           IF(vByMonth = 1 AND x.ExpMonth = 1, Dash_OldBalance(vType, Year, vParty), 0) AS OldBalance,
           x.noof_Open, x.noof_Partialy, x.noof_Complete
    FROM (SELECT f.PYear AS ExpYear, f.PMonth AS ExpMonth, Dash_PeriodName(f.PYear, f.PMonth) AS MyMonthName,
                 IFNULL(a.Cnt, 0) AS noofTotalCount, IFNULL(a.Total, 0) AS Total, IFNULL(a.Paid, 0) AS Amount,
                 IFNULL(a.NOpen, 0) AS noof_Open, IFNULL(a.NPart, 0) AS noof_Partialy, IFNULL(a.NPaid, 0) AS noof_Complete
          FROM tDashFrame f
          LEFT JOIN (SELECT i.PYear, i.PMonth, COUNT(*) AS Cnt, SUM(i.Amount) AS Total, SUM(i.Paid) AS Paid,
                            SUM(i.VStatus IN (1, 5)) AS NOpen, SUM(i.VStatus = 2) AS NPart, SUM(i.VStatus = 3) AS NPaid
                     FROM tDashItem i GROUP BY i.PYear, i.PMonth) a ON a.PYear = f.PYear AND a.PMonth = f.PMonth) x
    ORDER BY x.ExpYear, x.ExpMonth;

    SELECT u.TheCode, u.TheName, u.CCI_Category, u.LastUpdatedDate, u.VType
    FROM (SELECT c.CaseID AS TheCode, GetCaseName(c.CaseID) AS TheName, 'قضايا' AS CCI_Category, c.LastUpdatedDate, 0 AS VType
          FROM Cases c
          WHERE vParty IS NULL OR EXISTS (SELECT 1 FROM Case_Party cp WHERE cp.CaseCode = c.CaseID AND cp.PartyCode = vParty)
          UNION ALL
          SELECT k.ContractCode, k.ContractName, 'أعمال', k.LastUpdatedDate, 0
          FROM Contract k
          WHERE vParty IS NULL OR k.ParticipantCode = vParty
             OR EXISTS (SELECT 1 FROM Contract_Party cp WHERE cp.ContractCode = k.ContractCode AND cp.PartyCode = vParty)
          UNION ALL
          SELECT l.V_Code, l.VoucherNo, 'فواتير', IFNULL(l.LastUpdatedDate, l.CreationDate), l.VType
          FROM Voucher_Master_List l
          WHERE l.VStatus <> 4 AND (vParty IS NULL OR l.PartyCode = vParty)) u
    ORDER BY u.LastUpdatedDate DESC LIMIT 10;
END $$

-- Money -------------------------------------------------------------------------------------------------

-- Income (VCType, else sales invoices). 1) by period: the invoices' total, what is received, what is left
-- (balance), the balance brought forward on the first month, open / partially paid / paid counts; 2) the ten
-- latest payments; 3) the ten latest invoices; 4) the five parties with the most left to pay; 5) the change
-- of the year's total from the year before (0 for All).
DROP PROCEDURE IF EXISTS _DashBoard_Income_V3 $$
CREATE PROCEDURE _DashBoard_Income_V3(IN Opr VARCHAR(50), IN Year INT, IN VCType INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DECLARE vType INT DEFAULT IFNULL(NULLIF(VCType, 0), 2);
    CALL Dash_MoneyItems(vByMonth, Year, vType, -1, 0, NULL);
    CALL Dash_Frame(vByMonth, Year, 1 - vByMonth);
    SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
           Dash_PrecDiff(x.Total_In, LAG(x.Total_In) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff_In,
           x.noofTotalCount_in, x.Total_In, x.Received,
           IF(vByMonth = 1 AND x.ExpMonth = 1, Dash_OldBalance(vType, Year, NULL), 0) AS OldBalance_In,
           x.Total_In - x.Received AS balance, x.noof_Open, x.noof_Partialy, x.noof_Paid
    FROM (SELECT f.IsSum, IF(f.IsSum = 1, NULL, f.PYear) AS ExpYear, f.PMonth AS ExpMonth,
                 IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
                 COUNT(i.Side) AS noofTotalCount_in, IFNULL(SUM(i.Amount), 0) AS Total_In, IFNULL(SUM(i.Paid), 0) AS Received,
                 IFNULL(SUM(i.VStatus IN (1, 5)), 0) AS noof_Open, IFNULL(SUM(i.VStatus = 2), 0) AS noof_Partialy,
                 IFNULL(SUM(i.VStatus = 3), 0) AS noof_Paid
          FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
          GROUP BY f.IsSum, f.PYear, f.PMonth) x
    ORDER BY x.IsSum DESC, x.ExpYear, x.ExpMonth;
    CALL Dash_VoucherLists(vByMonth, Year, vType);
    SELECT IF(vByMonth = 1, Dash_PrecDiff(Dash_YearTotal(vType, Year, 0), Dash_YearTotal(vType, Year - 1, 0)), 0) AS PrecDiff_In;
END $$

-- VCType sent (UC_Office_V2): the vouchers of that type as _DashBoard_Income_V3 does, paid instead of received,
-- then 6) the balance brought forward (OldBalance) and the month it goes on (VMonth 1; no row for All).
-- No VCType (the older office page): 1) the office expenses by period: count, total, paid, not paid (first the
-- totals of the period);
-- 2) the same as running totals; 3) the expenses of the period.
DROP PROCEDURE IF EXISTS _DashBoard_Office $$
CREATE PROCEDURE _DashBoard_Office(IN Opr VARCHAR(50), IN Year INT, IN VCType INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    IF VCType IS NULL THEN
        CALL Dash_OfficeSummary(vByMonth, Year, 0, 1);
        CALL Dash_OfficeSummary(vByMonth, Year, 1, 0);
        SELECT e.ExpCode AS ExpOffCode, e.ExpName AS ExpOffName, e.ExpDesc AS ExpOffDesc, e.ExpDate AS ExpOffDate,
               e.ExpIsPaid AS ExpOffIsPaid, e.ExpAmount AS ExpOffAmount, e.ExpPaidType AS ExpOffPaidType,
               MoneyPayTypeName(e.ExpPaidType) AS ExpPaidTypeDesc, e.ExpReceiveDate AS ExpOffReceiveDate,
               e.ExpPaidBy AS ExpOffPaidBy, e.ExpYear, e.ExpMonth, GetUserName(e.ExpPaidBy) AS ExpOffPaidByName,
               MonthNameAr(e.ExpMonth) AS MonthName
        FROM ExpOfficeMoney e WHERE vByMonth = 0 OR e.ExpYear = Year
        ORDER BY e.ExpYear, e.ExpMonth, e.ExpDate, e.ExpCode;
    ELSE
        CALL Dash_MoneyItems(vByMonth, Year, VCType, -1, 0, NULL);
        CALL Dash_Frame(vByMonth, Year, 1 - vByMonth);
        SELECT x.ExpYear, x.ExpMonth, x.MyMonthName,
               Dash_PrecDiff(x.Total_out, LAG(x.Total_out) OVER (PARTITION BY x.IsSum ORDER BY x.ExpYear, x.ExpMonth)) AS PrecDiff_out,
               x.noofTotalCount_out, x.Total_out, x.Paid, 0 AS OldBalance_out, x.noof_Open, x.noof_Partialy, x.noof_Paid
        FROM (SELECT f.IsSum, IF(f.IsSum = 1, NULL, f.PYear) AS ExpYear, f.PMonth AS ExpMonth,
                     IF(f.IsSum = 1, 'الجميع', Dash_PeriodName(f.PYear, f.PMonth)) AS MyMonthName,
                     COUNT(i.Side) AS noofTotalCount_out, IFNULL(SUM(i.Amount), 0) AS Total_out, IFNULL(SUM(i.Paid), 0) AS Paid,
                     IFNULL(SUM(i.VStatus IN (1, 5)), 0) AS noof_Open, IFNULL(SUM(i.VStatus = 2), 0) AS noof_Partialy,
                     IFNULL(SUM(i.VStatus = 3), 0) AS noof_Paid
              FROM tDashFrame f LEFT JOIN tDashItem i ON f.IsSum = 1 OR (i.PYear = f.PYear AND i.PMonth = f.PMonth)
              GROUP BY f.IsSum, f.PYear, f.PMonth) x
        ORDER BY x.IsSum DESC, x.ExpYear, x.ExpMonth;
        CALL Dash_VoucherLists(vByMonth, Year, VCType);
        SELECT IF(vByMonth = 1, Dash_PrecDiff(Dash_YearTotal(VCType, Year, 0), Dash_YearTotal(VCType, Year - 1, 0)), 0) AS PrecDiff_out;
        SELECT Dash_OldBalance(VCType, Year, NULL) AS OldBalance, 1 AS VMonth FROM DUAL WHERE vByMonth = 1;
    END IF;
END $$

-- Income (sales invoices) and expenses (purchase invoices and office expenses). 1) by period: count, total
-- and what is received / paid of each; 2) 3) 4) the change of the year's income, expenses and net (income less
-- expenses) from the year before (0 for All); 5) the expense breakdown of the period.
DROP PROCEDURE IF EXISTS _DashBoard_ProfitLoss $$
CREATE PROCEDURE _DashBoard_ProfitLoss(IN opr VARCHAR(50), IN Year INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    DECLARE vIn, vInPrev, vExp, vExpPrev DECIMAL(18,3) DEFAULT 0;
    IF vByMonth = 1 THEN
        SET vIn = Dash_YearTotal(2, Year, 0), vInPrev = Dash_YearTotal(2, Year - 1, 0);
        SET vExp = Dash_YearTotal(1, Year, 1), vExpPrev = Dash_YearTotal(1, Year - 1, 1);
    END IF;
    CALL Dash_MoneyItems(vByMonth, Year, 2, 1, 1, NULL);
    CALL Dash_Frame(vByMonth, Year, 1 - vByMonth);
    CALL Dash_InOutSummary();
    SELECT Dash_PrecDiff(vIn, vInPrev) AS PrecDiff_In;
    SELECT Dash_PrecDiff(vExp, vExpPrev) AS PrecDiff_exp;
    SELECT Dash_PrecDiff(vIn - vExp, vInPrev - vExpPrev) AS PrecDiff_Net;
    CALL Dash_ExpBreakdown();
END $$

-- The older money page (no caller in the tree). FeeType filters the fees (FEIsFee). 1) the fees by period;
-- 2) the same as running totals; 3) the fees of the period; 4) the fee invoices of the period; 5) the five
-- parties with the most not paid. 1) begins with the totals of the period.
DROP PROCEDURE IF EXISTS _DashBoard_Money $$
CREATE PROCEDURE _DashBoard_Money(IN Opr VARCHAR(50), IN Year INT, IN FeeType INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    CALL Dash_FeeSummary(vByMonth, Year, FeeType, 0, 0, 1);
    CALL Dash_FeeSummary(vByMonth, Year, FeeType, 1, 0, 0);
    SELECT v.CaseMoneyRecord, v.PartyMoneyRecord, v.FECode, v.FEName, v.FEPaymentType, v.FEType, v.FEPaymentTypeName,
           v.FETypeName, v.FEHour, v.FEMint, v.FERate, v.FEValue, v.FENote, v.FEDueDate, v.FEIsPaid, v.FEIsFee,
           v.FEIsFeeName, v.FEIsPaidName, v.MonthName, v.DueDateYear, v.InvoiceNo, v.PartyName, v.ContractName,
           v.ContractType, v.CaseName
    FROM vw_CaseMoney v
    WHERE v.FEDueDate IS NOT NULL AND (IFNULL(FeeType, -1) < 0 OR v.FEIsFee = FeeType)
      AND (vByMonth = 0 OR v.DueDateYear = Year)
    ORDER BY v.FEDueDate, v.FECode;
    SELECT i.InvoiceNote, i.PartyCode, GetPartyFullName(i.PartyCode) AS PartyName, YEAR(i.InvoiceDate) AS DueDateYear,
           MonthNameAr(MONTH(i.InvoiceDate)) AS MonthName, i.InvoiceNo, i.InvoiceName, i.InvoiceDate, i.InvoiceFee,
           i.IsPaid, IF(i.IsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS IsPaidName, i.InvoiceType,
           ELT(i.InvoiceType + 1, 'فاتورة', 'سند قبض', 'سند صرف') AS InvoiceTypeName
    FROM Invoice_Master i
    WHERE i.IsDeleted = 0 AND (vByMonth = 0 OR YEAR(i.InvoiceDate) = Year)
    ORDER BY i.InvoiceDate, i.Inv_Code;
    SELECT COUNT(*) AS noofTotalCount, SUM(IFNULL(c.FEValue, 0)) AS total, SUM(c.FEIsPaid = 1) AS paidCount,
           SUM(IF(c.FEIsPaid = 1, IFNULL(c.FEValue, 0), 0)) AS Paid, SUM(c.FEIsPaid = 0) AS notPaidCount,
           SUM(IF(c.FEIsPaid = 0, IFNULL(c.FEValue, 0), 0)) AS notPaid,
           SUM(c.FEIsPaid = 0 AND c.FEDueDate < CURDATE()) AS OverDueCount,
           SUM(IF(c.FEIsPaid = 0 AND c.FEDueDate < CURDATE(), IFNULL(c.FEValue, 0), 0)) AS OverDue,
           SUM(IFNULL(c.InvoiceNo, '') <> '') AS InBillsCount, SUM(IF(IFNULL(c.InvoiceNo, '') <> '', IFNULL(c.FEValue, 0), 0)) AS InBills,
           SUM(IFNULL(c.InvoiceNo, '') = '') AS OutBillsCount, SUM(IF(IFNULL(c.InvoiceNo, '') = '', IFNULL(c.FEValue, 0), 0)) AS OutBills,
           GetPartyFullName(c.PartyCode) AS PartyName
    FROM CaseMoney c
    WHERE c.FEDueDate IS NOT NULL AND c.PartyCode IS NOT NULL AND (IFNULL(FeeType, -1) < 0 OR c.FEIsFee = FeeType)
      AND (vByMonth = 0 OR YEAR(c.FEDueDate) = Year)
    GROUP BY c.PartyCode
    ORDER BY notPaid DESC, total DESC LIMIT 5;
END $$

-- The older balance page (no caller in the tree). 1) 2) the office expenses by period and as running totals;
-- 3) 4) the fees (FeeType) the same way (1) and 3) begin with the totals of the period); 5) the fees due before the year: their total and what is paid.
DROP PROCEDURE IF EXISTS _DashBoard_Balance $$
CREATE PROCEDURE _DashBoard_Balance(IN Opr VARCHAR(50), IN Year INT, IN FeeType INT)
BEGIN
    DECLARE vByMonth INT DEFAULT IF(Opr = 'ThisYear' AND IFNULL(Year, 0) > 0, 1, 0);
    CALL Dash_OfficeSummary(vByMonth, Year, 0, 1);
    CALL Dash_OfficeSummary(vByMonth, Year, 1, 0);
    CALL Dash_FeeSummary(vByMonth, Year, FeeType, 0, 0, 1);
    CALL Dash_FeeSummary(vByMonth, Year, FeeType, 1, 0, 0);
    SELECT IFNULL(SUM(c.FEValue), 0) AS blc_Total_LY, IFNULL(SUM(IF(c.FEIsPaid = 1, c.FEValue, 0)), 0) AS blc_Paid_LY
    FROM CaseMoney c
    WHERE vByMonth = 1 AND YEAR(c.FEDueDate) < Year AND (IFNULL(FeeType, -1) < 0 OR c.FEIsFee = FeeType);
END $$

DELIMITER ;
