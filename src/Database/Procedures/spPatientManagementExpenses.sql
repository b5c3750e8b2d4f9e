-- params: @DateFrom, @DateTo, @UserName
-- Patient management expenses dated from @DateFrom to @DateTo; only those @UserName entered when
-- it is given (Patient Management Expenses (User wise)).
SELECT ExpenseFor, ExpenseAmount, ExpenseDate, ExpenseBy, ExpenseDescription, EntryBy, EntryOn,
    (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
FROM PatientManagementExpenses
WHERE ExpenseDate >= @DateFrom AND ExpenseDate <= @DateTo AND (coalesce(@UserName, '') = '' OR EntryBy = @UserName)
ORDER BY ExpenseDate;
