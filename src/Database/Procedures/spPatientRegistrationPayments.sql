-- params: @DateFrom, @DateTo
-- Bills received and discounts given per user from @DateFrom to @DateTo: each payment taken
-- (with the discount of its registration when the same user registered it on that payment).
SELECT m.EntryBy, m.TrackNumber, m.PaymentOn, m.PaymentAmount AS BillReceived, m.PaymentType, p.PatientName,
    CASE WHEN r.EntryBy = m.EntryBy AND r.EntryOn = m.PaymentOn THEN coalesce(r.DiscountAmount, 0) ELSE 0 END AS DiscountAmount
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo ORDER BY m.EntryBy, m.PaymentOn;
