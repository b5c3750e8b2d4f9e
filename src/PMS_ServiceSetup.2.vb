Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_ServiceSetup
    Inherits System.Windows.Forms.Form

    Private Sub ButtonTestList_Click(sender As Object, e As EventArgs) Handles ButtonTestList.Click

        ' OleDb binds parameters by position, not name, so the "@Code" name is ignored and only
        ' the order of added parameters matters.
        SqlText = "exec spServiceTest ?"
        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@Code", TextBoxCode.Text)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so earlier results are cleared first.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()

            da.Fill(ds, "Report")
        Catch ex As OleDb.OleDbException
            ' Reset here because Exit Sub skips the cursor reset at the end.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument

            cr.Load(ResourcePath & "\Reports\CrystalReportPMSServiceTest.rpt")
            cr.SetDataSource(ds.Tables("Report"))
            cr.SetParameterValue("CompanyName", companyTitle)
            cr.SetParameterValue("UserName", UserName)
            With New Report
                .CrystalReportViewer1.ReportSource = cr
                .WindowState = FormWindowState.Maximized
                ' Opens inside the same MDI parent as this form.
                .MdiParent = Me.MdiParent
                .Show()
            End With
            ds.Tables("Report").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
    End Sub
End Class
