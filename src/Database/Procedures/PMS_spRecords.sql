-- params: @RecordName, @DateFrom, @DateTo, @Administrator, @EntryBy, @TrackNo, @ID, @ReceiptNumber, @DepartmentName
-- Patient management records, picked by @RecordName.

-- when @RecordName = 'PMS_PatientRefund'
-- Refunds (registration payments below zero) from @DateFrom to @DateTo, of every user when
-- @Administrator is 1, else of @EntryBy; of track @TrackNo when given.
SELECT m.TrackNumber, m.PaymentOn AS RefundOn, -m.PaymentAmount AS RefundAmount, m.PaymentType, m.TransactionID, m.EntryBy,
    r.PatientID, p.PatientName, coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentAmount < 0 AND m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo AND (@Administrator = 1 OR m.EntryBy = @EntryBy)
    AND (coalesce(@TrackNo, '') = '' OR m.TrackNumber = @TrackNo)
ORDER BY m.PaymentOn;
