-- params: @DateFrom, @DateTo
-- Per service (tests and consultations) registered from @DateFrom to @DateTo: how many, the
-- amount, the discount and the net.
SELECT i.JobType, i.Description AS ServiceCode, coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle,
    coalesce(s.ServiceType, CASE WHEN i.JobType = 'C' THEN 'Consultancy' ELSE '' END) AS ServiceType, count(*) AS NumberOfService,
    sum(coalesce(i.Amount, 0)) AS Amount, sum(coalesce(i.ItemDiscountAmount, 0)) AS ItemDiscountAmount,
    sum(coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0)) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
GROUP BY i.JobType, i.Description ORDER BY ServiceType, ServiceTitle;
