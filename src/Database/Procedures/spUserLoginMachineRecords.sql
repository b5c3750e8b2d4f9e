-- params: @DateFrom, @DateTo, @UserName
-- Logins (UserLoginRecords) from @DateFrom to @DateTo of user @UserName (all users when empty),
-- with the machines the user may use (DBUSERS.USER_COMPUTER_ACCESS).
SELECT r.UserName, m.MemberName, u.USER_TYPE AS UserType, r.MachineName, r.MacAddress, r.LoginOn,
    coalesce(u.USER_COMPUTER_ACCESS, '') AS ComputerAccess
FROM UserLoginRecords r
    LEFT JOIN DBUSERS u ON u.USER_NAME = r.UserName
    LEFT JOIN Members m ON m.LoginName = r.UserName
WHERE r.LoginOn BETWEEN @DateFrom AND @DateTo AND (coalesce(@UserName, '') = '' OR r.UserName = @UserName)
ORDER BY r.LoginOn;
