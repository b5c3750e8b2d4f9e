-- params: @TrackNumber
-- The appointment slip of a track (day or evening registration): one row per service or
-- consultation with its appointment day, time and room, the patient and the referrer.
-- TrackNumberBarCode and PatientIDBarCode are left for the form to fill.
SELECT r.TrackNumber, r.PatientID, p.PatientName, p.PatientSex, p.PatientPhone2, p.PatientAddressLine1,
    dbo.getYearMonthDayAge(r.PatientTrackAge) AS PatientAge, r.EntryOn, r.EntryBy, r.RoomNo,
    (SELECT Doctor_Name FROM DoctorSetup WHERE DOCTOR_CODE = r.ReferredBy LIMIT 1) AS ReferredByName,
    i.JobType, i.Description AS ServiceCode,
    CASE WHEN i.JobType = 'C' THEN (SELECT Doctor_Name FROM DoctorSetup WHERE DOCTOR_CODE = i.Description LIMIT 1) ELSE (SELECT ServiceTitle FROM ServiceSetup WHERE ServiceCode = i.Description LIMIT 1) END AS ServiceTitle,
    CASE WHEN i.JobType = 'C' THEN (SELECT DoctorRoomNo FROM DoctorSetup WHERE DOCTOR_CODE = i.Description LIMIT 1) ELSE (SELECT ServiceRoom FROM ServiceSetup WHERE ServiceCode = i.Description LIMIT 1) END AS ServiceRoom,
    i.AppointmentDate, i.AppointmentTime, i.ItemNote,
    CAST(NULL AS BLOB) AS TrackNumberBarCode, CAST(NULL AS BLOB) AS PatientIDBarCode
FROM (SELECT TrackNumber, PatientID, PatientTrackAge, EntryOn, EntryBy, RoomNo, ReferredBy FROM Registration
    UNION ALL SELECT TrackNumber, PatientID, PatientTrackAge, EntryOn, EntryBy, RoomNo, ReferredBy FROM RegistrationEvening) r
JOIN (SELECT TrackNumber, JobType, Description, AppointmentDate, AppointmentTime, ItemNote FROM RegistrationItems
    UNION ALL SELECT TrackNumber, JobType, Description, AppointmentDate, AppointmentTime, ItemNote FROM RegistrationItemsEvening) i ON i.TrackNumber = r.TrackNumber
LEFT JOIN Patient p ON p.PatientId = r.PatientID
WHERE r.TrackNumber = @TrackNumber
ORDER BY i.AppointmentDate, i.JobType, i.Description;
