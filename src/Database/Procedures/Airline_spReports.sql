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

-- when @ReportName IN ('Payment Collection User Wise', 'Payment Collection Excess Baggage')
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
