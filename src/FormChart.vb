' Plots values returned by a stored procedure: the draw button passes the text box contents as its
' one parameter, fills the shared dataset table PLT through the shared command and adapter, and
' draws the rows in Chart1 as a line.
Option Strict On

Imports ClassLibraryMicrosoftVisualStudio
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing

Public Class FormChart


    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles ButtonDraw.Click

        ' Clearing all series and adding PLT anew discards the previous plot's points before
        ' redrawing.
        Chart1.Series.Clear()
        Chart1.Series.Add("PLT")
        Chart1.Series("PLT").ChartType = DataVisualization.Charting.SeriesChartType.Line
        RegisterMicrosoftVisualStudio.SqlText = "exec spLISBase64DecodeValues ?"
        RegisterMicrosoftVisualStudio.cmd = New System.Data.OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@Value", TextBox1.Text)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        ' Emptying PLT first stops rows from earlier clicks piling up, since Fill appends.
        If RegisterMicrosoftVisualStudio.ds.Tables("PLT") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("PLT").Clear()
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "PLT")
        Chart1.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.LightGray
        Chart1.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightGray
        For iCnt As Integer = 0 To RegisterMicrosoftVisualStudio.ds.Tables("PLT").Rows.Count - 2


            ' Row i gives X and row i+1 gives Y, so four rows make three overlapping points; fewer
            ' than two rows draw nothing.
            Chart1.Series("PLT").Points.AddXY(RegisterMicrosoftVisualStudio.ds.Tables("PLT").Rows(iCnt).Item("Value").ToString(), RegisterMicrosoftVisualStudio.ds.Tables("PLT").Rows(iCnt + 1).Item("Value").ToString())
        Next

    End Sub


    Private Sub FormChart_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

        Chart2.Series(0).IsXValueIndexed = False

    End Sub

    Private Sub ButtonClear_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClear.Click
        TextBox1.Text = ""

    End Sub

    Private Sub Chart1_Click(sender As System.Object, e As System.EventArgs)

    End Sub

 
End Class
