' When the Positive button is clicked, this opens a general search form preset with this form's
' date range and a column count. It builds a query listing positive-result samples collected in
' that range and hands the query text to the search form.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    Private Sub ButtonPositive_Click(sender As Object, e As EventArgs) Handles ButtonPositive.Click
        ' A new search form instance is created on each click, so repeated clicks do not share
        ' settings.
        Dim FormGeneralSearch As New FormGeneralSearch
        FormGeneralSearch.Text = "ID Wise Positive Patient"
        ' The search form's date pickers copy the range used in the query below, so its shown
        ' range matches the rows requested.
        FormGeneralSearch.DTPFrom.Value = DateTimePickerDateFrom.Value
        FormGeneralSearch.DTPTo.Value = DateTimePickerDateTo.Value
        ' The integer 10 is implicitly converted to the string "10" for the combo box text.
        FormGeneralSearch.ComboBoxNoofColumns.Text = 10

        SqlText = "select cast(year(SampleCollectionDate) as varchar(10)) as [Year],Min(SampleID) + ' - ' + Max(SampleID) as [ID_Range]," &
            "Count(*) Total, count(case when Sex='M' then 1 end) as Male, count(case when Sex='F' then 1 end) as Female, count(case when Sex not in ('M','F') then 1 end) as Other," &
            " count(case when [Pregnancy]='Full Term' then 1 end) as FullTerm, count(case when [Pregnancy]='Pre Mature' then 1 end) as PreMature, count(case when Result='Positive' then 1 end) as Positive from [SCHNB_Sample_Collection]" &
            " Where SampleCollectionDate>='" & DateTimePickerDateFrom.Value.Date & "' and SampleCollectionDate<='" & DateTimePickerDateTo.Value.Date & "' group by year(SampleCollectionDate)" &
            " union select 'Total','', count(*) as Total, count(case when Sex='M' then 1 end) as Male, count(case when Sex='F' then 1 end) as Female, count(case when Sex not in ('M','F') then 1 end) as Other," &
            " count(case when [Pregnancy]='Full Term' then 1 end) as FullTerm, count(case when [Pregnancy]='Pre Mature' then 1 end) as PreMature, count(case when Result='Positive' then 1 end) as Positive from [SCHNB_Sample_Collection]" &
            " Where SampleCollectionDate>='" & DateTimePickerDateFrom.Value.Date & "' and SampleCollectionDate<='" & DateTimePickerDateTo.Value.Date & "'"

        ' Both bounds are inclusive and use only the date part of each picker. That date is joined
        ' into the SQL as text in the current culture's date format, so choosing the same day for
        ' both pickers gives equal bounds.
        SqlText = "select SampleID, ID, cast(EntryOn as date) as EntryDate, Name, cast(BirthDate as date) as BirthDate, Phone, [Address], City, TSHResult, Result from SCHNB_Sample_Collection Where Result='Positive' and SampleCollectionDate>='" & DateTimePickerDateFrom.Value.Date & "' and SampleCollectionDate<='" & DateTimePickerDateTo.Value.Date & "'"

        FormGeneralSearch.PassQuery(SqlText)
    End Sub
End Class
