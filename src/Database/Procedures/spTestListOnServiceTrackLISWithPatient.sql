-- params: @TrackNumber, @MachineName, @ExcludeExistingDBTest, @SampleID, @AssayType
-- The order an analyser gets for a track: the track's patient (name, birth date yyyyMMdd, sex
-- M/F) and, for each lab test registered on the track that the machine runs (LISAssayList
-- assay of the test's name, active, of the sample's assay type where one is set), the assay
-- code and name. Tests read from a sample whose ID is "02" are those of TEST_NAME_SEQUENCE 2.
-- With @ExcludeExistingDBTest the tests that already have a result are left out.
SELECT r.TrackNumber, coalesce(p.PatientName, '') AS PatientName,
    coalesce(strftime('%Y%m%d', p.PatientBirthDate), '') AS PatientBirthdate,
    upper(substr(coalesce(p.PatientSex, ''), 1, 1)) AS PatientSex,
    a.AssayCode AS TEST_CODE, a.AssayName AS TEST_NAME, coalesce(a.AssayType, '') AS AssayType
FROM Registration r
LEFT JOIN Patient p ON p.PatientId = r.PatientID
INNER JOIN RegistrationItems ri ON ri.TrackNumber = r.TrackNumber AND ri.JobType = 'T'
INNER JOIN TestSetup t ON t.TEST_CODE = ri.Description
INNER JOIN LISAssayList a ON a.MachineName = @MachineName AND a.AssayName = t.TEST_NAME AND coalesce(a.AssayActive, 1) = 1
WHERE r.TrackNumber = @TrackNumber
    AND CAST(coalesce(nullif(t.TEST_NAME_SEQUENCE, ''), 1) AS INTEGER) = CASE WHEN @SampleID = '02' THEN 2 ELSE 1 END
    AND (coalesce(@AssayType, '') = '' OR coalesce(a.AssayType, '') = '' OR a.AssayType = @AssayType)
    AND (coalesce(@ExcludeExistingDBTest, 0) = 0 OR NOT EXISTS (SELECT 1 FROM TestResult tr
        WHERE tr.TrackNumber = r.TrackNumber AND tr.TestCode = t.TEST_CODE AND coalesce(tr.EstimatedValue, '') <> ''))
GROUP BY a.AssayCode
ORDER BY a.AssayCode;
