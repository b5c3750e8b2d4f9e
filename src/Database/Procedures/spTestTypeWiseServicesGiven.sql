-- params: @DateFrom, @DateTo
-- Services given to the patients registered from @DateFrom to @DateTo, by test type (the service
-- type; consultations are of the type Consultancy): one row per registered service with its
-- patient, the amount, the discount and the net.
SELECT coalesce(s.ServiceType, CASE WHEN i.JobType = 'C' THEN 'Consultancy' ELSE '' END) AS ServiceType, r.EntryOn, r.TrackNumber, r.PatientID,
    p.PatientName, i.JobType, i.Description AS ServiceCode, coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle,
    coalesce(i.Amount, 0) AS Amount, coalesce(i.ItemDiscountAmount, 0) AS ItemDiscountAmount, coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
ORDER BY ServiceType, r.EntryOn, ServiceTitle;
