-- params: @DateFrom, @DateTo, @ReportOption, @MemberId
-- Membership payments from @DateFrom to @DateTo: of every member (@ReportOption 1) or of member
-- @MemberId (2), with the member's name and contact.
SELECT p.MemberID, m.MemberName, m.MobileNumber, m.AddressLine1, p.ReceiptNo, p.PaymentOn, p.PaymentFor, p.Amount, p.EntryBy
FROM MembershipPayments p LEFT JOIN Members m ON m.LoginName = p.MemberID
WHERE p.PaymentOn BETWEEN @DateFrom AND @DateTo AND (coalesce(@ReportOption, 1) = 1 OR p.MemberID = @MemberId)
ORDER BY p.PaymentOn, p.MemberID;
