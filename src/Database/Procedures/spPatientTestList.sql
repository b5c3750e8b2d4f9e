-- params: @DateFrom, @DateTo, @ListType
-- Reports made from @DateFrom to @DateTo. Without @ListType: the test results entered, one row
-- per test with the patient; 'Service': the service (diagnostic) reports generated, one row per
-- report with its name and state.
SELECT t.TrackNumber, r.PatientID, p.PatientName, t.TestCode, coalesce(ts.TEST_TITLE_DISPLAY, ts.TEST_NAME, t.TestCode) AS TestName, ts.TEST_TYPE,
    t.EstimatedValue, t.EstimatedValue2, t.TestBy, t.TestDate
FROM TestResult t LEFT JOIN Registration r ON r.TrackNumber = t.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup ts ON ts.TEST_CODE = t.TestCode
WHERE t.TestDate >= @DateFrom AND t.TestDate <= @DateTo ORDER BY t.TestDate, t.TrackNumber;

-- when @ListType = 'Service'
SELECT g.TrackNumber, g.PatientID, p.PatientName, g.ReportCode, tr.Name AS ReportName, tr.Department, g.ReportByDoctor, g.EntryBy, g.entryon,
    g.ReportStatus, g.ReportDeliveryStatus
FROM GeneratedReports g LEFT JOIN Patient p ON p.PatientId = g.PatientID LEFT JOIN TestReports tr ON tr.Code = g.ReportCode
WHERE g.entryon >= @DateFrom AND g.entryon <= @DateTo ORDER BY g.entryon, g.TrackNumber;
