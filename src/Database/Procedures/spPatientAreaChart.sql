-- params: @SampleID, @BySampleID
-- The peaks an analyser reported for a sample (HPLC and the like): the sample's
-- DataImportDataChart rows whose ChartValue is "time:area" (retention time in minutes, area),
-- one row per peak in order of time. @BySampleID 1 matches the analyser's sample ID only;
-- otherwise the value may also be the track number the sample was imported under.
SELECT TestName AS PeakName, CAST(substr(ChartValue, 1, instr(ChartValue, ':') - 1) AS REAL) AS Time,
    CAST(substr(ChartValue, instr(ChartValue, ':') + 1) AS REAL) AS Area
FROM DataImportDataChart
WHERE instr(ChartValue, ':') > 0
    AND (SampleID = @SampleID OR (coalesce(@BySampleID, 0) <> 1 AND TrackNumber = @SampleID))
ORDER BY Time;
