-- params: @SalesDateTime, @InvoiceNumber
-- The delivery challan of a sale (SalesLotWise.printChallan): one row per item of sale
-- @InvoiceNumber made at @SalesDateTime, with the challan (bill) number, the customer and where it
-- is delivered, and the company's title and name.
SELECT s.INVOICE_NUMBER, s.SALES_DATE, s.BILL_NUMBER, s.CustomerId, s.CustomerName, s.CustomerAddress, s.DeliveryTo,
    s.SalesNote, s.ENTRY_BY, i.ITEM_CODE, p.PRODUCT_NAME AS ITEM_NAME, coalesce(p.PRODUCT_SALES_UNIT, '') AS UNIT, i.QTY, i.AMT,
    i.QTY * i.AMT AS ItemTotal, i.BATCH,
    (SELECT max(COMPANY_TITLE) FROM COMPANY) AS CompanyTitle, (SELECT max(COMPANY_NAME) FROM COMPANY) AS CompanyName
FROM SALES s
JOIN SALES_ITEMS i ON i.INVOICE_NUMBER = s.INVOICE_NUMBER AND i.SALES_DATE = s.SALES_DATE
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = i.ITEM_CODE
WHERE s.INVOICE_NUMBER = @InvoiceNumber AND s.SALES_DATE = @SalesDateTime
ORDER BY i.rowid;
