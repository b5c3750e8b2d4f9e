-- params: @DateFrom, @DateTo, @Department, @Report, @TrackNo
-- Test items (RegistrationItems, JobType 'T', the test code in Description) of the tracks
-- registered from @DateFrom to the end of @DateTo whose report is not generated yet
-- (ReportGeneration not 1), of the department @Department (the test's TestSetup.TEST_DEPARTMENTS
-- or the Department of one of its reports; all when empty). Without @Report they are listed item
-- by item (FilterPatientManagement's "Patient Non-Generated Reports", the report filter).

-- when @Report = 'NonGeneratedReportDepartmentWise'
-- One row per track (the search lists of PMS_TestReportGenerate3 and PMS_TestReportStatus: the
-- track number first).
SELECT TrackNumber, PatientID, PatientName, group_concat(TestTitle, ', ') AS Tests, count(*) AS TestCount,
    min(TrackDate) AS TrackDate, max(PatientPhone2) AS PatientPhone2
FROM (SELECT r.TrackNumber, r.TrackDate, r.PatientID, p.PatientName, p.PatientPhone2, i.Description AS TestCode,
        coalesce(t.TEST_TITLE, i.Description) AS TestTitle,
        coalesce((SELECT tr.Department FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND coalesce(tr.Department, '') <> '' LIMIT 1), t.TEST_DEPARTMENTS, '') AS Department,
        i.AppointmentDate, coalesce(i.SampleCollection, '') AS SampleCollection, i.SampleCollectionDateTime,
        coalesce(i.NonPreparationExplanation, '') AS NonPreparationExplanation, i.Amount
    FROM RegistrationItems i
    INNER JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup t ON t.TEST_CODE = i.Description
    WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) <> 1
        AND date(r.TrackDate) BETWEEN date(@DateFrom) AND date(coalesce(@DateTo, @DateFrom))
        AND (coalesce(@Department, '') = '' OR t.TEST_DEPARTMENTS LIKE '%' || @Department || '%'
            OR EXISTS (SELECT 1 FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND tr.Department = @Department))) n
GROUP BY TrackNumber, PatientID, PatientName ORDER BY TrackNumber;

-- when @Report = 'PendingTracksDepartmentWise'
-- Tracks whose samples are collected and whose reports are still due, oldest collection first;
-- AlarmState 1 once the first sample has waited over two hours.
SELECT TrackNumber, strftime('%H:%M', min(SampleCollectionDateTime)) AS LabSampleCollectionTimeDisplay,
    min(SampleCollectionDateTime) AS LabSampleCollectionTime,
    CASE WHEN (julianday('now', 'localtime') - julianday(min(SampleCollectionDateTime))) * 24 > 2 THEN 1 ELSE 0 END AS AlarmState
FROM (SELECT r.TrackNumber, r.TrackDate, r.PatientID, p.PatientName, p.PatientPhone2, i.Description AS TestCode,
        coalesce(t.TEST_TITLE, i.Description) AS TestTitle,
        coalesce((SELECT tr.Department FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND coalesce(tr.Department, '') <> '' LIMIT 1), t.TEST_DEPARTMENTS, '') AS Department,
        i.AppointmentDate, coalesce(i.SampleCollection, '') AS SampleCollection, i.SampleCollectionDateTime,
        coalesce(i.NonPreparationExplanation, '') AS NonPreparationExplanation, i.Amount
    FROM RegistrationItems i
    INNER JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup t ON t.TEST_CODE = i.Description
    WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) <> 1
        AND date(r.TrackDate) BETWEEN date(@DateFrom) AND date(coalesce(@DateTo, @DateFrom))
        AND (coalesce(@Department, '') = '' OR t.TEST_DEPARTMENTS LIKE '%' || @Department || '%'
            OR EXISTS (SELECT 1 FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND tr.Department = @Department))) n
WHERE SampleCollectionDateTime IS NOT NULL
GROUP BY TrackNumber ORDER BY min(SampleCollectionDateTime);

-- when @Report = 'PendingTrackDetails'
-- Item by item, of one track when @TrackNo is given.
SELECT TrackNumber, TestCode, TestTitle, PatientName, SampleCollection, SampleCollectionDateTime, NonPreparationExplanation
FROM (SELECT r.TrackNumber, r.TrackDate, r.PatientID, p.PatientName, p.PatientPhone2, i.Description AS TestCode,
        coalesce(t.TEST_TITLE, i.Description) AS TestTitle,
        coalesce((SELECT tr.Department FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND coalesce(tr.Department, '') <> '' LIMIT 1), t.TEST_DEPARTMENTS, '') AS Department,
        i.AppointmentDate, coalesce(i.SampleCollection, '') AS SampleCollection, i.SampleCollectionDateTime,
        coalesce(i.NonPreparationExplanation, '') AS NonPreparationExplanation, i.Amount
    FROM RegistrationItems i
    INNER JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup t ON t.TEST_CODE = i.Description
    WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) <> 1
        AND date(r.TrackDate) BETWEEN date(@DateFrom) AND date(coalesce(@DateTo, @DateFrom))
        AND (coalesce(@Department, '') = '' OR t.TEST_DEPARTMENTS LIKE '%' || @Department || '%'
            OR EXISTS (SELECT 1 FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND tr.Department = @Department))) n
WHERE coalesce(@TrackNo, '') = '' OR TrackNumber = @TrackNo
ORDER BY TrackNumber, TestTitle;

-- when 1 = 1
SELECT TrackNumber, TrackDate, PatientID, PatientName, PatientPhone2, TestCode, TestTitle, Department, AppointmentDate,
    SampleCollection, SampleCollectionDateTime, NonPreparationExplanation, Amount
FROM (SELECT r.TrackNumber, r.TrackDate, r.PatientID, p.PatientName, p.PatientPhone2, i.Description AS TestCode,
        coalesce(t.TEST_TITLE, i.Description) AS TestTitle,
        coalesce((SELECT tr.Department FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND coalesce(tr.Department, '') <> '' LIMIT 1), t.TEST_DEPARTMENTS, '') AS Department,
        i.AppointmentDate, coalesce(i.SampleCollection, '') AS SampleCollection, i.SampleCollectionDateTime,
        coalesce(i.NonPreparationExplanation, '') AS NonPreparationExplanation, i.Amount
    FROM RegistrationItems i
    INNER JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup t ON t.TEST_CODE = i.Description
    WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) <> 1
        AND date(r.TrackDate) BETWEEN date(@DateFrom) AND date(coalesce(@DateTo, @DateFrom))
        AND (coalesce(@Department, '') = '' OR t.TEST_DEPARTMENTS LIKE '%' || @Department || '%'
            OR EXISTS (SELECT 1 FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND tr.Department = @Department))) n
ORDER BY TrackNumber, TestTitle;
