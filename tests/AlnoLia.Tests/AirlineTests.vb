Imports System.Reflection

''' <summary>Airline: sending a mail parcel (Airline_MailParcel) as Main opens it.</summary>
Public Class AirlineTests
    ''' <summary>
    ''' Controls are read as instance properties, public or not, and cast to the type asked for.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AClerkSendsAParcelPricedByTheFlightRate()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_City (CityCode, CityName) values ('DAC', 'Dhaka'), ('CXB', 'Coxsbazar')")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        ' The item has 15 percent VAT and Ceiling rounding, and its own fixed rate is 0, so the
        ' price comes from the flight rate below.
        TestDatabase.Scalar("insert into Airline_Items (ItemCode, ItemName, ItemNameDisplay, ItemType, ItemUnit, ItemSize, ItemDetails, ItemUnitPrice, ItemVatP, ItemFixedRate, ItemMaxWeightForFixedRate, ItemIncrementRatePerKG, ItemRoundingType, ItemActive) values ('P1', 'Parcel Box', 'Parcel Box', 'Parcel', 'KG', '', '', 0, '15', 0, 0, '0', 'Ceiling', 1)")
        ' On BG101 the first 2 kg cost 500 and each further kg costs 100.
        TestDatabase.Scalar("insert into Airline_ItemFlight_Rate (ItemCode, FlightNo, Rate, MaxQty, IncrRate) values ('P1', 'BG101', 500, 2, 100)")
        ' Main opens the form from its menu; shown, Main runs the licence check, so the form is shown on its own.
        Using main As New Main
            ' The menu click should open the parcel form as an MDI child of Main, which is never
            ' shown.
            Part(Of ToolStripMenuItem)(main, "MenuItemAirline_MailParcelSendMailParcel").PerformClick()
            Assert.Contains(main.MdiChildren, Function(child) TypeOf child Is Airline_MailParcel)
        End Using
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_MailParcel
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            ' Choosing the branch is expected to fill the origin city by itself.
            Assert.Equal("DAC", Part(Of ComboBox)(form, "ComboBoxORG").Text)
            Part(Of ComboBox)(form, "ComboBoxDEST").Text = "CXB"
            Part(Of TextBox)(form, "TextBoxFlightNo").Text = "BG101"
            Part(Of TextBox)(form, "TextBoxParcelSender").Text = "Rahim"
            Part(Of TextBox)(form, "TextBoxParcelSenderContact").Text = "01711000000"
            Part(Of TextBox)(form, "TextBoxParcelReceiver").Text = "Karim"
            Part(Of TextBox)(form, "TextBoxParcelReceiverContact").Text = "01811000000"
            Part(Of ComboBox)(form, "ComboBoxItemName").Text = "Parcel Box"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.EndEdit()
            grid("ItemWeight", 0).Value = "3.2"
            ' 3.2 kg is rounded up to 4 kg, and 500 + (4 − 2) × 100 = 700.
            Assert.Equal("700.00", Part(Of TextBox)(form, "TextBoxTotalAmount").Text)
            ' The 15 percent VAT on 700 is 105, so 805 is due.
            Assert.Equal("805.00", Part(Of TextBox)(form, "TextBoxTotalDue").Text)
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "805"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' The save asks for confirmation first; Prompts answered it Yes.
            Assert.Equal("Do you want to save?", prompts.Messages.First())
            ' An empty parcel ID shows that the form was cleared for the next parcel.
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxParcelID").Text)
        End Using
        ' On a fresh database the parcel gets ID 1, the default sender type General, and the
        ' test's logged-in user as EntryBy.
        Assert.Equal("1 General DAC-CXB BG101 700 105 805 805 0 admin", TestDatabase.Scalar("select ParcelID || ' ' || ParcelSenderType || ' ' || Sector || ' ' || FlightNo || ' ' || TotalBill || ' ' || VAT || ' ' || NetBill || ' ' || CashPayment || ' ' || Due || ' ' || EntryBy from Airline_Mail_Parcel"))
        ' The item row stores the rounded weight of 4, not the 3.2 typed.
        Assert.Equal("1 P1 4 1 700 105", TestDatabase.Scalar("select ParcelID || ' ' || Item || ' ' || Weight || ' ' || Quantity || ' ' || Amount || ' ' || VAT from Airline_Mail_Parcel_Items"))
    End Sub
End Class
