' Fills the lookup combo boxes of the patient thyroid record form when it loads. Each list is
' queried into its own named table in the shared ds data set, through the shared cmd and da
' adapter, and is then bound with PopulateCombo or PopulateComboV2. The load handler fills police
' stations and districts first, then normal ranges, medicines and prescribed lists.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class PatientThyroidRecord
    Inherits System.Windows.Forms.Form

    Private Sub PatientThyroidRecord_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized

        ds.Tables.Clear()
        ' The union with an empty string gives each list a blank choice, and UNION drops duplicate
        ' rows.
        SqlText = "select '' as Thana Union select Thana + ', ' + District" &
                  " as Thana from BangladeshLocationsThana"

        cmd = New OleDbCommand(SqlText, Conn)

        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so clearing it first stops a repeated fill from
        ' stacking rows.
        If ds.Tables("Thana") Is Nothing = False Then
            ds.Tables("Thana").Clear()
        End If
        da.Fill(ds, "Thana")

        PopulateCombo(ComboBoxPoliceStation, ds, "Thana", "Thana")

        SqlText = "select '' as District union select Distinct District from BangladeshLocationsThana"

        cmd = New OleDbCommand(SqlText, Conn)

        da.SelectCommand = cmd
        If ds.Tables("District") Is Nothing = False Then
            ds.Tables("District").Clear()
        End If
        da.Fill(ds, "District")
        PopulateCombo(ComboBoxDistrict, ds, "District", "District")


        LoadNormalRange()

        GetMedicineList()
        LoadPrescribedLists()
    End Sub



    ''' <summary>
    ''' Each normal-range list holds the values kept in AlnoLiaItemValues under the combo's name
    ''' without its "ComboBox" prefix, e.g. SerumTSHNormalRange.
    ''' </summary>
    Private Sub LoadNormalRange()
        For Each cbo As ComboBox In {ComboboxSerumTSHNormalRange, ComboBoxSerumCalciumLevelNormalRange, ComboBoxSerumParathormoneNormalRange, ComboBoxSerumThyroglobulinNormalRange, ComboBoxAntiTgAbNormalRange, ComboBoxVitaminDNormalRange}
            SqlText = "SELECT '' as ItemValue Union SELECT [ItemValue] FROM [AlnoLiaItemValues] where ItemName=?"
            cmd = New OleDbCommand(SqlText, Conn)
            ' Substring cuts by length, not by text, so ComboboxSerumTSHNormalRange still yields
            ' SerumTSHNormalRange despite its lowercase "box".
            cmd.Parameters.AddWithValue("@ItemName", cbo.Name.Substring("ComboBox".Length))
            da.SelectCommand = cmd
            ' Each table is keyed by the combo's full name, so the six lists never share rows.
            If ds.Tables(cbo.Name) IsNot Nothing Then ds.Tables(cbo.Name).Clear()
            da.Fill(ds, cbo.Name)
            PopulateCombo(cbo, ds, cbo.Name, "ItemValue")
        Next
    End Sub

    ''' <summary>
    ''' Both medicine pickers list the active medicines as "Name (Generic name)", as PMS_Medicine
    ''' refreshes them.
    ''' </summary>
    Private Sub GetMedicineList()
        ' The coalesce keeps a medicine without a generic name from becoming null, so it is listed
        ' as "Name ()".
        SqlText = "Select '' as MedicineName Union select MedicineName + ' (' + coalesce(GenericName,'') + ')' as MedicineName from Medicine Where Active='True'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Prescribe_Medicine") IsNot Nothing Then ds.Tables("Prescribe_Medicine").Clear()
        da.Fill(ds, "Prescribe_Medicine")
        PopulateComboV2(ComboBoxMedicine, ds.Tables("Prescribe_Medicine"), "MedicineName", "MedicineName")
        ' A copy is passed so the two pickers are not bound to one DataTable instance.
        PopulateComboV2(ComboBoxMedicineName, ds.Tables("Prescribe_Medicine").Copy, "MedicineName", "MedicineName")
    End Sub
End Class
