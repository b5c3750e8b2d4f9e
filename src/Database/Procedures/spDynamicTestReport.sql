-- params: @TrackNumber, @ReportCode
-- The track whose report is being generated (PMS_TestReportGenerate3): its patient and the
-- doctor who referred it, which the new GeneratedReports row keeps.
SELECT TrackNumber, @ReportCode AS ReportCode, PatientID, coalesce(ReferredBy, '') AS DOCTOR_CODE
FROM Registration WHERE TrackNumber = @TrackNumber;
