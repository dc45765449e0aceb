-- Procedures of the money area: vouchers (VoucherCls), their lines and payments, the voucher searches
-- (VoucherCls and frmSearchVoucher), the trust account, services and account lookups, fee
-- invoices (InvoiceMasterCls), office expenses (OfficeCls) and client offices (SubscriptionCls).
-- Parameter names are the DAL's without '@'; a parameter the DAL does not send arrives as NULL. Names come
-- from 20_procs_cases.sql (GetPartyFullName, GetCaseContractName, MonthNameAr, vw_CaseMoney); the journal
-- lines (_TransDetail_Operations) are 30_procs_parties.sql's.
-- Rules kept here:
--   * a voucher's total: VAmountBTD is the sum of its lines (what was sent while it has none),
--     VDiscountAmount is VDiscountRate percent of it for VDiscountType 2 (else the amount sent), VTaxValue is
--     the tax's rate (Tax.TaxPerHour, a percentage) of what is left for a VTaxCode (else the value sent), and
--     VAmountATD = VAmountBTD - VDiscountAmount + VTaxValue (_Voucher_Total_Calc after every change);
--   * payments (Voucher_Pay_Master in force, and shares in Voucher_Pay_Detail) reduce the balance; after each
--     one _Voucher_Status_MGT sets the status: 3 paid in full, 2 partially paid, else open;
--   * a posted voucher (IsPosted 1) and its lines are no longer changed, nor a posted payment or trust
--     transaction; a deleted voucher keeps its row with VStatus 4, a deleted payment with PStatus 1;
--   * _Voucher_Master_SrhByInvNo finds a voucher by its whole number, _Voucher_Master_SrhByInvNo_Like by the
--     number's start.
-- strMessage codes (fee invoices, client offices) as 10_procs_start.sql: '-100' added, '-200' updated,
-- '-300' deleted, '-400' not found, '-500' unknown operation, '-1000' the name is taken already.

DELIMITER $$

-- Names ------------------------------------------------------------------------------------------------

-- Payment types (ctrComboBox LookupEnum.PaymentType).
DROP FUNCTION IF EXISTS MoneyPayTypeName $$
CREATE FUNCTION MoneyPayTypeName(pType INT) RETURNS VARCHAR(50) CHARSET utf8mb4
    DETERMINISTIC
BEGIN
    RETURN ELT(pType, 'نقدي', 'شيك', 'كمبيالة', 'فيزا');
END $$

-- What is paid on a voucher: its payments in force, and the shares of other payments given to it.
DROP FUNCTION IF EXISTS MoneyVoucherPaid $$
CREATE FUNCTION MoneyVoucherPaid(pVoucherNo VARCHAR(100)) RETURNS DECIMAL(18,3)
    READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT SUM(m.Amount) FROM Voucher_Pay_Master m WHERE m.VoucherNo = pVoucherNo AND m.PStatus = 0), 0)
         + IFNULL((SELECT SUM(d.Amount) FROM Voucher_Pay_Detail d JOIN Voucher_Pay_Master m ON m.PaymentNo = d.PaymentNo
                   WHERE d.VoucherNo = pVoucherNo AND m.PStatus = 0 AND NOT (m.VoucherNo <=> pVoucherNo)), 0);
END $$

DELIMITER ;

-- A voucher with every column the DAL reads of it.
CREATE OR REPLACE VIEW Voucher_Master_List AS
SELECT m.V_Code, m.VoucherNo, m.VDate, m.VDueDate, m.VType, m.VStatus, m.PartyCode, m.Acc_Code,
       m.VDiscountType, m.VDiscountRate, m.VDiscountAmount, m.VTaxCode, m.VTaxValue, m.VAmountBTD, m.VAmountATD,
       m.VNote, m.IsPosted, m.FinCode, m.RelatedCode, m.RelatedCategoryCode,
       m.CreatedBy, m.CreationDate, m.LastUpdatedBy, m.LastUpdatedDate,
       ELT(m.VDiscountType, 'نقدي', 'نسبة') AS VDiscountTypeName,
       ELT(m.VType, 'فاتورة شراء', 'فاتوره مبيعات', 'سند صرف', 'سند قبض', 'تحصيل', 'مصاريف') AS VTypeName,
       ELT(m.VStatus, 'مفتوحة', 'مدفوعة جزئيا', 'مدفوعة', 'محذوفة', 'محفوظة') AS VstatusName,
       GetPartyFullName(m.PartyCode) AS PartyName,
       GetCaseContractName(m.RelatedCode, m.RelatedCategoryCode) AS RelatedName,
       GetUserName(m.CreatedBy) AS CreatedByByName, GetUserName(m.LastUpdatedBy) AS LastUpdatedByName,
       YEAR(m.VDate) AS VYear, MONTH(m.VDate) AS VMonth,
       MoneyVoucherPaid(m.VoucherNo) AS Paid,
       m.VAmountATD - MoneyVoucherPaid(m.VoucherNo) AS RemainBalance
FROM Voucher_Master m;

DELIMITER $$

-- Vouchers -----------------------------------------------------------------------------------------------

-- Status from the payments: 3 paid in full, 2 partially paid, else open (a saved one stays saved); a
-- deleted voucher keeps its status. The DAL sends the voucher number as Opr too.
DROP PROCEDURE IF EXISTS _Voucher_Status_MGT $$
CREATE PROCEDURE _Voucher_Status_MGT(IN Opr VARCHAR(100), IN VoucherNo VARCHAR(100))
BEGIN
    DECLARE vPaid DECIMAL(18,3) DEFAULT MoneyVoucherPaid(VoucherNo);
    UPDATE Voucher_Master m
    SET m.VStatus = CASE WHEN vPaid > 0 AND vPaid >= m.VAmountATD THEN 3
                         WHEN vPaid > 0 THEN 2
                         WHEN m.VStatus = 5 THEN 5
                         ELSE 1 END
    WHERE m.VoucherNo = VoucherNo AND m.VStatus <> 4;
END $$

DROP PROCEDURE IF EXISTS _Voucher_Total_Calc $$
CREATE PROCEDURE _Voucher_Total_Calc(IN pVoucherNo VARCHAR(100))
BEGIN
    DECLARE vLines INT;
    DECLARE vBTD, vDisc, vTax, vDRate, vDAmt, vTaxVal, vTaxRate DECIMAL(18,3);
    DECLARE vDType INT;
    SET vLines = (SELECT COUNT(*) FROM Voucher_Detail d WHERE d.VoucherNo = pVoucherNo);
    SELECT IF(vLines > 0, (SELECT SUM(d.Amount) FROM Voucher_Detail d WHERE d.VoucherNo = pVoucherNo), m.VAmountBTD),
           m.VDiscountType, m.VDiscountRate, m.VDiscountAmount, m.VTaxValue,
           (SELECT t.TaxPerHour FROM Tax t WHERE t.TaxCode = m.VTaxCode)
      INTO vBTD, vDType, vDRate, vDAmt, vTaxVal, vTaxRate
      FROM Voucher_Master m WHERE m.VoucherNo = pVoucherNo LIMIT 1;
    SET vDisc = IF(vDType = 2, ROUND(vBTD * IFNULL(vDRate, 0) / 100, 3), IFNULL(vDAmt, 0));
    SET vTax = IF(vTaxRate IS NOT NULL, ROUND((vBTD - vDisc) * vTaxRate / 100, 3), IFNULL(vTaxVal, 0));
    UPDATE Voucher_Master m
    SET m.VAmountBTD = vBTD, m.VDiscountAmount = vDisc, m.VTaxValue = vTax, m.VAmountATD = vBTD - vDisc + vTax
    WHERE m.VoucherNo = pVoucherNo;
    CALL _Voucher_Status_MGT(NULL, pVoucherNo);
END $$

