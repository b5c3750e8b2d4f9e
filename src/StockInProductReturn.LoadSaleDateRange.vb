Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class StockInProductReturn
    Inherits System.Windows.Forms.Form

    ' Sale date range taken from the date and time pickers


    ' Event handler for the form load event
    Private Sub MaterialReceive_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Combine the date and time pickers into the complete sale date range
        saleDateFrom = CDate(DateTimePickerSaleDateFrom.Value.Date & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString)
        ' Each end of the range is the date part of one picker joined with the clock time of
        ' another as a string, so CDate must parse that string back in the current culture.
        saleDateTo = CDate(DateTimePickerSaleDateTo.Value.Date & " " & DateTimePickerSaleTimeTo.Value.ToLongTimeString)

        ' Both subqueries repeat the same BETWEEN range, so only sales inside the period reach the
        ' join. Items are linked to sales by equal SALES_DATE alone, not by invoice number. A null
        ' BATCH becomes '' and a null inventory due becomes 0, so those columns never receive
        ' DBNull. The two dates are written into the SQL as text in the current culture's date
        ' format.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT coalesce(dbo.fnGetInventoryDue (S.INVOICE_NUMBER,SI.SALES_DATE,''),0) as InventoryDue, SI.ITEM_CODE, P.PRODUCT_NAME,SI.BATCH, SI.SALES_DATE, S.INVOICE_NUMBER, S.SALE_AMOUNT, S.DISCOUNT_AMOUNT ,S.SALES_PERSON, SI.QTY,SI.AMT UNIT_PRICE,CostAmount,ReceiveDate, ExpireDate, CustomerName, S.DISCOUNT FROM (SELECT SALES_DATE,ITEM_CODE,QTY,AMT,CostAmount,ReceiveDate, [ExpireDate], coalesce(BATCH,'') as BATCH FROM SALES_ITEMS WHERE SALES_DATE BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "') SI INNER JOIN (SELECT INVOICE_NUMBER, SALES_DATE, SALES_PERSON, SALE_AMOUNT, DISCOUNT_AMOUNT, CustomerName, DISCOUNT FROM SALES WHERE SALES_DATE BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "') S ON SI.SALES_DATE = S.SALES_DATE INNER JOIN (SELECT PRODUCT_CODE,PRODUCT_NAME,PRODUCT_SALES_PRICE FROM PRODUCT) P ON SI.ITEM_CODE=P.PRODUCT_CODE"

        LoadDataP(RegisterMicrosoftVisualStudio.SqlText)

        Me.WindowState = FormWindowState.Maximized

        ' Set default time values covering the whole day
        DateTimePickerSaleTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        ' These whole-day defaults are set after the query has already run, so the first load used
        ' whatever times the pickers held before this point, not midnight to 23:59:59.
        DateTimePickerSaleTimeTo.Value = DateTime.Parse("11:59:59 PM")
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        DateTimePickerTimeTo.Value = DateTime.Parse("11:59:59 PM")

        ' Set focus to the product code input field
        txtProductCode.Focus()

    End Sub

End Class
