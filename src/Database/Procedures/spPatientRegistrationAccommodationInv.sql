-- params: @TrackNumber, @AccommodationFrom, @DateFrom, @DateTo
-- Accommodation invoices: the charge lines of each accommodation payment of track @TrackNumber
-- (every track when empty) and of the stay @AccommodationFrom ('all' for every stay), paid from
-- @DateFrom to @DateTo, with the payment and the patient.
SELECT m.TrackNumber, m.AccommodationFrom, m.EntryOn, m.TotalPayment, m.PaymentType, m.EntryBy, m.Note,
    a.ChargeItem, a.Amount, a.ReceivedOn, r.PatientID, p.PatientName, p.PatientAddressLine1, p.PatientPhone2, r.Ward, r.Bed, r.Cabin,
    (SELECT COMPANY_NAME FROM Company LIMIT 1) AS COMPANY_NAME
FROM AccommodationPaymentMaster m LEFT JOIN AccommodationPayment a ON a.TrackNumber = m.TrackNumber AND a.AccommodationFrom = m.AccommodationFrom AND a.ReceivedOn = m.EntryOn
    LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE (coalesce(@TrackNumber, '') = '' OR m.TrackNumber = @TrackNumber) AND (coalesce(@AccommodationFrom, 'all') = 'all' OR m.AccommodationFrom = @AccommodationFrom)
    AND (@DateFrom IS NULL OR m.EntryOn >= @DateFrom) AND (@DateTo IS NULL OR m.EntryOn <= @DateTo)
ORDER BY m.EntryOn, m.TrackNumber, a.rowid;
