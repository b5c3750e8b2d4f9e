-- params: @AppointmentDate, @ServiceCode
-- The test (its title) when the test lines booked for the appointment day have reached its daily
-- limit (ServiceMaxLimitPerDay; empty or 0 is no limit). Items keep the service code in
-- Description. No row means there is room.
SELECT ServiceTitle FROM ServiceSetup
WHERE ServiceCode = @ServiceCode AND CAST(coalesce(ServiceMaxLimitPerDay, '') AS INTEGER) > 0
    AND (SELECT count(*) FROM RegistrationItems WHERE JobType = 'T' AND Description = @ServiceCode
        AND date(AppointmentDate) = date(@AppointmentDate)) >= CAST(ServiceMaxLimitPerDay AS INTEGER);
