-- params: @RecordName, @DateFrom, @DateTo, @Administrator, @EntryBy, @InvoiceNo, @ID, @ReceiptNumber
-- Office management records, picked by @RecordName.

-- when @RecordName = 'OMS_EmployeeLeaveDetails'
-- The leave days allocated to each active employee (latest job record), one row per leave type.
SELECT d.EmployeeID, m.MemberName AS EmployeeName, d.DepartmentName, d.EmployeePosition, t.LeaveType,
    CAST(coalesce(CASE t.n WHEN 1 THEN d.LA_Sick WHEN 2 THEN d.LA_Casual WHEN 3 THEN d.LA_Earned WHEN 4 THEN d.LA_Maternity WHEN 5 THEN d.LA_Paternity
        WHEN 6 THEN d.LA_Bereavement WHEN 7 THEN d.LA_Compensatory WHEN 8 THEN d.LA_Sabbatical WHEN 9 THEN d.LA_Unpaid ELSE d.LA_Other END, 0) AS INTEGER) AS LeaveAllocated
FROM EmployeeData d LEFT JOIN Members m ON m.LoginName = d.EmployeeID
    CROSS JOIN (SELECT 1 AS n, 'Sick' AS LeaveType UNION ALL SELECT 2, 'Casual' UNION ALL SELECT 3, 'Earned' UNION ALL SELECT 4, 'Maternity'
        UNION ALL SELECT 5, 'Paternity' UNION ALL SELECT 6, 'Bereavement' UNION ALL SELECT 7, 'Compensatory' UNION ALL SELECT 8, 'Sabbatical'
        UNION ALL SELECT 9, 'Unpaid' UNION ALL SELECT 10, 'Other') t
WHERE d.Active = 1 AND d.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = d.EmployeeID)
    AND CAST(coalesce(CASE t.n WHEN 1 THEN d.LA_Sick WHEN 2 THEN d.LA_Casual WHEN 3 THEN d.LA_Earned WHEN 4 THEN d.LA_Maternity WHEN 5 THEN d.LA_Paternity
        WHEN 6 THEN d.LA_Bereavement WHEN 7 THEN d.LA_Compensatory WHEN 8 THEN d.LA_Sabbatical WHEN 9 THEN d.LA_Unpaid ELSE d.LA_Other END, 0) AS INTEGER) <> 0
ORDER BY d.EmployeeID, t.n;

-- when @RecordName = 'OMS_MemberUtilizationReport'
-- POS sales (not void) to members (SALES.CustomerId is the member's login) from @DateFrom to
-- @DateTo: per member the invoices, sale, discount and amount paid.
SELECT m.LoginName AS MemberID, m.MemberName, count(*) AS Invoices, sum(s.SALE_AMOUNT) AS SaleAmount,
    sum(coalesce(s.DISCOUNT_AMOUNT, 0) + coalesce(s.CustomerDiscountAmount, 0)) AS Discount, sum(s.TOTAL_AMOUNT) AS TotalAmount,
    min(s.SALES_DATE) AS FirstSale, max(s.SALES_DATE) AS LastSale
FROM SALES s JOIN Members m ON m.LoginName = s.CustomerId
WHERE s.SALES_DATE BETWEEN @DateFrom AND @DateTo AND coalesce(s.SALES_STATUS, 'A') <> 'V'
GROUP BY m.LoginName, m.MemberName
ORDER BY TotalAmount DESC;
