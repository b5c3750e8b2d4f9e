-- params: @DateFrom, @DateTo
-- The charges paid out from @DateFrom to @DateTo: referral fees to doctors and care-of (per
-- service, service type and admission), in the columns of the collection book.
SELECT f.PaymentDate AS EntryDate, f.TrackNumber, p.PatientName, f.PaidTo AS ChargeItem, f.ChargeType, f.Service AS Department,
    '' AS AccommodationFrom, f.RFAmountPaid AS Amount, '' AS EntryBy
FROM (SELECT PaymentDate, TrackNumber, (SELECT ReferredBy FROM Registration WHERE TrackNumber = d.TrackNumber) AS PaidTo, 'Doctor RF' AS ChargeType,
        coalesce((SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = d.ServiceCode), d.ServiceCode) AS Service, RFAmountPaid FROM RFPaymentsDoctor d
    UNION ALL SELECT PaymentDate, TrackNumber, (SELECT CareOf FROM Registration WHERE TrackNumber = c.TrackNumber), 'Care Of RF',
        coalesce((SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = c.ServiceCode), c.ServiceCode), RFAmountPaid FROM RFPaymentsCareof c
    UNION ALL SELECT PaymentDate, TrackNumber, (SELECT CareOf FROM Registration WHERE TrackNumber = t.TrackNumber), 'Care Of RF', ServiceType, RFAmountPaid FROM RFPaymentsCareofServiceType t
    UNION ALL SELECT PaymentDate, TrackNumber, (SELECT CareOf FROM Registration WHERE TrackNumber = a.TrackNumber), 'Care Of RF', 'Admission', RFAmountPaid FROM RFPaymentsCareOfAccommodation a) f
    LEFT JOIN Registration r ON r.TrackNumber = f.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE f.PaymentDate >= @DateFrom AND f.PaymentDate <= @DateTo ORDER BY f.PaymentDate, f.TrackNumber;
