Imports System.Reflection

''' <summary>The medicine list: a medicine is added on PMS_Medicine; the same name again is not added twice.</summary>
Public Class MedicineTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AMedicineIsAddedOnceByName()
        TestDatabase.Fresh()
        ' Opened as Main's Medicine menu does (MedicineToolStripMenuItem_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Medicine
            form.Show()
            Part(Of TextBox)(form, "TextBoxMedicineName").Text = "Children's Syrup"
            Part(Of TextBox)(form, "TextBoxGenericName").Text = "Paracetamol"
            Part(Of TextBox)(form, "TextBoxType").Text = "Syrup"
            Part(Of TextBox)(form, "TextBoxDose").Text = "5 ml"
            Part(Of TextBox)(form, "TextBoxCompany").Text = "Square"
            Part(Of CheckBox)(form, "CheckBoxActive").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"do you want enter new medicine?", "Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("Children's Syrup|Paracetamol|Syrup|5 ml|Square", TestDatabase.Scalar("select MedicineName || '|' || GenericName || '|' || MedicineType || '|' || Dose || '|' || Company from Medicine"))
            Assert.Equal("Children's Syrup", Part(Of DataGridView)(form, "DataGridView1")("MedicineName", 0).Value)

            ' The same name again is found and only overwritten after asking; no second row is added.
            Part(Of TextBox)(form, "TextBoxDose").Text = "10 ml"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Name exists, do you want to overwrite?", prompts.Messages(2))
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from Medicine"))
            Assert.Equal("10 ml", TestDatabase.Scalar("select Dose from Medicine"))

            ' A name with "(" is stored without it; saving it again finds that row and shows it.
            Part(Of TextBox)(form, "TextBoxMedicineName").Text = "Napa (Tablet"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Name exists, do you want to overwrite?", prompts.Messages(6))
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from Medicine where MedicineName = 'Napa Tablet'"))
            Assert.Equal("Napa Tablet", Part(Of DataGridView)(form, "DataGridView1")("MedicineName", 0).Value)
        End Using
    End Sub
End Class
