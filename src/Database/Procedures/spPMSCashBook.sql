-- params: @DateFrom, @DateTo
-- Patient management cash book from @DateFrom to @DateTo: the entries paid in cash.
-- The patient management money entries: registration payments and refunds, accommodation
-- payments, fund-ins (cash and cheque parts), expenses and referral fee payments. A first row
-- carries the opening balance (the entries before @DateFrom); each row's Balance runs on from it.
SELECT TransactionDate, Reference, Head, Particulars, Debit, Credit, PaymentType, EntryBy,
    Opening + sum(Debit - Credit) OVER (ORDER BY Seq, TransactionDate, Reference ROWS BETWEEN UNBOUNDED PRECEDING AND CURRENT ROW) AS Balance,
    (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
FROM (SELECT 0 AS Seq, @DateFrom AS TransactionDate, '' AS Reference, 'Opening Balance' AS Head, '' AS Particulars, 0 AS Debit, 0 AS Credit, '' AS PaymentType, '' AS EntryBy
    UNION ALL SELECT 1, TransactionDate, Reference, Head, Particulars, Debit, Credit, PaymentType, EntryBy
    FROM (SELECT m.PaymentOn AS TransactionDate, m.TrackNumber AS Reference, CASE WHEN m.PaymentAmount < 0 THEN 'Registration Refund' ELSE 'Registration Payment' END AS Head,
        coalesce((SELECT PatientName FROM Patient WHERE PatientId = (SELECT PatientID FROM Registration WHERE TrackNumber = m.TrackNumber LIMIT 1)), '') AS Particulars,
        CASE WHEN m.PaymentAmount > 0 THEN m.PaymentAmount ELSE 0 END AS Debit, CASE WHEN m.PaymentAmount < 0 THEN -m.PaymentAmount ELSE 0 END AS Credit,
        coalesce(nullif(m.PaymentType, ''), 'Cash') AS PaymentType, m.EntryBy FROM RegistrationPayments m
    UNION ALL SELECT EntryOn, TrackNumber, 'Accommodation Payment', coalesce(AccommodationFrom, ''), coalesce(TotalPayment, 0), 0, coalesce(nullif(PaymentType, ''), 'Cash'), EntryBy FROM AccommodationPaymentMaster
    UNION ALL SELECT FundReceiveDate, FundBy, 'Care Of Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInCareOf WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Care Of Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInCareOf WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Patient Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInPatient WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Patient Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInPatient WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Miscellaneous Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInMiscellaneous WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Miscellaneous Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInMiscellaneous WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT ExpenseDate, coalesce(ExpenseBy, ''), 'Expense: ' || coalesce(ExpenseFor, ''), coalesce(ExpenseDescription, ''), 0, coalesce(ExpenseAmount, 0), 'Cash', EntryBy FROM PatientManagementExpenses
    UNION ALL SELECT PaymentDate, TrackNumber, 'Doctor RF Payment', coalesce((SELECT ReferredBy FROM Registration WHERE TrackNumber = d.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsDoctor d
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = c.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareof c
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = t.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareofServiceType t
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = a.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareOfAccommodation a) e WHERE TransactionDate >= @DateFrom AND TransactionDate <= @DateTo AND PaymentType = 'Cash') t
    CROSS JOIN (SELECT coalesce(sum(Debit - Credit), 0) AS Opening FROM (SELECT m.PaymentOn AS TransactionDate, m.TrackNumber AS Reference, CASE WHEN m.PaymentAmount < 0 THEN 'Registration Refund' ELSE 'Registration Payment' END AS Head,
        coalesce((SELECT PatientName FROM Patient WHERE PatientId = (SELECT PatientID FROM Registration WHERE TrackNumber = m.TrackNumber LIMIT 1)), '') AS Particulars,
        CASE WHEN m.PaymentAmount > 0 THEN m.PaymentAmount ELSE 0 END AS Debit, CASE WHEN m.PaymentAmount < 0 THEN -m.PaymentAmount ELSE 0 END AS Credit,
        coalesce(nullif(m.PaymentType, ''), 'Cash') AS PaymentType, m.EntryBy FROM RegistrationPayments m
    UNION ALL SELECT EntryOn, TrackNumber, 'Accommodation Payment', coalesce(AccommodationFrom, ''), coalesce(TotalPayment, 0), 0, coalesce(nullif(PaymentType, ''), 'Cash'), EntryBy FROM AccommodationPaymentMaster
    UNION ALL SELECT FundReceiveDate, FundBy, 'Care Of Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInCareOf WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Care Of Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInCareOf WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Patient Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInPatient WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Patient Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInPatient WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Miscellaneous Fund In', coalesce(FundFor, ''), coalesce(CashAmount, 0), 0, 'Cash', EntryBy FROM PatientFundInMiscellaneous WHERE coalesce(CashAmount, 0) <> 0
    UNION ALL SELECT FundReceiveDate, FundBy, 'Miscellaneous Fund In', coalesce(ChequeDetails, ''), coalesce(ChequeAmount, 0), 0, 'Cheque', EntryBy FROM PatientFundInMiscellaneous WHERE coalesce(ChequeAmount, 0) <> 0
    UNION ALL SELECT ExpenseDate, coalesce(ExpenseBy, ''), 'Expense: ' || coalesce(ExpenseFor, ''), coalesce(ExpenseDescription, ''), 0, coalesce(ExpenseAmount, 0), 'Cash', EntryBy FROM PatientManagementExpenses
    UNION ALL SELECT PaymentDate, TrackNumber, 'Doctor RF Payment', coalesce((SELECT ReferredBy FROM Registration WHERE TrackNumber = d.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsDoctor d
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = c.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareof c
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = t.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareofServiceType t
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = a.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareOfAccommodation a) o WHERE TransactionDate < @DateFrom AND PaymentType = 'Cash') b
ORDER BY Seq, TransactionDate, Reference;
