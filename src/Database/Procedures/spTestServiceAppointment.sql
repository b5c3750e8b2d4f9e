-- params: @DateFrom, @DateTo
-- Number of appointments per service (tests and consultations) and appointment day, for
-- appointments from @DateFrom to @DateTo.
SELECT date(i.AppointmentDate) AS AppointmentDate, i.JobType, i.Description AS ServiceCode,
    coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle, count(*) AS NumberOfAppointment, sum(coalesce(i.Amount, 0)) AS Amount
FROM RegistrationItems i LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description
    LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE i.AppointmentDate >= @DateFrom AND i.AppointmentDate <= @DateTo
GROUP BY date(i.AppointmentDate), i.JobType, i.Description ORDER BY AppointmentDate, ServiceTitle;
