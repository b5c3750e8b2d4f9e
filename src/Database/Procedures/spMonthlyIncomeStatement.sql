-- params: @DateFrom, @AreaCover
-- Income statement of the month of @DateFrom, one row per day that has entries: registration
-- (diagnostic) income, accommodation (hospital) income, fund-ins, expenses and referral fee
-- payments, and the net. @AreaCover 0 counts the diagnostic income, 1 the hospital income,
-- 2 both.
SELECT IncomeDate, sum(RegistrationIncome) AS RegistrationIncome, sum(AccommodationIncome) AS AccommodationIncome, sum(FundIn) AS FundIn,
    sum(Expense) AS Expense, sum(RFPayment) AS RFPayment,
    sum(RegistrationIncome) + sum(AccommodationIncome) + sum(FundIn) - sum(Expense) - sum(RFPayment) AS NetIncome,
    strftime('%Y-%m', @DateFrom) AS IncomeMonth
FROM (SELECT date(PaymentOn) AS IncomeDate, PaymentAmount AS RegistrationIncome, 0 AS AccommodationIncome, 0 AS FundIn, 0 AS Expense, 0 AS RFPayment
        FROM RegistrationPayments WHERE strftime('%Y-%m', PaymentOn) = strftime('%Y-%m', @DateFrom) AND @AreaCover IN (0, 2)
    UNION ALL SELECT date(EntryOn), 0, TotalPayment, 0, 0, 0 FROM AccommodationPaymentMaster WHERE strftime('%Y-%m', EntryOn) = strftime('%Y-%m', @DateFrom) AND @AreaCover IN (1, 2)
    UNION ALL SELECT date(FundReceiveDate), 0, 0, coalesce(CashAmount, 0) + coalesce(ChequeAmount, 0), 0, 0 FROM PatientFundInCareOf WHERE strftime('%Y-%m', FundReceiveDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(FundReceiveDate), 0, 0, coalesce(CashAmount, 0) + coalesce(ChequeAmount, 0), 0, 0 FROM PatientFundInPatient WHERE strftime('%Y-%m', FundReceiveDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(FundReceiveDate), 0, 0, coalesce(CashAmount, 0) + coalesce(ChequeAmount, 0), 0, 0 FROM PatientFundInMiscellaneous WHERE strftime('%Y-%m', FundReceiveDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(ExpenseDate), 0, 0, 0, ExpenseAmount, 0 FROM PatientManagementExpenses WHERE strftime('%Y-%m', ExpenseDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(PaymentDate), 0, 0, 0, 0, RFAmountPaid FROM RFPaymentsDoctor WHERE strftime('%Y-%m', PaymentDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(PaymentDate), 0, 0, 0, 0, RFAmountPaid FROM RFPaymentsCareof WHERE strftime('%Y-%m', PaymentDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(PaymentDate), 0, 0, 0, 0, RFAmountPaid FROM RFPaymentsCareofServiceType WHERE strftime('%Y-%m', PaymentDate) = strftime('%Y-%m', @DateFrom)
    UNION ALL SELECT date(PaymentDate), 0, 0, 0, 0, RFAmountPaid FROM RFPaymentsCareOfAccommodation WHERE strftime('%Y-%m', PaymentDate) = strftime('%Y-%m', @DateFrom)) t
GROUP BY IncomeDate ORDER BY IncomeDate;
