-- params: @DateFrom, @DateTo, @SearchOption, @Flag, @Department
-- Registered test items from @DateFrom to @DateTo. @SearchOption 98 is the department lab work
-- sheet: the items whose service belongs to @Department (its service group or type), one row
-- per item with the patient, the service and the sample state.
SELECT r.TrackNumber, r.EntryOn, r.PatientID, p.PatientName, p.PatientSex, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge,
    r.ReferredBy, i.Description AS ServiceCode, s.ServiceTitle, s.ServiceType, s.ServiceGroup, i.AppointmentDate, i.AppointmentTime,
    i.SampleCollection, i.SampleCollectionDateTime, i.ReportGeneration, i.ItemNote
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON s.ServiceCode = i.Description
WHERE i.JobType = 'T' AND r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
    AND (@SearchOption <> 98 OR coalesce(@Department, '') = '' OR s.ServiceGroup = @Department OR s.ServiceType = @Department)
ORDER BY r.TrackNumber, s.ServiceTitle;
