-- params: @DateFrom, @DateTo, @CareOf
-- Care-of commission of admitted patients by area (the patient's district): each admission
-- from @DateFrom to @DateTo with a care-of (only @CareOf when given), its accommodation bill
-- and payments, the care-of commission percent of the service type Admission (health card
-- facility with no card type), the commission and what has been paid of it.
SELECT Area, CareOf, CareOfName, TrackNumber, AdmissionDate, PatientName, TotalBill, TotalPayment, CommissionPercent,
    round(TotalBill * CommissionPercent / 100.0, 2) AS Commission, RFAmountPaid
FROM (SELECT coalesce(p.PatientCity, '') AS Area, r.CareOf, c.CAREOF_NAME_DISPLAY AS CareOfName, aa.TrackNumber, aa.EntryOn AS AdmissionDate, p.PatientName,
        coalesce((SELECT sum(Amount) FROM AccommodationPayment a WHERE a.TrackNumber = aa.TrackNumber), 0) AS TotalBill,
        coalesce((SELECT sum(TotalPayment) FROM AccommodationPaymentMaster m WHERE m.TrackNumber = aa.TrackNumber), 0) AS TotalPayment,
        coalesce((SELECT AgentCommissionPercent FROM PatientHealthCardFacility WHERE ServiceType = 'Admission' AND coalesce(HealthCardType, '') = '' LIMIT 1), 0) AS CommissionPercent,
        coalesce((SELECT sum(RFAmountPaid) FROM RFPaymentsCareOfAccommodation x WHERE x.TrackNumber = aa.TrackNumber), 0) AS RFAmountPaid
    FROM AccommodationAllocation aa JOIN Registration r ON r.TrackNumber = aa.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
        LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE coalesce(r.CareOf, '') <> '' AND aa.EntryOn >= @DateFrom AND aa.EntryOn <= @DateTo AND (coalesce(@CareOf, '') = '' OR r.CareOf = @CareOf)) t
ORDER BY Area, CareOf, TrackNumber;
