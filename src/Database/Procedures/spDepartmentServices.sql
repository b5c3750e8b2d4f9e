-- params: @DateFrom, @DateTo, @Department
-- Test services registered from @DateFrom to @DateTo whose service belongs to @Department (its
-- service group or type; every service when empty), one row per item with the patient.
SELECT coalesce(s.ServiceGroup, '') AS Department, coalesce(s.ServiceType, '') AS ServiceType, i.Description AS ServiceCode,
    coalesce(s.ServiceTitle, i.Description) AS ServiceTitle, r.TrackNumber, r.EntryOn, r.EntryBy, r.PatientID, p.PatientName, p.PatientSex,
    getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge, r.ReferredBy, coalesce(i.Amount, 0) AS Amount,
    coalesce(i.ItemDiscountAmount, 0) AS ItemDiscountAmount, coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON s.ServiceCode = i.Description
WHERE i.JobType = 'T' AND r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
    AND (coalesce(@Department, '') = '' OR s.ServiceGroup = @Department OR s.ServiceType = @Department)
ORDER BY Department, ServiceType, ServiceTitle, r.TrackNumber;
