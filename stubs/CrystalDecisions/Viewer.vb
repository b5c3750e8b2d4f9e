' Stand-in for SAP Crystal Reports' viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer):
' shows the report's parameters and the rows of each data table, one tab each.
Imports CrystalDecisions.CrystalReports.Engine

Namespace Global.CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
        GroupTree = 1
        ParameterPanel = 2
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly pages As New System.Windows.Forms.TabControl With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Private reportSourceValue As Object

        ''' <summary>
        ''' These three properties only hold their values and nothing here reads them, whereas
        ''' Crystal's viewer uses them to choose the view, the side panel and whether parameter
        ''' values are kept on refresh.
        ''' </summary>
        Public Property ActiveViewIndex As Integer
        Public Property ReuseParameterValuesOnRefresh As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            Controls.Add(pages)
        End Sub

        Public Property ReportSource As Object
            Get
                Return reportSourceValue
            End Get
            Set(ByVal value As Object)
                reportSourceValue = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            pages.TabPages.Clear()
            Dim document As ReportDocument = TryCast(reportSourceValue, ReportDocument)
            If document Is Nothing AndAlso TypeOf reportSourceValue Is CrystalDecisions.ReportSource.ICachedReport Then
                document = DirectCast(reportSourceValue, CrystalDecisions.ReportSource.ICachedReport).CreateReport()
            End If
            ' A file path string shows nothing here, whereas Crystal's viewer also loads a report
            ' named by a path.
            If document Is Nothing Then Return
            ShowDocument(document)
        End Sub

        Private Sub ShowDocument(ByVal document As ReportDocument)
            Dim parameters As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .Dock = System.Windows.Forms.DockStyle.Fill, .ScrollBars = System.Windows.Forms.ScrollBars.Both}
            Dim text As New List(Of String)
            For Each pair In document.ParameterValueList
                text.Add(pair.Key & ": " & Convert.ToString(pair.Value))
            Next
            parameters.Lines = text.ToArray()
            Dim page As New System.Windows.Forms.TabPage(If(document.Name = "", "Report", document.Name))
            page.Controls.Add(parameters)
            pages.TabPages.Add(page)
            For Each table As DataTable In document.Tables
                Dim grid As New System.Windows.Forms.DataGridView With {.Dock = System.Windows.Forms.DockStyle.Fill, .ReadOnly = True, .DataSource = table}
                Dim tablePage As New System.Windows.Forms.TabPage(table.TableName)
                tablePage.Controls.Add(grid)
                pages.TabPages.Add(tablePage)
            Next
            For Each subreport As ReportDocument In document.SubreportList
                ShowDocument(subreport)
            Next
        End Sub
    End Class
End Namespace
