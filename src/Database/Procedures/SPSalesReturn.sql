-- params: @DateFrom, @DateTo
-- The items customers returned from @DateFrom to @DateTo: one row per return with the sale it
-- came from, the quantity, the sale price and what was given back.
SELECT r.PRODUCT_CODE, p.PRODUCT_NAME AS ProductName, r.RETURN_DATE, r.QUANTITY, r.SALE_PRICE, r.SaleInvoiceNo, r.SALE_DATE,
    coalesce(r.ReturnAmount, 0) AS ReturnAmount, coalesce(r.ReturnAmountCash, 0) AS ReturnAmountCash, coalesce(r.COST_PRICE, 0) AS COST_PRICE,
    r.BATCH, r.REMARKS, r.ENTRY_BY, r.ENTRY_ON, (SELECT max(COMPANY_TITLE) FROM COMPANY) AS Company
FROM STOCK_IN_PRODUCT_RETURN r
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = r.PRODUCT_CODE
WHERE r.RETURN_DATE >= @DateFrom AND r.RETURN_DATE <= @DateTo
ORDER BY r.RETURN_DATE;
