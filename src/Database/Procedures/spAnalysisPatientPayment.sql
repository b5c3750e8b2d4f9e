-- params: @DateFrom, @DateTo
-- Per day of registration from @DateFrom to @DateTo: patients, bill, discount, amount paid and
-- due.
SELECT date(r.EntryOn) AS RegistrationDate, count(*) AS NumberOfPatient, sum(coalesce(r.TotalRegistrationCharge, 0)) AS TotalRegistrationCharge,
    sum(coalesce(r.DiscountAmount, 0)) AS DiscountAmount, sum(coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0)) AS NetBill,
    sum(coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0)) AS TotalPayment,
    sum(coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0)) AS DueAmount
FROM Registration r WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo
GROUP BY date(r.EntryOn) ORDER BY RegistrationDate;
