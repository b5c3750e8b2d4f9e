-- params: @SalaryOn, @EmployeeID, @DateTo
-- Salaries (EmployeeSalary) with each employee's salary setup and latest job record; NetPayable
-- is the gross with the other allowances, less the deductions.
-- One argument: the salary sheet / pay slips of the salary made on @SalaryOn (as the list shows
-- it, convert style 109, or as a date). Three: the allowances and deductions of employee
-- @EmployeeID in the salaries made from @SalaryOn to @DateTo.
SELECT *, coalesce(GrossSalary, 0) + OtherAllowances - Deductions AS NetPayable FROM (
    SELECT p.SalaryOn, p.Remarks, p.EmployeeID, m.MemberName AS EmployeeName, e.JobID, e.EmployeePosition, e.DepartmentName, e.SectionName,
        s.BasicSalary, s.HouseRent, s.MedicalAllowance, s.ConvAllowance, s.FoodAllowance, s.GrossSalary, s.OTRate,
        coalesce(s.OtherAllowance, 0) + coalesce(s.AttendanceBonus, 0) + coalesce(s.LunchAllowance, 0) + coalesce(s.TiffinAndNightAllowance, 0) AS OtherAllowances,
        coalesce(s.AIT, 0) + coalesce(s.Tax, 0) + coalesce(s.PFContribution, 0) + coalesce(s.WellfareFund, 0) + coalesce(s.GroupInsurance, 0)
            + coalesce(s.StampDeduction, 0) + coalesce(s.Advance, 0) + coalesce(s.OtherDeduction, 0) AS Deductions
    FROM EmployeeSalary p
        LEFT JOIN Members m ON m.LoginName = p.EmployeeID
        LEFT JOIN EmployeeSalarySetup s ON s.EmployeeID = p.EmployeeID
        LEFT JOIN EmployeeData e ON e.EmployeeID = p.EmployeeID
            AND e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = p.EmployeeID))
WHERE (@EmployeeID IS NULL AND (convert(varchar(30), SalaryOn, 109) = @SalaryOn OR SalaryOn = @SalaryOn))
    OR (EmployeeID = @EmployeeID AND SalaryOn BETWEEN @SalaryOn AND @DateTo)
ORDER BY SalaryOn, DepartmentName, EmployeeID;
