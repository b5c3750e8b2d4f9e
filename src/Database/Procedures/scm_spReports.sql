-- params: @ReportName, @DateFrom, @DateTo, @Administrator, @EntryBy, @InvoiceNo, @ID, @ReceiptNumber, @ReceiveFromType, @Branch, @Location, @Currency, @PaymentMethod
-- SCM report tables, picked by @ReportName: one row per line of the document @InvoiceNo, with its
-- header, the item's name and unit and the party's name.

-- when @ReportName = 'scmItemReceive'
-- Supplier receipt @InvoiceNo of party @ID (every line, every warehouse it went to).
SELECT m.*, r.PRODUCT_CODE, r.QUANTITY, r.Weight, r.Size, r.PRICE, r.VAT, r.BATCH, nullif(r.ExpireDate, '') AS ExpireDate, r.SLNo,
    r.QUANTITY * r.PRICE AS TotalPrice, i.ItemName, i.ItemUnit, p.PARTY_NAME AS SupplierName
FROM scm_ItemReceiveMaster m JOIN scm_ItemReceive r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER
    LEFT JOIN scm_Items i ON i.ItemCode = r.PRODUCT_CODE LEFT JOIN Party p ON p.PARTY_CODE = m.SUPPLIER
WHERE m.CHALLAN_NUMBER = @InvoiceNo AND m.SUPPLIER = @ID ORDER BY r.SLNo;

-- when @ReportName = 'scmItemReceiveDraft'
-- The same from the draft tables.
SELECT m.*, r.PRODUCT_CODE, r.QUANTITY, r.Weight, r.Size, r.PRICE, r.VAT, r.BATCH, nullif(r.ExpireDate, '') AS ExpireDate, r.SLNo,
    r.QUANTITY * r.PRICE AS TotalPrice, i.ItemName, i.ItemUnit, p.PARTY_NAME AS SupplierName
FROM scm_ItemReceiveMasterDraft m JOIN scm_ItemReceiveDraft r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER
    LEFT JOIN scm_Items i ON i.ItemCode = r.PRODUCT_CODE LEFT JOIN Party p ON p.PARTY_CODE = m.SUPPLIER
WHERE m.CHALLAN_NUMBER = @InvoiceNo AND m.SUPPLIER = @ID ORDER BY r.SLNo;

-- when @ReportName = 'scmItemReceiveMaster'
-- Every receipt of party @ID filed under master invoice @InvoiceNo.
SELECT m.*, r.PRODUCT_CODE, r.QUANTITY, r.Weight, r.Size, r.PRICE, r.VAT, r.BATCH, r.SLNo,
    r.QUANTITY * r.PRICE AS TotalPrice, i.ItemName, i.ItemUnit, p.PARTY_NAME AS SupplierName
FROM scm_ItemReceiveMaster m JOIN scm_ItemReceive r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER AND r.SUPPLIER = m.SUPPLIER
    LEFT JOIN scm_Items i ON i.ItemCode = r.PRODUCT_CODE LEFT JOIN Party p ON p.PARTY_CODE = m.SUPPLIER
WHERE m.MasterInvoiceNo = @InvoiceNo AND (@ID = '' OR m.SUPPLIER = @ID) ORDER BY m.CHALLAN_NUMBER, r.SLNo;

-- when @ReportName = 'scmDepartmentItemReceive'
-- Department receipt @InvoiceNo: what went from ReceiveFrom to the department ReceiveAt.
SELECT m.*, r.PRODUCT_CODE, r.QUANTITY, r.Weight, r.Size, r.PRICE, r.VAT, r.BATCH, nullif(r.ExpireDate, '') AS ExpireDate, r.SLNo,
    r.QUANTITY * r.PRICE AS TotalPrice, i.ItemName, i.ItemUnit
FROM scm_DepartmentItemReceiveMaster m JOIN scm_DepartmentItemReceive r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER
    LEFT JOIN scm_Items i ON i.ItemCode = r.PRODUCT_CODE
WHERE m.CHALLAN_NUMBER = @InvoiceNo ORDER BY r.SLNo;

-- when @ReportName = 'scmDepartmentItemReceiveDraft'
SELECT m.*, r.PRODUCT_CODE, r.QUANTITY, r.Weight, r.Size, r.PRICE, r.VAT, r.BATCH, nullif(r.ExpireDate, '') AS ExpireDate, r.SLNo,
    r.QUANTITY * r.PRICE AS TotalPrice, i.ItemName, i.ItemUnit
FROM scm_DepartmentItemReceiveMasterDraft m JOIN scm_DepartmentItemReceiveDraft r ON r.CHALLAN_NUMBER = m.CHALLAN_NUMBER
    LEFT JOIN scm_Items i ON i.ItemCode = r.PRODUCT_CODE
WHERE m.CHALLAN_NUMBER = @InvoiceNo ORDER BY r.SLNo;

-- when @ReportName = 'scmPurchaseOrder'
-- Purchase order @InvoiceNo: its header with the supplier's contact, one row per line.
SELECT m.*, d.PurchaseOrderFrom, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, d.SN, d.ItemUnitPrice, d.ItemTotalPrice,
    d.DeliveryDate, d.Remarks AS ItemRemarks, d.LastPurchaseRate, i.ItemName, i.ItemUnit, p.PARTY_TELEPHONE, p.PARTY_EMAIL
FROM scm_PurchaseOrderMaster m JOIN scm_PurchaseOrderDetails d ON d.PurchaseOrderNumber = m.PurchaseOrderNumber
    LEFT JOIN scm_Items i ON i.ItemCode = d.InventoryCode LEFT JOIN Party p ON p.PARTY_NAME = m.Supplier
WHERE m.PurchaseOrderNumber = @InvoiceNo ORDER BY d.SN;

