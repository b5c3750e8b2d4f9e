Imports System.Reflection

''' <summary>The airline agency master: a travel agency is registered with its guarantees on Airline_Agency and found again in its list.</summary>
Public Class AgencyTests
    ''' <summary>
    ''' Reads a control from the form by property name through reflection, public or not. A name
    ''' that isn't there ends in a NullReferenceException from GetValue.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ATravelAgencyIsRegisteredAndFoundAgain()
        ' With a fresh database, agency A01 is the only row the list can show later.
        TestDatabase.Fresh()
        ' Opened as Main's Airline > Agency does (AgencyToolStripMenuItem_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Agency
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "A01"
            Part(Of TextBox)(form, "txtCompanyTitle").Text = "Mr"
            Part(Of TextBox)(form, "txtCompanyName").Text = "Sky Travels"
            Part(Of ComboBox)(form, "cboBranchType").Text = "Travel Agency"
            Part(Of TextBox)(form, "txtAddress").Text = "5 Airport Road"
            Part(Of TextBox)(form, "txtMobile").Text = "01711000000"
            Part(Of TextBox)(form, "TextBoxIATACode").Text = "42312345"
            Part(Of ComboBox)(form, "ComboBoxBillingType").Text = "Credit"
            Part(Of TextBox)(form, "TextBoxBank1Name").Text = "Sonali Bank"
            Part(Of TextBox)(form, "TextBoxBank1GuranteeAmount").Text = "50000"
            Part(Of TextBox)(form, "TextBoxCredit1Amount").Text = "20000"
            Part(Of TextBox)(form, "TextBoxIATABSPBDLimit").Text = "10000"
            ' The total credit limit is worked out as the fields are typed: 50000 guarantee +
            ' 20000 credit + 10000 BSP limit = 80000.
            Assert.Equal("80000", Part(Of TextBox)(form, "TextBoxTotalCreditLimit").Text)
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' The credential notice comes before the save is asked for, so the three messages
            ' arrive in this order.
            Assert.Equal({"Please contact with belnelor for email credential setting.", "Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("Sky Travels Travel Agency 01711000000 42312345 Credit Sonali Bank 50000 20000 10000 80000", TestDatabase.Scalar("select AGENCY_NAME || ' ' || AGENCY_TYPE || ' ' || AGENCY_MOBILE || ' ' || IATACode || ' ' || BillingType || ' ' || Bank1Name || ' ' || Bank1GuranteeAmount || ' ' || TotalCreditApprove || ' ' || IATABSPBDLimit || ' ' || TotalCreditLimit from Airline_Agency where AGENCY_CODE = 'A01'"))

            ' The full list (double click on the grid), then the agency picked by its row header.
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Invoking the private handler stands in for a double click on the grid. The empty
            ' name afterwards shows that the entry boxes were cleared.
            form.GetType().GetMethod("DataGridView1_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, EventArgs.Empty})
            Assert.Equal("", Part(Of TextBox)(form, "txtCompanyName").Text)
            ' Single also asserts that the list holds exactly one agency row besides the new-row
            ' placeholder.
            Dim row As DataGridViewRow = list.Rows.Cast(Of DataGridViewRow).Single(Function(r) Not r.IsNewRow)
            list.CurrentCell = row.Cells("AgencyName")
            ' A column index of -1 marks the row header, and a click count of 2 marks a double
            ' click. The handler reads the picked agency back into the form.
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellMouseEventArgs(-1, row.Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Assert.Equal("A01", Part(Of TextBox)(form, "TextBoxCode").Text)
            Assert.Equal("Sky Travels", Part(Of TextBox)(form, "txtCompanyName").Text)
            ' The saved limit comes back along with the typed fields.
            Assert.Equal("80000", Part(Of TextBox)(form, "TextBoxTotalCreditLimit").Text)
            Assert.Equal("Sonali Bank", Part(Of TextBox)(form, "TextBoxBank1Name").Text)
        End Using
    End Sub
End Class
