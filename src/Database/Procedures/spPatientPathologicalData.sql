-- params: @DateFrom, @DateTo, @Option
-- Pathological data of the results entered from @DateFrom to @DateTo. @Option 1: one row per
-- result with the patient's sex and age in years; 2: per test and sex, how many results and the
-- lowest, highest and average value (of the numeric values).
SELECT t.TrackNumber, r.PatientID, p.PatientName, coalesce(p.PatientSex, '') AS PatientSex,
    coalesce(substr(r.PatientTrackAge, 1, length(r.PatientTrackAge) - 4) * 1, 0) AS PatientAge, p.PatientCity, t.TestCode,
    coalesce(ts.TEST_TITLE_DISPLAY, ts.TEST_NAME, t.TestCode) AS TestName, t.EstimatedValue, ts.TEST_UNIT, ts.TEST_NORMAL_RANGE, t.TestDate
FROM TestResult t LEFT JOIN Registration r ON r.TrackNumber = t.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup ts ON ts.TEST_CODE = t.TestCode
WHERE t.TestDate >= @DateFrom AND t.TestDate <= @DateTo ORDER BY t.TestCode, t.TrackNumber;

-- when @Option = 2
SELECT t.TestCode, coalesce(ts.TEST_TITLE_DISPLAY, ts.TEST_NAME, t.TestCode) AS TestName, coalesce(p.PatientSex, '') AS PatientSex,
    count(*) AS NumberOfResult, min(t.EstimatedValue * 1) AS MinValue, max(t.EstimatedValue * 1) AS MaxValue,
    round(avg(t.EstimatedValue * 1), 2) AS AverageValue, ts.TEST_UNIT
FROM TestResult t LEFT JOIN Registration r ON r.TrackNumber = t.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN TestSetup ts ON ts.TEST_CODE = t.TestCode
WHERE t.TestDate >= @DateFrom AND t.TestDate <= @DateTo
GROUP BY t.TestCode, coalesce(p.PatientSex, '') ORDER BY t.TestCode, PatientSex;
