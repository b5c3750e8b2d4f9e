-- params: @DateFrom, @DateTo, @ReportName, @Option1, @Option2, @InvoiceNo
-- Inventory reports over the period @DateFrom to @DateTo, one section per @ReportName.

-- when @ReportName = 'BranchProfit'
-- The profit on what was sold in the period (void sales left out): one row per product and
-- batch with the quantity, unit and total cost and sale prices and the profit; TotalDiscount is
-- the discount given on the period's sales.
SELECT i.ITEM_CODE AS PRODUCT_CODE, p.PRODUCT_NAME, coalesce(p.PRODUCT_SUPPLIER, '') AS PRODUCT_SUPPLIER, coalesce(i.BATCH, '') AS Batch,
    sum(i.QTY) AS QTY, round(sum(i.QTY * i.CostAmount) * 1.0 / sum(i.QTY), 2) AS UnitCostPrice, round(sum(i.QTY * i.AMT) * 1.0 / sum(i.QTY), 2) AS UnitSalesPrice,
    round(sum(i.QTY * i.CostAmount), 2) AS TotalCostPrice, round(sum(i.QTY * i.AMT), 2) AS TotalSalesPrice,
    round(sum(i.QTY * i.AMT) - sum(i.QTY * i.CostAmount), 2) AS Profit,
    (SELECT coalesce(sum(coalesce(DISCOUNT_AMOUNT, 0) + coalesce(CustomerDiscountAmount, 0)), 0) FROM SALES
        WHERE SALES_DATE >= @DateFrom AND SALES_DATE <= @DateTo AND coalesce(SALES_STATUS, 'A') <> 'V') AS TotalDiscount
FROM SALES_ITEMS i
JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = i.ITEM_CODE
WHERE s.SALES_DATE >= @DateFrom AND s.SALES_DATE <= @DateTo AND coalesce(s.SALES_STATUS, 'A') <> 'V'
GROUP BY i.ITEM_CODE, p.PRODUCT_NAME, p.PRODUCT_SUPPLIER, coalesce(i.BATCH, '')
HAVING sum(i.QTY) > 0
ORDER BY p.PRODUCT_NAME;

-- when @ReportName = 'InventorySupplierProfitDateSummary'
-- The same profit summed per day of sale.
SELECT date(s.SALES_DATE) AS SaleDate, round(sum(i.QTY * i.AMT), 2) AS SalesPrice,
    round((SELECT coalesce(sum(coalesce(DISCOUNT_AMOUNT, 0) + coalesce(CustomerDiscountAmount, 0)), 0) FROM SALES d
        WHERE date(d.SALES_DATE) = date(s.SALES_DATE) AND coalesce(d.SALES_STATUS, 'A') <> 'V'), 2) AS Discount,
    round(sum(i.QTY * i.CostAmount), 2) AS CostPrice, round(sum(i.QTY * i.AMT) - sum(i.QTY * i.CostAmount), 2) AS Profit
FROM SALES_ITEMS i
JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE
WHERE s.SALES_DATE >= @DateFrom AND s.SALES_DATE <= @DateTo AND coalesce(s.SALES_STATUS, 'A') <> 'V'
GROUP BY date(s.SALES_DATE)
ORDER BY date(s.SALES_DATE);

-- when @ReportName = 'InventorySupplierProfitBranchSummary'
-- This branch's (company's) sales, discount, cost, profit and profit margin over the period.
SELECT (SELECT max(COMPANY_BRANCH) FROM COMPANY) AS Branch, round(coalesce(sum(i.QTY * i.AMT), 0), 2) AS SalesPrice,
    round((SELECT coalesce(sum(coalesce(DISCOUNT_AMOUNT, 0) + coalesce(CustomerDiscountAmount, 0)), 0) FROM SALES
        WHERE SALES_DATE >= @DateFrom AND SALES_DATE <= @DateTo AND coalesce(SALES_STATUS, 'A') <> 'V'), 2) AS Discount,
    round(coalesce(sum(i.QTY * i.CostAmount), 0), 2) AS CostPrice, round(coalesce(sum(i.QTY * i.AMT) - sum(i.QTY * i.CostAmount), 0), 2) AS Profit,
    CASE WHEN coalesce(sum(i.QTY * i.CostAmount), 0) = 0 THEN 0.0 ELSE round((sum(i.QTY * i.AMT) - sum(i.QTY * i.CostAmount)) * 100.0 / sum(i.QTY * i.CostAmount), 2) END AS ProfitMargin
FROM SALES_ITEMS i
JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE
WHERE s.SALES_DATE >= @DateFrom AND s.SALES_DATE <= @DateTo AND coalesce(s.SALES_STATUS, 'A') <> 'V';

