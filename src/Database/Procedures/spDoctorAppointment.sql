-- params: @DateFrom, @DateTo, @DoctorCode
-- Consultation appointments from @DateFrom to @DateTo, of doctor @DoctorCode (of every doctor
-- if it is empty).
SELECT i.AppointmentDate, i.AppointmentTime, i.Description AS DOCTOR_CODE, d.Doctor_Name, d.DoctorRoomNo,
    r.TrackNumber, r.PatientID, p.PatientName, p.PatientSex, p.PatientPhone2, coalesce(i.Amount, 0) AS Amount, r.EntryBy
FROM RegistrationItems i JOIN Registration r ON r.TrackNumber = i.TrackNumber LEFT JOIN Patient p ON p.PatientId = r.PatientID
    LEFT JOIN DoctorSetup d ON d.DOCTOR_CODE = i.Description
WHERE i.JobType = 'C' AND i.AppointmentDate >= @DateFrom AND i.AppointmentDate <= @DateTo
    AND (coalesce(@DoctorCode, '') = '' OR i.Description = @DoctorCode)
ORDER BY d.Doctor_Name, i.AppointmentDate, i.AppointmentTime;
