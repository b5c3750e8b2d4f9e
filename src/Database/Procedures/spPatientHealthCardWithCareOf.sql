-- params: @DateFrom, @DateTo
-- Registrations from @DateFrom to @DateTo of patients holding a health card (or a card type),
-- with the card, its type, the care-of and the bill.
SELECT p.PatientId, p.PatientName, p.PatientPhone2, p.PatientAddressLine2 AS HealthCard, coalesce(p.HealthCardType, '') AS HealthCardType,
    r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName, r.TrackNumber, r.EntryOn, r.EntryBy,
    coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM Registration r JOIN Patient p ON p.PatientId = r.PatientID LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND (coalesce(p.PatientAddressLine2, '') <> '' OR coalesce(p.HealthCardType, '') <> '')
ORDER BY HealthCardType, r.CareOf, r.TrackNumber;
