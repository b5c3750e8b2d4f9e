Imports System.Reflection

''' <summary>Pathology test definition: a lab test is defined on PMS_TestSetup and listed again when the form opens on it.</summary>
Public Class TestSetupTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ALabTestIsDefinedAndFoundAgain()
        TestDatabase.Fresh()
        ' Opened as Main's PMS settings "Test" item does, without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestSetup
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "T201"
            Part(Of TextBox)(form, "TextBoxTestTitle").Text = "Blood Glucose"
            Part(Of ComboBox)(form, "ComboBoxTestType").Text = "Biochemistry"
            Part(Of TextBox)(form, "TextBoxTestFee").Text = "300"
            Part(Of RichTextBox)(form, "RichTextBoxTestUnit").Text = "mmol/L"
            Part(Of TextBox)(form, "TextBoxNormalRange").Text = "3.9 - 5.6"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("Blood Glucose Biochemistry 300 mmol/L 3.9 - 5.6", TestDatabase.Scalar("select TEST_TITLE || ' ' || TEST_TYPE || ' ' || TEST_FEE || ' ' || TEST_UNIT || ' ' || TEST_NORMAL_RANGE from TestSetup where TEST_CODE = 'T201'"))
        End Using
        ' Opened on the test as PMS_TestReportGenerate3's "EditTest" does: the grid lists it.
        Using again As New PMS_TestSetup With {.Checker = 2, .pTestCode = "T201"}
            again.Show()
            Assert.Equal("T201", Part(Of TextBox)(again, "TextBoxCode").Text)
            Dim list As DataGridView = Part(Of DataGridView)(again, "DataGridView1")
            Assert.Equal("T201 Blood Glucose 3.9 - 5.6", list("Code", 0).Value & " " & list("TestTitle", 0).Value & " " & list("NormalRange", 0).Value)
            Assert.Contains("Biochemistry", Part(Of ComboBox)(again, "ComboBoxTestType").Items.Cast(Of Object).Select(Function(i) i.ToString()))
        End Using
    End Sub
End Class
