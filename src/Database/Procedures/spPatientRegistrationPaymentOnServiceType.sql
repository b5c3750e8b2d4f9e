-- params: @DateFrom, @DateTo, @CareOf, @ReportOption
-- The service-type bills of registrations (RegistrationPaymentOnServiceType) entered from
-- @DateFrom to @DateTo, of care-of @CareOf or of all when empty. @ReportOption 1: one row per
-- bill with the patient; 3: totals per service type; 4 (health services record): one row per
-- registration with the patient and its totals.
SELECT b.TrackNumber, b.ServiceType, b.ServiceQuantity, coalesce(b.Bill, 0) AS Bill, coalesce(b.Discount, 0) AS Discount,
    coalesce(b.Bill, 0) - coalesce(b.Discount, 0) AS NetBill, coalesce(b.Payment, 0) AS Payment, b.PaymentOn, b.EntryBy, b.CareOf, b.PaymentType,
    b.EntryOn, r.PatientID, p.PatientName, p.PatientSex, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge
FROM RegistrationPaymentOnServiceType b LEFT JOIN Registration r ON r.TrackNumber = b.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE b.EntryOn >= @DateFrom AND b.EntryOn <= @DateTo AND (coalesce(@CareOf, '') = '' OR b.CareOf = @CareOf)
ORDER BY b.TrackNumber, b.ServiceType;

-- when @ReportOption = 3
SELECT b.ServiceType, count(DISTINCT b.TrackNumber) AS NumberOfPatient, sum(coalesce(b.ServiceQuantity, 0)) AS ServiceQuantity,
    sum(coalesce(b.Bill, 0)) AS Bill, sum(coalesce(b.Discount, 0)) AS Discount, sum(coalesce(b.Bill, 0) - coalesce(b.Discount, 0)) AS NetBill,
    sum(coalesce(b.Payment, 0)) AS Payment
FROM RegistrationPaymentOnServiceType b
WHERE b.EntryOn >= @DateFrom AND b.EntryOn <= @DateTo AND (coalesce(@CareOf, '') = '' OR b.CareOf = @CareOf)
GROUP BY b.ServiceType ORDER BY b.ServiceType;

-- when @ReportOption = 4
SELECT b.TrackNumber, r.EntryOn, r.PatientID, p.PatientName, p.PatientSex, getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge,
    p.PatientAddressLine1, p.PatientCity, group_concat(b.ServiceType, ', ') AS ServiceType, sum(coalesce(b.Bill, 0)) AS Bill,
    sum(coalesce(b.Discount, 0)) AS Discount, sum(coalesce(b.Payment, 0)) AS Payment
FROM RegistrationPaymentOnServiceType b LEFT JOIN Registration r ON r.TrackNumber = b.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE b.EntryOn >= @DateFrom AND b.EntryOn <= @DateTo AND (coalesce(@CareOf, '') = '' OR b.CareOf = @CareOf)
GROUP BY b.TrackNumber ORDER BY b.TrackNumber;
