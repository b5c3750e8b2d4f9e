-- params:
-- The services the hospital gives (Patient Services): each service set up with its type, group,
-- fee, room, the days after which its report is ready and the days it is given.
SELECT ServiceType, ServiceGroup, ServiceCode, ServiceTitle, ServiceFee, ServiceRoom, ReportAfterDays, ServiceAvailableDays, ServiceMaxLimitPerDay, ServiceStatus
FROM ServiceSetup ORDER BY ServiceType, ServiceTitle;
