Imports System.Reflection

''' <summary>Admin > Edit Restaurant Food Sale: a restaurant sale is found, voided and unvoided.</summary>
Public Class RestaurantTests
    ''' <summary>
    ''' Covers public and non-public instance members, and is used both for control properties and
    ''' for the private click handler.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ARestaurantSaleIsVoidedAndUnvoided()
        TestDatabase.Fresh()
        ' Dated today, because ButtonShow is pressed without touching the form's dates.
        Dim day As String = Date.Today.ToString("yyyy-MM-dd")
        ' A 2000 sale with a 10 Percent discount and 1800 given. The grid is expected to show 1800
        ' as its total, which is 2000 less 10 percent. An empty SALES_STATUS is the unvoided state
        ' the test returns to at the end.
        TestDatabase.Scalar("insert into Hotel_Restaurant_Sales (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, VAT, SERVICE_CHARGE, DISCOUNT_TYPE, DISCOUNT, TOTAL_AMOUNT, AMOUNT_GIVEN, GUEST_NUMBER, MEAL_SAVED, ENTRY_BY, SALES_STATUS) values ('R-1001', '" & day & " 10:15:00', 'waiter', 0, 0, 'Percent', 10, 2000, '1800', '2', '1', 'admin', '')")
        TestDatabase.Scalar("insert into Hotel_Restaurant_SalesItems (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT) values ('R-1001', '" & day & " 10:15:00', 'F-01', 2, 2000)")
        ' Opened as Main's Admin > Edit Restaurant Food Sale does, without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.OK), form As New Hotel_Food_Sale_Edit
            form.Show()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Setting CurrentCell does not raise CellClick, so the handler is invoked directly for
            ' row 0 to load the picked sale into the form.
            Dim pick As Action = Sub()
                                     list.CurrentCell = list("INVOICE_NUMBER", 0)
                                     form.GetType().GetMethod("DataGridView1_CellClick", Flags).Invoke(form, {list, New DataGridViewCellEventArgs(0, 0)})
                                 End Sub
            Part(Of Button)(form, "ButtonShow").PerformClick()
            Assert.Equal("R-1001", list("INVOICE_NUMBER", 0).Value)
            Assert.Equal(1800D, CDec(list("TOTAL_AMOUNT", 0).Value))
            pick()
            ' Before the void, the sale is active, so the button offers Void.
            Assert.Equal("Void", Part(Of Button)(form, "ButtonVoid").Text)
            Part(Of TextBox)(form, "TextBoxRemarks").Text = "Guest complaint"
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("V|Guest complaint", TestDatabase.Scalar("select SALES_STATUS || '|' || REMARKS from Hotel_Restaurant_Sales"))

            ' The reloaded grid shows the void; the same button now unvoids.
            pick()
            Assert.Equal("Unvoid", Part(Of Button)(form, "ButtonVoid").Text)
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Application.DoEvents()
            ' A bare "|" means status and remarks are both empty strings. In SQLite, a NULL in
            ' either one would make the whole concatenation NULL.
            Assert.Equal("|", TestDatabase.Scalar("select SALES_STATUS || '|' || REMARKS from Hotel_Restaurant_Sales"))
        End Using
    End Sub
End Class
