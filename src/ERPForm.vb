Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' The module chooser. It shows a button for each module AdminPage switches on; a button opens
''' Main titled with the module's name, which Main_Load reads. Main shows this form again when it
''' closes.
''' </summary>
Public Class ERPForm

    Private Sub ERPForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripStatusLabelSoftwareVersion.Text = My.Application.Info.Version.ToString
        Try
            SqlText = "SELECT Top 1 [PatientManagementModule],[InventoryModule],[OfficeManagementModule],[StudentManagementModule],[HotelManagementModule],[AirlineManagementModule],[SCMModule],[AccountsModule] FROM [AdminPage]"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("ERPModules") Is Nothing Then ds.Tables("ERPModules").Clear()
            da.Fill(ds, "ERPModules")
            With ds.Tables("ERPModules").Rows(0)
                ButtonPatientManagement.Visible = CBool(.Item("PatientManagementModule"))
                ButtonInventoryManagement.Visible = CBool(.Item("InventoryModule"))
                ButtonOfficeManagement.Visible = CBool(.Item("OfficeManagementModule"))
                ButtonStudentManagement.Visible = CBool(.Item("StudentManagementModule"))
                ButtonHotelManagement.Visible = CBool(.Item("HotelManagementModule"))
                ButtonAirlineManagement.Visible = CBool(.Item("AirlineManagementModule"))
                ButtonSCM.Visible = CBool(.Item("SCMModule"))
                ButtonAccountsManagement.Visible = CBool(.Item("AccountsModule"))
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Each button's text is the module name Main expects as its title.
    ''' </summary>
    Private Sub ButtonModule_Click(sender As Object, e As EventArgs) Handles ButtonPatientManagement.Click, ButtonInventoryManagement.Click, ButtonOfficeManagement.Click, ButtonStudentManagement.Click, ButtonHotelManagement.Click, ButtonAirlineManagement.Click, ButtonSCM.Click, ButtonAccountsManagement.Click
        Dim oMain As New Main
        oMain.Text = CType(sender, Button).Text
        Me.Hide()
        oMain.Show()
    End Sub

End Class
