-- params: @DateFrom, @DateTo
-- Registrations entered from @DateFrom to @DateTo counted by age group and sex. The age is the
-- years part of the stored age code (YYYMMDD or YYMMDD).
SELECT AgeGroup, AgeGroupOrder, PatientSex, count(*) AS NumberOfPatient, sum(NetBill) AS NetBill
FROM (SELECT CASE WHEN Age < 5 THEN '0-4' WHEN Age < 15 THEN '5-14' WHEN Age < 25 THEN '15-24' WHEN Age < 45 THEN '25-44' WHEN Age < 60 THEN '45-59' ELSE '60+' END AS AgeGroup,
        CASE WHEN Age < 5 THEN 1 WHEN Age < 15 THEN 2 WHEN Age < 25 THEN 3 WHEN Age < 45 THEN 4 WHEN Age < 60 THEN 5 ELSE 6 END AS AgeGroupOrder,
        coalesce(PatientSex, '') AS PatientSex, NetBill
    FROM (SELECT coalesce(substr(r.PatientTrackAge, 1, length(r.PatientTrackAge) - 4) * 1, 0) AS Age, p.PatientSex,
            coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill
        FROM Registration r LEFT JOIN Patient p ON p.PatientId = r.PatientID
        WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo) a) g
GROUP BY AgeGroup, AgeGroupOrder, PatientSex ORDER BY AgeGroupOrder, PatientSex;
