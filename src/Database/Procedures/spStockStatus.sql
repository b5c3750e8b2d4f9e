-- params: @UserType
-- The POS stock list: each active product with its stock in hand, prices, VAT and quantity tiers
-- (no sale offer is set, so OfferFrom/OfferTo are 1900-01-01). ProductSaleDisplay is the item
-- list entry "name #code". BelowItemExists and StockStatusList tell whether, and how many,
-- active products are below their reorder level.
SELECT PRODUCT_CODE, PRODUCT_NAME, PRODUCT_NAME || ' #' || PRODUCT_CODE AS ProductSaleDisplay,
    coalesce(PRODUCT_STOCK_IN_HAND, 0) AS PRODUCT_STOCK_IN_HAND, coalesce(PRODUCT_SALES_PRICE, 0) AS PRODUCT_SALES_PRICE,
    coalesce(PRODICT_RED_LEVEL, 0) AS PRODICT_RED_LEVEL, coalesce(PRODUCT_SAVINGS, 0) AS PRODUCT_SAVINGS,
    '1900-01-01' AS OfferFrom, '1900-01-01' AS OfferTo, '' AS OfferDetails, coalesce(PRODUCT_UNIT_COST, 0) AS Product_Unit_cost,
    coalesce(PRODUCT_STYLE, '') AS PRODUCT_STYLE, coalesce(PRODUCT_MODEL, '') AS PRODUCT_MODEL, coalesce(PRODUCT_CATEGORY, '') AS PRODUCT_CATEGORY,
    coalesce(PRODUCT_VAT, 0) AS PRODUCT_VAT,
    coalesce(ProductQuantity1, 0) AS ProductQuantity1, coalesce(ProductPrice1, 0) AS ProductPrice1,
    coalesce(ProductQuantity2, 0) AS ProductQuantity2, coalesce(ProductPrice2, 0) AS ProductPrice2,
    coalesce(ProductQuantity3, 0) AS ProductQuantity3, coalesce(ProductPrice3, 0) AS ProductPrice3,
    coalesce(ProductQuantity4, 0) AS ProductQuantity4, coalesce(ProductPrice4, 0) AS ProductPrice4,
    coalesce(ProductQuantity5, 0) AS ProductQuantity5, coalesce(ProductPrice5, 0) AS ProductPrice5,
    coalesce(ProductQuantity6, 0) AS ProductQuantity6, coalesce(ProductPrice6, 0) AS ProductPrice6,
    b.Below > 0 AS BelowItemExists, b.Below || ' item(s) below reorder level' AS StockStatusList
FROM PRODUCT CROSS JOIN (SELECT count(*) AS Below FROM PRODUCT WHERE PRODUCT_REORDER_LEVEL > PRODUCT_STOCK_IN_HAND AND PRODUCT_ACTIVE = 1) b
WHERE PRODUCT_ACTIVE = 1
ORDER BY PRODUCT_NAME;
