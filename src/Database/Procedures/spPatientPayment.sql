-- params: @DateFrom, @DateTo, @Summary, @ReportOption
-- Registration payments received from @DateFrom to @DateTo, one row per payment with its
-- registration, patient and bill; @Summary totals them per receiver and day. @ReportOption 1
-- keeps the due payments (received on a later day than the registration); 2 is the hospital
-- revenue: registration and accommodation payments, each with its source.
SELECT m.TrackNumber, m.PaymentOn, m.PaymentAmount, m.PaymentType, m.TransactionID, m.EntryBy, r.EntryOn AS RegistrationDate,
    r.PatientID, p.PatientName, coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo ORDER BY m.PaymentOn, m.TrackNumber;

-- when coalesce(@ReportOption, 0) = 0 AND coalesce(@Summary, 0) = 1
SELECT m.EntryBy, date(m.PaymentOn) AS PaymentDate, count(*) AS NumberOfPayment, sum(m.PaymentAmount) AS PaymentAmount
FROM RegistrationPayments m WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo
GROUP BY m.EntryBy, date(m.PaymentOn) ORDER BY m.EntryBy, PaymentDate;

-- when @ReportOption = 1
SELECT m.TrackNumber, m.PaymentOn, m.PaymentAmount, m.PaymentType, m.TransactionID, m.EntryBy, r.EntryOn AS RegistrationDate,
    r.PatientID, p.PatientName, coalesce(r.TotalRegistrationCharge, 0) AS TotalRegistrationCharge, coalesce(r.DiscountAmount, 0) AS DiscountAmount,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM RegistrationPayments m JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo AND date(m.PaymentOn) > date(r.EntryOn) ORDER BY m.PaymentOn, m.TrackNumber;

-- when @ReportOption = 2
SELECT 'Registration' AS Source, m.TrackNumber, m.PaymentOn, m.PaymentAmount, m.PaymentType, m.EntryBy, p.PatientName
FROM RegistrationPayments m LEFT JOIN Registration r ON r.TrackNumber = m.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE m.PaymentOn >= @DateFrom AND m.PaymentOn <= @DateTo
UNION ALL
SELECT 'Accommodation', a.TrackNumber, a.EntryOn, a.TotalPayment, a.PaymentType, a.EntryBy, p.PatientName
FROM AccommodationPaymentMaster a LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.EntryOn >= @DateFrom AND a.EntryOn <= @DateTo
ORDER BY 3, 2;
