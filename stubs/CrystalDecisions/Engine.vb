' Stand-in for SAP Crystal Reports (CrystalDecisions.CrystalReports.Engine), a report renderer that
' can't be had here. ReportDocument keeps what the program gives it (layout path, data tables,
' parameter values, subreports); the viewer on the form Report shows them, Export writes them to the
' file named in ExportOptions and PrintToPrinter prints them through PrintDocument.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly parameterValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly subreportItems As New List(Of ReportDocument)
        Private ReadOnly dataTables As New List(Of DataTable)
        Private ReadOnly reportExportOptions As New ExportOptions
        Private ReadOnly reportPrintOptions As New PrintOptions
        Private ReadOnly reportDefinitionValue As New ReportDefinition
        Private ReadOnly dataDefinitionValue As New DataDefinition(Me)

        Public Property FileName As String = ""
        Public Property Name As String = ""

        ''' <summary>
        ''' Load only records the path and takes Name from the file name; it never opens the file,
        ''' whereas Crystal's Load reads the .rpt layout and throws when it cannot.
        ''' </summary>
        Public Sub Load(ByVal filename As String)
            Me.FileName = filename
            Me.Name = System.IO.Path.GetFileNameWithoutExtension(filename.Replace("\", "/"))
        End Sub

        ''' <summary>Reads the data in, as Crystal does: emptying the table afterwards leaves the report's rows.</summary>
        Public Sub SetDataSource(ByVal dataSource As Object)
            dataTables.Clear()
            ' Sources other than a DataSet, DataTable or DataView are silently skipped here and
            ' leave the report with no tables, whereas Crystal also takes data readers and object
            ' collections.
            If TypeOf dataSource Is DataSet Then
                For Each table As DataTable In DirectCast(dataSource, DataSet).Tables
                    dataTables.Add(table.Copy())
                Next
            ElseIf TypeOf dataSource Is DataTable Then
                dataTables.Add(DirectCast(dataSource, DataTable).Copy())
            ElseIf TypeOf dataSource Is DataView Then
                dataTables.Add(DirectCast(dataSource, DataView).ToTable())
            End If
        End Sub

        ''' <summary>Lets go of the layout and what it was given, as Crystal's Close does.</summary>
        Public Sub Close()
            FileName = ""
            Name = ""
            dataTables.Clear()
            parameterValues.Clear()
            subreportItems.Clear()
        End Sub

        ''' <summary>
        ''' Any name is stored as given, whereas Crystal throws for a parameter that the report's
        ''' layout does not define.
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            parameterValues(name) = val
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object, ByVal subreport As String)
            Subreports(subreport).SetParameterValue(name, val)
        End Sub

        Public ReadOnly Property ParameterValueList As Dictionary(Of String, Object)
            Get
                Return parameterValues
            End Get
        End Property

        Public ReadOnly Property Tables As List(Of DataTable)
            Get
                Return dataTables
            End Get
        End Property

        Public ReadOnly Property Subreports As Subreports
            Get
                Return New Subreports(subreportItems)
            End Get
        End Property

        Public ReadOnly Property SubreportList As List(Of ReportDocument)
            Get
                Return subreportItems
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return reportExportOptions
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return reportPrintOptions
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return reportDefinitionValue
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return dataDefinitionValue
            End Get
        End Property

        ''' <summary>The report as lines of text: its name, parameters, then the rows of each table and subreport.</summary>
        Public Function ToLines() As List(Of String)
            Dim lines As New List(Of String)
            lines.Add(If(Name = "", Me.GetType().Name, Name))
            For Each pair In parameterValues
                lines.Add(pair.Key & ": " & Convert.ToString(pair.Value))
            Next
            For Each table As DataTable In dataTables
                lines.Add("")
                lines.Add("[" & table.TableName & "]")
                Dim header As New List(Of String)
                For Each column As DataColumn In table.Columns
                    header.Add(column.ColumnName)
                Next
                lines.Add(String.Join(" | ", header))
                For Each row As DataRow In table.Rows
                    Dim cells As New List(Of String)
                    For Each item In row.ItemArray
                        cells.Add(Convert.ToString(item))
                    Next
                    lines.Add(String.Join(" | ", cells))
                Next
            Next
            For Each report As ReportDocument In subreportItems
                lines.Add("")
                lines.AddRange(report.ToLines())
            Next
            Return lines
        End Function

        ''' <summary>Writes the report to the disk file that ExportOptions names: PDF, or plain text for other formats.</summary>
        Public Sub Export()
            ' ExportDestinationType is ignored and DestinationOptions must be a
            ' DiskFileDestinationOptions. Formats other than PDF come out as plain text lines, not
            ' in the chosen format as in Crystal, and the PDF holds the ToLines listing rather
            ' than the report's layout.
            Dim fileName As String = DirectCast(reportExportOptions.DestinationOptions, DiskFileDestinationOptions).DiskFileName
            If reportExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat Then
                System.IO.File.WriteAllBytes(fileName, PdfWriter.Write(ToLines()))
            Else
                System.IO.File.WriteAllLines(fileName, ToLines())
            End If
        End Sub

        ''' <summary>
        ''' startPageN and endPageN are ignored and the whole listing is printed, whereas Crystal
        ''' prints only that page range, with zero for both meaning all pages. A copy count below 1
        ''' is raised to one.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim lines As List(Of String) = ToLines()
            Dim position As Integer = 0
            Using document As New PrintDocument
                If reportPrintOptions.PrinterName <> "" Then document.PrinterSettings.PrinterName = reportPrintOptions.PrinterName
                document.PrinterSettings.Copies = CShort(Math.Max(1, nCopies))
                document.PrinterSettings.Collate = collated
                document.DefaultPageSettings.Landscape = (reportPrintOptions.PaperOrientation = PaperOrientation.Landscape)
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using font As New Font("Courier New", 9)
                            If position = 0 Then
                                ' A line wider than the page wraps onto the next lines. Mono's printer graphics
                                ' draw a page unit as a point (1/72 inch), so the page ends at 72 % of its bounds.
                                Dim width As Single = Math.Min(e.MarginBounds.Width, e.PageBounds.Width * 0.72F - e.MarginBounds.Left)
                                Dim perLine As Integer = Math.Max(10, CInt(Math.Floor(width / e.Graphics.MeasureString("MMMMMMMMMM", font).Width * 10)))
                                lines = lines.SelectMany(Function(line) Enumerable.Range(0, Math.Max(1, CInt(Math.Ceiling(line.Length / perLine)))).Select(Function(i) line.Substring(i * perLine, Math.Min(perLine, line.Length - i * perLine)))).ToList()
                            End If
                            Dim y As Single = e.MarginBounds.Top
                            While position < lines.Count AndAlso y + font.Height <= e.MarginBounds.Bottom
                                e.Graphics.DrawString(lines(position), font, Brushes.Black, e.MarginBounds.Left, y)
                                y += font.Height
                                position += 1
                            End While
                        End Using
                        e.HasMorePages = position < lines.Count
                    End Sub
                document.Print()
            End Using
        End Sub
    End Class

    ''' <summary>Base of the typed reports: their layout would be an embedded .rpt named by FullResourceName.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""

        Public Sub New()
            Me.Name = Me.GetType().Name
        End Sub
    End Class

    ''' <summary>Subreports by position or by name; each is made when first asked for.</summary>
    Public Class Subreports
        Private ReadOnly items As List(Of ReportDocument)

        Public Sub New(ByVal items As List(Of ReportDocument))
            Me.items = items
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Object) As ReportDocument
            Get
                ' An unknown name or an index past the end adds a new empty subreport instead of
                ' throwing as Crystal does, so a misspelt name quietly creates one.
                If TypeOf index Is String Then
                    For Each report As ReportDocument In items
                        If String.Equals(report.Name, CStr(index), StringComparison.OrdinalIgnoreCase) Then Return report
                    Next
                    items.Add(New ReportDocument With {.Name = CStr(index)})
                    Return items(items.Count - 1)
                End If
                While items.Count <= CInt(index)
                    items.Add(New ReportDocument With {.Name = "Subreport" & items.Count})
                End While
                Return items(CInt(index))
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String = ""
    End Class

    Public Class Sections
        Private ReadOnly items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                ' An index past the end creates numbered sections up to it, whereas Crystal throws
                ' for a section the layout lacks.
                While items.Count <= index
                    items.Add(New Section With {.Name = "Section" & (items.Count + 1)})
                End While
                Return items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private ReadOnly owner As ReportDocument

        Public Sub New(ByVal owner As ReportDocument, ByVal name As String)
            Me.owner = owner
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements IParameterField.Name

        Public ReadOnly Property CurrentValue As Object
            Get
                Dim value As Object = Nothing
                owner.ParameterValueList.TryGetValue(Name, value)
                Return value
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinitions
        Private ReadOnly owner As ReportDocument

        Public Sub New(ByVal owner As ReportDocument)
            Me.owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Dim names As New List(Of String)(owner.ParameterValueList.Keys)
                ' An index past the stored parameters yields a definition named "Parameter" plus
                ' index + 1, with no value, whereas Crystal throws for an index out of range.
                Return New ParameterFieldDefinition(owner, If(index < names.Count, names(index), "Parameter" & (index + 1)))
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Private ReadOnly fields As ParameterFieldDefinitions

        Public Sub New(ByVal owner As ReportDocument)
            fields = New ParameterFieldDefinitions(owner)
        End Sub

        Public ReadOnly Property ParameterFields As ParameterFieldDefinitions
            Get
                Return fields
            End Get
        End Property
    End Class

    ''' <summary>Writes lines of text as a plain PDF (Courier, A4 pages of 60 lines).</summary>
    Friend NotInheritable Class PdfWriter
        Public Shared Function Write(ByVal lines As List(Of String)) As Byte()
            Dim objects As New List(Of String)
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(lines.Count / 60.0)))
            Dim kids As New List(Of String)
            For page As Integer = 0 To pageCount - 1
                kids.Add((4 + page * 2) & " 0 R")
            Next
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objects.Add("<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & pageCount & " >>")
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier >>")
            For page As Integer = 0 To pageCount - 1
                Dim text As New System.Text.StringBuilder("BT /F1 9 Tf 11 TL 40 800 Td")
                For i As Integer = page * 60 To Math.Min(lines.Count, page * 60 + 60) - 1
                    Dim line As String = New String(Array.ConvertAll(lines(i).ToCharArray(), Function(c) If(AscW(c) > 255, "?"c, c)))
                    text.Append(" (" & line.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*")
                Next
                text.Append(" ET")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + page * 2) & " 0 R >>")
                objects.Add("<< /Length " & text.Length & " >>" & vbLf & "stream" & vbLf & text.ToString() & vbLf & "endstream")
            Next
            Dim output As New System.Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Integer)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(output.Length)
                output.Append((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = output.Length
            output.Append("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each offset As Integer In offsets
                output.Append(offset.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            output.Append("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF")
            Return System.Text.Encoding.GetEncoding(28591).GetBytes(output.ToString())
        End Function
    End Class
End Namespace