-- Opr: Add/Insert (a new voucher; its number, when none is sent, is its V_Code (the favourites read it as a number); nothing is returned when the number
-- is taken), Update, Post (IsPosted 1), Delete (VStatus 4), Select/Search or none (the vouchers of the number,
-- type, party, related case or contract and finance year sent). Then the voucher with its totals.
DROP PROCEDURE IF EXISTS _Voucher_Master_Operations $$
CREATE PROCEDURE _Voucher_Master_Operations(
    IN Opr VARCHAR(50), IN VoucherNo VARCHAR(100), IN VDueDate DATETIME, IN VDate DATETIME,
    IN VDiscountType DECIMAL(18,3), IN VDiscountRate DECIMAL(18,3), IN VTaxCode INT, IN VStatus INT, IN Acc_Code INT,
    IN VType INT, IN PartyCode DECIMAL(18,0), IN VNote VARCHAR(2000), IN CreatedBy INT, IN LastUpdatedBy INT,
    IN LastUpdatedDate DATETIME, IN VAmountATD DECIMAL(18,3), IN VAmountBTD DECIMAL(18,3),
    IN VDiscountAmount DECIMAL(18,3), IN VTaxValue DECIMAL(18,3), IN IsPosted INT, IN FinCode INT,
    IN RelatedCode INT, IN RelatedCategoryCode INT)
