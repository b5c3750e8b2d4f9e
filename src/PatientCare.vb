Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' What the patient care forms (death record, operation list, thyroid record, case distribution,
''' claims) do alike: run a parameterised statement, fill a table, move a grid row, show a report.
''' </summary>
Public Module PatientCare
    ''' <summary>Runs one statement with its ? markers bound in order; Conn must be open.</summary>
    Public Function ExecuteWith(ByVal Query As String, ByVal ParamArray Values() As Object) As Integer
        cmd = New OleDb.OleDbCommand(Query, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>Fills ds.Tables(TableName) afresh from a query with ? markers.</summary>
    Public Function FillWith(ByVal TableName As String, ByVal Query As String, ByVal ParamArray Values() As Object) As DataTable
        cmd = New OleDb.OleDbCommand(Query, Conn)
        For Each Value As Object In Values
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables(TableName) IsNot Nothing Then ds.Tables(TableName).Clear()
        da.Fill(ds, TableName)
        Return ds.Tables(TableName)
    End Function

    ''' <summary>Moves the current row of a grid one place up (-1) or down (+1).</summary>
    Public Sub MoveGridRow(ByVal dgv As DataGridView, ByVal Offset As Integer)
        If dgv.CurrentRow Is Nothing OrElse dgv.CurrentRow.IsNewRow Then Exit Sub
        Dim r As Integer = dgv.CurrentRow.Index
        Dim last As Integer = dgv.Rows.Count - 1 - IIf(dgv.AllowUserToAddRows, 1, 0)
        If r + Offset < 0 Or r + Offset > last Then Exit Sub
        Dim Row As DataGridViewRow = dgv.Rows(r)
        Dim c As Integer = dgv.CurrentCell.ColumnIndex
        dgv.Rows.RemoveAt(r)
        dgv.Rows.Insert(r + Offset, Row)
        dgv.CurrentCell = dgv(c, r + Offset)
    End Sub

    ''' <summary>Ticks or clears the check column of every row.</summary>
    Public Sub TickAll(ByVal dgv As DataGridView, ByVal Column As String, ByVal Value As Boolean)
        ' A cell left in edit would write its old tick back over the new one.
        dgv.EndEdit()
        dgv.CurrentCell = Nothing
        For Each Row As DataGridViewRow In dgv.Rows
            If Not Row.IsNewRow Then Row.Cells(Column).Value = Value
        Next
    End Sub

    ''' <summary>Shows the rows in the named report with the company title and user.</summary>
    Public Sub ShowReport(ByVal ReportFile As String, ByVal Rows As DataTable, ByVal Owner As Form, ByVal ParamArray Parameters() As Object)
        Try
            Dim Rpt As New ReportDocument
            Rpt.Load(ResourcePath & "\Reports\" & ReportFile & ".rpt")
            Rpt.SetDataSource(Rows.Copy)
            Rpt.SetParameterValue("CompanyTitle", companyTitle)
            Rpt.SetParameterValue("UserName", UserName)
            For p As Integer = 0 To Parameters.Length - 2 Step 2
                Rpt.SetParameterValue(Parameters(p), Parameters(p + 1))
            Next
            Dim RptShow As New Report
            RptShow.CrystalReportViewer1.ReportSource = Rpt
            RptShow.MdiParent = Owner.MdiParent
            RptShow.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Module
