-- params: @ReportName, @DateFrom, @DateTo, @Administrator, @EntryBy, @BankReconciliationStatus, @DepositType, @InvoiceNo, @ID, @ReceiptNumber, @ReceiveFromType, @Branch, @Location, @Currency, @PaymentMethod
-- Airline reports, picked by @ReportName.

-- when @ReportName IN ('Mail Parcel Invoice', 'Mail Parcel Vat Challan', 'Mail Parcel Baggage ACK')
-- Parcel @ID, one row per item, with the airports of its route; ParcelIDBarCode is left for the
-- form to fill with the parcel number's barcode.
SELECT p.*, i.Item, i.Weight, i.Quantity, i.Amount, i.VAT AS ItemVAT, a.ItemNameDisplay AS ItemName, a.ItemUnit,
    o.AirportName AS Origin_AirportName, d.AirportName AS Destination_AirportName, CAST(NULL AS BLOB) AS ParcelIDBarCode
FROM Airline_Mail_Parcel p JOIN Airline_Mail_Parcel_Items i ON i.ParcelID = p.ParcelID
    LEFT JOIN Airline_Items a ON a.ItemCode = i.Item LEFT JOIN Airline_City o ON o.CityCode = p.ORG LEFT JOIN Airline_City d ON d.CityCode = p.DEST
WHERE p.ParcelID = @ID;

-- when @ReportName = 'Collection Payment Receipt'
-- Money receipt @ReceiptNumber with the collector's name; ReceiptNoBarCode is left for the form
-- to fill with the receipt number's barcode.
SELECT p.*, (SELECT MemberName FROM Members WHERE LoginName = p.EntryBy LIMIT 1) AS MemberName, CAST(NULL AS BLOB) AS ReceiptNoBarCode
FROM Airline_Payment_Collection p WHERE p.ReceiptNo = @ReceiptNumber;

-- when @ReportName = 'Mail Parcel Payment Receipt'
-- Due payment receipt @ReceiptNumber: each parcel it paid, with the parcel's sender and bill.
SELECT a.*, p.ParcelSender, p.ParcelSenderType, p.ParcelReceiver, p.Sector, p.FlightNo, p.NetBill, p.Due,
    (SELECT MemberName FROM Members WHERE LoginName = a.EntryBy LIMIT 1) AS MemberName
FROM Airline_PaymentAdjustment a LEFT JOIN Airline_Mail_Parcel p ON p.ParcelID = a.ParcelID
WHERE a.ReceiptNumber = @ReceiptNumber ORDER BY a.ParcelID;

-- when @ReportName IN ('Payment Collection User Wise', 'Payment Collection Excess Baggage', 'EBT Collection Report')
-- Active receipts of type @ReceiveFromType received between the dates: every user's for an
-- administrator (@Administrator = 1), else only those @EntryBy entered.
SELECT p.*, coalesce(p.CashPayment, 0) + coalesce(p.OtherPayment, 0) AS TotalPayment,
    (SELECT MemberName FROM Members WHERE LoginName = p.EntryBy LIMIT 1) AS MemberName, CAST(NULL AS BLOB) AS ReceiptNoBarCode
FROM Airline_Payment_Collection p
WHERE p.PaymentStatus = 1 AND p.ReceiveFromType = @ReceiveFromType
    AND datetime(p.ReceiveDate) >= datetime(@DateFrom) AND datetime(p.ReceiveDate) <= datetime(@DateTo)
    AND (@Administrator = 1 OR p.EntryBy = @EntryBy)
ORDER BY p.EntryBy, p.ReceiptNo;

-- when @ReportName = 'Invoice'
-- Invoice @InvoiceNo, one row per ticket, with the staff who issued, checked and authorized it.
SELECT i.*, t.IssueDate, t.PNR, t.TicketNumber, t.PassengerName, t.Sector, t.PassengerClass, t.Amount, t.Remarks,
    (SELECT MemberName FROM Members WHERE LoginName = i.IssuedBy LIMIT 1) AS IssuedByName,
    (SELECT MemberName FROM Members WHERE LoginName = i.CheckedBy LIMIT 1) AS CheckedByName,
    (SELECT MemberName FROM Members WHERE LoginName = i.AuthorizedBy LIMIT 1) AS AuthorizedByName