BEGIN
    DECLARE vNo VARCHAR(100) DEFAULT NULLIF(TRIM(VoucherNo), '');
    DECLARE vPosted INT DEFAULT (SELECT m.IsPosted FROM Voucher_Master m WHERE m.VoucherNo = vNo);
    IF Opr IS NULL OR Opr IN ('Select', 'Search') THEN
        SELECT l.* FROM Voucher_Master_List l
        WHERE (vNo IS NULL OR l.VoucherNo = vNo) AND (IFNULL(VType, 0) = 0 OR l.VType = VType)
          AND (IFNULL(PartyCode, 0) = 0 OR l.PartyCode = PartyCode)
          AND (IFNULL(RelatedCategoryCode, 0) = 0 OR (l.RelatedCategoryCode = RelatedCategoryCode AND l.RelatedCode <=> RelatedCode))
          AND (FinCode IS NULL OR l.FinCode = FinCode)
        ORDER BY l.VDate DESC, l.V_Code DESC;
    ELSE
        IF Opr IN ('Add', 'Insert') THEN
            IF vPosted IS NOT NULL THEN
                SET vNo = NULL;
            ELSE
                INSERT INTO Voucher_Master (VoucherNo, VDate, VDueDate, VType, VStatus, PartyCode, Acc_Code, VDiscountType,
                    VDiscountRate, VDiscountAmount, VTaxCode, VTaxValue, VAmountBTD, VAmountATD, VNote, IsPosted, FinCode,
                    RelatedCode, RelatedCategoryCode, CreatedBy, CreationDate, LastUpdatedBy, LastUpdatedDate)
                VALUES (IFNULL(vNo, CONCAT(UUID(), '')), IFNULL(VDate, NOW()), VDueDate, VType, IFNULL(NULLIF(VStatus, 0), 1), PartyCode, Acc_Code,
                    VDiscountType, VDiscountRate, IFNULL(VDiscountAmount, 0), VTaxCode, IFNULL(VTaxValue, 0), IFNULL(VAmountBTD, 0),
                    IFNULL(VAmountATD, 0), VNote, IFNULL(IsPosted, 0), FinCode, RelatedCode, RelatedCategoryCode, CreatedBy, NOW(),
                    IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
                IF vNo IS NULL THEN
                    SET vNo = LAST_INSERT_ID();
                    UPDATE Voucher_Master m SET m.VoucherNo = vNo WHERE m.V_Code = LAST_INSERT_ID();
                END IF;
                CALL _Voucher_Total_Calc(vNo);
            END IF;
        ELSEIF Opr = 'Update' AND vPosted = 0 THEN
            UPDATE Voucher_Master m SET m.VDate = IFNULL(VDate, m.VDate), m.VDueDate = IFNULL(VDueDate, m.VDueDate),
                m.VType = IFNULL(VType, m.VType), m.PartyCode = IFNULL(PartyCode, m.PartyCode),
                m.Acc_Code = IFNULL(Acc_Code, m.Acc_Code), m.VDiscountType = IFNULL(VDiscountType, m.VDiscountType),
                m.VDiscountRate = IFNULL(VDiscountRate, m.VDiscountRate), m.VDiscountAmount = IFNULL(VDiscountAmount, m.VDiscountAmount),
                m.VTaxCode = IF(VTaxCode IS NULL AND VTaxValue IS NOT NULL, NULL, IFNULL(VTaxCode, m.VTaxCode)),
                m.VTaxValue = IFNULL(VTaxValue, m.VTaxValue), m.VAmountBTD = IFNULL(VAmountBTD, m.VAmountBTD),
                m.VNote = IFNULL(VNote, m.VNote), m.IsPosted = IFNULL(IsPosted, m.IsPosted), m.FinCode = IFNULL(FinCode, m.FinCode),
                m.RelatedCode = IFNULL(RelatedCode, m.RelatedCode), m.RelatedCategoryCode = IFNULL(RelatedCategoryCode, m.RelatedCategoryCode),
                m.LastUpdatedBy = IFNULL(LastUpdatedBy, m.LastUpdatedBy), m.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE m.VoucherNo = vNo;
            CALL _Voucher_Total_Calc(vNo);
        ELSEIF Opr IN ('Post', 'PostUpdate') AND vPosted = 0 THEN
            UPDATE Voucher_Master m SET m.IsPosted = IFNULL(NULLIF(IsPosted, 0), 1),
                m.LastUpdatedBy = IFNULL(LastUpdatedBy, m.LastUpdatedBy), m.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE m.VoucherNo = vNo;
        ELSEIF Opr = 'Delete' AND vPosted = 0 THEN
            UPDATE Voucher_Master m SET m.VStatus = 4,
                m.LastUpdatedBy = IFNULL(LastUpdatedBy, m.LastUpdatedBy), m.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE m.VoucherNo = vNo;
        END IF;
        SELECT l.* FROM Voucher_Master_List l WHERE l.VoucherNo = vNo;
    END IF;
END $$

-- One voucher by its whole number (and type, when sent): the voucher, its lines, its payments in force.
DROP PROCEDURE IF EXISTS _Voucher_Master_SrhByInvNo $$
CREATE PROCEDURE _Voucher_Master_SrhByInvNo(IN Opr VARCHAR(50), IN VoucherNo VARCHAR(100), IN VType INT)
BEGIN
    SELECT l.* FROM Voucher_Master_List l WHERE l.VoucherNo = VoucherNo AND (IFNULL(VType, 0) = 0 OR l.VType = VType);
    SELECT d.*, c.Srv_Cat_Desc, s.Srv_Desc, s.Acc_Code, GetCaseContractName(d.Related_Code, d.Cat_Related_Code) AS RelatedName
    FROM Voucher_Detail d
    JOIN Voucher_Master m ON m.VoucherNo = d.VoucherNo AND (IFNULL(VType, 0) = 0 OR m.VType = VType)
    LEFT JOIN Services s ON s.Srv_Sub_Code = d.Srv_Code
    LEFT JOIN Services_Category c ON c.Srv_Code = s.Srv_Code
    WHERE d.VoucherNo = VoucherNo ORDER BY d.Item_Code;
    SELECT p.PaymentNo, p.PayDate, p.Amount AS paid FROM Voucher_Pay_Master p
    WHERE p.VoucherNo = VoucherNo AND p.PStatus = 0
    UNION ALL
    SELECT d.PaymentNo, p.PayDate, d.Amount FROM Voucher_Pay_Detail d JOIN Voucher_Pay_Master p ON p.PaymentNo = d.PaymentNo
    WHERE d.VoucherNo = VoucherNo AND p.PStatus = 0 AND NOT (p.VoucherNo <=> VoucherNo)
    ORDER BY PayDate;
END $$

-- The vouchers whose number starts with the text sent (and of the type, when sent).
DROP PROCEDURE IF EXISTS _Voucher_Master_SrhByInvNo_Like $$
CREATE PROCEDURE _Voucher_Master_SrhByInvNo_Like(IN VoucherNo VARCHAR(100), IN VType INT, IN Opr VARCHAR(50))
BEGIN
    SELECT l.* FROM Voucher_Master_List l
    WHERE l.VoucherNo LIKE CONCAT(REPLACE(REPLACE(REPLACE(IFNULL(VoucherNo, ''), '\\', '\\\\'), '%', '\\%'), '_', '\\_'), '%')
      AND (IFNULL(VType, 0) = 0 OR l.VType = VType)
    ORDER BY l.VoucherNo;
END $$

-- A voucher's lines. Opr: Add/Insert, Update (by Item_Code), Delete (by Item_Code), DeleteAll; a posted
-- voucher's lines stay as they are. Then the voucher's total is worked out again and its lines returned.
DROP PROCEDURE IF EXISTS _Voucher_Detail_Operations $$
CREATE PROCEDURE _Voucher_Detail_Operations(
    IN Opr VARCHAR(50), IN VoucherNo VARCHAR(100), IN Item_Code INT, IN Srv_Code INT, IN Cat_Related_Code INT,
    IN Related_Code INT, IN CalculateType INT, IN IHours INT, IN IMints INT, IN Rate INT, IN Amount DECIMAL(18,3))
BEGIN
    DECLARE vNo VARCHAR(100) DEFAULT IFNULL(VoucherNo, (SELECT d.VoucherNo FROM Voucher_Detail d WHERE d.Item_Code = Item_Code));
    DECLARE vPosted INT DEFAULT (SELECT m.IsPosted FROM Voucher_Master m WHERE m.VoucherNo = vNo);
    IF vPosted = 0 THEN
        IF Opr IN ('Add', 'Insert') THEN
            INSERT INTO Voucher_Detail (VoucherNo, Srv_Code, Cat_Related_Code, Related_Code, CalculateType, IHours, IMints, Rate, Amount)
            VALUES (vNo, Srv_Code, Cat_Related_Code, Related_Code, CalculateType, IHours, IMints, Rate, IFNULL(Amount, 0));
        ELSEIF Opr = 'Update' THEN
            UPDATE Voucher_Detail d SET d.Srv_Code = IFNULL(Srv_Code, d.Srv_Code),
                d.Cat_Related_Code = IFNULL(Cat_Related_Code, d.Cat_Related_Code), d.Related_Code = IFNULL(Related_Code, d.Related_Code),
                d.CalculateType = IFNULL(CalculateType, d.CalculateType), d.IHours = IFNULL(IHours, d.IHours),
                d.IMints = IFNULL(IMints, d.IMints), d.Rate = IFNULL(Rate, d.Rate), d.Amount = IFNULL(Amount, d.Amount)
            WHERE d.Item_Code = Item_Code AND d.VoucherNo = vNo;
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM Voucher_Detail WHERE Voucher_Detail.Item_Code = Item_Code AND Voucher_Detail.VoucherNo = vNo;
        ELSEIF Opr = 'DeleteAll' THEN
            DELETE FROM Voucher_Detail WHERE Voucher_Detail.VoucherNo = vNo;
        END IF;
        IF Opr IN ('Add', 'Insert', 'Update', 'Delete', 'DeleteAll') THEN
            CALL _Voucher_Total_Calc(vNo);
        END IF;
    END IF;
    SELECT d.*, c.Srv_Cat_Desc, s.Srv_Desc, s.Acc_Code, GetCaseContractName(d.Related_Code, d.Cat_Related_Code) AS RelatedName
    FROM Voucher_Detail d
    LEFT JOIN Services s ON s.Srv_Sub_Code = d.Srv_Code
    LEFT JOIN Services_Category c ON c.Srv_Code = s.Srv_Code
    WHERE d.VoucherNo = vNo ORDER BY d.Item_Code;
END $$

-- ShowOverDue 1: only the open or partially paid vouchers past their due date. VStatus, VType, Party_Code,
-- RelatedCategory/RelatedCode and VYear filter when sent (0 or less: all); DateFrom/DateTo bound the voucher
-- date. A deleted voucher shows only when VStatus 4 is asked for. VMonth is the month's name here.
DROP PROCEDURE IF EXISTS _Vouchers_Search $$
CREATE PROCEDURE _Vouchers_Search(
    IN ShowOverDue INT, IN VStatus INT, IN VType INT, IN Party_Code INT, IN DateFrom DATETIME, IN DateTo DATETIME,
    IN RelatedCode INT, IN RelatedCategory INT, IN Opr VARCHAR(50), IN VYear INT)
BEGIN
    SELECT l.VStatus, l.PartyCode, l.VType, l.VoucherNo, l.VDueDate, l.VDate, l.PartyName, l.VstatusName, l.VTypeName,
           l.IsPosted, l.VAmountATD, l.VAmountBTD, l.Paid, l.RemainBalance, l.VYear, MonthNameAr(l.VMonth) AS VMonth,
           CONCAT('Q', QUARTER(l.VDate)) AS QuarterNo,
           IF(l.VStatus IN (1, 2) AND l.VDueDate < CURDATE(), CONCAT(DATEDIFF(CURDATE(), l.VDueDate), ' يوم تأخير'), '') AS NumberDesc,
           l.RelatedCategoryCode, l.RelatedCode, l.RelatedName
    FROM Voucher_Master_List l
    WHERE (IF(IFNULL(VStatus, 0) > 0, l.VStatus = VStatus, l.VStatus <> 4))
      AND (IFNULL(ShowOverDue, 0) = 0 OR (l.VStatus IN (1, 2) AND l.VDueDate < CURDATE()))
      AND (IFNULL(VType, 0) <= 0 OR l.VType = VType)
      AND (IFNULL(Party_Code, 0) <= 0 OR l.PartyCode = Party_Code)
      AND (DateFrom IS NULL OR l.VDate >= DATE(DateFrom))
      AND (DateTo IS NULL OR l.VDate < DATE(DateTo) + INTERVAL 1 DAY)
      AND (IFNULL(RelatedCategory, 0) <= 0 OR (l.RelatedCategoryCode = RelatedCategory AND (IFNULL(RelatedCode, 0) <= 0 OR l.RelatedCode = RelatedCode)))
      AND (IFNULL(VYear, 0) <= 0 OR l.VYear = VYear)
    ORDER BY l.VDate DESC, l.V_Code DESC;
END $$

-- The number of sales invoices of a case or contract, their totals, what is paid and what is left.
DROP PROCEDURE IF EXISTS _Money_Get_Summary_By_Case_Contract $$
CREATE PROCEDURE _Money_Get_Summary_By_Case_Contract(IN RelatedCode INT, IN RelatedCategoryCode INT)
BEGIN
    SELECT COUNT(*) AS NoofInv, IFNULL(SUM(l.VAmountATD), 0) AS Totals, IFNULL(SUM(l.Paid), 0) AS Paids,
           IFNULL(SUM(l.RemainBalance), 0) AS Balances
    FROM Voucher_Master_List l
    WHERE l.RelatedCode = RelatedCode AND l.RelatedCategoryCode = RelatedCategoryCode AND l.VType = 2 AND l.VStatus <> 4;
END $$

-- Payments ------------------------------------------------------------------------------------------------

-- Opr: Add/Insert (a payment against VoucherNo; its number is made when none is sent), Update (a payment not
-- posted), PostUpdate (IsPosted as sent), Delete (a payment not posted: PStatus 1). The voucher's status
-- follows. Then every payment of the voucher.
DROP PROCEDURE IF EXISTS _Voucher_Pay_Master_Operations $$
CREATE PROCEDURE _Voucher_Pay_Master_Operations(
    IN Opr VARCHAR(50), IN VoucherNo VARCHAR(100), IN PaymentNo VARCHAR(100), IN PayDate DATETIME, IN Payee_Code INT,
    IN PayType INT, IN Is_DR_CR INT, IN RefNo VARCHAR(100), IN IsPosted INT, IN Note VARCHAR(2000), IN CreatedBy INT,
    IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN Amount DECIMAL(18,3))
BEGIN
    DECLARE vPayNo VARCHAR(100) DEFAULT NULLIF(TRIM(PaymentNo), '');
    DECLARE vNo VARCHAR(100) DEFAULT IFNULL(NULLIF(VoucherNo, ''), (SELECT p.VoucherNo FROM Voucher_Pay_Master p WHERE p.PaymentNo = vPayNo));
    DECLARE vPosted INT DEFAULT (SELECT p.IsPosted FROM Voucher_Pay_Master p WHERE p.PaymentNo = vPayNo);
    IF Opr IN ('Add', 'Insert') AND vPosted IS NULL
            AND EXISTS (SELECT 1 FROM Voucher_Master m WHERE m.VoucherNo = vNo AND m.VStatus <> 4) THEN
        INSERT INTO Voucher_Pay_Master (PaymentNo, VoucherNo, PayDate, Payee_Code, PayType, Is_DR_CR, RefNo, Amount, IsPosted,
            PStatus, Note, CreatedBy, CreationDate, LastUpdatedBy, LastUpdatedDate)
        VALUES (IFNULL(vPayNo, CONCAT(UUID(), '')), vNo, IFNULL(PayDate, NOW()), Payee_Code, PayType, Is_DR_CR, RefNo, IFNULL(Amount, 0),
            IFNULL(IsPosted, 0), 0, Note, CreatedBy, NOW(), IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
        IF vPayNo IS NULL THEN
            UPDATE Voucher_Pay_Master p SET p.PaymentNo = CONCAT('PAY-', LPAD(p.Pay_Code, 6, '0')) WHERE p.Pay_Code = LAST_INSERT_ID();
        END IF;
    ELSEIF Opr = 'Update' AND vPosted = 0 THEN
        UPDATE Voucher_Pay_Master p SET p.PayDate = IFNULL(PayDate, p.PayDate), p.Payee_Code = IFNULL(Payee_Code, p.Payee_Code),
            p.PayType = IFNULL(PayType, p.PayType), p.Is_DR_CR = IFNULL(Is_DR_CR, p.Is_DR_CR), p.RefNo = IFNULL(RefNo, p.RefNo),
            p.Amount = IFNULL(Amount, p.Amount), p.IsPosted = IFNULL(IsPosted, p.IsPosted), p.Note = IFNULL(Note, p.Note),
            p.LastUpdatedBy = IFNULL(LastUpdatedBy, p.LastUpdatedBy), p.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE p.PaymentNo = vPayNo;
    ELSEIF Opr = 'PostUpdate' THEN
        UPDATE Voucher_Pay_Master p SET p.IsPosted = IFNULL(IsPosted, 1),
            p.LastUpdatedBy = IFNULL(LastUpdatedBy, p.LastUpdatedBy), p.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE p.PaymentNo = vPayNo;
    ELSEIF Opr = 'Delete' AND vPosted = 0 THEN
        UPDATE Voucher_Pay_Master p SET p.PStatus = 1,
            p.LastUpdatedBy = IFNULL(LastUpdatedBy, p.LastUpdatedBy), p.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE p.PaymentNo = vPayNo;
    END IF;
    CALL _Voucher_Status_MGT(NULL, vNo);
    SELECT p.*, MoneyPayTypeName(p.PayType) AS PayTypeName, GetUserName(p.LastUpdatedBy) AS LastUpdatedByName
    FROM Voucher_Pay_Master p WHERE p.VoucherNo = vNo ORDER BY p.PayDate, p.Pay_Code;
END $$

-- The payments of a voucher, with the voucher's total and what is left of it.
DROP PROCEDURE IF EXISTS _Voucher_Pay_Get_by_VOC $$
CREATE PROCEDURE _Voucher_Pay_Get_by_VOC(IN VoucherNo VARCHAR(100))
BEGIN
    SELECT p.*, MoneyPayTypeName(p.PayType) AS PayTypeName, GetUserName(p.Payee_Code) AS PayeeName, l.PartyName,
           GetUserName(p.LastUpdatedBy) AS LastUpdatedByName, l.RemainBalance, l.VAmountATD
    FROM Voucher_Pay_Master p JOIN Voucher_Master_List l ON l.VoucherNo = p.VoucherNo
    WHERE p.VoucherNo = VoucherNo ORDER BY p.PayDate, p.Pay_Code;
END $$

-- A payment's share given to another voucher. Opr: Add/Insert, Update (the amount), Delete (the payment's
-- share of VoucherNo, or all its shares when none is sent). The voucher's status follows.
DROP PROCEDURE IF EXISTS _Voucher_Pay_Detail_Operations $$
CREATE PROCEDURE _Voucher_Pay_Detail_Operations(IN Opr VARCHAR(50), IN VoucherNo VARCHAR(100), IN PaymentNo VARCHAR(100), IN Amount DECIMAL(18,3))
BEGIN
    DECLARE vDone INT DEFAULT 0;
    DECLARE vNo VARCHAR(100);
    DECLARE cur CURSOR FOR SELECT DISTINCT d.VoucherNo FROM Voucher_Pay_Detail d WHERE d.PaymentNo = PaymentNo;
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET vDone = 1;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Voucher_Pay_Detail (PaymentNo, VoucherNo, Amount) VALUES (PaymentNo, VoucherNo, IFNULL(Amount, 0));
    ELSEIF Opr = 'Update' THEN
        UPDATE Voucher_Pay_Detail d SET d.Amount = IFNULL(Amount, d.Amount) WHERE d.PaymentNo = PaymentNo AND d.VoucherNo = VoucherNo;
    ELSEIF Opr = 'Delete' AND VoucherNo IS NOT NULL THEN
        DELETE FROM Voucher_Pay_Detail WHERE Voucher_Pay_Detail.PaymentNo = PaymentNo AND Voucher_Pay_Detail.VoucherNo = VoucherNo;
    ELSEIF Opr = 'Delete' THEN
        OPEN cur;
        read_loop: LOOP
            FETCH cur INTO vNo;
            IF vDone = 1 THEN LEAVE read_loop; END IF;
            DELETE FROM Voucher_Pay_Detail WHERE Voucher_Pay_Detail.PaymentNo = PaymentNo AND Voucher_Pay_Detail.VoucherNo = vNo;
            CALL _Voucher_Status_MGT(NULL, vNo);
        END LOOP;
        CLOSE cur;
    END IF;
    CALL _Voucher_Status_MGT(NULL, VoucherNo);
END $$

-- Payments in force by payment type, voucher status, type and party, and a payment date range.
DROP PROCEDURE IF EXISTS _Voucher_Pay_Search $$
CREATE PROCEDURE _Voucher_Pay_Search(IN PayType INT, IN VStatus INT, IN VType INT, IN Party_Code INT, IN DateFrom DATETIME, IN DateTo DATETIME)
BEGIN
    SELECT p.VoucherNo, p.PaymentNo, p.PayDate, l.PartyName, MoneyPayTypeName(p.PayType) AS PayTypeName, l.VstatusName,
           l.VType, l.VTypeName, p.Amount, p.IsPosted, YEAR(p.PayDate) AS XYear, MonthNameAr(MONTH(p.PayDate)) AS MonthNameArabic,
           p.Note, l.RelatedName
    FROM Voucher_Pay_Master p JOIN Voucher_Master_List l ON l.VoucherNo = p.VoucherNo
    WHERE p.PStatus = 0
      AND (IFNULL(PayType, 0) <= 0 OR p.PayType = PayType)
      AND (IFNULL(VStatus, 0) <= 0 OR l.VStatus = VStatus)
      AND (IFNULL(VType, 0) <= 0 OR l.VType = VType)
      AND (IFNULL(Party_Code, 0) <= 0 OR l.PartyCode = Party_Code)
      AND (DateFrom IS NULL OR p.PayDate >= DATE(DateFrom))
      AND (DateTo IS NULL OR p.PayDate < DATE(DateTo) + INTERVAL 1 DAY)
    ORDER BY p.PayDate DESC, p.Pay_Code DESC;
END $$

-- Trust account ------------------------------------------------------------------------------------------

-- Opr: Add/Insert (its number is made when none is sent; a withdrawal larger than the party's balance is
-- not taken), Update and Delete (a transaction not posted), PostUpdate/Post (IsPosted as sent, else 1),
-- Select or none. Then the party's transactions, and a second result: what the party deposited
-- (TotalSavedamt, Is_DR_CR 1) and withdrew (TotalReceivedamt, Is_DR_CR 2).
DROP PROCEDURE IF EXISTS _Trust_Trans_Operations $$
CREATE PROCEDURE _Trust_Trans_Operations(
    IN Opr VARCHAR(50), IN PartyCode INT, IN Payee_Code INT, IN TransNo VARCHAR(100), IN TransType INT,
    IN TransDate DATETIME, IN Amount DECIMAL(18,3), IN VoucherNo VARCHAR(100), IN Isbillable INT, IN IsPosted INT,
    IN Note VARCHAR(2000), IN Is_DR_CR INT, IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vNo VARCHAR(100) DEFAULT NULLIF(TRIM(TransNo), '');
    DECLARE vParty INT DEFAULT IFNULL(PartyCode, (SELECT t.PartyCode FROM Trust_Trans t WHERE t.TransNo = vNo));
    DECLARE vPosted INT DEFAULT (SELECT t.IsPosted FROM Trust_Trans t WHERE t.TransNo = vNo);
    DECLARE vBalance DECIMAL(18,3) DEFAULT IFNULL((SELECT SUM(IF(t.Is_DR_CR = 2, -t.Amount, t.Amount)) FROM Trust_Trans t
                                                   WHERE t.PartyCode = vParty), 0);
    IF Opr IN ('Add', 'Insert') AND vPosted IS NULL AND NOT (IFNULL(Is_DR_CR, 0) = 2 AND IFNULL(Amount, 0) > vBalance) THEN
        INSERT INTO Trust_Trans (TransNo, PartyCode, Payee_Code, TransType, TransDate, Amount, VoucherNo, Isbillable, IsPosted,
            Note, Is_DR_CR, CreatedBy, CreationDate, LastUpdatedBy, LastUpdatedDate)
        VALUES (IFNULL(vNo, CONCAT(UUID(), '')), vParty, Payee_Code, TransType, IFNULL(TransDate, NOW()), IFNULL(Amount, 0), VoucherNo,
            Isbillable, IFNULL(IsPosted, 0), Note, Is_DR_CR, CreatedBy, NOW(), IFNULL(LastUpdatedBy, CreatedBy),
            IFNULL(LastUpdatedDate, NOW()));
        IF vNo IS NULL THEN
            UPDATE Trust_Trans t SET t.TransNo = CONCAT('TR-', LPAD(t.Trust_Code, 6, '0')) WHERE t.Trust_Code = LAST_INSERT_ID();
        END IF;
    ELSEIF Opr = 'Update' AND vPosted = 0 THEN
        UPDATE Trust_Trans t SET t.Payee_Code = IFNULL(Payee_Code, t.Payee_Code), t.TransType = IFNULL(TransType, t.TransType),
            t.TransDate = IFNULL(TransDate, t.TransDate), t.Amount = IFNULL(Amount, t.Amount), t.VoucherNo = IFNULL(VoucherNo, t.VoucherNo),
            t.Isbillable = IFNULL(Isbillable, t.Isbillable), t.IsPosted = IFNULL(IsPosted, t.IsPosted), t.Note = IFNULL(Note, t.Note),
            t.Is_DR_CR = IFNULL(Is_DR_CR, t.Is_DR_CR),
            t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy), t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE t.TransNo = vNo;
    ELSEIF Opr IN ('Post', 'PostUpdate') THEN
        UPDATE Trust_Trans t SET t.IsPosted = IFNULL(IsPosted, 1),
            t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy), t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE t.TransNo = vNo;
    ELSEIF Opr = 'Delete' AND vPosted = 0 THEN
        DELETE FROM Trust_Trans WHERE Trust_Trans.TransNo = vNo;
    END IF;
    SELECT t.*, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM Trust_Trans t
    WHERE t.PartyCode = vParty ORDER BY t.TransDate, t.Trust_Code;
    SELECT IFNULL(SUM(IF(t.Is_DR_CR = 1, t.Amount, 0)), 0) AS TotalSavedamt,
           IFNULL(SUM(IF(t.Is_DR_CR = 2, t.Amount, 0)), 0) AS TotalReceivedamt
    FROM Trust_Trans t WHERE t.PartyCode = vParty;
