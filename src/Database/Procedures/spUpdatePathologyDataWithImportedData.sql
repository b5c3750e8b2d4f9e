-- params: @EntryOn, @UserName
-- Carries imported analyser results into the patients' pathology results (TestResult): every
-- DataImportData row of the import made at @EntryOn (track Field3, test code Field16, result
-- Field5, second result Field8) sets the result of that test on that track, or adds it when the
-- track is registered. Called with the user alone (the exception import), it carries every
-- imported row; the newest row of a track and test wins.
UPDATE TestResult SET
    EstimatedValue = (SELECT d.Field5 FROM DataImportData d WHERE d.rowid = (SELECT max(x.rowid) FROM DataImportData x
        WHERE (@UserName IS NULL OR x.EntryOn = @EntryOn) AND coalesce(x.Field5, '') <> '' AND x.Field3 = TestResult.TrackNumber AND x.Field16 = TestResult.TestCode)),
    EstimatedValue2 = (SELECT coalesce(d.Field8, '') FROM DataImportData d WHERE d.rowid = (SELECT max(x.rowid) FROM DataImportData x
        WHERE (@UserName IS NULL OR x.EntryOn = @EntryOn) AND coalesce(x.Field5, '') <> '' AND x.Field3 = TestResult.TrackNumber AND x.Field16 = TestResult.TestCode)),
    TestBy = coalesce(@UserName, @EntryOn), TestDate = datetime('now', 'localtime')
WHERE EXISTS (SELECT 1 FROM DataImportData x WHERE (@UserName IS NULL OR x.EntryOn = @EntryOn) AND coalesce(x.Field5, '') <> '' AND x.Field3 = TestResult.TrackNumber AND x.Field16 = TestResult.TestCode);
INSERT INTO TestResult (TrackNumber, TestCode, EstimatedValue, EstimatedValue2, TestBy, TestDate)
SELECT d.Field3, d.Field16, d.Field5, coalesce(d.Field8, ''), coalesce(@UserName, @EntryOn), datetime('now', 'localtime')
FROM DataImportData d
WHERE d.rowid IN (SELECT max(x.rowid) FROM DataImportData x WHERE (@UserName IS NULL OR x.EntryOn = @EntryOn) AND coalesce(x.Field5, '') <> '' AND coalesce(x.Field16, '') <> '' GROUP BY x.Field3, x.Field16)
    AND EXISTS (SELECT 1 FROM Registration r WHERE r.TrackNumber = d.Field3)
    AND NOT EXISTS (SELECT 1 FROM TestResult t WHERE t.TrackNumber = d.Field3 AND t.TestCode = d.Field16);
