-- params: @DateFrom, @DateTo
-- The services registered from @DateFrom to @DateTo, one row per item with its service type
-- (consultations are of the type Consultancy), patient, amount and discount.
SELECT coalesce(s.ServiceType, CASE WHEN i.JobType = 'C' THEN 'Consultancy' ELSE '' END) AS ServiceType,
    i.Description AS ServiceCode, coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle, s.ServiceGroup,
    r.TrackNumber, r.EntryOn, r.EntryBy, p.PatientName, coalesce(i.Amount, 0) AS Amount, coalesce(i.ItemDiscountAmount, 0) AS ItemDiscountAmount,
    coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
ORDER BY ServiceType, ServiceTitle, r.TrackNumber;
