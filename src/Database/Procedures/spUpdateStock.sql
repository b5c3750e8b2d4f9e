-- params:
-- Works each product's stock in hand out again from its records: the beginning stock, plus what
-- was received from suppliers and returned by customers, less what was sold (void sales, status
-- 'V', left out), returned to parties and transferred out to branches and departments.
UPDATE PRODUCT SET PRODUCT_STOCK_IN_HAND = coalesce(PRODUCT_BEGINING_STOCK, 0)
    + coalesce((SELECT sum(QUANTITY) FROM STOCK_IN_PRODUCT_RECEIVE r WHERE r.PRODUCT_CODE = PRODUCT.PRODUCT_CODE), 0)
    + coalesce((SELECT sum(QUANTITY) FROM STOCK_IN_PRODUCT_RETURN r WHERE r.PRODUCT_CODE = PRODUCT.PRODUCT_CODE), 0)
    - coalesce((SELECT sum(i.QTY) FROM SALES_ITEMS i JOIN SALES s ON s.INVOICE_NUMBER = i.INVOICE_NUMBER AND s.SALES_DATE = i.SALES_DATE
                WHERE i.ITEM_CODE = PRODUCT.PRODUCT_CODE AND coalesce(s.SALES_STATUS, 'A') <> 'V'), 0)
    - coalesce((SELECT sum(QUANTITY) FROM STOCK_OUT_PRODUCT_PARTY_RETURN r WHERE r.PRODUCT_CODE = PRODUCT.PRODUCT_CODE), 0)
    - coalesce((SELECT sum(QUANTITY) FROM STOCK_OUT_PRODUCT_TRANSFER t WHERE t.PRODUCT_CODE = PRODUCT.PRODUCT_CODE), 0);
