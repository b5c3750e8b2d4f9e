-- params: @DateFrom, @DateTo, @ReportType
-- Sales of this branch (the company's branch) from @DateFrom to @DateTo, void sales left out.

-- when @ReportType = '2'
-- The daily sale summary: one row per day with the number of invoices, the amount sold, the
-- discount and VAT on it, how it was paid, what is still due, its cost and the profit.
SELECT (SELECT max(COMPANY_BRANCH) FROM COMPANY) AS Branch, date(s.SALES_DATE) AS SaleDate, count(*) AS Invoices,
    round(sum(coalesce(s.SALE_AMOUNT, 0)), 2) AS SaleAmount,
    round(sum(coalesce(s.DISCOUNT_AMOUNT, 0) + coalesce(s.CustomerDiscountAmount, 0)), 2) AS Discount,
    round(sum(coalesce(s.VAT_AMOUNT, 0)), 2) AS VAT,
    round(sum(coalesce(s.CASH_AMOUNT, 0) - CASE WHEN coalesce(s.CashBack, 0) > 0 THEN s.CashBack ELSE 0 END), 2) AS Cash,
    round(sum(coalesce(s.BANK_CARD_AMOUNT, 0)), 2) AS Card, round(sum(coalesce(s.CHECK_AMOUNT, 0)), 2) AS Cheque,
    round(sum(CASE WHEN coalesce(s.CashBack, 0) < 0 THEN -s.CashBack ELSE 0 END), 2) AS Due,
    round(sum(coalesce(s.InventoryCost, 0)), 2) AS Cost,
    round(sum(coalesce(s.SALE_AMOUNT, 0) - coalesce(s.VAT_AMOUNT, 0) - coalesce(s.InventoryCost, 0)), 2) AS Profit
FROM SALES s
WHERE s.SALES_DATE >= @DateFrom AND s.SALES_DATE <= @DateTo AND coalesce(s.SALES_STATUS, 'A') <> 'V'
GROUP BY date(s.SALES_DATE)
ORDER BY date(s.SALES_DATE);
