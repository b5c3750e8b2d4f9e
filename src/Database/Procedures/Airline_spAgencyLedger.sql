-- params: @ID, @DateFrom, @DateTo, @LedgerFor, @ReportType
-- Ledger of an agency (@LedgerFor 'Agency', @ID its code) or a customer ('Customer', @ID its name):
-- invoices and corporate mail parcel dues are debits, active money receipts are credits.
-- 'Outstanding' lists every agency's (or customer's) balance instead.

-- when @LedgerFor = 'Agency' AND @ReportType = 'Outstanding'
SELECT Code, Name, Type, Zone, BillingType, CreditLimit, OpeningAmount, Debit, Credit,
    OpeningAmount + Debit - Credit AS Outstanding, CreditLimit - (OpeningAmount + Debit - Credit) AS AvailableBalance
FROM (SELECT a.AGENCY_CODE AS Code, a.AGENCY_NAME AS Name, a.AGENCY_TYPE AS Type, a.Zone, a.BillingType,
    coalesce(a.TotalCreditLimit, 0) AS CreditLimit, coalesce(a.OpeningAmount, 0) AS OpeningAmount,
    (SELECT coalesce(sum(InvoiceAmount), 0) FROM Airline_Invoice WHERE coalesce(InvoiceStatus, 1) = 1 AND (InvoiceToID = a.AGENCY_CODE OR InvoiceTo = a.AGENCY_NAME)) AS Debit,
    (SELECT coalesce(sum(coalesce(CashPayment, 0) + coalesce(OtherPayment, 0)), 0) FROM Airline_Payment_Collection WHERE PaymentStatus = 1 AND ReceiveFromID = a.AGENCY_CODE) AS Credit
    FROM Airline_Agency a)
ORDER BY Outstanding DESC, Code;

-- when @LedgerFor = 'Customer' AND @ReportType = 'Outstanding'
-- Every active customer of type @ID (all types when @ID is ''): invoiced, paid on active receipts,
-- settled against the invoices, and what is still owed and unsettled.
SELECT Code, Name, Type, CreditLimit, Debit, Credit, Settled, Debit - Credit AS Outstanding, Debit - Settled AS Unsettled,
    CreditLimit - (Debit - Credit) AS AvailableBalance
FROM (SELECT c.CUSTOMER_CODE AS Code, c.CUSTOMER_NAME AS Name, c.CUSTOMER_TYPE AS Type, coalesce(c.TotalCreditLimit, 0) AS CreditLimit,
    (SELECT coalesce(sum(InvoiceAmount), 0) FROM Airline_Invoice WHERE InvoiceTo = c.CUSTOMER_NAME) AS Debit,
    (SELECT coalesce(sum(coalesce(CashPayment, 0) + coalesce(OtherPayment, 0)), 0) FROM Airline_Payment_Collection WHERE PaymentStatus = 1 AND ReceiveFrom = c.CUSTOMER_NAME) AS Credit,
    (SELECT coalesce(sum(coalesce(SettlementAmount, 0)), 0) FROM Airline_Invoice WHERE InvoiceTo = c.CUSTOMER_NAME) AS Settled
    FROM Customer c WHERE c.CustomerActive = 1 AND (coalesce(@ID, '') = '' OR c.CUSTOMER_TYPE = @ID))
ORDER BY Outstanding DESC, Code;

-- when @LedgerFor IN ('Agency', 'Customer')
-- One opening row (everything before @DateFrom), then each entry up to @DateTo with its running
-- balance; AvailableBalance is the credit limit less that balance.
SELECT * FROM (
WITH p AS (
    SELECT AGENCY_CODE AS Code, AGENCY_NAME AS Name, coalesce(TotalCreditLimit, 0) AS CreditLimit, coalesce(OpeningAmount, 0) AS Opening
    FROM Airline_Agency WHERE @LedgerFor = 'Agency' AND AGENCY_CODE = @ID
    UNION ALL
    SELECT CUSTOMER_CODE, CUSTOMER_NAME, coalesce(TotalCreditLimit, 0), coalesce(OpeningAmount, 0)
    FROM Customer WHERE @LedgerFor = 'Customer' AND CUSTOMER_NAME = @ID),
t AS (
    SELECT i.InvoiceDate AS TransactionDate, 'Invoice' AS Particulars, i.InvoiceNumber AS RefNo, coalesce(i.InvoiceAmount, 0) AS Debit, 0 AS Credit
    FROM Airline_Invoice i, p WHERE coalesce(i.InvoiceStatus, 1) = 1 AND (i.InvoiceToID = p.Code OR i.InvoiceTo = p.Name)
    UNION ALL
    SELECT m.ParcelDate, 'Mail Parcel', m.ParcelID, coalesce(m.Due, 0), 0
    FROM Airline_Mail_Parcel m, p WHERE m.Active = 1 AND m.ParcelSenderType = 'Corporate' AND m.ParcelSender = p.Name AND coalesce(m.Due, 0) <> 0
    UNION ALL
    SELECT c.ReceiveDate, 'Payment ' || coalesce(c.ReceiveFromType, ''), c.ReceiptNo, 0, coalesce(c.CashPayment, 0) + coalesce(c.OtherPayment, 0)
    FROM Airline_Payment_Collection c, p WHERE c.PaymentStatus = 1 AND (c.ReceiveFromID = p.Code OR c.ReceiveFrom = p.Name)),
l AS (
    SELECT 0 AS SL, datetime(@DateFrom) AS TransactionDate, 'Opening Balance' AS Particulars, '' AS RefNo,
        p.Opening + (SELECT coalesce(sum(Debit), 0) FROM t WHERE datetime(t.TransactionDate) < datetime(@DateFrom)) AS Debit,
        (SELECT coalesce(sum(Credit), 0) FROM t WHERE datetime(t.TransactionDate) < datetime(@DateFrom)) AS Credit
    FROM p
    UNION ALL
    SELECT 1, datetime(TransactionDate), Particulars, RefNo, Debit, Credit FROM t
    WHERE datetime(TransactionDate) >= datetime(@DateFrom) AND datetime(TransactionDate) <= datetime(@DateTo))
SELECT p.Code, p.Name, @LedgerFor AS LedgerFor, l.TransactionDate, l.Particulars, l.RefNo, l.Debit, l.Credit,
    sum(l.Debit - l.Credit) OVER (ORDER BY l.SL, l.TransactionDate, l.RefNo ROWS UNBOUNDED PRECEDING) AS Balance,
    p.CreditLimit,
    p.CreditLimit - sum(l.Debit - l.Credit) OVER (ORDER BY l.SL, l.TransactionDate, l.RefNo ROWS UNBOUNDED PRECEDING) AS AvailableBalance
FROM l, p ORDER BY l.SL, l.TransactionDate, l.RefNo);
