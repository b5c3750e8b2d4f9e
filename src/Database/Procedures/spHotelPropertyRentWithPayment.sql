-- params: @DateFrom, @DateTo, @Property, @RentFrom
-- Property rents with what has been paid on them: the rents starting from @DateFrom to @DateTo
-- (an empty date leaves that end open), of property @Property when one is given, or the one rent
-- of @Property starting at @RentFrom when that is given. CustomerNameList holds the names of the
-- customers of CustomerList (codes, comma separated); TotalDue is the bill less payments and
-- the discounts given on them.
SELECT r.PropertyCode, p.PropertyDisplayName, r.RentFrom, r.RentTo, r.CustomerList,
    (SELECT group_concat(c.CUSTOMER_NAME, ', ') FROM Customer c
        WHERE ',' || replace(r.CustomerList, ' ', '') || ',' LIKE '%,' || c.CUSTOMER_CODE || ',%') AS CustomerNameList,
    r.Comments, r.RentDuration, r.RentDurationUnit, r.UnitCharge, r.TotalRent, r.SecurityDeposit, r.Extra, r.ExtraPrice,
    r.VATPercent, r.VatAmount, r.Charges, r.ChargesAmount, r.Discount, r.DiscountAmount, r.TotalBill, r.RentStatus, r.EntryOn, r.EntryBy,
    coalesce(pay.PaymentAmount, 0) AS PaymentAmount, coalesce(pay.PaymentDiscount, 0) AS PaymentDiscount,
    coalesce(r.TotalBill, 0) - coalesce(pay.PaymentAmount, 0) - coalesce(pay.PaymentDiscount, 0) AS TotalDue
FROM Hotel_Property_Rent r
    LEFT JOIN Hotel_Properties p ON p.PropertyCode = r.PropertyCode
    LEFT JOIN (SELECT PropertyCode, RentFrom, sum(PaymentAmount) AS PaymentAmount, sum(DiscountAmount) AS PaymentDiscount
        FROM Hotel_Property_Rent_Payment GROUP BY PropertyCode, RentFrom) pay ON pay.PropertyCode = r.PropertyCode AND pay.RentFrom = r.RentFrom
WHERE (coalesce(@Property, '') = '' OR r.PropertyCode = @Property)
    AND (coalesce(@RentFrom, '') = '' OR r.RentFrom = @RentFrom)
    AND (coalesce(@DateFrom, '') = '' OR r.RentFrom >= @DateFrom)
    AND (coalesce(@DateTo, '') = '' OR r.RentFrom <= @DateTo)
ORDER BY r.RentFrom, r.PropertyCode;
