-- params: @AppointmentDate, @ServiceCode
-- The test (its title) when it can't be taken on the appointment day: its service is switched off
-- (ServiceStatus) or its available days (digits 1-7 from Sunday) leave out that weekday. No row
-- means it is active.
SELECT ServiceTitle FROM ServiceSetup
WHERE ServiceCode = @ServiceCode
    AND (coalesce(ServiceStatus, 0) <> 1 OR instr(coalesce(ServiceAvailableDays, ''), CAST(strftime('%w', @AppointmentDate) AS INTEGER) + 1) = 0);
