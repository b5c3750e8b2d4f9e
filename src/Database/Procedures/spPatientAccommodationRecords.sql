-- params: @DateFrom, @DateTo, @TrackNumber, @ReportOption
-- Admitted patients' records from @DateFrom to @DateTo, of track @TrackNumber (of every track
-- if it is empty). @ReportOption 0: the admissions (allocation, ward/bed/cabin, discharge);
-- 1: the charges taken (charge item, type, admission unit); 2: the same per charge type, whose
-- names the report heads as [Type]; 3: the medicine bills; 4: each patient's total bill and
-- payments; 5: the income per charge item.
SELECT aa.TrackNumber, aa.EntryOn, aa.AdmitFor, aa.Unit AS Department, aa.AdmitUnder, r.PatientID, p.PatientName, p.PatientSex,
    getYearMonthDayAge(r.PatientTrackAge) AS PatientTrackAge, r.Ward, r.Bed, r.Cabin, r.RoomNo, r.ReferredBy, r.CareOf,
    (SELECT DischargeTime FROM PatientDischarge d WHERE d.TrackNumber = aa.TrackNumber LIMIT 1) AS DischargeTime,
    coalesce((SELECT sum(TotalPayment) FROM AccommodationPaymentMaster m WHERE m.TrackNumber = aa.TrackNumber), 0) AS TotalPayment
FROM AccommodationAllocation aa LEFT JOIN Registration r ON r.TrackNumber = aa.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE aa.EntryOn >= @DateFrom AND aa.EntryOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR aa.TrackNumber = @TrackNumber)
ORDER BY aa.EntryOn;

-- when @ReportOption = 1
SELECT a.TrackNumber, a.ReceivedOn, a.AccommodationFrom, a.ChargeItem, coalesce(c.ItemChargeType, '') AS ItemChargeType, a.Amount, a.ReceivedBy,
    coalesce((SELECT Unit FROM AccommodationAllocation WHERE TrackNumber = a.TrackNumber ORDER BY EntryOn DESC LIMIT 1), '') AS Department,
    r.PatientID, p.PatientName, r.Ward, r.Bed, r.Cabin
FROM AccommodationPayment a LEFT JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem
    LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR a.TrackNumber = @TrackNumber)
ORDER BY a.ReceivedOn, a.TrackNumber;

-- when @ReportOption = 2
SELECT a.TrackNumber, r.PatientID, p.PatientName, '[' || trim(coalesce(c.ItemChargeType, '')) || ']' AS ServiceType, sum(a.Amount) AS Amount
FROM AccommodationPayment a LEFT JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem
    LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR a.TrackNumber = @TrackNumber)
GROUP BY a.TrackNumber, r.PatientID, p.PatientName, c.ItemChargeType ORDER BY a.TrackNumber, ServiceType;

-- when @ReportOption = 3
SELECT a.TrackNumber, a.ReceivedOn, a.ChargeItem, a.Amount, a.ReceivedBy, r.PatientID, p.PatientName, r.Ward, r.Bed, r.Cabin
FROM AccommodationPayment a JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem AND c.ItemChargeType = 'Medicine'
    LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR a.TrackNumber = @TrackNumber)
ORDER BY a.TrackNumber, a.ReceivedOn;

-- when @ReportOption = 4
SELECT a.TrackNumber, r.PatientID, p.PatientName, r.Ward, r.Bed, r.Cabin, count(*) AS NumberOfCharge, sum(a.Amount) AS TotalBill,
    coalesce((SELECT sum(TotalPayment) FROM AccommodationPaymentMaster m WHERE m.TrackNumber = a.TrackNumber), 0) AS TotalPayment,
    (SELECT DischargeTime FROM PatientDischarge d WHERE d.TrackNumber = a.TrackNumber LIMIT 1) AS DischargeTime
FROM AccommodationPayment a LEFT JOIN Registration r ON r.TrackNumber = a.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR a.TrackNumber = @TrackNumber)
GROUP BY a.TrackNumber, r.PatientID, p.PatientName, r.Ward, r.Bed, r.Cabin ORDER BY a.TrackNumber;

-- when @ReportOption = 5
SELECT a.ChargeItem, coalesce(c.ItemChargeType, '') AS ItemChargeType, count(*) AS NumberOfCharge, sum(a.Amount) AS Amount
FROM AccommodationPayment a LEFT JOIN PatientManagementCharges c ON c.ItemName = a.ChargeItem
WHERE a.ReceivedOn >= @DateFrom AND a.ReceivedOn <= @DateTo AND (coalesce(@TrackNumber, '') = '' OR a.TrackNumber = @TrackNumber)
GROUP BY a.ChargeItem, c.ItemChargeType ORDER BY a.ChargeItem;
