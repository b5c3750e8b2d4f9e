-- params: @DateFrom, @DateTo
-- Number of tests done per test (results entered from @DateFrom to @DateTo).
SELECT t.TestCode, coalesce(ts.TEST_TITLE_DISPLAY, ts.TEST_NAME, t.TestCode) AS TestName, coalesce(ts.TEST_TYPE, '') AS TEST_TYPE,
    count(*) AS NumberOfTest, count(DISTINCT t.TrackNumber) AS NumberOfPatient
FROM TestResult t LEFT JOIN TestSetup ts ON ts.TEST_CODE = t.TestCode
WHERE t.TestDate >= @DateFrom AND t.TestDate <= @DateTo
GROUP BY t.TestCode ORDER BY TEST_TYPE, TestName;
