-- params: @DateFrom, @DateTo
-- Patient management income statement from @DateFrom to @DateTo: per head its income
-- (registration and accommodation payments, fund-ins) or expense (refunds, expenses, referral
-- fee payments); the report's sub-reports list the entries behind them.
SELECT CASE WHEN sum(Debit) >= sum(Credit) THEN 'Income' ELSE 'Expense' END AS HeadType, Head, sum(Debit) AS Income, sum(Credit) AS Expense,
    sum(Debit) - sum(Credit) AS NetAmount, (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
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
    UNION ALL SELECT PaymentDate, TrackNumber, 'Care Of RF Payment', coalesce((SELECT CareOf FROM Registration WHERE TrackNumber = a.TrackNumber LIMIT 1), ''), 0, coalesce(RFAmountPaid, 0), 'Cash', '' FROM RFPaymentsCareOfAccommodation a) e WHERE TransactionDate >= @DateFrom AND TransactionDate <= @DateTo
GROUP BY Head ORDER BY HeadType DESC, Head;
