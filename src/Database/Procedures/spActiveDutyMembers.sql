-- params: @ReportOption, @Active
-- Employees whose latest job record is active (@Active = 1) or not (0), with their member record:
-- position, area, department, education and contact (the education & allegations and the
-- position-area reports; @ReportOption 1 is the only list the callers ask for).
SELECT e.EmployeeID, m.MemberName AS EmployeeName, e.JobID, e.JoiningDateTime, e.HRStatus, e.EmployeePosition, e.DepartmentName,
    e.SectionName, e.Line, e.JobArea, e.BranchName, e.GrossSalary, m.Education, m.MobileNumber, m.EmailAddress, m.AddressLine1,
    m.DateofBirth, d.BloodGroup, d.FathersName, d.NationalID,
    (SELECT group_concat(EducationExamName || ' ' || coalesce(EducationPassingYear, ''), ', ') FROM MemberEducation WHERE MemberID = e.EmployeeID) AS EducationDetails,
    (SELECT count(*) FROM MemberAllegation WHERE MemberID = e.EmployeeID) AS Allegations
FROM EmployeeData e
    LEFT JOIN Members m ON m.LoginName = e.EmployeeID
    LEFT JOIN MemberDetails d ON d.MemberID = e.EmployeeID
WHERE e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = e.EmployeeID)
    AND coalesce(e.Active, 0) = coalesce(@Active, 1) AND coalesce(@ReportOption, 1) = 1
ORDER BY e.JobArea, e.EmployeePosition, e.EmployeeID;
