-- Tables of the money area: vouchers (invoices, receipts, payments) with their lines and payments, the trust
-- account, office expenses, client offices and the older fee invoices (MariaDB, utf8mb4).
-- Names and columns follow the parameters the DAL sends and the columns it reads back (40_procs_money.sql).
-- Party, Cases, Contract and CaseMoney are the cases and parties areas' tables (02_, 03_tables_*.sql), and
-- so is TransDetail (journal lines).

SET NAMES utf8mb4;

-- Services categories (Globals.ServicesCategory): Services.Srv_Code names one of them.
CREATE TABLE IF NOT EXISTS Services_Category (
    Srv_Code INT PRIMARY KEY,
    Srv_Cat_Desc VARCHAR(200) NOT NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

INSERT IGNORE INTO Services_Category (Srv_Code, Srv_Cat_Desc) VALUES
    (1, 'المصاريف'), (2, 'الخدمات والإيرادات'), (3, 'التحصيل'), (4, 'النقدية'), (5, 'البنوك'),
    (6, 'الإقتطاعات'), (7, 'الإضافات'), (8, 'الرواتب');

-- Vouchers ---------------------------------------------------------------------------------------

-- VType: Globals.VoucherTypes (1 purchase invoice, 2 sales invoice, 3 cash payment, 4 cash receipt,
-- 5 collecting, 6 bills). VStatus: Globals.VoucherStatus (1 open, 2 partially paid, 3 paid, 4 deleted,
-- 5 saved). VDiscountType: 1 an amount, 2 a percentage (VDiscountRate). VAmountBTD is the sum of the lines,
-- VAmountATD = VAmountBTD - VDiscountAmount + VTaxValue. RelatedCode is a case (RelatedCategoryCode 1) or a
-- contract (3). A posted voucher (IsPosted 1) is no longer edited.
CREATE TABLE IF NOT EXISTS Voucher_Master (
    V_Code INT AUTO_INCREMENT PRIMARY KEY,
    VoucherNo VARCHAR(100) NOT NULL,
    VDate DATETIME NULL, VDueDate DATETIME NULL,
    VType INT NULL, VStatus INT NOT NULL DEFAULT 1,
    PartyCode INT NULL, Acc_Code INT NULL,
    VDiscountType INT NULL, VDiscountRate DECIMAL(18,3) NULL, VDiscountAmount DECIMAL(18,3) NOT NULL DEFAULT 0,
    VTaxCode INT NULL, VTaxValue DECIMAL(18,3) NOT NULL DEFAULT 0,
    VAmountBTD DECIMAL(18,3) NOT NULL DEFAULT 0, VAmountATD DECIMAL(18,3) NOT NULL DEFAULT 0,
    VNote VARCHAR(2000) NULL,
    IsPosted INT NOT NULL DEFAULT 0,
    FinCode INT NULL, RelatedCode INT NULL, RelatedCategoryCode INT NULL,
    CreatedBy INT NULL, CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Voucher_No (VoucherNo),
    KEY IX_Voucher_Party (PartyCode),
    KEY IX_Voucher_Related (RelatedCategoryCode, RelatedCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- A voucher's lines: a service (Services.Srv_Sub_Code) for a case or contract, by amount or by the hour.
CREATE TABLE IF NOT EXISTS Voucher_Detail (
    Item_Code INT AUTO_INCREMENT PRIMARY KEY,
    VoucherNo VARCHAR(100) NOT NULL,
    Srv_Code INT NULL,
    Cat_Related_Code INT NULL, Related_Code INT NULL,
    CalculateType INT NULL, IHours INT NULL, IMints INT NULL, Rate INT NULL,
    Amount DECIMAL(18,3) NOT NULL DEFAULT 0,
    KEY IX_Voucher_Detail_No (VoucherNo)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Payments against a voucher. PStatus 0 in force, 1 deleted. Is_DR_CR: Globals.VoucherDebitCredit.
CREATE TABLE IF NOT EXISTS Voucher_Pay_Master (
    Pay_Code INT AUTO_INCREMENT PRIMARY KEY,
    PaymentNo VARCHAR(100) NOT NULL,
    VoucherNo VARCHAR(100) NULL,
    PayDate DATETIME NULL, Payee_Code INT NULL, PayType INT NULL, Is_DR_CR INT NULL, RefNo VARCHAR(100) NULL,
    Amount DECIMAL(18,3) NOT NULL DEFAULT 0,
    IsPosted INT NOT NULL DEFAULT 0, PStatus INT NOT NULL DEFAULT 0,
    Note VARCHAR(2000) NULL,
    CreatedBy INT NULL, CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Payment_No (PaymentNo),
    KEY IX_Payment_Voucher (VoucherNo)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- The shares of one payment that go to vouchers other than its own VoucherNo.
CREATE TABLE IF NOT EXISTS Voucher_Pay_Detail (
    PayDetailCode INT AUTO_INCREMENT PRIMARY KEY,
    PaymentNo VARCHAR(100) NOT NULL,
    VoucherNo VARCHAR(100) NOT NULL,
    Amount DECIMAL(18,3) NOT NULL DEFAULT 0,
    KEY IX_Pay_Detail_Voucher (VoucherNo)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Trust account: money a party leaves with the office. Is_DR_CR 1 a deposit, 2 a withdrawal.
-- TransType: Globals.TransType (0 against a voucher, 1 a plain deposit or withdrawal).
CREATE TABLE IF NOT EXISTS Trust_Trans (
    Trust_Code INT AUTO_INCREMENT PRIMARY KEY,
    TransNo VARCHAR(100) NOT NULL,
    PartyCode INT NULL, Payee_Code INT NULL,
    TransType INT NULL, TransDate DATETIME NULL,
    Amount DECIMAL(18,3) NOT NULL DEFAULT 0,
    VoucherNo VARCHAR(100) NULL,
    Isbillable INT NULL, IsPosted INT NOT NULL DEFAULT 0,
    Note VARCHAR(2000) NULL, Is_DR_CR INT NULL,
    CreatedBy INT NULL, CreationDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Trust_No (TransNo),
    KEY IX_Trust_Party (PartyCode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Office expenses (rent, wages, ...) by year and month. ExpPaidType: 1 cash, 2 cheque, 3 bill, 4 card.
CREATE TABLE IF NOT EXISTS ExpOfficeMoney (
    ExpCode INT AUTO_INCREMENT PRIMARY KEY,
    ExpName VARCHAR(400) NULL, ExpDesc VARCHAR(2000) NULL,
    ExpIsPaid TINYINT(1) NOT NULL DEFAULT 0, ExpDate DATETIME NULL,
    ExpAmount DECIMAL(18,3) NOT NULL DEFAULT 0, ExpPaidType INT NULL, OrginalAmount DECIMAL(18,3) NULL,
    ExpReceiveDate DATETIME NULL, ExpPaidBy INT NULL,
    ExpYear INT NULL, ExpMonth INT NULL,
    KEY IX_ExpOffice_YM (ExpYear, ExpMonth)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ClientOffices (
    LocationCode INT AUTO_INCREMENT PRIMARY KEY,
    LocationName VARCHAR(200) NOT NULL,
    Active TINYINT(1) NOT NULL DEFAULT 1,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Fee invoices: a party's case fees (CaseMoney) billed together. InvoiceType 0 an invoice, 1 a receipt,
-- 2 a payment. DiscountAmt is a percentage: Fees_Aft_Discount = InvoiceFee less DiscountAmt percent.
CREATE TABLE IF NOT EXISTS Invoice_Master (
    Inv_Code INT AUTO_INCREMENT PRIMARY KEY,
    InvoiceNo VARCHAR(100) NOT NULL,
    InvoiceName VARCHAR(400) NULL, InvoiceDate DATETIME NULL, InvoicePayDate DATETIME NULL,
    InvoiceFee DECIMAL(18,3) NOT NULL DEFAULT 0, IsPaid TINYINT(1) NOT NULL DEFAULT 0,
    InvoiceNote VARCHAR(2000) NULL, PartyCode INT NULL, InvoiceType INT NULL,
    DiscountAmt DECIMAL(18,3) NULL, Fees_Aft_Discount DECIMAL(18,3) NOT NULL DEFAULT 0,
    IsDeleted INT NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    UNIQUE KEY UX_Invoice_No (InvoiceNo)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- An invoice's lines: one fee (CaseMoney.FECode) each.
CREATE TABLE IF NOT EXISTS Invoice_Detail (
    InvDetailCode INT AUTO_INCREMENT PRIMARY KEY,
    InvoiceNo VARCHAR(100) NOT NULL,
    InvoiceItemCode INT NULL, InvoiceContractCode INT NULL,
    InvoiceItemFee DECIMAL(18,3) NOT NULL DEFAULT 0,
    CreatedBy INT NULL, LastUpdatedBy INT NULL, LastUpdatedDate DATETIME NULL,
    KEY IX_Invoice_Detail_No (InvoiceNo)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
