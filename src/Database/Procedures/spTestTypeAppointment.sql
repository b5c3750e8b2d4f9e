-- params: @DateFrom, @DateTo
-- Number of services per service type (consultations are of the type Consultancy) for
-- appointments from @DateFrom to @DateTo.
SELECT coalesce(s.ServiceType, CASE WHEN i.JobType = 'C' THEN 'Consultancy' ELSE '' END) AS ServiceType,
    count(*) AS NumberOfServices, sum(coalesce(i.Amount, 0)) AS Amount, sum(coalesce(i.ItemDiscountAmount, 0)) AS ItemDiscountAmount
FROM RegistrationItems i LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description
WHERE i.AppointmentDate >= @DateFrom AND i.AppointmentDate <= @DateTo
GROUP BY 1 ORDER BY 1;