END $$

-- Services and accounts lookups ---------------------------------------------------------------------------

DROP PROCEDURE IF EXISTS _GetServicesCategory_Lookup $$
CREATE PROCEDURE _GetServicesCategory_Lookup()
BEGIN
    SELECT c.Srv_Code AS intLookupId, c.Srv_Cat_Desc AS strLookupText FROM Services_Category c ORDER BY c.Srv_Code;
END $$

DROP PROCEDURE IF EXISTS _GetServices_SubCategory_Lookup $$
CREATE PROCEDURE _GetServices_SubCategory_Lookup(IN SrvCategory INT)
BEGIN
    SELECT s.Srv_Sub_Code AS intLookupId, s.Srv_Desc AS strLookupText FROM Services s
    WHERE s.Active = 1 AND (SrvCategory IS NULL OR s.Srv_Code = SrvCategory) ORDER BY s.Srv_Desc;
END $$

-- The services of a category with their value and how they are worked out (Calculate_Type).
DROP PROCEDURE IF EXISTS _GetServices_By_Category_Lookup $$
CREATE PROCEDURE _GetServices_By_Category_Lookup(IN SrvCategory INT)
BEGIN
    SELECT s.Srv_Sub_Code AS intLookupId, s.Srv_Desc AS strLookupText, s.TheValue, s.Calculate_Type FROM Services s
    WHERE s.Active = 1 AND (SrvCategory IS NULL OR s.Srv_Code = SrvCategory) ORDER BY s.Srv_Desc;
