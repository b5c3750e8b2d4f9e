-- params: @DateFrom, @DateTo, @UserName
-- Per user from @DateFrom to @DateTo: the revenue taken (registration and accommodation
-- payments) and the expenses entered, and the net; only @UserName when it is given.
SELECT UserName, sum(Revenue) AS Revenue, sum(Expense) AS Expense, sum(Revenue) - sum(Expense) AS NetAmount
FROM (SELECT EntryBy AS UserName, PaymentAmount AS Revenue, 0 AS Expense FROM RegistrationPayments WHERE PaymentOn >= @DateFrom AND PaymentOn <= @DateTo
    UNION ALL SELECT EntryBy, TotalPayment, 0 FROM AccommodationPaymentMaster WHERE EntryOn >= @DateFrom AND EntryOn <= @DateTo
    UNION ALL SELECT EntryBy, 0, ExpenseAmount FROM PatientManagementExpenses WHERE ExpenseDate >= @DateFrom AND ExpenseDate <= @DateTo) t
WHERE coalesce(@UserName, '') = '' OR UserName = @UserName
GROUP BY UserName ORDER BY UserName;