FROM Airline_Invoice i JOIN Airline_InvoiceItems t ON t.InvoiceNumber = i.InvoiceNumber
WHERE i.InvoiceNumber = @InvoiceNo ORDER BY t.IssueDate, t.TicketNumber;

-- when @ReportName = 'Bank Deposit Collections'
-- Collections of type @ReceiveFromType (EBT = passengers' receipts, MPG = mail parcels booked) received
-- between the dates, one line per payment method, that active deposits have not yet taken in full;
-- @Currency, @PaymentMethod ('ALL' for any), @Branch and @EntryBy ('' for any) narrow them.
SELECT * FROM (
SELECT c.*, (SELECT coalesce(sum(d.DepositAmount), 0) FROM Airline_CollectionBankDepositDetails d JOIN Airline_CollectionBankDeposit b ON b.DepositID = d.DepositID
        WHERE b.DepositStatus = 1 AND d.CollectionID = c.CollectionID AND d.CollectionType = c.CollectionType AND d.PaymentMethod = c.PaymentMethod) AS PreviousDepositAmount,
    (SELECT MemberName FROM Members WHERE LoginName = c.CollectionBy LIMIT 1) AS CollectionByName
FROM (
    SELECT c.ReceiptNo AS CollectionID, c.ReceiveDate AS CollectionDate, @ReceiveFromType AS CollectionType, c.Currency,
        CASE WHEN m.Method = 'Cash' THEN 'Cash' ELSE c.OtherPaymentMethod END AS PaymentMethod,
        CASE WHEN m.Method = 'Cash' THEN coalesce(c.CashPayment, 0) ELSE coalesce(c.OtherPayment, 0) END AS CollectionAmount,
        c.EntryBy AS CollectionBy, c.ReceiveFrom AS CollectionFrom, c.Branch, c.Location
    FROM Airline_Payment_Collection c, (SELECT 'Cash' AS Method UNION ALL SELECT 'Other') m
    WHERE c.PaymentStatus = 1 AND c.ReceiveFromType = CASE WHEN @ReceiveFromType = 'EBT' THEN 'Passenger' ELSE @ReceiveFromType END
    UNION ALL
    SELECT p.ParcelID, p.ParcelDate, 'MPG', 'BDT', CASE WHEN m.Method = 'Cash' THEN 'Cash' ELSE substr(coalesce(p.OtherPaymentDetails, ''), 1, instr(coalesce(p.OtherPaymentDetails, '') || '#', '#') - 1) END,
        CASE WHEN m.Method = 'Cash' THEN coalesce(p.CashPayment, 0) ELSE coalesce(p.OtherPayment, 0) END,
        p.EntryBy, p.ParcelSender, NULL, NULL
    FROM Airline_Mail_Parcel p, (SELECT 'Cash' AS Method UNION ALL SELECT 'Other') m
    WHERE p.Active = 1 AND @ReceiveFromType = 'MPG') c
WHERE c.CollectionAmount > 0
    AND datetime(c.CollectionDate) >= datetime(@DateFrom) AND datetime(c.CollectionDate) <= datetime(@DateTo)
    AND (@Currency = 'ALL' OR c.Currency = @Currency) AND (@PaymentMethod = 'ALL' OR c.PaymentMethod = @PaymentMethod)
    AND (coalesce(@Branch, '') = '' OR c.Branch = @Branch) AND (coalesce(@EntryBy, '') = '' OR c.CollectionBy = @EntryBy))
WHERE CollectionAmount > PreviousDepositAmount ORDER BY CollectionDate, CollectionID, PaymentMethod;

-- when @ReportName = 'Collection Bank Deposit'
-- Deposits made between the dates, of deposit type @DepositType ('ALL' for every type).
SELECT b.*, (SELECT MemberName FROM Members WHERE LoginName = b.DepositBy LIMIT 1) AS DepositByName
FROM Airline_CollectionBankDeposit b
WHERE datetime(b.DepositDate) >= datetime(@DateFrom) AND datetime(b.DepositDate) <= datetime(@DateTo)
    AND (@DepositType = 'ALL' OR b.DepositType = @DepositType)
ORDER BY b.DepositDate, b.DepositID;

-- when @ReportName IN ('Collection Bank Deposit Details', 'Bank Deposit Credit Voucher')
-- Deposit @ID with each collection it took; DepositIDBarCode is left for the form to fill.
SELECT b.*, d.CollectionID, d.CollectionType, d.PaymentMethod AS CollectionPaymentMethod, d.CollectionAmount, d.DepositAmount AS CollectionDepositAmount,
    (SELECT MemberName FROM Members WHERE LoginName = b.DepositBy LIMIT 1) AS DepositByName, CAST(NULL AS BLOB) AS DepositIDBarCode
FROM Airline_CollectionBankDeposit b JOIN Airline_CollectionBankDepositDetails d ON d.DepositID = b.DepositID
WHERE b.DepositID = @ID ORDER BY d.CollectionID, d.PaymentMethod;

-- when @ReportName = 'Mail Parcel Payments Report'
-- Parcels booked between the dates and not voided; the items go to the report's subreport.
SELECT p.*, (SELECT MemberName FROM Members WHERE LoginName = p.EntryBy LIMIT 1) AS MemberName, CAST(NULL AS BLOB) AS ParcelIDBarCode
FROM Airline_Mail_Parcel p
WHERE p.Active = 1 AND datetime(p.ParcelDate) >= datetime(@DateFrom) AND datetime(p.ParcelDate) <= datetime(@DateTo)
ORDER BY p.ParcelDate, p.ParcelID;

-- when @ReportName = 'EBT & Mail Parcel Report'
-- Passengers' excess baggage receipts and parcels booked between the dates, side by side.
SELECT * FROM (
    SELECT 'EBT' AS CollectionType, ReceiptNo AS ID, ReceiveDate AS CollectionDate, ReceiveFrom AS Name, Currency,
        coalesce(CashPayment, 0) AS CashPayment, coalesce(OtherPayment, 0) AS OtherPayment, coalesce(CashPayment, 0) + coalesce(OtherPayment, 0) AS TotalAmount, 0 AS Due, EntryBy,
        (SELECT MemberName FROM Members WHERE LoginName = EntryBy LIMIT 1) AS MemberName
    FROM Airline_Payment_Collection WHERE PaymentStatus = 1 AND ReceiveFromType = @ReceiveFromType
    UNION ALL
    SELECT 'Mail Parcel', ParcelID, ParcelDate, ParcelSender, 'BDT', coalesce(CashPayment, 0), coalesce(OtherPayment, 0), coalesce(NetBill, 0), coalesce(Due, 0), EntryBy,
        (SELECT MemberName FROM Members WHERE LoginName = EntryBy LIMIT 1)
    FROM Airline_Mail_Parcel WHERE Active = 1) c
WHERE datetime(c.CollectionDate) >= datetime(@DateFrom) AND datetime(c.CollectionDate) <= datetime(@DateTo)
ORDER BY c.CollectionType, c.CollectionDate, c.ID;

-- when @ReportName = 'Collection & Deposit Report'
-- What was collected between the dates, by kind, payment method and currency, against what active
-- bank deposits took of it.
SELECT CollectionType, PaymentMethod, Currency, sum(CollectionAmount) AS CollectionAmount, coalesce(sum(DepositAmount), 0) AS DepositAmount,
    sum(CollectionAmount) - coalesce(sum(DepositAmount), 0) AS Balance
FROM (
    SELECT CASE WHEN c.ReceiveFromType = 'Passenger' THEN 'EBT' ELSE c.ReceiveFromType END AS CollectionType, c.ReceiptNo AS ID, c.ReceiveDate AS CollectionDate, c.Currency,
        CASE WHEN m.Method = 'Cash' THEN 'Cash' ELSE c.OtherPaymentMethod END AS PaymentMethod,
        CASE WHEN m.Method = 'Cash' THEN coalesce(c.CashPayment, 0) ELSE coalesce(c.OtherPayment, 0) END AS CollectionAmount
    FROM Airline_Payment_Collection c, (SELECT 'Cash' AS Method UNION ALL SELECT 'Other') m WHERE c.PaymentStatus = 1
    UNION ALL
    SELECT 'MPG', p.ParcelID, p.ParcelDate, 'BDT', CASE WHEN m.Method = 'Cash' THEN 'Cash' ELSE substr(coalesce(p.OtherPaymentDetails, ''), 1, instr(coalesce(p.OtherPaymentDetails, '') || '#', '#') - 1) END,
        CASE WHEN m.Method = 'Cash' THEN coalesce(p.CashPayment, 0) ELSE coalesce(p.OtherPayment, 0) END
    FROM Airline_Mail_Parcel p, (SELECT 'Cash' AS Method UNION ALL SELECT 'Other') m WHERE p.Active = 1) c
LEFT JOIN (SELECT d.CollectionID, d.CollectionType AS DType, d.PaymentMethod AS DMethod, sum(d.DepositAmount) AS DepositAmount
    FROM Airline_CollectionBankDepositDetails d JOIN Airline_CollectionBankDeposit b ON b.DepositID = d.DepositID WHERE b.DepositStatus = 1
    GROUP BY d.CollectionID, d.CollectionType, d.PaymentMethod) d ON d.CollectionID = c.ID AND d.DType = c.CollectionType AND d.DMethod = c.PaymentMethod
WHERE c.CollectionAmount > 0 AND datetime(c.CollectionDate) >= datetime(@DateFrom) AND datetime(c.CollectionDate) <= datetime(@DateTo)
GROUP BY CollectionType, PaymentMethod, Currency
ORDER BY CollectionType, PaymentMethod, Currency;

-- when @ReportName IN ('Mail Parcel Statement', 'EBT Statement')
-- Parcels booked (or passengers' receipts) between the dates, each amount also in INR and USD at the
-- rates @Currency carries as 'INR<rate>USD<rate>' (a missing rate leaves the column empty).
SELECT s.*, r.INRRate, r.USDRate,
    CASE WHEN r.INRRate > 0 THEN round(s.Amount / r.INRRate, 2) END AS AmountINR,
    CASE WHEN r.USDRate > 0 THEN round(s.Amount / r.USDRate, 2) END AS AmountUSD
FROM (
    SELECT 'Mail Parcel' AS StatementType, ParcelID AS ID, ParcelDate AS StatementDate, ParcelSender AS Name, Sector, FlightNo, coalesce(NetBill, 0) AS Amount, EntryBy
    FROM Airline_Mail_Parcel WHERE @ReportName = 'Mail Parcel Statement' AND Active = 1
    UNION ALL
    SELECT 'EBT', ReceiptNo, ReceiveDate, ReceiveFrom, coalesce(ORG, '') || '-' || coalesce(DEST, ''), FlightNumber, coalesce(CashPayment, 0) + coalesce(OtherPayment, 0), EntryBy
    FROM Airline_Payment_Collection WHERE @ReportName = 'EBT Statement' AND PaymentStatus = 1 AND ReceiveFromType = 'Passenger') s,
    (SELECT CAST(substr(@Currency, 4, instr(@Currency, 'USD') - 4) AS REAL) AS INRRate, CAST(substr(@Currency, instr(@Currency, 'USD') + 3) AS REAL) AS USDRate) r
WHERE datetime(s.StatementDate) >= datetime(@DateFrom) AND datetime(s.StatementDate) <= datetime(@DateTo)
ORDER BY s.StatementDate, s.ID;
