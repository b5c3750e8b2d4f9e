-- params: @USER_NAME, @USER_PASSWORD
-- The DBUSERS row of the user whose name and password both match; no row when either is wrong
-- (the logins take an empty result as a wrong user name or password).
SELECT * FROM DBUSERS WHERE USER_NAME = @USER_NAME AND USER_PASSWORD = @USER_PASSWORD;
