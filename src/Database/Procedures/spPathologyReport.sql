-- params: @TrackNumber, @ReportCode, @Format
-- The generated report of a track (GeneratedReports, in format @Format: a test code or 'auto')
-- with its patient and one row per test of the report (TestSetup.TEST_REPORTS holds the report
-- codes) with the track's result. Dose1 tells whether the track's images go in the report;
-- the barcode columns are filled by the caller.
SELECT g.*, p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2,
    r.PatientTrackAge, r.TrackDate, r.Ward, r.Bed, r.Cabin, d.DOCTOR_NAME,
    t.TestCode, t.Test_Title, t.TEST_TITLE_DISPLAY, t.TEST_TYPE, t.TestUnit, t.NormalRange, t.EstimatedValue, t.EstimatedValue2,
    t.Remarks, CAST(coalesce(g.PF_Dose2, 0) AS INTEGER) AS Dose1,
    NULL AS TrackNumberBarCode, NULL AS ReportIDBarCode, NULL AS PatientIDBarCode
FROM GeneratedReports g
INNER JOIN Registration r ON r.TrackNumber = g.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = g.DOCTOR_CODE
LEFT JOIN (SELECT tr.TrackNumber, tr.TestCode, s.TEST_TITLE AS Test_Title, s.TEST_TITLE_DISPLAY, s.TEST_TYPE,
        s.TEST_UNIT AS TestUnit, s.TEST_NORMAL_RANGE AS NormalRange, tr.EstimatedValue, tr.EstimatedValue2, tr.Remarks,
        s.TestDisplayOrder
    FROM TestResult tr INNER JOIN TestSetup s ON s.TEST_CODE = tr.TestCode
    WHERE s.TEST_REPORTS LIKE '%' || @ReportCode || '%') t ON t.TrackNumber = g.TrackNumber
WHERE g.TrackNumber = @TrackNumber AND g.ReportCode = @ReportCode AND g.ReportFormat = @Format
ORDER BY t.TestDisplayOrder;