END $$

DROP PROCEDURE IF EXISTS _GetAccount_Lookup $$
CREATE PROCEDURE _GetAccount_Lookup(IN IsEnglish INT)
BEGIN
    SELECT a.Acc_Code AS intLookupId, IF(IsEnglish = 1, a.Acc_Desc, IFNULL(a.Acc_Desc_Ar, a.Acc_Desc)) AS strLookupText
    FROM Accounts a WHERE a.Active = 1 ORDER BY strLookupText;
END $$

-- The accounts of the second and third levels (Account_SUB).
DROP PROCEDURE IF EXISTS _GetAccount_groupTwoThree_Lookup $$
CREATE PROCEDURE _GetAccount_groupTwoThree_Lookup(IN IsEnglish INT)
BEGIN
    SELECT a.Acc_Sub_Cnt_Code AS intLookupId, IF(IsEnglish = 1, a.Acc_Sub_Cnt_Desc, IFNULL(a.Acc_Sub_Cnt_Desc_Ar, a.Acc_Sub_Cnt_Desc)) AS strLookupText
    FROM Account_SUB a WHERE a.Active = 1 ORDER BY strLookupText;
END $$

-- Fee invoices ---------------------------------------------------------------------------------------------

-- InvoiceFee is the sum of the lines (what was sent while there are none), Fees_Aft_Discount that less
-- DiscountAmt percent.
DROP PROCEDURE IF EXISTS _Invoice_Total_Calc $$
CREATE PROCEDURE _Invoice_Total_Calc(IN pInvoiceNo VARCHAR(100))
BEGIN
    UPDATE Invoice_Master i
    SET i.InvoiceFee = IFNULL((SELECT SUM(d.InvoiceItemFee) FROM Invoice_Detail d WHERE d.InvoiceNo = pInvoiceNo), i.InvoiceFee)
    WHERE i.InvoiceNo = pInvoiceNo;
    UPDATE Invoice_Master i SET i.Fees_Aft_Discount = ROUND(i.InvoiceFee - i.InvoiceFee * IFNULL(i.DiscountAmt, 0) / 100, 3)
    WHERE i.InvoiceNo = pInvoiceNo;
