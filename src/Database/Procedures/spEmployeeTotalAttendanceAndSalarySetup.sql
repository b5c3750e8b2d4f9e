-- params: @DateFrom, @DateTo
-- Every active employee (latest job record) with the days present from @DateFrom to @DateTo,
-- the days late among them, and the salary setup.
SELECT e.EmployeeID, m.MemberName AS EmployeeName, e.JobID, e.EmployeePosition, e.DepartmentName, e.SectionName, e.HRStatus,
    (SELECT count(DISTINCT date(AttendanceDate)) FROM EmployeeAttendance WHERE EmployeeID = e.EmployeeID AND AttendanceDate BETWEEN date(@DateFrom) AND @DateTo) AS PresentDays,
    (SELECT count(*) FROM EmployeeAttendance WHERE EmployeeID = e.EmployeeID AND AttendanceDate BETWEEN date(@DateFrom) AND @DateTo AND time(InTime) > time(e.OfficeTimeFrom)) AS LateDays,
    CAST(julianday(date(@DateTo)) - julianday(date(@DateFrom)) + 1 AS INTEGER) AS TotalDays,
    s.GrossSalary, s.BasicSalary, s.HouseRent, s.MedicalAllowance, s.ConvAllowance, s.FoodAllowance, s.OTRate, s.AttendanceBonus, s.AbsentFineRate, s.AutoCalculation
FROM EmployeeData e
    LEFT JOIN Members m ON m.LoginName = e.EmployeeID
    LEFT JOIN EmployeeSalarySetup s ON s.EmployeeID = e.EmployeeID
WHERE e.Active = 1 AND e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = e.EmployeeID)
ORDER BY e.DepartmentName, e.EmployeeID;