-- when @ReportName = 'InventoryItemReceiveStatus'
-- The supplier invoices received in the period, with how much of each was received and how
-- much returned to the party since.
SELECT m.CHALLAN_NUMBER, m.RECEIVE_DATE, m.GRN, m.ORDER_REF_NUMBER, m.InvoiceType, coalesce(p.PARTY_NAME, m.SUPPLIER) AS SUPPLIER,
    coalesce(m.NetInvoiceAmountModified, m.NetInvoiceAmount, 0) AS NetInvoiceAmountModified, m.InvoiceDueDate,
    coalesce(m.LessDiscountAmount, 0) AS LessDiscountAmount, coalesce(m.TotalVATModified, m.TotalVAT, 0) AS TotalVATModified, m.RECEIVED_BY,
    (SELECT coalesce(sum(QUANTITY), 0) FROM STOCK_IN_PRODUCT_RECEIVE r WHERE r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER) AS ReceiveQuantity,
    (SELECT coalesce(sum(QUANTITY), 0) FROM STOCK_OUT_PRODUCT_PARTY_RETURN r WHERE r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER IN (m.SUPPLIER, p.PARTY_NAME)) AS ReturnQuantity
FROM STOCK_IN_PRODUCT_RECEIVE_MASTER m
LEFT JOIN PARTY p ON p.PARTY_CODE = m.SUPPLIER
WHERE m.RECEIVE_DATE >= @DateFrom AND m.RECEIVE_DATE <= @DateTo
ORDER BY m.RECEIVE_DATE;

-- when @ReportName = 'ItemReceiveReport'
-- The items received in the period, one row per item of each supplier invoice.
SELECT m.CHALLAN_NUMBER, m.RECEIVE_DATE, m.GRN, coalesce(p.PARTY_NAME, m.SUPPLIER) AS SUPPLIER, r.PRODUCT_CODE, pr.PRODUCT_NAME AS ProductName,
    r.QUANTITY, r.PRICE, coalesce(r.VAT, 0) AS VAT, r.QUANTITY * r.PRICE AS TotalPrice, r.BATCH, r.ExpireDate
FROM STOCK_IN_PRODUCT_RECEIVE r
JOIN STOCK_IN_PRODUCT_RECEIVE_MASTER m ON m.CHALLAN_NUMBER = r.CHALLAN_NUMBER AND m.SUPPLIER = r.SUPPLIER
LEFT JOIN PARTY p ON p.PARTY_CODE = m.SUPPLIER
LEFT JOIN PRODUCT pr ON pr.PRODUCT_CODE = r.PRODUCT_CODE
WHERE m.RECEIVE_DATE >= @DateFrom AND m.RECEIVE_DATE <= @DateTo
ORDER BY m.RECEIVE_DATE, CAST(r.SLNO AS INTEGER);

-- when @ReportName = 'CustomerInvoice'
-- Customer invoice @InvoiceNo: its header and the customer's invoice setting lines.
SELECT i.InvoiceNumber, i.InvoiceDate, i.InvoiceForCustomer, c.CUSTOMER_NAME AS CustomerName, i.InvoiceType, i.EntryBy,
    i.InvoiceSubject, i.InvoiceBody, i.InvoiceHeader, s.InvoiceTo, s.InvoiceToEmail, s.InvoiceReference, s.InvoiceItemNo, s.InvoiceItem,
    s.InvoiceItemDetails, s.InvoiceItemQty, s.InvoiceItemQtyUnit, s.InvoiceItemUnitPrice, s.InvoiceItemTotalPrice, s.InvoiceFooter,
    (SELECT max(COMPANY_TITLE) FROM COMPANY) AS Company
FROM CustomerInvoice i
LEFT JOIN CustomerInvoiceSetting s ON s.InvoiceForCustomer = i.InvoiceForCustomer AND s.InvoiceType = i.InvoiceType
LEFT JOIN CUSTOMER c ON c.CUSTOMER_CODE = i.InvoiceForCustomer
WHERE i.InvoiceNumber = @InvoiceNo;

-- when @ReportName = 'InventoryTransferDeparment'
-- The transfer challan @InvoiceNo: one row per item with the transfer's header.
SELECT m.CHALLAN_NUMBER, m.TRANSFER_FROM, m.TRANSFER_TO, m.TRANSFER_DATE, m.RequisitionNumber, m.REF_NUMBER, m.TRANSFER_BY,
    m.TransferByDesignation, m.TransferByDepartment, m.REMARKS, m.ENTRY_BY, coalesce(m.TotalPrice, 0) AS TotalPrice,
    coalesce(m.TotalCostPrice, 0) AS TotalCostPrice, t.PRODUCT_CODE, p.PRODUCT_NAME AS ProductName, coalesce(p.PRODUCT_SALES_UNIT, '') AS Unit,
    t.QUANTITY, t.PRICE, t.UNIT_COST, t.QUANTITY * t.PRICE AS TotalSalePrice, t.QUANTITY * t.UNIT_COST AS TotalUnitCost, t.BATCH, t.ExpireDate,
    (SELECT max(COMPANY_TITLE) FROM COMPANY) AS Company
FROM STOCK_OUT_PRODUCT_TRANSFER_MASTER m
JOIN STOCK_OUT_PRODUCT_TRANSFER t ON t.CHALLAN_NUMBER = m.CHALLAN_NUMBER
LEFT JOIN PRODUCT p ON p.PRODUCT_CODE = t.PRODUCT_CODE
WHERE m.CHALLAN_NUMBER = @InvoiceNo;
