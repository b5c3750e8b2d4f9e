-- params: @DateFrom, @DateTo, @ReportOption, @EmployeeID
-- Attendance (EmployeeAttendance) from @DateFrom to @DateTo measured against each employee's
-- office hours (latest job record): minutes late after OfficeTimeFrom, minutes left before
-- OfficeTimeTo, hours worked and, for employees with OT, hours after OfficeTimeTo.
-- @ReportOption 3: the job card of @EmployeeID (every day present); otherwise the irregular
-- attendance of every employee (the days late in or early out).
SELECT * FROM (
    SELECT a.EmployeeID, m.MemberName AS EmployeeName, e.JobID, e.EmployeePosition, e.DepartmentName, e.SectionName,
        date(a.AttendanceDate) AS AttendanceDate, time(a.InTime) AS InTime, time(a.OutTime) AS OutTime,
        time(e.OfficeTimeFrom) AS OfficeTimeFrom, time(e.OfficeTimeTo) AS OfficeTimeTo,
        max(0, CAST(round((julianday('2000-01-01 ' || time(a.InTime)) - julianday('2000-01-01 ' || time(e.OfficeTimeFrom))) * 1440) AS INTEGER)) AS LateMinutes,
        max(0, CAST(round((julianday('2000-01-01 ' || time(e.OfficeTimeTo)) - julianday('2000-01-01 ' || time(a.OutTime))) * 1440) AS INTEGER)) AS EarlyLeaveMinutes,
        round((julianday('2000-01-01 ' || time(a.OutTime)) - julianday('2000-01-01 ' || time(a.InTime))) * 24, 2) AS WorkedHours,
        CASE WHEN coalesce(e.OT, 0) = 1 THEN max(0, round((julianday('2000-01-01 ' || time(a.OutTime)) - julianday('2000-01-01 ' || time(e.OfficeTimeTo))) * 24, 2)) ELSE 0 END AS OTHours
    FROM EmployeeAttendance a
        LEFT JOIN Members m ON m.LoginName = a.EmployeeID
        LEFT JOIN EmployeeData e ON e.EmployeeID = a.EmployeeID
            AND e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = a.EmployeeID)
    WHERE a.AttendanceDate BETWEEN date(@DateFrom) AND @DateTo)
WHERE (coalesce(@ReportOption, 0) = 3 AND EmployeeID = @EmployeeID)
    OR (coalesce(@ReportOption, 0) <> 3 AND (LateMinutes > 0 OR EarlyLeaveMinutes > 0))
ORDER BY AttendanceDate, EmployeeID;
