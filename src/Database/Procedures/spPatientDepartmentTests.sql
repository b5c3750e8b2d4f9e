-- params: @Department
-- The lab tests of a department (all tests when none is chosen) as the LIS console matches an
-- analyser's results: Test_Name is the name the analyser sends, TEST_NAME_SEQUENCE 2 the test
-- read from a sample whose ID is "02", 1 every other.
SELECT TEST_CODE AS Test_Code, TEST_NAME AS Test_Name,
    CAST(coalesce(nullif(TEST_NAME_SEQUENCE, ''), 1) AS INTEGER) AS TEST_NAME_SEQUENCE, TEST_TITLE
FROM TestSetup
WHERE coalesce(@Department, '') = '' OR TEST_DEPARTMENTS LIKE '%' || @Department || '%'
ORDER BY TEST_CODE;
