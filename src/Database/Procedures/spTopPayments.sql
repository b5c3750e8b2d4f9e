-- params: @DateFrom, @DateTo, @ReferrerType
-- Referrers ranked by what the patients they sent, registered from @DateFrom to @DateTo, have
-- paid (sum of RegistrationPayments): the doctors of Registration.ReferredBy when @ReferrerType
-- is Doctor, the care-ofs of Registration.CareOf when it is Care of. Per referrer: the number of
-- patients, the net bill, the amount paid and the due.
-- when @ReferrerType = 'Doctor'
SELECT Code, max(Name) AS Name, count(*) AS NumberOfPatient, sum(NetBill) AS NetBill, sum(TotalPayment) AS TotalPayment, sum(NetBill) - sum(TotalPayment) AS DueAmount
FROM (SELECT r.ReferredBy AS Code, d.Doctor_Name AS Name, coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment
    FROM Registration r LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = r.ReferredBy
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND coalesce(r.ReferredBy, '') <> '') t
GROUP BY Code ORDER BY TotalPayment DESC, Code;
-- when @ReferrerType = 'Care of'
SELECT Code, max(Name) AS Name, count(*) AS NumberOfPatient, sum(NetBill) AS NetBill, sum(TotalPayment) AS TotalPayment, sum(NetBill) - sum(TotalPayment) AS DueAmount
FROM (SELECT r.CareOf AS Code, c.CAREOF_NAME_DISPLAY AS Name, coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
        coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment
    FROM Registration r LEFT JOIN CareofSetup c ON c.CAREOF_CODE = r.CareOf
    WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND coalesce(r.CareOf, '') <> '') t
GROUP BY Code ORDER BY TotalPayment DESC, Code;
