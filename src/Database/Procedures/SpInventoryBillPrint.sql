-- params: @InvoiceNo, @InvoiceDate, @Flag, @Supplier, @ReportName
-- The supplier bill of a stock receipt: one row per item received, with the invoice's header,
-- totals, discount and VAT, the supplier's name and the company's title. @Supplier is the party
-- code; @InvoiceDate and @Flag are not used by the bills below.

-- when @ReportName = 'InventoryStockReceiveAndReturn'
-- The receipt of invoice (challan) @InvoiceNo.
SELECT (SELECT max(COMPANY_TITLE) FROM COMPANY) AS Company, m.CHALLAN_NUMBER, m.SUPPLIER, p.PARTY_NAME AS SupplierName,
    m.RECEIVE_DATE, m.ORDER_REF_NUMBER, m.RECEIVED_BY, m.REMARKS, m.ENTRY_BY, m.GRN, m.InvoiceType, m.InvoiceDueDate, m.MasterInvoiceNo,
    coalesce(m.TotalTradePrice, 0) AS TotalTradePrice, coalesce(m.TotalVAT, 0) AS TotalVAT, coalesce(m.LessDiscountAmount, 0) AS LessDiscountAmount,
    coalesce(m.NetInvoiceAmount, 0) AS NetInvoiceAmount, coalesce(m.AdjustmentAmount, 0) AS AdjustmentAmount,
    coalesce(m.TotalVATModified, 0) AS TotalVATModified, coalesce(m.NetInvoiceAmountModified, 0) AS NetInvoiceAmountModified,
    coalesce(m.TotalChallanCash, 0) AS TotalChallanCash, coalesce(m.TotalSalePrice, 0) AS TotalSalePrice,
    r.SLNO, r.PRODUCT_CODE, pr.PRODUCT_NAME AS ProductName, r.QUANTITY, r.PRICE, r.QUANTITY * r.PRICE AS TotalPrice, coalesce(r.VAT, 0) AS VAT,
    r.BATCH, r.ExpireDate, coalesce(r.UnitSalePrice, 0) AS UnitSalePrice, coalesce(r.NetUnitCost, 0) AS NetUnitCost
FROM STOCK_IN_PRODUCT_RECEIVE_MASTER m
JOIN STOCK_IN_PRODUCT_RECEIVE r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER
LEFT JOIN PARTY p ON p.PARTY_CODE = m.SUPPLIER
LEFT JOIN PRODUCT pr ON pr.PRODUCT_CODE = r.PRODUCT_CODE
WHERE m.CHALLAN_NUMBER = @InvoiceNo AND m.SUPPLIER = @Supplier
ORDER BY CAST(r.SLNO AS INTEGER);

-- when @ReportName = 'InvoiceByMasterInvoiceNo'
-- The summary of every receipt filed under master invoice @InvoiceNo: one row per invoice.
SELECT (SELECT max(COMPANY_TITLE) FROM COMPANY) AS Company, m.MasterInvoiceNo, m.CHALLAN_NUMBER, m.SUPPLIER, p.PARTY_NAME AS SupplierName,
    m.RECEIVE_DATE, m.GRN, m.InvoiceType, coalesce(m.TotalTradePrice, 0) AS TotalTradePrice, coalesce(m.TotalVAT, 0) AS TotalVAT,
    coalesce(m.LessDiscountAmount, 0) AS LessDiscountAmount, coalesce(m.NetInvoiceAmount, 0) AS NetInvoiceAmount,
    coalesce(m.NetInvoiceAmountModified, 0) AS NetInvoiceAmountModified,
    (SELECT coalesce(sum(QUANTITY), 0) FROM STOCK_IN_PRODUCT_RECEIVE r WHERE r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER) AS ReceiveQuantity
FROM STOCK_IN_PRODUCT_RECEIVE_MASTER m
LEFT JOIN PARTY p ON p.PARTY_CODE = m.SUPPLIER
WHERE m.MasterInvoiceNo = @InvoiceNo AND m.SUPPLIER = @Supplier
ORDER BY m.RECEIVE_DATE;