END $$

-- Opr: Add/Insert (its number is made when none is sent), Update, Delete (IsDeleted 1), Select/Search or none
-- (by number, or a party's invoices of a type). Then the invoice(s) with strMessage.
DROP PROCEDURE IF EXISTS _Invoice_Master_Operations $$
CREATE PROCEDURE _Invoice_Master_Operations(
    IN Opr VARCHAR(50), IN InvoiceNo VARCHAR(100), IN InvoiceName VARCHAR(400), IN InvoiceDate DATETIME,
    IN InvoicePayDate DATETIME, IN InvoiceFee DECIMAL(18,3), IN IsPaid INT, IN InvoiceNote VARCHAR(2000), IN CreatedBy INT,
    IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME, IN IsDeleted INT, IN PartyCode INT, IN InvoiceType INT,
    IN DiscountAmt DECIMAL(18,3), IN Fees_Aft_Discount DECIMAL(18,3))
BEGIN
    DECLARE vNo VARCHAR(100) DEFAULT NULLIF(NULLIF(TRIM(InvoiceNo), ''), '0');
    DECLARE vMsg VARCHAR(20);
    DECLARE vExists INT DEFAULT (SELECT COUNT(*) FROM Invoice_Master i WHERE i.InvoiceNo = vNo);
    IF Opr IS NULL OR Opr IN ('Select', 'Search') THEN
        SELECT i.*, NULL AS strMessage, GetPartyFullName(i.PartyCode) AS PartyName, IF(i.IsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS IsPaidName,
               IF(i.IsDeleted = 1, 'محذوفة', '') AS IsDeletedName, GetUserName(i.LastUpdatedBy) AS LastUpdatedByName
        FROM Invoice_Master i
        WHERE (vNo IS NULL OR i.InvoiceNo = vNo) AND (PartyCode IS NULL OR i.PartyCode = PartyCode)
          AND (InvoiceType IS NULL OR i.InvoiceType = InvoiceType) AND (vNo IS NOT NULL OR i.IsDeleted = 0)
        ORDER BY i.InvoiceDate DESC, i.Inv_Code DESC;
    ELSE
        IF Opr IN ('Add', 'Insert') THEN
            IF vExists > 0 THEN
                SET vMsg = '-1000';
            ELSE
                INSERT INTO Invoice_Master (InvoiceNo, InvoiceName, InvoiceDate, InvoicePayDate, InvoiceFee, IsPaid, InvoiceNote, PartyCode,
                    InvoiceType, DiscountAmt, Fees_Aft_Discount, IsDeleted, CreatedBy, LastUpdatedBy, LastUpdatedDate)
                VALUES (IFNULL(vNo, CONCAT(UUID(), '')), InvoiceName, IFNULL(InvoiceDate, NOW()), InvoicePayDate, IFNULL(InvoiceFee, 0), IFNULL(IsPaid, 0),
                    InvoiceNote, PartyCode, InvoiceType, DiscountAmt, IFNULL(Fees_Aft_Discount, 0), 0, CreatedBy,
                    IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
                IF vNo IS NULL THEN
                    SET vNo = CONCAT('INV-', LPAD(LAST_INSERT_ID(), 6, '0'));
                    UPDATE Invoice_Master i SET i.InvoiceNo = vNo WHERE i.Inv_Code = LAST_INSERT_ID();
                END IF;
                CALL _Invoice_Total_Calc(vNo);
                SET vMsg = '-100';
            END IF;
        ELSEIF vExists = 0 THEN
            SET vMsg = '-400';
        ELSEIF Opr = 'Update' THEN
            UPDATE Invoice_Master i SET i.InvoiceName = IFNULL(InvoiceName, i.InvoiceName), i.InvoiceDate = IFNULL(InvoiceDate, i.InvoiceDate),
                i.InvoicePayDate = IFNULL(InvoicePayDate, i.InvoicePayDate), i.InvoiceFee = IFNULL(InvoiceFee, i.InvoiceFee),
                i.IsPaid = IFNULL(IsPaid, i.IsPaid), i.InvoiceNote = IFNULL(InvoiceNote, i.InvoiceNote),
                i.PartyCode = IFNULL(PartyCode, i.PartyCode), i.InvoiceType = IFNULL(InvoiceType, i.InvoiceType),
                i.DiscountAmt = IFNULL(DiscountAmt, i.DiscountAmt),
                i.LastUpdatedBy = IFNULL(LastUpdatedBy, i.LastUpdatedBy), i.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE i.InvoiceNo = vNo;
            CALL _Invoice_Total_Calc(vNo);
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            UPDATE Invoice_Master i SET i.IsDeleted = 1,
                i.LastUpdatedBy = IFNULL(LastUpdatedBy, i.LastUpdatedBy), i.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE i.InvoiceNo = vNo;
            UPDATE CaseMoney c SET c.InvoiceNo = NULL WHERE c.InvoiceNo = vNo;
            SET vMsg = '-300';
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT i.*, vMsg AS strMessage, GetPartyFullName(i.PartyCode) AS PartyName, IF(i.IsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS IsPaidName,
               IF(i.IsDeleted = 1, 'محذوفة', '') AS IsDeletedName, GetUserName(i.LastUpdatedBy) AS LastUpdatedByName
        FROM (SELECT 1 AS one) d LEFT JOIN Invoice_Master i ON i.InvoiceNo = vNo;
    END IF;
END $$

-- An invoice's lines, one fee (CaseMoney) each: Opr Add/Insert (the fee is marked as billed by the invoice),
-- Update (its amount), Delete (by InvoiceItemCode), none or Select. Then the invoice's lines.
DROP PROCEDURE IF EXISTS _Invoice_Detail_Operations $$
CREATE PROCEDURE _Invoice_Detail_Operations(
    IN Opr VARCHAR(50), IN InvoiceNo VARCHAR(100), IN InvoiceItemCode INT, IN InvoiceContractCode INT,
    IN InvoiceItemFee DECIMAL(18,3), IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO Invoice_Detail (InvoiceNo, InvoiceItemCode, InvoiceContractCode, InvoiceItemFee, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (InvoiceNo, InvoiceItemCode, InvoiceContractCode,
                IFNULL(InvoiceItemFee, IFNULL((SELECT c.FEValue FROM CaseMoney c WHERE c.FECode = InvoiceItemCode), 0)),
                CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
        UPDATE CaseMoney c SET c.InvoiceNo = InvoiceNo WHERE c.FECode = InvoiceItemCode;
    ELSEIF Opr = 'Update' THEN
        UPDATE Invoice_Detail d SET d.InvoiceItemFee = IFNULL(InvoiceItemFee, d.InvoiceItemFee),
            d.InvoiceContractCode = IFNULL(InvoiceContractCode, d.InvoiceContractCode),
            d.LastUpdatedBy = IFNULL(LastUpdatedBy, d.LastUpdatedBy), d.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
        WHERE d.InvoiceNo = InvoiceNo AND d.InvoiceItemCode = InvoiceItemCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Invoice_Detail WHERE Invoice_Detail.InvoiceNo = InvoiceNo AND Invoice_Detail.InvoiceItemCode = InvoiceItemCode;
        UPDATE CaseMoney c SET c.InvoiceNo = NULL WHERE c.FECode = InvoiceItemCode AND c.InvoiceNo = InvoiceNo;
    END IF;
    IF Opr IN ('Add', 'Insert', 'Update', 'Delete') THEN
        CALL _Invoice_Total_Calc(InvoiceNo);
    END IF;
    SELECT d.InvoiceNo, d.InvoiceItemCode, d.InvoiceContractCode, d.InvoiceItemFee, c.FEName, c.FEPaymentType, c.FEType,
           c.FEPaymentTypeName, c.FETypeName, IFNULL(c.FEValue, d.InvoiceItemFee) AS FEValue, c.FENote, c.FEIsFeeName, c.CaseName,
           IFNULL(GetCaseContractName(d.InvoiceContractCode, 3), c.ContractName) AS ContractName, c.FEDueDate
    FROM Invoice_Detail d LEFT JOIN vw_CaseMoney c ON c.FECode = d.InvoiceItemCode
    WHERE d.InvoiceNo = InvoiceNo ORDER BY d.InvDetailCode;
END $$

-- A party's fees not yet paid nor billed.
DROP PROCEDURE IF EXISTS _Invoice_Item_Select_Operations $$
CREATE PROCEDURE _Invoice_Item_Select_Operations(IN Opr VARCHAR(50), IN PartyCode INT, IN InvoiceType INT)
BEGIN
    SELECT c.PartyCode, c.FECode, c.FEName, c.FEPaymentType, c.FEType, c.FEPaymentTypeName, c.FETypeName, c.FEHour, c.FEMint,
           c.FERate, c.FEValue, c.FENote, c.FEDueDate, c.FEIsPaid, c.FEIsFee, c.FEIsFeeName, c.ContractCode, c.ContractName
    FROM vw_CaseMoney c
    WHERE c.PartyCode = PartyCode AND c.FEIsPaid = 0 AND c.InvoiceNo IS NULL
    ORDER BY c.FEDueDate, c.FECode;
END $$

-- The same with filters: a case's number (location, court type, serial, year), a contract type and a due
-- date range, each when sent. TotalRecords is the number of rows.
DROP PROCEDURE IF EXISTS _Invoice_Item_Select_Operations_With_Filter $$
CREATE PROCEDURE _Invoice_Item_Select_Operations_With_Filter(
    IN SearchType INT, IN Case_Location INT, IN Case_Ctype INT, IN Case_Serial INT, IN Case_Year INT, IN ContractType INT,
    IN DateFrom DATETIME, IN DateTo DATETIME, IN PartyCode INT, IN InvoiceType INT)
BEGIN
    SELECT COUNT(*) OVER () AS TotalRecords, c.PartyCode, c.FECode, c.FEName, c.FEPaymentType, c.FEType, c.FEPaymentTypeName,
           c.FETypeName, c.FEHour, c.FEMint, c.FERate, c.FEValue, c.FENote, c.FEDueDate, c.FEIsPaid, c.FEIsFee, c.FEIsFeeName,
           c.ContractCode, c.ContractName, c.CaseID, c.CaseName
    FROM vw_CaseMoney c
    LEFT JOIN Cases k ON k.CaseID = c.CaseID
    WHERE c.PartyCode = PartyCode AND c.FEIsPaid = 0 AND c.InvoiceNo IS NULL
      AND (Case_Location IS NULL OR k.Case_Location = Case_Location) AND (Case_Ctype IS NULL OR k.Case_Ctype = Case_Ctype)
      AND (Case_Serial IS NULL OR k.Case_Serial = Case_Serial) AND (Case_Year IS NULL OR k.Case_Year = Case_Year)
      AND (ContractType IS NULL OR c.ContractType = ContractType)
      AND (DateFrom IS NULL OR c.FEDueDate >= DATE(DateFrom)) AND (DateTo IS NULL OR c.FEDueDate < DATE(DateTo) + INTERVAL 1 DAY)
    ORDER BY c.FEDueDate, c.FECode;
END $$

-- Invoices not deleted, by party, paid or not (bln_paid 0/1; else both), type and a due date range.
DROP PROCEDURE IF EXISTS _Invoice_Search $$
CREATE PROCEDURE _Invoice_Search(IN PartyCode INT, IN bln_paid INT, IN InvoiceType INT, IN dateFrom DATETIME, IN dateTo DATETIME)
BEGIN
    SELECT i.*, GetPartyFullName(i.PartyCode) AS PartyName, IF(i.IsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS IsPaidName,
           YEAR(i.InvoicePayDate) AS DueDateYear, MonthNameAr(MONTH(i.InvoicePayDate)) AS MonthName,
           ELT(i.InvoiceType + 1, 'فاتورة', 'سند قبض', 'سند صرف') AS InvoiceTypeName
    FROM Invoice_Master i
    WHERE i.IsDeleted = 0 AND (IFNULL(PartyCode, 0) <= 0 OR i.PartyCode = PartyCode)
      AND (bln_paid IS NULL OR bln_paid NOT IN (0, 1) OR i.IsPaid = bln_paid)
      AND (InvoiceType IS NULL OR i.InvoiceType = InvoiceType)
      AND (dateFrom IS NULL OR i.InvoicePayDate >= DATE(dateFrom)) AND (dateTo IS NULL OR i.InvoicePayDate < DATE(dateTo) + INTERVAL 1 DAY)
    ORDER BY i.InvoicePayDate, i.Inv_Code;
END $$

-- Office expenses ------------------------------------------------------------------------------------------

-- Opr: Add/Insert, Update, Delete. ExpYear and ExpMonth (0: not sent, OfficeExpensData's are not nullable)
-- default to ExpDate's. Then the expense.
DROP PROCEDURE IF EXISTS _ExpOfficeMoney_Operations $$
CREATE PROCEDURE _ExpOfficeMoney_Operations(
    IN Opr VARCHAR(50), IN ExpCode INT, IN ExpName VARCHAR(400), IN ExpDesc VARCHAR(2000), IN ExpIsPaid INT,
    IN ExpDate DATETIME, IN ExpAmount DECIMAL(18,3), IN ExpPaidType INT, IN OrginalAmount DECIMAL(18,3),
    IN ExpReceiveDate DATETIME, IN ExpPaidBy INT, IN ExpYear INT, IN ExpMonth INT)
BEGIN
    DECLARE vCode INT DEFAULT ExpCode;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO ExpOfficeMoney (ExpName, ExpDesc, ExpIsPaid, ExpDate, ExpAmount, ExpPaidType, OrginalAmount, ExpReceiveDate,
            ExpPaidBy, ExpYear, ExpMonth)
        VALUES (ExpName, ExpDesc, IFNULL(ExpIsPaid, 0), IFNULL(ExpDate, NOW()), IFNULL(ExpAmount, 0), ExpPaidType,
            IFNULL(OrginalAmount, ExpAmount), ExpReceiveDate, ExpPaidBy, IFNULL(NULLIF(ExpYear, 0), YEAR(IFNULL(ExpDate, NOW()))),
            IFNULL(NULLIF(ExpMonth, 0), MONTH(IFNULL(ExpDate, NOW()))));
        SET vCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE ExpOfficeMoney e SET e.ExpName = IFNULL(ExpName, e.ExpName), e.ExpDesc = IFNULL(ExpDesc, e.ExpDesc),
            e.ExpIsPaid = IFNULL(ExpIsPaid, e.ExpIsPaid), e.ExpDate = IFNULL(ExpDate, e.ExpDate), e.ExpAmount = IFNULL(ExpAmount, e.ExpAmount),
            e.ExpPaidType = IFNULL(ExpPaidType, e.ExpPaidType), e.OrginalAmount = IFNULL(OrginalAmount, e.OrginalAmount),
            e.ExpReceiveDate = IFNULL(ExpReceiveDate, e.ExpReceiveDate), e.ExpPaidBy = IFNULL(ExpPaidBy, e.ExpPaidBy),
            e.ExpYear = IFNULL(NULLIF(ExpYear, 0), e.ExpYear), e.ExpMonth = IFNULL(NULLIF(ExpMonth, 0), e.ExpMonth)
        WHERE e.ExpCode = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM ExpOfficeMoney WHERE ExpOfficeMoney.ExpCode = vCode;
    END IF;
    SELECT e.* FROM ExpOfficeMoney e WHERE e.ExpCode = vCode;
END $$

-- The expenses of a year, month and payer, each when sent.
DROP PROCEDURE IF EXISTS _OfficeExpensMoney_GetByYearMonth $$
CREATE PROCEDURE _OfficeExpensMoney_GetByYearMonth(IN ExpYear INT, IN ExpMonth INT, IN ExpPaidBy INT)
BEGIN
    SELECT e.ExpCode AS ExpOffCode, e.ExpName AS ExpOffName, e.ExpDesc AS ExpOffDesc, e.ExpDate AS ExpOffDate,
           e.ExpIsPaid AS ExpOffIsPaid, e.ExpAmount AS ExpOffAmount, e.ExpPaidType AS ExpOffPaidType,
           MoneyPayTypeName(e.ExpPaidType) AS ExpPaidTypeDesc, IFNULL(e.OrginalAmount, 0) AS OffOrginalAmount,
           e.ExpReceiveDate AS ExpOffReceiveDate, e.ExpPaidBy AS ExpOffPaidBy, e.ExpYear, e.ExpMonth,
           GetUserName(e.ExpPaidBy) AS ExpOffPaidByName, MonthNameAr(e.ExpMonth) AS MonthName
    FROM ExpOfficeMoney e
    WHERE (IFNULL(ExpYear, 0) <= 0 OR e.ExpYear = ExpYear) AND (IFNULL(ExpMonth, 0) <= 0 OR e.ExpMonth = ExpMonth)
      AND (IFNULL(ExpPaidBy, 0) <= 0 OR e.ExpPaidBy = ExpPaidBy)
    ORDER BY e.ExpDate, e.ExpCode;
END $$

-- The same filters and paid or not (PaidType 0/1; else both). Opr grpByMonth: one row a year, month, paid
-- state and payer with the sum in Amount; otherwise the expenses themselves.
DROP PROCEDURE IF EXISTS _OfficeExpensMoney_Search $$
CREATE PROCEDURE _OfficeExpensMoney_Search(IN ExpYear INT, IN ExpMonth INT, IN ExpPaidBy INT, IN PaidType INT, IN Opr VARCHAR(50))
BEGIN
    IF Opr = 'grpByMonth' THEN
        SELECT SUM(e.ExpAmount) AS Amount, e.ExpIsPaid AS ExpOffIsPaid, e.ExpYear, e.ExpMonth,
               IF(e.ExpIsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS PaidStatus, MonthNameAr(e.ExpMonth) AS MonthName,
               GetUserName(e.ExpPaidBy) AS ExpOffPaidByName
        FROM ExpOfficeMoney e
        WHERE (IFNULL(ExpYear, 0) <= 0 OR e.ExpYear = ExpYear) AND (IFNULL(ExpMonth, 0) <= 0 OR e.ExpMonth = ExpMonth)
          AND (IFNULL(ExpPaidBy, 0) <= 0 OR e.ExpPaidBy = ExpPaidBy)
          AND (PaidType IS NULL OR PaidType NOT IN (0, 1) OR e.ExpIsPaid = PaidType)
        GROUP BY e.ExpYear, e.ExpMonth, e.ExpIsPaid, e.ExpPaidBy
        ORDER BY e.ExpYear, e.ExpMonth, e.ExpIsPaid;
    ELSE
        SELECT e.ExpCode AS ExpOffCode, e.ExpName AS ExpOffName, e.ExpDesc AS ExpOffDesc, e.ExpDate AS ExpOffDate,
               e.ExpIsPaid AS ExpOffIsPaid, e.ExpAmount AS ExpOffAmount, e.ExpPaidType AS ExpOffPaidType,
               MoneyPayTypeName(e.ExpPaidType) AS ExpPaidTypeDesc, IFNULL(e.OrginalAmount, 0) AS OffOrginalAmount,
               e.ExpReceiveDate AS ExpOffReceiveDate, e.ExpPaidBy AS ExpOffPaidBy, e.ExpYear, e.ExpMonth,
               GetUserName(e.ExpPaidBy) AS ExpOffPaidByName, MonthNameAr(e.ExpMonth) AS MonthName, e.ExpAmount AS Amount,
               IF(e.ExpIsPaid = 1, 'مدفوعة', 'غير مدفوعة') AS PaidStatus
        FROM ExpOfficeMoney e
        WHERE (IFNULL(ExpYear, 0) <= 0 OR e.ExpYear = ExpYear) AND (IFNULL(ExpMonth, 0) <= 0 OR e.ExpMonth = ExpMonth)
          AND (IFNULL(ExpPaidBy, 0) <= 0 OR e.ExpPaidBy = ExpPaidBy)
          AND (PaidType IS NULL OR PaidType NOT IN (0, 1) OR e.ExpIsPaid = PaidType)
        ORDER BY e.ExpDate, e.ExpCode;
    END IF;
END $$

-- Client offices ---------------------------------------------------------------------------------------------

-- Opr: Select/Search, lookup, Add/Insert, Update, Delete (as _Location_Operations).
DROP PROCEDURE IF EXISTS _ClientOffices_Operations $$
CREATE PROCEDURE _ClientOffices_Operations(
    IN Opr VARCHAR(50), IN LocationCode VARCHAR(50), IN LocationName VARCHAR(200), IN Active INT, IN CreatedBy INT,
    IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT NULLIF(LocationCode, '');
    DECLARE vMsg VARCHAR(20);
    IF Opr IS NULL OR Opr IN ('Select', 'Search') THEN
        SELECT t.*, NULL AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName FROM ClientOffices t
        WHERE (vCode IS NULL OR t.LocationCode = vCode) ORDER BY t.LocationName;
    ELSEIF Opr = 'lookup' THEN
        SELECT t.LocationCode AS intLookupId, t.LocationName AS strLookupText, t.* FROM ClientOffices t WHERE t.Active = 1 ORDER BY t.LocationName;
    ELSE
        IF Opr IN ('Add', 'Insert', 'Update') AND EXISTS (SELECT 1 FROM ClientOffices o WHERE o.LocationName = LocationName
                AND (Opr <> 'Update' OR o.LocationCode <> vCode)) THEN
            SET vMsg = '-1000';
        ELSEIF Opr IN ('Add', 'Insert') THEN
            INSERT INTO ClientOffices (LocationName, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (LocationName, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SET vCode = LAST_INSERT_ID(), vMsg = '-100';
        ELSEIF Opr = 'Update' THEN
            UPDATE ClientOffices t SET t.LocationName = IFNULL(LocationName, t.LocationName), t.Active = IFNULL(Active, t.Active),
                t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy), t.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE t.LocationCode = vCode;
            SET vMsg = '-200';
        ELSEIF Opr = 'Delete' THEN
            DELETE FROM ClientOffices WHERE ClientOffices.LocationCode = vCode;
            SET vMsg = IF(ROW_COUNT() > 0, '-300', '-400');
        ELSE
            SET vMsg = '-500';
        END IF;
        SELECT t.*, vMsg AS strMessage, GetUserName(t.LastUpdatedBy) AS LastUpdatedByName
        FROM (SELECT 1 AS one) d LEFT JOIN ClientOffices t ON t.LocationCode = vCode;
    END IF;
END $$

DELIMITER ;
