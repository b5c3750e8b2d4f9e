Imports System.Reflection

''' <summary>SCM: production plan of a style's quantity, its schedule, and their workbooks.</summary>
Public Class ScmPlanTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AStylesQuantityIsPlannedScheduledAndPreviewed()
        TestDatabase.Fresh()
        ScmReceiveTests.TwoItems()
        TestDatabase.Scalar("insert into scm_Products (ProductCode, ProductName) values ('P1', 'Jeans')")
        TestDatabase.Scalar("insert into scm_Styles (StyleNo, ProductName, StyleStockInHand, StyleCTN) values ('ST-7', 'Jeans', 20, 12)")
        TestDatabase.Scalar("insert into scm_StyleItems (StyleNo, ItemType, ItemCode, Item, RequiredQty) values ('ST-7', 'Raw', 'I001', 'Cotton Yarn', 1.5), ('ST-7', 'Sewing', 'I002', 'Zipper', 1)")
        Dim delivery As Date = Date.Today.AddMonths(2)
        Dim plan As String
        IO.Directory.CreateDirectory("C:/Users/Public/Documents")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As New scm_PlanProduction
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxPlanNumber").Text = "PL-1"
                Part(Of ComboBox)(form, "ComboBoxBuyer").Text = "Buyer A"
                Part(Of ComboBox)(form, "ComboBoxStyleNo").Text = "ST-7"
                form.GetType().GetMethod("ComboBoxStyleNo_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                grid("BuyerProposedDeliveryDate", 0).Value = delivery
                grid("FactoryProposedDeliveryDate", 0).Value = delivery.AddDays(-7)
                ' 120 ordered, 20 in stock: 100 to produce, each with 1.5 yarn.
                grid("Qty", 0).Value = "120"
                Assert.Equal("Jeans 20 100 100", grid("dgvProductName", 0).Value & " " & grid("FinishedGoodStock", 0).Value & " " & grid("ProductionQuantity", 0).Value & " " & Part(Of TextBox)(form, "TextBoxTotalProduction").Text)
                Assert.Contains("#Cotton Yarn#120#100#0#150#180#150#", CStr(grid("CuttingItems", 0).Value))
                ' A plan is saved for good only once it is saved as a draft.
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Before final save you need to save as draft.", prompts.Messages.Last())
                Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Record saved properly.", prompts.Messages.Last())
                plan = Part(Of TextBox)(form, "TextBoxPlanNumber").Text
                Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
                Assert.True(IO.File.Exists("C:/Users/Public/Documents/Plan_" & plan & ".xlsx"))
            End Using
            Assert.Equal("ST-7 120 100", TestDatabase.Scalar("select StyleNo || ' ' || QTY || ' ' || ProductionQuantity from scm_PlanningStyles where PlanNo = '" & plan & "'"))
            Using form As New scm_PlanProductionSchedule
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxPlanNumber").Text = plan
                Part(Of Button)(form, "ButtonAdd").PerformClick()
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                Assert.Equal("120", Part(Of TextBox)(form, "TextBoxTotalQTY").Text)
                grid("ScheduleQty", 0).Value = "60"
                grid("ProductionStartDate", 0).Value = Date.Today
                grid("ProductionEndDate", 0).Value = Date.Today.AddDays(10)
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Record saved properly.", prompts.Messages.Last())
                Dim schedule As String = Part(Of TextBox)(form, "TextBoxScheduleNo").Text
                Assert.Equal(plan & " ST-7 60", TestDatabase.Scalar("select PlanNo || ' ' || StyleNo || ' ' || ScheduleQty from scm_PlanningSchedule where ScheduleNo = '" & schedule & "'"))
                Assert.Equal("Cotton Yarn Department 1 90; Zipper Department 2 60", TestDatabase.Scalar("select group_concat(ItemName || ' ' || DepartmentName || ' ' || ScheduleRequiredQty, '; ') from (select * from scm_PlanningScheduleItems where ScheduleNo = '" & schedule & "' order by ItemName)"))
                Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
                Assert.True(IO.File.Exists("C:/Users/Public/Documents/Schedule_" & schedule & ".xlsx"))
            End Using
        End Using
    End Sub
End Class
