-- params: @DateFrom, @DateTo, @Department
-- Test results of the registrations from @DateFrom to @DateTo, of the tests of @Department (the
-- test's departments; every test when empty), with the patient, the value and the normal range.
SELECT coalesce(ts.TEST_DEPARTMENTS, '') AS Department, r.TrackNumber, r.EntryOn, r.PatientID, p.PatientName, p.PatientSex,
    getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge, t.TestCode, coalesce(ts.TEST_TITLE_DISPLAY, ts.TEST_NAME, t.TestCode) AS TestName,
    ts.TEST_TYPE, t.EstimatedValue, t.EstimatedValue2, ts.TEST_UNIT, ts.TEST_NORMAL_RANGE, t.Remarks, t.TestBy, t.TestDate
FROM TestResult t JOIN Registration r ON r.TrackNumber = t.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup ts ON ts.TEST_CODE = t.TestCode
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND (coalesce(@Department, '') = '' OR ts.TEST_DEPARTMENTS = @Department)
ORDER BY Department, r.TrackNumber, ts.TestDisplayOrder, t.TestCode;
