-- params: @DateFrom, @DateTo
-- Accommodation (admission) payments received from @DateFrom to @DateTo with the patient.
SELECT a.TrackNumber, a.EntryOn, a.AccommodationFrom, a.TotalPayment, a.PaymentType, a.PaymentDetails, a.Note, a.EntryBy,
    r.PatientID, p.PatientName, r.Ward, r.Bed, r.Cabin
FROM AccommodationPaymentMaster a LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.EntryOn >= @DateFrom AND a.EntryOn <= @DateTo ORDER BY a.EntryOn, a.TrackNumber;
