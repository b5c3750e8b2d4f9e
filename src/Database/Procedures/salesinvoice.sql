-- params: @SalesDateTime, @InvoiceNumber, @TrackNumber
-- The sale invoice (SalesLotWise.PrintReport): one row per item of the sale @InvoiceNumber made at
-- @SalesDateTime, or of every sale of track number @TrackNumber when one is given, with the
-- sale's header, totals and payments and the company's title and name.
SELECT s.INVOICE_NUMBER, s.SALES_DATE, s.SALES_PERSON, s.ENTRY_BY, s.CustomerId, s.CustomerName, s.CustomerAddress,
    s.BILL_NUMBER, s.TrackNumber, s.SalesNote, s.DeliveryTo, s.Reference, s.Recommendation, s.SALES_STATUS,
    coalesce(s.SALE_AMOUNT, 0) AS SALE_AMOUNT, coalesce(s.TOTAL_AMOUNT, 0) AS TOTAL_AMOUNT, coalesce(s.VAT, 0) AS VAT,
    coalesce(s.VAT_AMOUNT, 0) AS VAT_AMOUNT, coalesce(s.SERVICE_CHARGE, 0) AS SERVICE_CHARGE,
    coalesce(s.SERVICE_CHARGE_AMOUNT, 0) AS SERVICE_CHARGE_AMOUNT, coalesce(s.Discount, 0) AS Discount,
    coalesce(s.DISCOUNT_AMOUNT, 0) AS DISCOUNT_AMOUNT, coalesce(s.CustomerDiscountAmount, 0) AS CustomerDiscountAmount,
    coalesce(s.CASH_AMOUNT, 0) AS CASH_AMOUNT, coalesce(s.BANK_CARD_AMOUNT, 0) AS BANK_CARD_AMOUNT,
    coalesce(s.CHECK_AMOUNT, 0) AS CHECK_AMOUNT, coalesce(s.CashBack, 0) AS CashBack, s.AMOUNT_GIVEN, coalesce(s.RETURN_AMOUNT, 0) AS RETURN_AMOUNT,
    i.ITEM_CODE, p.PRODUCT_NAME AS ITEM_NAME, coalesce(p.PRODUCT_SALES_UNIT, '') AS UNIT, i.QTY, i.AMT, i.QTY * i.AMT AS ItemTotal,
    coalesce(i.VAT, 0) AS ItemVAT, i.BATCH, i.ExpireDate,
    (SELECT max(COMPANY_TITLE) FROM COMPANY) AS CompanyTitle, (SELECT max(COMPANY_NAME) FROM COMPANY) AS CompanyName
FROM SALES s
JOIN SALES_ITEMS i ON i.INVOICE_NUMBER = s.INVOICE_NUMBER AND i.SALES_DATE = s.SALES_DATE
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = i.ITEM_CODE
WHERE (coalesce(@TrackNumber, '') = '' AND s.INVOICE_NUMBER = @InvoiceNumber AND s.SALES_DATE = @SalesDateTime)
   OR (coalesce(@TrackNumber, '') <> '' AND s.TrackNumber = @TrackNumber)
ORDER BY s.INVOICE_NUMBER, i.rowid;
