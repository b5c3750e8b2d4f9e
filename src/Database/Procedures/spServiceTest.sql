-- params: @Code
-- The tests each service runs (ServiceSetup.Tests holds their codes, comma separated), for the
-- service with code @Code or, when none is given, for every service.
SELECT s.ServiceCode, s.ServiceTitle, s.ServiceType, s.ServiceGroup, s.ServiceFee,
    t.TEST_CODE, t.TEST_TITLE, t.TEST_NAME, t.TEST_TYPE, t.TEST_DEPARTMENTS, t.TEST_UNIT, t.TEST_NORMAL_RANGE, t.TEST_FEE
FROM ServiceSetup s
INNER JOIN TestSetup t ON ',' || replace(coalesce(s.Tests, ''), ' ', '') || ',' LIKE '%,' || t.TEST_CODE || ',%'
WHERE coalesce(@Code, '') = '' OR s.ServiceCode = @Code
ORDER BY s.ServiceCode, t.TEST_CODE;
