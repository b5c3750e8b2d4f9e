-- params: @RosterDate, @RosterType
-- The daily duty roster of @RosterDate and @RosterType: each employee put on it (EmployeeData's
-- Save Duty Roster), with the latest job record and the office hours.
SELECT r.RosterDate, r.RosterType, r.EmployeeID, m.MemberName AS EmployeeName, e.JobID, e.EmployeePosition, e.DepartmentName,
    e.SectionName, e.Line, e.HRStatus, time(e.OfficeTimeFrom) AS OfficeTimeFrom, time(e.OfficeTimeTo) AS OfficeTimeTo, m.MobileNumber
FROM EmployeeDailyDutyRoster r
    LEFT JOIN Members m ON m.LoginName = r.EmployeeID
    LEFT JOIN EmployeeData e ON e.EmployeeID = r.EmployeeID
        AND e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = r.EmployeeID)
WHERE date(r.RosterDate) = date(@RosterDate) AND r.RosterType = @RosterType
ORDER BY e.DepartmentName, r.EmployeeID;
