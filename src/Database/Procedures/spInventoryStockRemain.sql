-- params: @TransactionType, @ItemCode, @qty, @ReceiveDate, @CostPrice, @ExpireDate, @Batch, @ReceiveType, @EntryBy, @ManualBatch
-- The remaining stock lots, one STOCK_IN_PRODUCT_RECEIVE_REMAIN row per unit. A sale takes @qty
-- units of @ItemCode out, oldest received (then soonest expiring) first, only of batch
-- @ManualBatch when one is given; a receipt puts units back.

-- when @TransactionType = 'sale'
DELETE FROM STOCK_IN_PRODUCT_RECEIVE_REMAIN WHERE rowid IN (SELECT rowid FROM STOCK_IN_PRODUCT_RECEIVE_REMAIN
    WHERE Product_Code = @ItemCode AND (coalesce(@ManualBatch, '') = '' OR BATCH = @ManualBatch)
    ORDER BY Receive_Date, ExpireDate LIMIT CAST(@qty AS INTEGER));

-- when @TransactionType = 'Receive'
-- A receipt (or a sale taken back) puts @qty units of @Batch back at @CostPrice each.
INSERT INTO STOCK_IN_PRODUCT_RECEIVE_REMAIN (ExpireDate, Product_Code, BATCH, Price, Receive_Date)
    SELECT @ExpireDate, @ItemCode, @Batch, @CostPrice, @ReceiveDate
    FROM (WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < CAST(@qty AS INTEGER)) SELECT i FROM n)
    WHERE CAST(@qty AS INTEGER) > 0;
