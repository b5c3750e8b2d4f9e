-- params: @DateFrom, @DateTo
-- Company fund in (owners' capital) from @DateFrom to @DateTo.
SELECT OwnerName, FundDate, Capital, AccountNo, VoucherNo, Remarks, EntryBy, EntryOn
FROM CompanyFundIn WHERE FundDate BETWEEN @DateFrom AND @DateTo
ORDER BY FundDate;
