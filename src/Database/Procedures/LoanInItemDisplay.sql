-- params: @FromDate, @ToDate, @Supplier
-- The items borrowed from party @Supplier (any party when it is empty or the search form's unset
-- label text 'supplier') from @FromDate to @ToDate that are not yet settled: one row per loan
-- line with what was given, what has been adjusted since and the balance (SearchFormDateWise
-- reads the challan number, balance and item code for the adjustment it hands back).
SELECT l.PRODUCT_CODE, p.PRODUCT_NAME, l.LOAN_DATE, l.QUANTITY, coalesce(l.ADJUSTED_QUANTITY, 0) AS ADJUSTED_QUANTITY, l.CHALLAN_NUMBER,
    l.QUANTITY - coalesce(l.ADJUSTED_QUANTITY, 0) AS BALANCE, l.PARTY, coalesce(l.PRICE, 0) AS PRICE
FROM STOCK_IN_PRODUCT_LOAN l
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = l.PRODUCT_CODE
WHERE l.LOAN_DATE >= @FromDate AND l.LOAN_DATE <= @ToDate
    AND (coalesce(@Supplier, '') IN ('', 'supplier') OR l.PARTY = @Supplier)
    AND l.QUANTITY - coalesce(l.ADJUSTED_QUANTITY, 0) > 0
ORDER BY l.LOAN_DATE;
