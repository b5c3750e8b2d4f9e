-- params: @RecordName, @DateFrom, @DateTo, @Administrator, @EntryBy, @TrackNo, @ID, @ReceiptNumber, @DepartmentName
-- Patient management records, picked by @RecordName; each section returns the grid the search
-- window (FormGeneralSearchWithOrder) shows.

-- when @RecordName = 'PMS_SeviceRemain'
-- Services (tests, JobType 'T') booked for @DateFrom to @DateTo whose report is not generated
-- yet, with whether the sample is collected; an administrator (@Administrator = 1) sees every
-- registration, another user only those @EntryBy made.
SELECT r.TrackNumber, r.PatientID, p.PatientName, i.Description AS ServiceCode,
    (SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = i.Description LIMIT 1) AS ServiceTitle,
    i.AppointmentDate, CASE WHEN coalesce(i.SampleCollection, '0') = '1' THEN 'Yes' ELSE 'No' END AS SampleCollected
FROM RegistrationItems i
JOIN Registration r ON r.TrackNumber = i.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE i.JobType = 'T' AND coalesce(i.ReportGeneration, 0) = 0
    AND i.AppointmentDate BETWEEN @DateFrom AND @DateTo
    AND (@Administrator = 1 OR r.EntryBy = @EntryBy)
ORDER BY r.TrackNumber, i.Description;
