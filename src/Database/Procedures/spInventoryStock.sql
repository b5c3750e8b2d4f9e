-- params: @DateFrom, @DateTo, @ItemCode, @Supplier, @ReportName, @Option, @Department
-- Stock of the items from their records: received from suppliers and returned by customers
-- come in; sold (void sales left out), returned to parties and transferred out go out.

-- when @ReportName = 'StockStatusDetailWithPrice'
-- One row per product (of department @Department when given): the stock at @DateFrom (beginning
-- stock plus the movements before it), what came in and went out from @DateFrom to @DateTo, the
-- stock in hand at @DateTo, and its cost and sale prices.
SELECT p.PRODUCT_CODE, p.PRODUCT_NAME, coalesce(p.PRODUCT_CATEGORY, '') AS PRODUCT_CATEGORY,
    coalesce(p.PRODUCT_BEGINING_STOCK, 0) + coalesce(mv.Before, 0) AS PRODUCT_BEGINING_STOCK,
    coalesce(mv.QtyIn, 0) AS Total_IN, coalesce(mv.QtyOut, 0) AS Total_Out,
    coalesce(p.PRODUCT_BEGINING_STOCK, 0) + coalesce(mv.Before, 0) + coalesce(mv.QtyIn, 0) - coalesce(mv.QtyOut, 0) AS Stock_Inhand,
    coalesce(p.PRODUCT_UNIT_COST, 0) AS PRODUCT_UNIT_COST, coalesce(p.PRODUCT_SALES_PRICE, 0) AS PRODUCT_SALES_PRICE
FROM PRODUCT p
LEFT JOIN (SELECT Code, sum(CASE WHEN MoveDate < @DateFrom THEN Qty ELSE 0 END) AS Before,
        sum(CASE WHEN MoveDate >= @DateFrom AND MoveDate <= @DateTo AND Qty > 0 THEN Qty ELSE 0 END) AS QtyIn,
        sum(CASE WHEN MoveDate >= @DateFrom AND MoveDate <= @DateTo AND Qty < 0 THEN -Qty ELSE 0 END) AS QtyOut
    FROM (SELECT PRODUCT_CODE AS Code, RECEIVE_DATE AS MoveDate, QUANTITY AS Qty FROM STOCK_IN_PRODUCT_RECEIVE
        UNION ALL SELECT PRODUCT_CODE, RETURN_DATE, QUANTITY FROM STOCK_IN_PRODUCT_RETURN
        UNION ALL SELECT i.ITEM_CODE, i.SALES_DATE, -i.QTY FROM SALES_ITEMS i JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE WHERE coalesce(s.SALES_STATUS, 'A') <> 'V'
        UNION ALL SELECT PRODUCT_CODE, RETURN_DATE, -QUANTITY FROM STOCK_OUT_PRODUCT_PARTY_RETURN
        UNION ALL SELECT t.PRODUCT_CODE, m.TRANSFER_DATE, -t.QUANTITY FROM STOCK_OUT_PRODUCT_TRANSFER t JOIN STOCK_OUT_PRODUCT_TRANSFER_MASTER m ON m.CHALLAN_NUMBER = t.CHALLAN_NUMBER) GROUP BY Code) mv ON mv.Code = p.PRODUCT_CODE
WHERE coalesce(@Department, '') = '' OR p.ProductDepartment = @Department
ORDER BY p.PRODUCT_NAME;

-- when @ReportName = 'Stock On Time'
-- The stock of each product (of code @ItemCode and supplier @Supplier, when given) at @DateTo.
SELECT p.PRODUCT_CODE AS [Item Code], p.PRODUCT_NAME AS [Item Name], coalesce(p.PRODUCT_SUPPLIER, '') AS Supplier,
    coalesce(p.PRODUCT_BEGINING_STOCK, 0) + coalesce((SELECT sum(Qty) FROM (SELECT PRODUCT_CODE AS Code, RECEIVE_DATE AS MoveDate, QUANTITY AS Qty FROM STOCK_IN_PRODUCT_RECEIVE
        UNION ALL SELECT PRODUCT_CODE, RETURN_DATE, QUANTITY FROM STOCK_IN_PRODUCT_RETURN
        UNION ALL SELECT i.ITEM_CODE, i.SALES_DATE, -i.QTY FROM SALES_ITEMS i JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE WHERE coalesce(s.SALES_STATUS, 'A') <> 'V'
        UNION ALL SELECT PRODUCT_CODE, RETURN_DATE, -QUANTITY FROM STOCK_OUT_PRODUCT_PARTY_RETURN
        UNION ALL SELECT t.PRODUCT_CODE, m.TRANSFER_DATE, -t.QUANTITY FROM STOCK_OUT_PRODUCT_TRANSFER t JOIN STOCK_OUT_PRODUCT_TRANSFER_MASTER m ON m.CHALLAN_NUMBER = t.CHALLAN_NUMBER) mv WHERE mv.Code = p.PRODUCT_CODE AND mv.MoveDate <= @DateTo), 0) AS Stock
FROM PRODUCT p
WHERE (coalesce(@ItemCode, '') = '' OR p.PRODUCT_CODE = @ItemCode) AND (coalesce(@Supplier, '') = '' OR p.PRODUCT_SUPPLIER = @Supplier)
ORDER BY p.PRODUCT_NAME;

-- when @ReportName = 'CurrentItemStock'
-- The remaining lots of item @ItemCode: one row per batch, price, receipt and expiry.
-- ID is the lot's first unit; Supplier, CHALLAN_NUMBER and GRN are of the receipt it came in on.
SELECT min(r.rowid) AS ID, r.Product_Code AS ITEM, coalesce(r.BATCH, '1') AS BATCH, count(*) AS QTY, r.Price AS PRICE, count(*) * r.Price AS TOTAL,
    r.ExpireDate AS EXPIRE_DATE, r.Receive_Date AS RECEIVE_DATE,
    coalesce((SELECT p.PARTY_NAME FROM STOCK_IN_PRODUCT_RECEIVE s LEFT JOIN PARTY p ON p.PARTY_CODE = s.SUPPLIER WHERE s.PRODUCT_CODE = r.Product_Code AND s.RECEIVE_DATE = r.Receive_Date LIMIT 1), '') AS Supplier,
    coalesce((SELECT s.CHALLAN_NUMBER FROM STOCK_IN_PRODUCT_RECEIVE s WHERE s.PRODUCT_CODE = r.Product_Code AND s.RECEIVE_DATE = r.Receive_Date LIMIT 1), '') AS CHALLAN_NUMBER,
    coalesce((SELECT m.GRN FROM STOCK_IN_PRODUCT_RECEIVE s JOIN STOCK_IN_PRODUCT_RECEIVE_MASTER m ON m.CHALLAN_NUMBER = s.CHALLAN_NUMBER AND m.SUPPLIER = s.SUPPLIER WHERE s.PRODUCT_CODE = r.Product_Code AND s.RECEIVE_DATE = r.Receive_Date LIMIT 1), '') AS GRN
FROM STOCK_IN_PRODUCT_RECEIVE_REMAIN r
WHERE r.Product_Code = @ItemCode
GROUP BY r.Product_Code, coalesce(r.BATCH, '1'), r.Price, r.ExpireDate, r.Receive_Date
ORDER BY r.Receive_Date, r.ExpireDate;
