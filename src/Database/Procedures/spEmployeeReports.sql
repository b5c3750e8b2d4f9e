-- params: @ReportName, @DateFrom, @DateTo, @LoginName
-- Member and employee lists and cards, picked by @ReportName. @LoginName picks one member; an
-- empty one takes every member. MemberIDBarcode is left for the form to fill with the ID's barcode.

-- when @ReportName = 'MemberDetails'
-- The member's card: the member with the latest job record, its status described.
SELECT m.*, s.Description AS StatusDescription, e.JobID, e.EmployeePosition, e.DepartmentName, e.SectionName, e.Line,
    e.HRStatus, e.JoiningDateTime, e.BranchName, CAST(NULL AS BLOB) AS MemberIDBarcode
FROM Members m LEFT JOIN MemberStatus s ON s.Status = m.Status
    LEFT JOIN EmployeeData e ON e.EmployeeID = m.LoginName
        AND e.JoiningDateTime = (SELECT max(JoiningDateTime) FROM EmployeeData WHERE EmployeeID = m.LoginName)
WHERE m.LoginName = @LoginName OR coalesce(@LoginName, '') = ''
ORDER BY m.LoginName;

-- when @ReportName = 'HemophiliaMemberList'
-- Members diagnosed with haemophilia, one row per diagnosis.
SELECT m.*, s.Description AS StatusDescription, d.DiseaseName, d.DiagnosisDate, d.FactorLevel, d.SeverityLevel, d.Inhibitor,
    d.DeificitFactor, d.DiseaseClass, CAST(NULL AS BLOB) AS MemberIDBarcode
FROM Members m JOIN MemberDiseases d ON d.MemberID = m.LoginName LEFT JOIN MemberStatus s ON s.Status = m.Status
WHERE d.DiseaseName LIKE 'Hemophilia%' AND (m.LoginName = @LoginName OR coalesce(@LoginName, '') = '')
ORDER BY m.LoginName;

-- when @ReportName = 'LisOfDeceasedMember'
-- Members whose status is deceased, with the status date from @DateFrom to @DateTo.
SELECT m.*, s.Description AS StatusDescription, CAST(NULL AS BLOB) AS MemberIDBarcode
FROM Members m JOIN MemberStatus s ON s.Status = m.Status
WHERE s.Description LIKE 'Deceased%' AND m.StatusDate BETWEEN @DateFrom AND @DateTo
    AND (m.LoginName = @LoginName OR coalesce(@LoginName, '') = '')
ORDER BY m.StatusDate;
