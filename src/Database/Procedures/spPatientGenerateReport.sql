-- params: @DateFrom, @DateTo
-- Diagnostic report records: the reports generated from @DateFrom to @DateTo with the patient,
-- the report's name and department, the doctor and their state.
SELECT g.TrackNumber, g.PatientID, p.PatientName, p.PatientSex, g.ReportCode, tr.Name AS ReportName, tr.Department, g.DOCTOR_CODE,
    g.ReportByDoctor, g.EntryBy, g.entryon, g.SampleCollectionDate, coalesce(g.IsCompleted, 0) AS IsCompleted, g.ReportStatus, g.ReportDeliveryStatus
FROM GeneratedReports g LEFT JOIN Patient p ON p.PatientId = g.PatientID LEFT JOIN TestReports tr ON tr.Code = g.ReportCode
WHERE g.entryon >= @DateFrom AND g.entryon <= @DateTo ORDER BY g.entryon, g.TrackNumber;
