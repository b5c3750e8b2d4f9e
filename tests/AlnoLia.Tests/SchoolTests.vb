Imports System.Reflection

''' <summary>The institute setup: an institute and one of its classes are saved on SchoolInformation and loaded back.</summary>
Public Class SchoolTests
    ''' <summary>
    ''' Reads a control off the form by property name through reflection, public or not, and casts
    ''' it to T. A wrong name makes GetValue throw, and a wrong type makes DirectCast throw.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnInstituteAndItsClassAreSavedAndLoadedBack()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New SchoolInformation
            form.Show()
            Part(Of TextBox)(form, "TextBoxSchoolName").Text = "Lab School"
            Part(Of TextBox)(form, "TextBoxSchoolDisplayName").Text = "LS"
            Part(Of TextBox)(form, "TextBoxChairmanName").Text = "Rahim Uddin"
            Part(Of TextBox)(form, "TextBoxSchoolAddress").Text = "Dhaka"
            ' Saving a new institute asks the one confirmation checked next, which Prompts answers
            ' with Yes.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save new record?"}, prompts.Messages.ToArray())
            Assert.Equal("Lab School|LS|Rahim Uddin|Dhaka", TestDatabase.Scalar("select SchoolName || '|' || SchoolDisplayName || '|' || ChairmanName || '|' || SchoolAddress from SchoolBasicInformation"))

            ' The second tab holds the classes of the institute just saved.
            Part(Of TabControl)(form, "TabControl1").SelectedIndex = 1
            Part(Of TextBox)(form, "TextboxSchoolAcademicClassWithSection").Text = "Six-A"
            Part(Of TextBox)(form, "TextBoxDepartmentName").Text = "Class Six"
            Part(Of Button)(form, "btnSaveDepartment").PerformClick()
            Application.DoEvents()
            ' The class row is tied to its institute by the name Lab School.
            Assert.Equal("Lab School|Six-A|Class Six", TestDatabase.Scalar("select SchoolName || '|' || SchoolAcademicClassWithSection || '|' || DepartmentName from SchoolAcademicClass"))

            ' Emptying the name lists every institute; double-clicking its row header loads it and its classes.
            Part(Of TabControl)(form, "TabControl1").SelectedIndex = 0
            Part(Of TextBox)(form, "TextBoxSchoolName").Text = ""
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            list.CurrentCell = list.Item("SchoolName", 0)
            ' Column index -1 with row 0 stands for the row header of the first row, clicked twice
            ' with the left button.
            GetType(SchoolInformation).GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Assert.Equal("Lab School|Rahim Uddin|Dhaka", Part(Of TextBox)(form, "TextBoxSchoolName").Text & "|" & Part(Of TextBox)(form, "TextBoxChairmanName").Text & "|" & Part(Of TextBox)(form, "TextBoxSchoolAddress").Text)
            Dim classes As DataGridView = Part(Of DataGridView)(form, "DataGridViewSchoolDepartments")
            Assert.Equal("Six-A Class Six", classes.Item("SchoolAcademicClassWithSection", 0).Value & " " & classes.Item("DepartmentName", 0).Value)
            ' Two prompts in all, the institute's save and one from the class save, so loading the
            ' institute asked nothing.
            Assert.Equal(2, prompts.Messages.Count)
        End Using
    End Sub
End Class
