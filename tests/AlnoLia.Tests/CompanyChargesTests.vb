Imports System.Reflection

''' <summary>The charge head setup: a charge is defined on CompanyCharges and then edited.</summary>
Public Class CompanyChargesTests
    ''' <summary>
    ''' Same reflection lookup as the other tests: a property found by exact name, public or not,
    ''' and cast to the control type.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AChargeHeadIsDefinedAndEdited()
        TestDatabase.Fresh()
        ' Opened as Main's Settings > Charges does (MenuItemSettingCharges_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New CompanyCharges
            form.Show()
            Part(Of TextBox)(form, "TextBoxChargeHead").Text = "Service Charge"
            Part(Of TextBox)(form, "TextBoxChargeGroup").Text = "Hospital"
            Part(Of TextBox)(form, "TextBoxChargeAmount").Text = "500"
            Part(Of CheckBox)(form, "CheckBoxChargeStatus").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            ' The checked status is stored as 1 and the amount text as 500.
            Assert.Equal("Service Charge|Hospital|500|1", TestDatabase.Scalar("select ChargeHead || '|' || ChargeGroup || '|' || ChargeAmount || '|' || ChargeStatus from CompanyCharges"))
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("Service Charge", list("ChargeHead", 0).Value)

            ' Saving the same head again asks, then updates the row.
            Part(Of TextBox)(form, "TextBoxChargeAmount").Text = "750"
            Part(Of CheckBox)(form, "CheckBoxChargeStatus").Checked = False
            ' The head already exists, so the save asks first and, on Yes, updates the row instead
            ' of inserting one.
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' Index 1 is the prompt that follows the first save's message.
            Assert.Equal("Code exists, do you want to overwrite?", prompts.Messages(1))
            Assert.Equal("Service Charge|Hospital|750|0", TestDatabase.Scalar("select ChargeHead || '|' || ChargeGroup || '|' || ChargeAmount || '|' || ChargeStatus from CompanyCharges"))
            ' Still one row, so the second save did not add a duplicate.
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from CompanyCharges"))
            Assert.False(Part(Of CheckBox)(form, "CheckBoxChargeStatus").Checked)
        End Using
    End Sub
End Class
