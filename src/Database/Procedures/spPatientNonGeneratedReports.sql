-- params: @DateFrom, @DateTo, @Department, @Report, @TrackNo
-- Test items (RegistrationItems, JobType 'T', the test code in Description) of the tracks
-- registered from @DateFrom to the end of @DateTo whose report is not generated yet
-- (ReportGeneration not 1), of the department @Department (the test's TestSetup.TEST_DEPARTMENTS
-- or the Department of one of its reports; all when empty). The last section lists them item by
-- item (FilterPatientManagement's "Patient Non-Generated Reports", the report filter).
CREATE TEMP TABLE IF NOT EXISTS NonGenerated (TrackNumber TEXT, TrackDate DATETIME, PatientID TEXT, PatientName TEXT,
    PatientPhone2 TEXT, TestCode TEXT, TestTitle TEXT, Department TEXT, AppointmentDate DATETIME, SampleCollection TEXT,
    SampleCollectionDateTime DATETIME, NonPreparationExplanation TEXT, Amount NUMERIC);
DELETE FROM NonGenerated;
INSERT INTO NonGenerated
SELECT r.TrackNumber, r.TrackDate, r.PatientID, p.PatientName, p.PatientPhone2, i.Description, coalesce(t.TEST_TITLE, i.Description),
    coalesce((SELECT tr.Department FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND coalesce(tr.Department, '') <> '' LIMIT 1), t.TEST_DEPARTMENTS, ''),
    i.AppointmentDate, coalesce(i.SampleCollection, ''), i.SampleCollectionDateTime, coalesce(i.NonPreparationExplanation, ''), i.Amount
FROM RegistrationItems i
INNER JOIN Registration r ON r.TrackNumber = i.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
LEFT JOIN TestSetup t ON t.TEST_CODE = i.Description
WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) <> 1
    AND date(r.TrackDate) BETWEEN date(@DateFrom) AND date(coalesce(@DateTo, @DateFrom))
    AND (coalesce(@Department, '') = '' OR t.TEST_DEPARTMENTS LIKE '%' || @Department || '%'
        OR EXISTS (SELECT 1 FROM TestReports tr WHERE t.TEST_REPORTS LIKE '%' || tr.Code || '%' AND tr.Department = @Department));

-- when @Report = 'NonGeneratedReportDepartmentWise'
-- One row per track (PMS_TestReportGenerate3's search list: the track number first).
SELECT TrackNumber, PatientID, PatientName, group_concat(TestTitle, ', ') AS Tests, count(*) AS TestCount,
    min(TrackDate) AS TrackDate, max(PatientPhone2) AS PatientPhone2
FROM NonGenerated GROUP BY TrackNumber, PatientID, PatientName ORDER BY TrackNumber;

-- when @Report = 'PendingTracksDepartmentWise'
-- Tracks whose samples are collected and whose reports are still due, oldest collection first;
-- AlarmState 1 once the first sample has waited over two hours.
SELECT TrackNumber, strftime('%H:%M', min(SampleCollectionDateTime)) AS LabSampleCollectionTimeDisplay,
    min(SampleCollectionDateTime) AS LabSampleCollectionTime,
    CASE WHEN (julianday('now', 'localtime') - julianday(min(SampleCollectionDateTime))) * 24 > 2 THEN 1 ELSE 0 END AS AlarmState
FROM NonGenerated WHERE SampleCollectionDateTime IS NOT NULL
GROUP BY TrackNumber ORDER BY min(SampleCollectionDateTime);

-- when @Report = 'PendingTrackDetails'
-- Item by item, of one track when @TrackNo is given.
SELECT TrackNumber, TestCode, TestTitle, PatientName, SampleCollection, SampleCollectionDateTime, NonPreparationExplanation
FROM NonGenerated WHERE coalesce(@TrackNo, '') = '' OR TrackNumber = @TrackNo
ORDER BY TrackNumber, TestTitle;

-- when 1 = 1
SELECT TrackNumber, TrackDate, PatientID, PatientName, PatientPhone2, TestCode, TestTitle, Department, AppointmentDate,
    SampleCollection, SampleCollectionDateTime, NonPreparationExplanation, Amount
FROM NonGenerated ORDER BY TrackNumber, TestTitle;
