-- params: @DateFrom, @DateTo, @UserName, @Evening
-- Registration payments and refunds (payments below zero) from @DateFrom to @DateTo, taken by
-- @UserName or by every user when it is empty; @Evening 1 reads the evening registrations'
-- payments.
SELECT m.TrackNumber, m.PaymentOn, CASE WHEN m.PaymentAmount > 0 THEN m.PaymentAmount ELSE 0 END AS Payment,
    CASE WHEN m.PaymentAmount < 0 THEN -m.PaymentAmount ELSE 0 END AS Refund, m.PaymentAmount, m.PaymentType, m.EntryBy, p.PatientName
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo AND (coalesce(@UserName, '') = '' OR m.EntryBy = @UserName)
ORDER BY m.EntryBy, m.PaymentOn;

-- when @Evening = 1
SELECT '' AS TrackNumber, m.Paymenton AS PaymentOn, CASE WHEN m.PaymentAmount > 0 THEN m.PaymentAmount ELSE 0 END AS Payment,
    CASE WHEN m.PaymentAmount < 0 THEN -m.PaymentAmount ELSE 0 END AS Refund, m.PaymentAmount, '' AS PaymentType, m.EntryBy, '' AS PatientName
FROM RegistrationPaymentsEvening m
WHERE m.Paymenton >= @DateFrom AND m.Paymenton <= @DateTo AND (coalesce(@UserName, '') = '' OR m.EntryBy = @UserName)
ORDER BY m.EntryBy, m.Paymenton;
