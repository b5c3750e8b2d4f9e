-- params: @DateFrom, @DateTo, @Service, @ServiceKind
-- Appointments from @DateFrom to @DateTo of one service, day by day: @Service is a service
-- code if @ServiceKind is Test, else a doctor code (Consultency). Each patient's appointment
-- with the bill of the visit, what is paid (sum of RegistrationPayments), the due and the status.
SELECT date(i.AppointmentDate) AS AppointmentDate, i.AppointmentTime, i.Description AS ServiceCode,
    coalesce(s.ServiceTitle, d.Doctor_Name, i.Description) AS ServiceTitle, r.TrackNumber, r.PatientID, p.PatientName, p.PatientPhone2,
    coalesce(i.Amount, 0) AS Amount, coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) AS NetBill,
    coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS TotalPayment,
    coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) AS DueAmount,
    CASE WHEN coalesce(r.TotalRegistrationCharge, 0) - coalesce(r.DiscountAmount, 0) - coalesce((SELECT sum(PaymentAmount) FROM RegistrationPayments WHERE TrackNumber = r.TrackNumber), 0) > 0 THEN 'Due' ELSE 'Paid' END AS PaymentStatus
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN ServiceSetup s ON i.JobType = 'T' AND s.ServiceCode = i.Description LEFT JOIN DoctorSetup d ON i.JobType = 'C' AND d.DOCTOR_CODE = i.Description
WHERE i.AppointmentDate >= @DateFrom AND i.AppointmentDate <= @DateTo AND i.Description = @Service AND i.JobType = CASE WHEN @ServiceKind = 'Test' THEN 'T' ELSE 'C' END
ORDER BY i.AppointmentDate, i.AppointmentTime, r.TrackNumber;
