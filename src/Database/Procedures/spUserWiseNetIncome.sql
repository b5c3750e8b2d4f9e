-- params: @DateFrom, @DateTo, @Module
-- Each user's income and expense between the dates, as PMS_NetIncomeCalculation lists them:
-- TransactionType 'Income' or 'Expense', the head as TransactionSubType, UserName and Amount.
-- Patient management (no @Module): payments taken at registration (OPD when the track books a
-- consultation, Diagnostic otherwise) and IPD payments, less the expenses entered. 'inv': sales.
-- when @Module = 'inv'
SELECT 'Income' AS TransactionType, 'Sales' AS TransactionSubType, ENTRY_BY AS UserName, sum(coalesce(TOTAL_AMOUNT, 0)) AS Amount
FROM SALES WHERE ENTRY_ON >= @DateFrom AND ENTRY_ON <= @DateTo
GROUP BY ENTRY_BY
ORDER BY UserName;
-- when @Module IS NULL OR @Module <> 'inv'
SELECT TransactionType, TransactionSubType, UserName, sum(Amount) AS Amount FROM (
    SELECT 'Income' AS TransactionType,
        CASE WHEN EXISTS (SELECT 1 FROM RegistrationItems i WHERE i.TrackNumber = r.TrackNumber AND i.JobType = 'C') THEN 'OPD' ELSE 'Diagnostic' END AS TransactionSubType,
        r.EntryBy AS UserName, coalesce(r.TotalPayment, 0) AS Amount
    FROM Registration r WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
    UNION ALL
    SELECT 'Income', 'IPD', m.EntryBy, coalesce(m.TotalPayment, 0)
    FROM AccommodationPaymentMaster m WHERE m.EntryOn >= @DateFrom AND m.EntryOn <= @DateTo
    UNION ALL
    SELECT 'Expense', coalesce(x.ExpenseFor, ''), x.EntryBy, coalesce(x.ExpenseAmount, 0)
    FROM PatientManagementExpenses x WHERE x.entryon >= @DateFrom AND x.entryon <= @DateTo
) t
GROUP BY TransactionType, TransactionSubType, UserName
HAVING sum(Amount) <> 0
ORDER BY TransactionType DESC, UserName, TransactionSubType;
