''' <summary>The shared helpers of RegisterMicrosoftVisualStudio that every screen leans on.</summary>
Public Class ModuleTests
    <Fact>
    Public Sub GetSingleDataReturnsTheFieldOfTheFirstRowOrEmpty()
        TestDatabase.Fresh()
        ' GetSingleData gives back the named field of the first row the query returns. A query
        ' that finds no row gives an empty string rather than Nothing, so callers can test the
        ' result against "".
        Assert.Equal("Administrator", GetSingleData("DBUSERS", "USER_TYPE", "select USER_TYPE from DBUSERS Where USER_NAME='ADMIN'"))
        Assert.Equal("", GetSingleData("DBUSERS", "USER_TYPE", "select USER_TYPE from DBUSERS Where USER_NAME='nobody'"))
    End Sub

    <Fact>
    Public Sub PopulateComboListsTheFieldOfEveryRow()
        TestDatabase.Fresh()
        Dim table As New DataTable("Names")
        table.Columns.Add("Name")
        table.Rows.Add("Blood")
        table.Rows.Add("Urine")
        Dim data As New DataSet
        data.Tables.Add(table)
        Dim combo As New ComboBox
        ' A stale item goes in first. The expected list then has only the two table values, which
        ' shows that PopulateCombo empties the combo before it adds one item per row.
        combo.Items.Add("stale")
        PopulateCombo(combo, data, "Names", "Name")
        Assert.Equal(New String() {"Blood", "Urine"}, combo.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
    End Sub

    <Fact>
    Public Sub SingleQuoteReplaceClearsQuotesInNestedTextBoxesButNotPasswords()
        Using form As New Form
            Dim panel As New Panel
            Dim name As New TextBox With {.Text = "O'Brien"}
            ' Only this box has a PasswordChar, and it sits straight on the form while the name
            ' box is nested in a panel. One call therefore checks both that the replacement
            ' recurses into child containers and that it skips password boxes.
            Dim password As New TextBox With {.Text = "it's", .PasswordChar = "*"c}
            panel.Controls.Add(name)
            form.Controls.Add(panel)
            form.Controls.Add(password)
            SingleQuoteReplace(form)
            Assert.DoesNotContain("'", name.Text)
            Assert.Equal("it's", password.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DrawBarCodeDrawsLongerCodesWiderAndClearsOnEmptyText()
        Dim box As New PictureBox
        ' Each call replaces box.Image. The width of the short code is kept so the ten-character
        ' code can be compared with it; the height always follows the last argument.
        DrawBarCode("T1", box, 1, 40)
        Dim shortWidth As Integer = box.Image.Width
        DrawBarCode("T123456789", box, 1, 40)
        Assert.True(box.Image.Width > shortWidth)
        Assert.Equal(40, box.Image.Height)
        ' Empty text leaves the picture box with no image at all, not a blank bitmap.
        DrawBarCode("", box, 1, 40)
        Assert.Null(box.Image)
    End Sub

    <Fact>
    Public Sub ImageSurvivesTheRoundTripThroughBytes()
        Dim picture As New Bitmap(3, 2)
        picture.SetPixel(2, 1, Color.FromArgb(255, 10, 200, 30))
        Dim bytes As Byte() = ConvertImagetoBytes(picture)
        Dim back As Bitmap = DirectCast(ConvertBytesToImage(bytes), Bitmap)
        Assert.Equal(New Size(3, 2), back.Size)
        Assert.Equal(Color.FromArgb(255, 10, 200, 30).ToArgb(), back.GetPixel(2, 1).ToArgb())
        ' DBNull, as read from an empty image column, gives Nothing instead of an error.
        Assert.Null(ConvertBytesToImage(DBNull.Value))
    End Sub

    <Fact>
    Public Sub IsValidEmailAcceptsOneAddressOnly()
        Dim check As New RegexUtilities
        Assert.True(check.IsValidEmail("lab@hospital.org"))
        Assert.False(check.IsValidEmail("lab@hospital"))
        ' A list of two addresses joined by a comma fails, even though each part alone would pass.
        Assert.False(check.IsValidEmail("a@b.org, c@d.org"))
    End Sub

    <Fact>
    Public Sub CalendarColumnEditsADate()
        Using form As New Form
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill}
            grid.Columns.Add(New CalendarColumn With {.Name = "ReceiveDate"})
            form.Controls.Add(grid)
            ' The form must be shown so the grid gets a handle and its new row. The DateTimePicker
            ' exists as EditingControl only between BeginEdit and EndEdit, and EndEdit commits its
            ' value to the cell. Only the date part is compared because the stored value can carry
            ' a time.
            form.Show()
            grid.CurrentCell = grid.Rows(0).Cells(0)
            grid.BeginEdit(True)
            Dim picker As DateTimePicker = DirectCast(grid.EditingControl, DateTimePicker)
            picker.Value = New Date(2026, 3, 9)
            grid.EndEdit()
            Assert.Equal(New Date(2026, 3, 9), CDate(grid.Rows(0).Cells(0).Value).Date)
        End Using
    End Sub
End Class