-- when @ReportName = 'scmSupplierWisePOStatus'
-- Each line of the purchase orders dated @DateFrom to @DateTo, by supplier: ordered, received
-- against the order so far, and what is still to come.
SELECT m.Supplier, m.PurchaseOrderNumber, m.PurchaseOrderDate, m.PurchaseOrderStatus, d.InventoryCode, i.ItemName, i.ItemUnit,
    d.OrderQuantity, d.ItemUnitPrice, d.ItemTotalPrice,
    coalesce((SELECT sum(r.QUANTITY) FROM scm_ItemReceive r JOIN scm_ItemReceiveMaster rm ON rm.CHALLAN_NUMBER = r.CHALLAN_NUMBER AND rm.SUPPLIER = r.SUPPLIER
              WHERE rm.PurchaseOrderNo = m.PurchaseOrderNumber AND r.PRODUCT_CODE = d.InventoryCode), 0) AS ReceivedQuantity,
    d.OrderQuantity - coalesce((SELECT sum(r.QUANTITY) FROM scm_ItemReceive r JOIN scm_ItemReceiveMaster rm ON rm.CHALLAN_NUMBER = r.CHALLAN_NUMBER AND rm.SUPPLIER = r.SUPPLIER
              WHERE rm.PurchaseOrderNo = m.PurchaseOrderNumber AND r.PRODUCT_CODE = d.InventoryCode), 0) AS RemainQuantity
FROM scm_PurchaseOrderMaster m JOIN scm_PurchaseOrderDetails d ON d.PurchaseOrderNumber = m.PurchaseOrderNumber
    LEFT JOIN scm_Items i ON i.ItemCode = d.InventoryCode
WHERE date(m.PurchaseOrderDate) BETWEEN date(@DateFrom) AND date(@DateTo)
ORDER BY m.Supplier, m.PurchaseOrderNumber, d.SN;

-- when @ReportName = 'scmProductionSchedule'
-- Schedule @InvoiceNo (not void): one row per scheduled style, with its plan's buyer, file,
-- shipment and currency, the planned style line (order, stock, production, packing) and the
-- style's cartons per dozen.
SELECT sc.ScheduleNo, sc.ScheduleQty, sc.ProductionStartDate, sc.ProductionEndDate, sc.ShipmentQty, sc.ProductionQuantityPrevious, sc.Remarks AS ScheduleRemarks,
    p.BuyerName, p.FileNo, p.ShipmentDate, p.OrderNumber, p.Currency, p.ProductionNo, s.*, st.StyleSize, st.StyleCTN AS CTN_DOZ, pr.ProductName,
    (SELECT group_concat(DISTINCT ps.PlanNo) FROM scm_PlanningSchedule ps WHERE ps.ScheduleNo = sc.ScheduleNo) AS SchedulePlans
FROM scm_PlanningSchedule sc JOIN scm_Planning p ON p.PlanNo = sc.PlanNo
    LEFT JOIN scm_PlanningStyles s ON s.PlanNo = sc.PlanNo AND s.StyleNo = sc.StyleNo AND date(s.BuyerProposedDeliveryDate) = date(sc.BuyerProposedDeliveryDate)
    LEFT JOIN scm_Styles st ON st.StyleNo = sc.StyleNo LEFT JOIN scm_Products pr ON pr.ProductCode = s.ProductCode
WHERE sc.ScheduleNo = @InvoiceNo AND coalesce(sc.ScheduleStatus, 1) <> 0
ORDER BY s.SN;

-- when @ReportName = 'scmSalesOrder'
-- Sales order @InvoiceNo: its header (buyer, bank, totals), one row per style ordered.
SELECT s.*, i.ProductName, i.StyleNo, i.InventoryDetails, i.Unit, i.StockQuantity, i.OrderQuantity, i.Rate, i.Total, i.Remarks AS ItemRemarks,
    i.POOrderNo, i.BuyerProposedDeliveryDate, i.FactoryProposedDeliveryDate, i.SN, st.StyleGroup, st.StyleSubGroup
FROM scm_SalesOrder s JOIN scm_SalesOrderItems i ON i.SalesOrderNumber = s.SalesOrderNumber LEFT JOIN scm_Styles st ON st.StyleNo = i.StyleNo
WHERE s.SalesOrderNumber = @InvoiceNo ORDER BY i.SN;

-- when @ReportName = 'scmCommercialInvoice'
-- Commercial invoice @InvoiceNo: its header, one row per style and carton line.
SELECT c.*, i.PlanNo, i.StyleNo, i.BuyerProposedDeliveryDate, i.ItemName, i.ContractNo, i.Quantity, i.UnitPrice, i.TotalPrice, i.CartonNo, i.CTN, i.CBM,
    i.GrossWeight, i.NetWeight, i.Length, i.Width, i.Height, i.SLNo, i.StyleSize, i.PONo
FROM scm_CommercialInvoice c LEFT JOIN scm_CommercialInvoiceItems i ON i.InvoiceNo = c.InvoiceNo
WHERE c.InvoiceNo = @InvoiceNo ORDER BY CAST(i.SLNo AS INTEGER);

-- when @ReportName = 'ScmItemReturnToParty'
-- The return challan @InvoiceNo to supplier @ID: each item returned with its name.
SELECT r.*, i.ItemName, i.ItemUnit, p.PARTY_NAME AS SupplierName
FROM scm_ItemReturnToParty r LEFT JOIN scm_Items i ON i.ItemCode = r.ItemCode LEFT JOIN Party p ON p.PARTY_CODE = r.SUPPLIER
WHERE r.CHALLAN_NUMBER = @InvoiceNo AND r.SUPPLIER = @ID ORDER BY r.ENTRY_ON;
