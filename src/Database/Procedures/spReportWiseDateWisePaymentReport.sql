-- params: @DateFrom, @DateTo, @Service, @ServiceKind
-- Day by day sales of one service from @DateFrom to @DateTo: @Service is a service code when
-- @ServiceKind is Test, else a doctor code (Consultency).
SELECT date(r.EntryOn) AS SaleDate, i.Description AS ServiceCode, coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle,
    count(*) AS NumberOfService, sum(coalesce(i.Amount, 0)) AS Amount, sum(coalesce(i.ItemDiscountAmount, 0)) AS ItemDiscountAmount,
    sum(coalesce(i.Amount, 0) - coalesce(i.ItemDiscountAmount, 0)) AS NetAmount
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE r.EntryOn >= @DateFrom AND r.EntryOn <= @DateTo AND i.Description = @Service AND i.JobType = CASE WHEN @ServiceKind = 'Test' THEN 'T' ELSE 'C' END
GROUP BY date(r.EntryOn), i.Description ORDER BY SaleDate;
