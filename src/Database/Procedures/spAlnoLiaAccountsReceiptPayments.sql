-- params: @DateFrom, @DateTo, @ModuleName
-- Receipts (DebitAmount) and payments (CreditAmount) of a module (@ModuleName: the code of
-- AlnoLiaAccountStatus's TextBoxModule) from @DateFrom to @DateTo, with a 'Balance' row of what
-- came in less what went out before @DateFrom. Hotel (H): room and property rent payments;
-- office (HR): company fund in and membership payments in, budget bills (not void) out.
SELECT 'Receipts' AS AccountGroup, 'Balance' AS AccountCode, 'Opening Balance' AS AccountName, @DateFrom AS EntryOn, '' AS EntryBy,
    coalesce(sum(DebitAmount - CreditAmount), 0) AS DebitAmount, 0 AS CreditAmount
FROM (SELECT 'Receipts' AS AccountGroup, 'Room' AS AccountCode, 'Room Rent ' || RoomCode AS AccountName, PaymentOn AS EntryOn, EntryBy, PaymentAmount AS DebitAmount, 0 AS CreditAmount
    FROM Hotel_Reservation_Payments WHERE @ModuleName = 'H'
UNION ALL SELECT 'Receipts', 'Property', 'Property Rent ' || PropertyCode, PaymentOn, EntryBy, PaymentAmount, 0
    FROM Hotel_Property_Rent_Payment WHERE @ModuleName = 'H'
UNION ALL SELECT 'Receipts', 'Fund', 'Fund In ' || OwnerName, FundDate, EntryBy, Capital, 0 FROM CompanyFundIn WHERE @ModuleName = 'HR'
UNION ALL SELECT 'Receipts', 'Membership', 'Membership ' || MemberID, PaymentOn, EntryBy, Amount, 0 FROM MembershipPayments WHERE @ModuleName = 'HR'
UNION ALL SELECT 'Payments', 'Bill', 'Bill ' || BillNo || ' ' || coalesce(BillFor, ''), BillDate, EntryBy, 0, NetAmount
    FROM BudgetBill WHERE @ModuleName = 'HR' AND BillStatus = 1) WHERE EntryOn < @DateFrom
UNION ALL
SELECT * FROM (SELECT * FROM (SELECT 'Receipts' AS AccountGroup, 'Room' AS AccountCode, 'Room Rent ' || RoomCode AS AccountName, PaymentOn AS EntryOn, EntryBy, PaymentAmount AS DebitAmount, 0 AS CreditAmount
    FROM Hotel_Reservation_Payments WHERE @ModuleName = 'H'
UNION ALL SELECT 'Receipts', 'Property', 'Property Rent ' || PropertyCode, PaymentOn, EntryBy, PaymentAmount, 0
    FROM Hotel_Property_Rent_Payment WHERE @ModuleName = 'H'
UNION ALL SELECT 'Receipts', 'Fund', 'Fund In ' || OwnerName, FundDate, EntryBy, Capital, 0 FROM CompanyFundIn WHERE @ModuleName = 'HR'
UNION ALL SELECT 'Receipts', 'Membership', 'Membership ' || MemberID, PaymentOn, EntryBy, Amount, 0 FROM MembershipPayments WHERE @ModuleName = 'HR'
UNION ALL SELECT 'Payments', 'Bill', 'Bill ' || BillNo || ' ' || coalesce(BillFor, ''), BillDate, EntryBy, 0, NetAmount
    FROM BudgetBill WHERE @ModuleName = 'HR' AND BillStatus = 1) WHERE EntryOn BETWEEN @DateFrom AND @DateTo ORDER BY EntryOn);
