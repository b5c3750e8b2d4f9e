-- params: @DateFrom, @DateTo
-- Care-of commission on the net bill, by area (the patient's district): each service-type bill
-- of the registrations with a care-of from @DateFrom to @DateTo, its net bill (bill less
-- discount), the care-of commission percent of that service type (health card facility with no
-- card type), the commission and what has been paid of it.
SELECT coalesce(p.PatientCity, '') AS Area, r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName, r.TrackNumber, r.EntryOn, p.PatientName,
    b.ServiceType, coalesce(b.Bill, 0) AS Bill, coalesce(b.Discount, 0) AS Discount, coalesce(b.Bill, 0) - coalesce(b.Discount, 0) AS NetBill,
    coalesce(f.AgentCommissionPercent, 0) AS CommissionPercent,
    round((coalesce(b.Bill, 0) - coalesce(b.Discount, 0)) * coalesce(f.AgentCommissionPercent, 0) / 100.0, 2) AS Commission,
    coalesce((SELECT sum(RFAmountPaid) FROM RFPaymentsCareofServiceType x WHERE x.TrackNumber = b.TrackNumber AND x.ServiceType = b.ServiceType), 0) AS RFAmountPaid
FROM RegistrationPaymentOnServiceType b JOIN Registration r ON r.TrackNumber = b.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    LEFT JOIN PatientHealthCardFacility f ON f.ServiceType = b.ServiceType AND coalesce(f.HealthCardType, '') = ''
WHERE coalesce(r.CareOf, '') <> '' AND r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
ORDER BY Area, r.CareOf, r.TrackNumber, b.ServiceType;
