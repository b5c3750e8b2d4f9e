-- params: @DateFrom, @DateTo, @Summary
-- The charges collected from admitted patients from @DateFrom to @DateTo, one row per charge
-- with its charge type, the patient's department (admission unit) and the receiver; @Summary
-- totals them per charge.
SELECT a.ReceivedOn AS EntryDate, a.TrackNumber, p.PatientName, a.ChargeItem, coalesce(c.ItemChargeType, '') AS ChargeType,
    coalesce((SELECT Unit FROM AccommodationAllocation WHERE TrackNumber = a.TrackNumber ORDER BY EntryOn DESC LIMIT 1), '') AS Department,
    a.AccommodationFrom, a.Amount, a.ReceivedBy AS EntryBy
FROM AccommodationPayment a LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo ORDER BY a.ReceivedOn, a.TrackNumber;

-- when @Summary = 1
SELECT a.ChargeItem, coalesce(c.ItemChargeType, '') AS ChargeType, count(*) AS NumberOfCharge, sum(a.Amount) AS Amount
FROM AccommodationPayment a LEFT JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo GROUP BY a.ChargeItem, c.ItemChargeType ORDER BY a.ChargeItem;
