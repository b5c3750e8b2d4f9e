-- params: @SampleID, @ReportCode, @SampleDate
-- The report made for any sample ID (PMS_TestReportGenerateAnyID: an analyser's sample, a track
-- number or none registered): the GeneratedReports row of the sample, the report and the sample's
-- day, with its patient (when known) and one row per test of the report with the result saved for
-- the sample that day. Dose1 tells whether the sample's images go in the report; the barcode and
-- logo columns are filled by the caller.
SELECT g.*, g.PatientID AS PatientId, p.PatientName, p.PatientSex, p.PatientAddressLine1, p.PatientCity, p.PatientPhone2, p.PatientBloodGroup,
    r.PatientTrackAge, coalesce(r.TrackDate, g.SampleCollectionDate) AS TrackDate, r.Ward, r.Bed, r.Cabin, d.DOCTOR_NAME,
    t.TestCode, t.Test_Title, t.TEST_TITLE_DISPLAY, t.TEST_TYPE, t.TestUnit, t.NormalRange, t.EstimatedValue, t.EstimatedValue2,
    t.Remarks, CAST(coalesce(g.PF_Dose2, 0) AS INTEGER) AS Dose1,
    NULL AS TrackNumberBarCode, NULL AS PatientIDBarCode, NULL AS COMPANY_LOGO
FROM GeneratedReports g
LEFT JOIN Registration r ON r.TrackNumber = g.TrackNumber
LEFT JOIN Patient p ON p.PatientId = g.PatientID
LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = g.DOCTOR_CODE
LEFT JOIN (SELECT tr.TrackNumber, tr.TestCode, s.TEST_TITLE AS Test_Title, s.TEST_TITLE_DISPLAY, s.TEST_TYPE,
        s.TEST_UNIT AS TestUnit, s.TEST_NORMAL_RANGE AS NormalRange, tr.EstimatedValue, tr.EstimatedValue2, tr.Remarks,
        s.TestDisplayOrder
    FROM TestResult tr INNER JOIN TestSetup s ON s.TEST_CODE = tr.TestCode
    WHERE s.TEST_REPORTS LIKE '%' || @ReportCode || '%' AND date(tr.TestDate) = date(@SampleDate)) t ON t.TrackNumber = g.TrackNumber
WHERE g.TrackNumber = @SampleID AND g.ReportCode = @ReportCode AND date(g.SampleCollectionDate) = date(@SampleDate)
ORDER BY t.TestDisplayOrder;
