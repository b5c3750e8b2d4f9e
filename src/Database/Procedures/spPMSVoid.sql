-- params: @DateFrom, @DateTo
-- Patient management void requests made from @DateFrom to @DateTo with their state (W waiting,
-- C voided) and, where the request names a registration, its patient and bill.
SELECT v.Module, v.RequestForm, v.ID, v.Date, v.RequestFor, v.EntryBy, v.EntryOn, v.VoidOn, v.VoidBy,
    coalesce(v.RequestStatus, 'W') AS RequestStatus, coalesce(v.Remarks, '') AS Remarks, p.PatientName,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
FROM AlnoLia_VOID_Requests v LEFT JOIN Registration r ON r.TrackNumber = v.ID LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE v.Module IN ('PMS', 'Patient Management') AND v.EntryOn >= @DateFrom AND v.EntryOn <= @DateTo
ORDER BY v.EntryOn;
