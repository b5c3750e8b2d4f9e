-- params: @DateFrom, @DateTo
-- Registrations from @DateFrom to @DateTo that were given a discount, with the bill, the
-- discount, the net bill, who registered them and the referrer and care-of.
SELECT r.TrackNumber, r.EntryOn, r.EntryBy, r.PatientID, p.PatientName, r.ReferredBy, r.CareOf,
    coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
    coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment
FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND coalesce(r.DiscountAmount, 0) > 0
ORDER BY r.EntryBy, r.TrackNumber;
