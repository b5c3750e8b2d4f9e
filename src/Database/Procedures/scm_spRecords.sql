-- params: @RecordName, @DateFrom, @DateTo, @Administrator, @EntryBy, @BankReconciliationStatus, @DepositType, @InvoiceNo, @ID, @ReceiptNumber, @ReceiveFromType, @Branch, @Location, @Currency, @PaymentMethod
-- SCM records, picked by @RecordName. Items move, lot (BATCH) by lot, between the warehouses
-- (Central, Warehouse 2, Warehouse 3) and the departments (Department 1, 2, 3):
--   scm_ItemReceive            into a warehouse from the supplier (WarehouseNo '' Central, '2', '3')
--   scm_DepartmentItemReceive  out of the warehouse ReceiveFrom into the department ReceiveAt
--   scm_ItemReturnToParty      out of the warehouse ReturnFrom back to the supplier
--   scm_ItemDistribute         out of the warehouse TRANSFER_FROM into the department TRANSFER_TO
--   scm_ItemConsume            used up (consumed or wasted) at the Warehouse
--   scm_DepartmentItemReturn   out of the department RETURN_FROM back into the warehouse RETURN_TO
-- PRODUCT_CODE is read as text, as scm_Items.ItemCode is.

-- when @RecordName IN ('scm_ItemLedgerLotWise', 'scm_ItemLedgerLotWiseByGroup')
-- Ledger of item @ID (ByGroup: of every item in @ID's ItemGroup) at the place @ReceiveFromType:
-- each movement from @DateFrom to the end of @DateTo, with the balance of its lot there after it
-- (movements before @DateFrom count in the balance).
SELECT * FROM (
    SELECT m.ItemCode, i.ItemName, i.ItemUnit, g.ItemGroup, m.Place, m.BATCH, m.TransactionDate, m.ReferenceNo, m.Particulars,
        m.ReceiveQuantity, m.IssueQuantity, sum(m.ReceiveQuantity - m.IssueQuantity) OVER lot AS BalanceQuantity,
        m.ReceiveWeight, m.IssueWeight, sum(m.ReceiveWeight - m.IssueWeight) OVER lot AS BalanceWeight,
        m.ReceiveSize, m.IssueSize, sum(m.ReceiveSize - m.IssueSize) OVER lot AS BalanceSize
    FROM (
        SELECT CAST(r.PRODUCT_CODE AS TEXT) AS ItemCode, CASE r.WarehouseNo WHEN '2' THEN 'Warehouse 2' WHEN '3' THEN 'Warehouse 3' ELSE 'Central' END AS Place,
            r.BATCH, r.RECEIVE_DATE AS TransactionDate, r.CHALLAN_NUMBER AS ReferenceNo, 'Received from ' || coalesce(p.PARTY_NAME, r.SUPPLIER) AS Particulars,
            r.QUANTITY AS ReceiveQuantity, 0 AS IssueQuantity, r.Weight AS ReceiveWeight, 0 AS IssueWeight, r.Size AS ReceiveSize, 0 AS IssueSize
        FROM scm_ItemReceive r LEFT JOIN Party p ON p.PARTY_CODE = r.SUPPLIER
        UNION ALL SELECT CAST(d.PRODUCT_CODE AS TEXT), m.ReceiveAt, d.BATCH, m.RECEIVE_DATE, m.CHALLAN_NUMBER, 'Received from ' || m.ReceiveFrom, d.QUANTITY, 0, d.Weight, 0, d.Size, 0
        FROM scm_DepartmentItemReceive d JOIN scm_DepartmentItemReceiveMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT CAST(d.PRODUCT_CODE AS TEXT), m.ReceiveFrom, d.BATCH, m.RECEIVE_DATE, m.CHALLAN_NUMBER, 'Issued to ' || m.ReceiveAt, 0, d.QUANTITY, 0, d.Weight, 0, d.Size
        FROM scm_DepartmentItemReceive d JOIN scm_DepartmentItemReceiveMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT r.ItemCode, r.ReturnFrom, r.BATCH, r.RETURN_DATE, r.CHALLAN_NUMBER, 'Returned to ' || coalesce(p.PARTY_NAME, r.SUPPLIER), 0, r.QUANTITY, 0, r.Weight, 0, r.Size
        FROM scm_ItemReturnToParty r LEFT JOIN Party p ON p.PARTY_CODE = r.SUPPLIER
        UNION ALL SELECT CAST(d.PRODUCT_Code AS TEXT), m.TRANSFER_TO, d.BATCH, m.TRANSFER_DATE, m.CHALLAN_NUMBER, 'Received from ' || m.TRANSFER_FROM, d.Quantity, 0, d.Weight, 0, d.Size, 0
        FROM scm_ItemDistribute d JOIN scm_ItemDistributeMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT CAST(d.PRODUCT_Code AS TEXT), m.TRANSFER_FROM, d.BATCH, m.TRANSFER_DATE, m.CHALLAN_NUMBER, 'Issued to ' || m.TRANSFER_TO, 0, d.Quantity, 0, d.Weight, 0, d.Size
        FROM scm_ItemDistribute d JOIN scm_ItemDistributeMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT ItemCode, Warehouse, BATCH, CONSUME_DATE, CHALLAN_NUMBER, coalesce(CONSUME_TYPE, 'Consume'), 0, QUANTITY, 0, Weight, 0, Size
        FROM scm_ItemConsume
        UNION ALL SELECT ItemCode, RETURN_TO, BATCH, RETURN_DATE, CHALLAN_NUMBER, 'Returned from ' || RETURN_FROM, QUANTITY, 0, Weight, 0, Size, 0
        FROM scm_DepartmentItemReturn
        UNION ALL SELECT ItemCode, RETURN_FROM, BATCH, RETURN_DATE, CHALLAN_NUMBER, 'Returned to ' || RETURN_TO, 0, QUANTITY, 0, Weight, 0, Size
        FROM scm_DepartmentItemReturn
    ) m
    LEFT JOIN scm_Items i ON i.ItemCode = m.ItemCode
    LEFT JOIN scm_ItemsDetail g ON g.ItemCode = m.ItemCode
    WHERE m.Place = @ReceiveFromType AND date(m.TransactionDate) <= date(@DateTo)
        AND (m.ItemCode = @ID OR (@RecordName = 'scm_ItemLedgerLotWiseByGroup' AND g.ItemGroup = (SELECT ItemGroup FROM scm_ItemsDetail WHERE ItemCode = @ID)))
    WINDOW lot AS (PARTITION BY m.ItemCode, m.BATCH ORDER BY m.TransactionDate, m.ReferenceNo ROWS UNBOUNDED PRECEDING)
) WHERE date(TransactionDate) >= date(@DateFrom)
ORDER BY ItemGroup, ItemCode, BATCH, TransactionDate, ReferenceNo;

-- when @RecordName = 'scm_UpdateStock'
-- Sets each item's stock in hand at every warehouse and department (quantity, weight, size) to
-- what its movements from @DateFrom to the end of @DateTo leave there: received less issued and
-- returned. The opening stock stays apart in ItemBegining*, to which the forms add it.
UPDATE scm_Items SET (ItemStockInHand, ItemStockInHandWeight, ItemStockInHandSize,
        ItemStockInHandWarehouse2, ItemStockInHandWeightWarehouse2, ItemStockInHandSizeWarehouse2,
        ItemStockInHandWarehouse3, ItemStockInHandWeightWarehouse3, ItemStockInHandSizeWarehouse3,
        ItemStockInHandDept1, ItemStockInHandWeightDept1, ItemStockInHandSizeDept1,
        ItemStockInHandDept2, ItemStockInHandWeightDept2, ItemStockInHandSizeDept2,
        ItemStockInHandDept3, ItemStockInHandWeightDept3, ItemStockInHandSizeDept3) = (
    SELECT total(Qty * (Place = 'Central')), total(Weight * (Place = 'Central')), total(Size * (Place = 'Central')),
        total(Qty * (Place = 'Warehouse 2')), total(Weight * (Place = 'Warehouse 2')), total(Size * (Place = 'Warehouse 2')),
        total(Qty * (Place = 'Warehouse 3')), total(Weight * (Place = 'Warehouse 3')), total(Size * (Place = 'Warehouse 3')),
        total(Qty * (Place = 'Department 1')), total(Weight * (Place = 'Department 1')), total(Size * (Place = 'Department 1')),
        total(Qty * (Place = 'Department 2')), total(Weight * (Place = 'Department 2')), total(Size * (Place = 'Department 2')),
        total(Qty * (Place = 'Department 3')), total(Weight * (Place = 'Department 3')), total(Size * (Place = 'Department 3'))
    FROM (
        SELECT CAST(PRODUCT_CODE AS TEXT) AS ItemCode, CASE WarehouseNo WHEN '2' THEN 'Warehouse 2' WHEN '3' THEN 'Warehouse 3' ELSE 'Central' END AS Place,
            RECEIVE_DATE AS MoveDate, QUANTITY AS Qty, Weight, Size
        FROM scm_ItemReceive
        UNION ALL SELECT CAST(d.PRODUCT_CODE AS TEXT), m.ReceiveAt, m.RECEIVE_DATE, d.QUANTITY, d.Weight, d.Size
        FROM scm_DepartmentItemReceive d JOIN scm_DepartmentItemReceiveMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT CAST(d.PRODUCT_CODE AS TEXT), m.ReceiveFrom, m.RECEIVE_DATE, -d.QUANTITY, -d.Weight, -d.Size
        FROM scm_DepartmentItemReceive d JOIN scm_DepartmentItemReceiveMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT ItemCode, ReturnFrom, RETURN_DATE, -QUANTITY, -Weight, -Size
        FROM scm_ItemReturnToParty
        UNION ALL SELECT CAST(d.PRODUCT_Code AS TEXT), m.TRANSFER_TO, m.TRANSFER_DATE, d.Quantity, d.Weight, d.Size
        FROM scm_ItemDistribute d JOIN scm_ItemDistributeMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT CAST(d.PRODUCT_Code AS TEXT), m.TRANSFER_FROM, m.TRANSFER_DATE, -d.Quantity, -d.Weight, -d.Size
        FROM scm_ItemDistribute d JOIN scm_ItemDistributeMaster m ON m.CHALLAN_NUMBER = d.CHALLAN_NUMBER
        UNION ALL SELECT ItemCode, Warehouse, CONSUME_DATE, -QUANTITY, -Weight, -Size
        FROM scm_ItemConsume
        UNION ALL SELECT ItemCode, RETURN_TO, RETURN_DATE, QUANTITY, Weight, Size
        FROM scm_DepartmentItemReturn
        UNION ALL SELECT ItemCode, RETURN_FROM, RETURN_DATE, -QUANTITY, -Weight, -Size
        FROM scm_DepartmentItemReturn
    ) m
    WHERE m.ItemCode = scm_Items.ItemCode AND date(m.MoveDate) BETWEEN date(@DateFrom) AND date(@DateTo));
SELECT ItemCode, ItemName, ItemStockInHand, ItemStockInHandWarehouse2, ItemStockInHandWarehouse3, ItemStockInHandDept1, ItemStockInHandDept2, ItemStockInHandDept3
FROM scm_Items ORDER BY ItemCode;
