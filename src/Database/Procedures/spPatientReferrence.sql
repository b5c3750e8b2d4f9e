-- params: @DateFrom, @DateTo, @ReferredBy
-- Patients registered from @DateFrom to @DateTo on the referral of doctor @ReferredBy (of every
-- referring doctor if it is empty): one row per registered service, with the visit's bill,
-- discount, amount paid (sum of RegistrationPayments) and due. Patient Referred By groups them by
-- doctor and visit; the details list the services too.
SELECT r.ReferredBy, d.Doctor_Name AS ReferredByName, r.TrackNumber, r.EntryOn, r.PatientID, p.PatientName, p.PatientSex,
    getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge, i.Description AS ServiceCode,
    coalesce(s.ServiceTitle, dc.Doctor_Name, i.Description) AS ServiceTitle, coalesce(i.Amount, 0) AS Amount,
    coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
    coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount
FROM Registration r JOIN RegistrationItems i ON i.TrackNumber = r.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup dc ON i.JobType = 'C' AND dc.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND coalesce(r.ReferredBy, '') <> ''
    AND (coalesce(@ReferredBy, '') = '' OR r.ReferredBy = @ReferredBy)
ORDER BY ReferredByName, r.TrackNumber, ServiceTitle;
