-- Journal entries (TransService): the header of entry Trans_Code (VoucherCls.Sql_TRAN_Master_Trans and
-- Sql_TRAN_Master_Trans_CommitRoll); its lines are TransDetail (03_tables_parties.sql, _TransDetail_Operations).
-- Parameter names are the DAL's without '@'; a parameter the DAL does not send arrives as NULL.

CREATE TABLE IF NOT EXISTS TransMaster (
    Trans_Code INT AUTO_INCREMENT PRIMARY KEY,
    FinYearCode INT NULL, VPCode VARCHAR(100) NULL, TransDesc VARCHAR(1000) NULL, TransDate DATETIME NULL,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

DELIMITER $$

-- Opr: Add (answers the new Trans_Code), Update, Delete (the entry and its lines), Select (the entry, or all).
-- Answers the rows of the entry with the sum of its debits (Amount).
DROP PROCEDURE IF EXISTS _TransMaster_Operations $$
CREATE PROCEDURE _TransMaster_Operations(
    IN Opr VARCHAR(50), IN Trans_Code INT, IN FinYearCode INT, IN VPCode VARCHAR(100), IN TransDesc VARCHAR(1000),
    IN TransDate DATETIME, IN CreatedBy INT, IN LastUpdatedBy INT)
BEGIN
    DECLARE vCode INT DEFAULT Trans_Code;
    IF Opr IN ('Add', 'Insert') THEN
        INSERT INTO TransMaster (FinYearCode, VPCode, TransDesc, TransDate, CreatedBy, LastUpdatedBy, LastUpdatedDate)
        VALUES (FinYearCode, VPCode, TransDesc, IFNULL(TransDate, NOW()), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), NOW());
        SET vCode = LAST_INSERT_ID();
    ELSEIF Opr = 'Update' THEN
        UPDATE TransMaster t SET t.FinYearCode = IFNULL(FinYearCode, t.FinYearCode), t.VPCode = IFNULL(VPCode, t.VPCode),
            t.TransDesc = IFNULL(TransDesc, t.TransDesc), t.TransDate = IFNULL(TransDate, t.TransDate),
            t.LastUpdatedBy = IFNULL(LastUpdatedBy, t.LastUpdatedBy), t.LastUpdatedDate = NOW()
        WHERE t.Trans_Code = vCode;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM TransDetail WHERE TransDetail.Trans_Code = vCode;
        DELETE FROM TransMaster WHERE TransMaster.Trans_Code = vCode;
    END IF;
    SELECT t.Trans_Code, t.FinYearCode, t.VPCode, t.TransDesc, t.TransDate, t.CreatedBy, t.LastUpdatedBy, t.LastUpdatedDate,
        (SELECT IFNULL(SUM(d.Debit), 0) FROM TransDetail d WHERE d.Trans_Code = t.Trans_Code) AS Amount
    FROM TransMaster t WHERE (vCode IS NULL AND Opr = 'Select') OR t.Trans_Code = vCode ORDER BY t.Trans_Code;
END $$

DELIMITER ;
