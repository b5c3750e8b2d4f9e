-- params: @TrackNumber, @ReportCode
-- The culture sensitivity grid of a track's report (CultureTestResult, saved by
-- PMS_TestReportGenerate3): each antibiotic with its results against bacteria A, B and C.
SELECT TrackNumber, ReportCode, AntibioticName, MIC, BacteriaA, ResultA, BacteriaB, ResultB, BacteriaC, ResultC
FROM CultureTestResult WHERE TrackNumber = @TrackNumber AND ReportCode = @ReportCode;
