-- params: @TrackNumber, @rType, @DateFrom, @DateTo
-- The money receipt (invoice slip) of a registration, one row per item, day registrations
-- (Registration) and evening ones (RegistrationEvening) alike. With @TrackNumber: that track.
-- Without it, the registrations of @DateFrom to @DateTo: @rType 0 those registered in the range,
-- @rType 1 those registered before it whose payments were taken or changed in it (the edited
-- ones). TotalPayment is what the track's payments add up to, DueAmount what is left to pay.
-- TrackNumberBarCode is left for the form to fill.
SELECT r.TrackNumber, r.PatientID, p.PatientName, p.PatientSex, p.PatientPhone2, p.PatientAddressLine1, p.PatientCity,
    dbo.getYearMonthDayAge(r.PatientTrackAge) AS PatientAge, r.EntryOn, r.TrackDate, r.EntryBy, r.RoomNo, r.Ward, r.Bed, r.Cabin,
    r.ReferredBy, (SELECT Doctor_Name FROM DoctorSetup WHERE DOCTOR_CODE = r.ReferredBy LIMIT 1) AS ReferredByName,
    r.CareOf, (SELECT CAREOf_NAME FROM CareofSetup WHERE CAREOF_CODE = r.CareOf LIMIT 1) AS CareOfName,
    i.JobType, i.Description AS ServiceCode,
    CASE WHEN i.JobType = 'C' THEN (SELECT Doctor_Name FROM DoctorSetup WHERE DOCTOR_CODE = i.Description LIMIT 1) ELSE (SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = i.Description LIMIT 1) END AS ServiceTitle,
    i.Amount, coalesce(i.ItemDiscountAmount, 0) AS ItemDiscountAmount, i.AppointmentDate, i.AppointmentTime, i.ItemNote,
    r.TotalRegistrationCharge, r.DiscountAmount, r.TotalRegistrationCharge - r.DiscountAmount AS NetBill,
    r.PaidAmount AS TotalPayment, r.TotalRegistrationCharge - r.DiscountAmount - r.PaidAmount AS DueAmount,
    CAST(NULL AS BLOB) AS TrackNumberBarCode
FROM (
    SELECT g.TrackNumber, g.PatientID, g.EntryOn, g.TrackDate, g.Ward, g.Bed, g.Cabin, g.EntryBy, g.TotalRegistrationCharge, g.DiscountAmount, g.RoomNo, g.PatientTrackAge, g.ReferredBy, g.CareOf, coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = g.TrackNumber), 0) AS PaidAmount,
        (SELECT max(PaymentOn) FROM RegistrationPayments WHERE TrackNumber = g.TrackNumber AND PaymentOn BETWEEN @DateFrom AND @DateTo) AS PaidInRange
    FROM Registration g
    UNION ALL
    SELECT g.TrackNumber, g.PatientID, g.EntryOn, g.TrackDate, g.Ward, g.Bed, g.Cabin, g.EntryBy, g.TotalRegistrationCharge, g.DiscountAmount, g.RoomNo, g.PatientTrackAge, g.ReferredBy, g.CareOf, coalesce((SELECT sum(PaymentAmount) FROM RegistrationPaymentsEvening WHERE TrackNumber = g.TrackNumber), 0),
        (SELECT max(Paymenton) FROM RegistrationPaymentsEvening WHERE TrackNumber = g.TrackNumber AND Paymenton BETWEEN @DateFrom AND @DateTo)
    FROM RegistrationEvening g
) r
JOIN (SELECT TrackNumber, JobType, Description, Amount, ItemDiscountAmount, AppointmentDate, AppointmentTime, ItemNote FROM RegistrationItems
    UNION ALL SELECT TrackNumber, JobType, Description, Amount, ItemDiscountAmount, AppointmentDate, AppointmentTime, ItemNote FROM RegistrationItemsEvening) i ON i.TrackNumber = r.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE (coalesce(@TrackNumber, '') <> '' AND r.TrackNumber = @TrackNumber)
    OR (coalesce(@TrackNumber, '') = '' AND coalesce(@rType, 0) = 0 AND r.EntryOn BETWEEN @DateFrom AND @DateTo)
    OR (coalesce(@TrackNumber, '') = '' AND @rType = 1 AND r.EntryOn < @DateFrom AND r.PaidInRange IS NOT NULL)
ORDER BY r.TrackNumber, i.JobType, i.Description;
