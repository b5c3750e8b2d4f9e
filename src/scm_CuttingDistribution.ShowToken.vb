' Builds and shows a distribution token report. It loads the distribution's header and item rows
' into the shared dataset's "Report" table and stamps each row with a barcode image of the ID. It
' then binds that table to a Crystal report shown in a maximized window under this form's MDI
' parent.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_CuttingDistribution
    Inherits System.Windows.Forms.Form

    Private Sub ShowToken(ByVal DistributionID As String)
        Dim crpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try

            ' The barcode column starts as NULL varbinary so the filled table has a column for the
            ' image bytes set below. OleDb binds the single ? by position, not by parameter name.
            SqlText = "Declare @DistributionIDBarcode as varbinary(max)=NULL; select *, (Select ItemNameDisplay from scm_Items Where ItemCode=ItemID) as ItemName, @DistributionIDBarcode as DistributionIDBarcode from scm_CuttingDistribution as d inner join scm_CuttingDistributionItems as i on d.CuttingDistributionId=i.CuttingDistributionId Where d.CuttingDistributionID=?"

            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DistributionID", DistributionID)
            da.SelectCommand = cmd

            ' The dataset is a form-level field, so rows from an earlier token are cleared before
            ' refilling.
            If ds.Tables("Report") IsNot Nothing Then
                ds.Tables("Report").Clear()

            End If
            da.Fill(ds, "Report")

            PictureBoxTrackNumberBarcode.Image = Nothing
            DrawBarCode(DistributionID, PictureBoxTrackNumberBarcode, 1, 18)
            Dim imageData As Byte() = ConvertImagetoBytes(PictureBoxTrackNumberBarcode.Image)

            ' Each row gets the same image bytes.
            For Index As Integer = 0 To ds.Tables("Report").Rows.Count - 1 Step 1

                ds.Tables("Report").Rows(Index)("DistributionIDBarcode") = imageData

            Next
            imageData = Nothing

            crpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            crpt.Load(ResourcePath + "\Reports\CrystalReport_scm_DistributionToken.rpt")
            crpt.SetDataSource(ds.Tables("Report"))

            ' With no matching rows, Rows(0) throws and control goes to the catch.
            crpt.SetParameterValue("DateFrom", ds.Tables("Report").Rows(0)("EntryOn"))
            crpt.SetParameterValue("DateTo", ds.Tables("Report").Rows(0)("EntryOn"))
            crpt.SetParameterValue("UserName", UserName)
            crpt.SetParameterValue("Company", companyTitle)

            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = crpt
            Report.MdiParent = Me.MdiParent
            Report.WindowState = FormWindowState.Maximized
            Report.Show()

        Catch ex As Exception
            ' Only a failed report is closed here; on success the viewer keeps using it.
            If crpt IsNot Nothing Then
                crpt.Close()
                crpt.Dispose()
            End If
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
End Class
