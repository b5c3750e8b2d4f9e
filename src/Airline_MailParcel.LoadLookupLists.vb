' Runs when the mail-and-parcel form loads: it maximizes the window, resets the running total, and
' fills the lookup combo boxes through the shared adapter da, connection Conn and datasets ds and
' dsSales. Each list query unions a blank row with the real rows, so every combo offers an empty
' choice. Before each Fill, the named table is cleared if it exists. It then sets defaults: the
' branch from the user's job area, currency, sender type, the user's discount cap and the
' VAT-print checkbox. Origin and destination are locked for non-administrators.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    Private Sub Airline_MailPercel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        totalamount = 0.0

        ' Setting SelectedIndex to 0 requires ComboBoxCopies to already hold at least one item,
        ' otherwise it throws ArgumentOutOfRangeException.
        ComboBoxCopies.SelectedIndex = 0
        '---- Bank List --------------
        SqlText = "select '' as BankName Union select Distinct BankName from bank "
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Fill appends rows to an existing table, so without this Clear a second load would
        ' duplicate every bank name in the list.
        If ds.Tables("BankList") IsNot Nothing Then
            ds.Tables("BankList").Clear()
        End If
        da.Fill(ds, "BankList")
        ' UNION rather than UNION ALL also removes duplicate rows, so a bank name appears once
        ' even with DISTINCT absent in other lists.
        PopulateComboV2(ComboBoxBank, ds.Tables("BankList"), "BankName", "BankName")

        '---- Branch List --------------
        SqlText = "select '' as Branch union select Branch from Airline_Branch"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If dsSales.Tables("MailParcelBranch") IsNot Nothing Then
            dsSales.Tables("MailParcelBranch").Clear()
        End If
        da.Fill(dsSales, "MailParcelBranch")
        PopulateComboV2(ComboBoxBranch, dsSales.Tables("MailParcelBranch"), "Branch", "Branch")

        '---- Item List --------------
        SqlText = "SELECT '' as [ItemCode],'' as [ItemName],'' as [ItemNameDisplay],'' as [ItemType],'' as [ItemUnit], '' as [ItemSize],'' as [ItemDetails],0 as [ItemUnitPrice],0 as [ItemVatP],'Actual' as ItemRoundingType, 0 as ItemFixedRate, 0 as ItemMaxWeightForFixedRate, 0 as ItemIncrementRatePerKG Union Select [ItemCode],[ItemName],[ItemNameDisplay],[ItemType],[ItemUnit],[ItemSize],[ItemDetails],[ItemUnitPrice],[ItemVatP], coalesce(ItemRoundingType,'Actual') as ItemRoundingType, ItemFixedRate, ItemMaxWeightForFixedRate, ItemIncrementRatePerKG FROM [Airline_Items] Where ItemActive=1"
        ' Only items with ItemActive=1 are listed. The blank row supplies a value for every column
        ' so its shape matches the real rows, and coalesce turns a null rounding type into
        ' 'Actual'. This query is also kept in the shared field cmd.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If dsSales.Tables("SaleItem") IsNot Nothing Then
            dsSales.Tables("SaleItem").Clear()
        End If
        da.Fill(dsSales, "SaleItem")
        PopulateComboV2(ComboBoxItemName, dsSales.Tables("SaleItem"), "ItemName", "ItemName")

        '---- Origin List --------------
        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        ' The same city query is filled into six separately named tables, one per origin,
        ' destination and connection combo box, rather than binding all six to one table.
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("MailParcelCityCode") IsNot Nothing Then
            ds.Tables("MailParcelCityCode").Clear()
        End If
        da.Fill(ds, "MailParcelCityCode")
        PopulateComboV2(ComboBoxORG, ds.Tables("MailParcelCityCode"), "CityCode", "CityCode")

        '---------------- Flight Con 1 ORG -----------------

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FlightCon1ORG") IsNot Nothing Then
            ds.Tables("FlightCon1ORG").Clear()
        End If
        da.Fill(ds, "FlightCon1ORG")
        PopulateComboV2(ComboBoxFlightCon1ORG, ds.Tables("FlightCon1ORG"), "CityCode", "CityCode")

        '------------- Flight Con 2 ORG -----------------

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FlightCon2ORG") IsNot Nothing Then
            ds.Tables("FlightCon2ORG").Clear()
        End If
        da.Fill(ds, "FlightCon2ORG")
        PopulateComboV2(ComboBoxFlightCon2ORG, ds.Tables("FlightCon2ORG"), "CityCode", "CityCode")


        '---- Dest List --------------
        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("MailParcelCityDest") IsNot Nothing Then
            ds.Tables("MailParcelCityDest").Clear()
        End If
        da.Fill(ds, "MailParcelCityDest")
        PopulateComboV2(ComboBoxDEST, ds.Tables("MailParcelCityDest"), "CityCode", "CityCode")

        '---------------- Flight Con 1 DEST -----------------

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FlightCon1Dest") IsNot Nothing Then
            ds.Tables("FlightCon1Dest").Clear()
        End If
        da.Fill(ds, "FlightCon1Dest")
        PopulateComboV2(ComboBoxFlightCon1DEST, ds.Tables("FlightCon1Dest"), "CityCode", "CityCode")

        '------------- Flight Con 2 Dest -----------------

        SqlText = "select '' as CityCode, '' as CityName union select CityCode, CityName from Airline_City"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FlightCon2Dest") IsNot Nothing Then
            ds.Tables("FlightCon2Dest").Clear()
        End If
        da.Fill(ds, "FlightCon2Dest")
        PopulateComboV2(ComboBoxFlightCon2DEST, ds.Tables("FlightCon2Dest"), "CityCode", "CityCode")

        '---- Payment Method List --------------
        SqlText = "select '' as OtherPaymentMethod union select 'Bank Card' union select 'Cheque' union select 'MFS'"
        ' The payment methods come from literal selects, not a table, so changing the choices
        ' means editing this SQL text.
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("Airline_OtherPaymentMethod") IsNot Nothing Then
            ds.Tables("Airline_OtherPaymentMethod").Clear()
        End If
        da.Fill(ds, "Airline_OtherPaymentMethod")
        PopulateComboV2(ComboBoxOtherPaymentMethod, ds.Tables("Airline_OtherPaymentMethod"), "OtherPaymentMethod", "OtherPaymentMethod")

        SqlText = "select '' as AgentName Union select 'bKash' Union select 'Rocket' Union select 'Nogod'"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("FinancialAgentList") IsNot Nothing Then
            ds.Tables("FinancialAgentList").Clear()
        End If
        da.Fill(ds, "FinancialAgentList")

        ' Clearing the text after binding leaves the item box showing nothing chosen, even though
        ' the blank row is present.
        ComboBoxItemName.Text = ""

        TextBoxParcelSender.Focus()

        ' Replace doubles single quotes so a quote in UserName cannot end the SQL string literal.
        ' The subquery takes the JobArea from the employee's row with the latest JoiningDateTime
        ' and picks the branch whose Location matches it.
        ComboBoxBranch.Text = GetSingleData("Airline_Branch", "Branch", "select Branch,Location from Airline_Branch Where Location=(Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(UserName, "'", "''") & "' order by JoiningDateTime Desc)")

        ComboboxCurrency.Text = "BDT"

        ComboBoxParcelSenderType.Text = "General"

        ' CDbl throws InvalidCastException if the returned value is not numeric, for example an
        ' empty string.
        UserMaxDiscountPercent = CDbl(GetSingleData("dbusers", "USER_DISCOUNT_PERCENT", "select top 1 USER_DISCOUNT_PERCENT from dbusers Where [USER_NAME]='" & Replace(UserName, "'", "''") & "'"))
        ComboBoxBank.Visible = False


        SqlText = "select * from DefaultSettingAirline"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("Airline_DefaultSetting") IsNot Nothing Then
            ds.Tables("Airline_DefaultSetting").Clear()
        End If
        da.Fill(ds, "Airline_DefaultSetting")
        ' This reads only the first row of DefaultSettingAirline, so the table must hold at least
        ' one row, and the column must convert to Boolean.
        CheckBoxDefaultVATPrint.Checked = CBool(ds.Tables("Airline_DefaultSetting").Rows(0).Item("MailParcel_Receipt_DefaultVAT"))

        ' The comparison is an exact string match, so only users typed exactly "Administrator" may
        ' change origin and destination.
        If UserType <> "Administrator" Then
            ComboBoxORG.Enabled = False
            ComboBoxDEST.Enabled = False
        End If
    End Sub

End Class
