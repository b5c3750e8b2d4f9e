-- params: @DateFrom, @DateTo, @CareofPortionPercent
-- The care-of (referrer) commission of every service registered between the dates, grouped by
-- area (the care-of code up to its first '-'). The commission is the service type's agent
-- commission percent (PatientHealthCardFacility, no card type) of the service's fee; the care-of
-- bears @CareofPortionPercent of the service's discount (none when not given). Paid is what
-- RFPaymentsCareofServiceType holds for that track and service type.
SELECT AreaCode, CareOfCode, CareOf, TrackNumber, TrackDate, PatientName, ServiceCode, Service, ServiceType, ServiceGroup,
    Bill, Discount, CommissionPercent, Commission, CareofDiscount, round(Commission - CareofDiscount, 2) AS NetCommission, Paid,
    round(Commission - CareofDiscount - Paid, 2) AS Due
FROM (
    SELECT CASE WHEN instr(r.CareOf, '-') > 0 THEN substr(r.CareOf, 1, instr(r.CareOf, '-') - 1) ELSE r.CareOf END AS AreaCode,
        r.CareOf AS CareOfCode, coalesce(c.CAREOf_NAME, '') AS CareOf, r.TrackNumber, r.TrackDate, coalesce(p.PatientName, '') AS PatientName,
        i.Description AS ServiceCode, coalesce(s.ServiceTitle, i.Description) AS Service, coalesce(s.ServiceType, '') AS ServiceType,
        coalesce(s.ServiceGroup, '') AS ServiceGroup, coalesce(i.Amount, 0) AS Bill, coalesce(i.ItemDiscountAmount, 0) AS Discount,
        coalesce(h.AgentCommissionPercent, 0) AS CommissionPercent,
        round(coalesce(i.Amount, 0) * coalesce(h.AgentCommissionPercent, 0) / 100.0, 2) AS Commission,
        round(coalesce(i.ItemDiscountAmount, 0) * coalesce(@CareofPortionPercent, 0) / 100.0, 2) AS CareofDiscount,
        coalesce((SELECT sum(x.RFAmountPaid) FROM RFPaymentsCareofServiceType x WHERE x.TrackNumber = r.TrackNumber AND x.ServiceType = s.ServiceType), 0) AS Paid
    FROM Registration r
    INNER JOIN RegistrationItems i ON i.TrackNumber = r.TrackNumber
    LEFT OUTER JOIN Patient p ON p.PatientId = r.PatientID
    LEFT OUTER JOIN ServiceSetup s ON s.ServiceCode = i.Description
    LEFT OUTER JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    LEFT OUTER JOIN PatientHealthCardFacility h ON h.ServiceType = s.ServiceType AND coalesce(h.HealthCardType, '') = ''
    WHERE coalesce(r.CareOf, '') <> '' AND r.TrackDate >= @DateFrom AND r.TrackDate <= @DateTo
) t
ORDER BY AreaCode, CareOf, TrackNumber, ServiceCode;
