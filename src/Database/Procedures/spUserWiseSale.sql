-- params: @DateFrom, @DateTo, @UserName
-- Services sold from @DateFrom to @DateTo by user @UserName (every user when empty), one row
-- per registration item.
SELECT r.EntryBy, r.TrackNumber, r.EntryOn, p.PatientName, i.JobType, i.Description AS ServiceCode,
    coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle, coalesce(i.Amount, 0) AS Amount,
    coalesce(i.ItemDiscountAmount, 0) AS ItemDiscountAmount, coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND (coalesce(@UserName, '') = '' OR r.EntryBy = @UserName)
ORDER BY r.EntryBy, r.TrackNumber;
