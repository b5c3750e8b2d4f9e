' Stand-in for Microsoft Excel automation (Microsoft.Office.Interop.Excel), a host program that
' can't be had here; the program starts it with CreateObject("Excel.Application"). The workbook
' keeps what the program writes (cell values, merges, column widths, row heights, fonts,
' alignment, fills and borders), and SaveAs writes it to the given path as an Excel 2003 XML
' (SpreadsheetML) workbook.
Imports <xmlns:ss="urn:schemas-microsoft-com:office:spreadsheet">

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum Constants
        xlCenter = -4108
        xlLeft = -4131
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlBorderWeight
        xlThin = 2
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Friend ActiveWorkbook As Workbook
        ''' <summary>
        ''' Never read: SaveAs replaces an existing file without asking, whatever this holds,
        ''' whereas Excel prompts first unless alerts are off.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return New Workbooks(Me)
            End Get
        End Property

        ' Like Excel's, the sheets of the active workbook.
        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbook.Worksheets
            End Get
        End Property

        Public Sub Quit()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(ByVal app As Application)
            Me.App = app
        End Sub

        ' A new workbook has one sheet, Sheet1, and becomes the active one.
        Public Function Add() As Workbook
            App.ActiveWorkbook = New Workbook
            Return App.ActiveWorkbook
        End Function
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)

        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                ' An unknown name gives Nothing, and a number outside 1 to the sheet count throws
                ' ArgumentOutOfRangeException, where Excel raises a subscript-out-of-range error
                ' for both.
                If TypeOf Index Is String Then Return Items.Find(Function(s) String.Equals(s.Name, Index, StringComparison.OrdinalIgnoreCase))
                Return Items(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Friend ReadOnly Worksheets As New Sheets

        Friend Sub New()
            Worksheets.Items.Add(New Worksheet)
        End Sub

        ''' <summary>
        ''' The file is always SpreadsheetML XML, whatever its extension, whereas Excel given no
        ''' FileFormat writes its default workbook format.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object)
            Dim styles As New List(Of Dictionary(Of String, Object))
            Dim sheets = Worksheets.Items.Select(Function(s) s.ToXml(styles)).ToList()
            Dim doc = <?xml version="1.0" encoding="utf-8"?>
                      <?mso-application progid="Excel.Sheet"?>
                      <ss:Workbook>
                          <ss:Styles><%= styles.Select(Function(f, i) Worksheet.StyleXml("s" & (i + 1), f)) %></ss:Styles>
                          <%= sheets %>
                      </ss:Workbook>
            doc.Save(CStr(Filename))
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and nothing is saved, whereas Excel saves the workbook when it is
        ''' True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Long, Object)
        ' Each format set on a range, in the order set: {range, name, value}.
        Friend ReadOnly Formats As New List(Of Object())
        Friend ReadOnly Merges As New List(Of Range)
        Friend ReadOnly ColumnWidths As New SortedDictionary(Of Integer, Double)
        Friend ReadOnly RowHeights As New Dictionary(Of Integer, Double)

        Private sheetName As String = "Sheet1"

        ' Excel refuses a sheet name that is empty, longer than 31 characters or holds any of \ / ? * : [ ].
        Public Property Name As String
            Get
                Return sheetName
            End Get
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) OrElse value.Length > 31 OrElse value.IndexOfAny("\/?*:[]".ToCharArray()) >= 0 Then
                    Throw New ArgumentException("You typed an invalid name for a sheet or chart.")
                End If
                sheetName = value
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        ''' <summary>
        ''' Both corners must be Range objects here; an address string such as "A1" fails the
        ''' conversion to Range, though Excel accepts one.
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, ByVal Cell2 As Object) As Range
            Get
                Dim a As Range = Cell1, b As Range = Cell2
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
        End Property

        ' The rectangle spanning every cell written, formatted or merged.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim areas As New List(Of Range)(Merges)
                For Each k In Values.Keys
                    areas.Add(New Range(Me, CInt(k \ 65536), CInt(k Mod 65536), CInt(k \ 65536), CInt(k Mod 65536)))
                Next
                For Each f In Formats
                    areas.Add(f(0))
                Next
                If areas.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, areas.Min(Function(r) r.R1), areas.Min(Function(r) r.C1), areas.Max(Function(r) r.R2), areas.Max(Function(r) r.C2))
            End Get
        End Property

        Friend Shared Function Key(ByVal row As Integer, ByVal col As Integer) As Long
            Return CLng(row) * 65536 + col
        End Function

        Friend Function FormatAt(ByVal row As Integer, ByVal col As Integer) As Dictionary(Of String, Object)
            Dim result As New Dictionary(Of String, Object)
            For Each f In Formats
                Dim r As Range = f(0)
                If row >= r.R1 AndAlso row <= r.R2 AndAlso col >= r.C1 AndAlso col <= r.C2 Then result(f(1)) = f(2)
            Next
            Return result
        End Function

        Friend Function ToXml(ByVal styles As List(Of Dictionary(Of String, Object))) As XElement
            Dim used As Range = UsedRange
            Dim rows = From row In Enumerable.Range(used.R1, used.R2 - used.R1 + 1)
                       Let height = If(RowHeights.ContainsKey(row), CType(RowHeights(row), Object), Nothing)
                       Select <ss:Row ss:Index=<%= row %> ss:AutoFitHeight=<%= If(height Is Nothing, Nothing, "0") %> ss:Height=<%= height %>>
                                  <%= From col In Enumerable.Range(used.C1, used.C2 - used.C1 + 1) Select CellXml(row, col, styles) %>
                              </ss:Row>
            ' Excel's column width counts characters of about 7 pixels, plus 5 pixels of padding.
            Return <ss:Worksheet ss:Name=<%= Name %>>
                       <ss:Table>
                           <%= From c In ColumnWidths Select <ss:Column ss:Index=<%= c.Key %> ss:AutoFitWidth="0" ss:Width=<%= (c.Value * 7 + 5) * 0.75 %>/> %>
                           <%= rows %>
                       </ss:Table>
                   </ss:Worksheet>
        End Function

        ' The cell at row, col; Nothing for a cell that is empty or covered by a merge.
        Private Function CellXml(ByVal row As Integer, ByVal col As Integer, ByVal styles As List(Of Dictionary(Of String, Object))) As XElement
            Dim merge As Range = Merges.Find(Function(m) row >= m.R1 AndAlso row <= m.R2 AndAlso col >= m.C1 AndAlso col <= m.C2)
            If merge IsNot Nothing AndAlso (merge.R1 <> row OrElse merge.C1 <> col) Then Return Nothing
            Dim value As Object = Nothing
            Values.TryGetValue(Key(row, col), value)
            If IsDBNull(value) Then value = Nothing
            Dim format = FormatAt(row, col)
            If value Is Nothing AndAlso format.Count = 0 AndAlso merge Is Nothing Then Return Nothing
            Dim styleId As String = Nothing
            If format.Count > 0 Then
                Dim index = styles.FindIndex(Function(s) s.Count = format.Count AndAlso s.All(Function(p) format.ContainsKey(p.Key) AndAlso Equals(format(p.Key), p.Value)))
                If index < 0 Then
                    styles.Add(format)
                    index = styles.Count - 1
                End If
                styleId = "s" & (index + 1)
            End If
            Dim numeric = TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
                TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal
            Return <ss:Cell ss:Index=<%= col %>
                       ss:MergeAcross=<%= If(merge IsNot Nothing AndAlso merge.C2 > merge.C1, CType(merge.C2 - merge.C1, Object), Nothing) %>
                       ss:MergeDown=<%= If(merge IsNot Nothing AndAlso merge.R2 > merge.R1, CType(merge.R2 - merge.R1, Object), Nothing) %>
                       ss:StyleID=<%= styleId %>>
                       <%= If(value Is Nothing, Nothing, <ss:Data ss:Type=<%= If(numeric, "Number", "String") %>><%= If(numeric, value, value.ToString()) %></ss:Data>) %>
                   </ss:Cell>
        End Function

        Friend Shared Function StyleXml(ByVal id As String, ByVal format As Dictionary(Of String, Object)) As XElement
            ' Only xlLeft is told apart: any other value, such as xlRight or xlTop, is written as
            ' Center.
            Dim align = Function(a As String) If(Not format.ContainsKey(a), Nothing, If(CInt(format(a)) = Constants.xlLeft, "Left", "Center"))
            ' Borders.Weight and ColorIndex are stored but not read. A continuous style gives four
            ' thin lines of weight 1 in the automatic colour, and any other style gives no border.
            Dim bordered = format.ContainsKey("LineStyle") AndAlso CInt(format("LineStyle")) = XlLineStyle.xlContinuous
            Dim interior As XElement = Nothing
            If format.ContainsKey("Color") Then
                ' Interior.Color is given as a Color or as an RGB() number (red in the low byte).
                Dim c As Color = If(TypeOf format("Color") Is Color, CType(format("Color"), Color), ColorTranslator.FromOle(CInt(format("Color"))))
                interior = <ss:Interior ss:Color=<%= String.Format("#{0:X2}{1:X2}{2:X2}", c.R, c.G, c.B) %> ss:Pattern="Solid"/>
            End If
            Return <ss:Style ss:ID=<%= id %>>
                       <ss:Alignment ss:Horizontal=<%= align("Horizontal") %> ss:Vertical=<%= align("Vertical") %>/>
                       <ss:Borders><%= From p In If(bordered, {"Left", "Top", "Right", "Bottom"}, New String() {}) Select <ss:Border ss:Position=<%= p %> ss:LineStyle="Continuous" ss:Weight="1"/> %></ss:Borders>
                       <ss:Font ss:Bold=<%= If(format.ContainsKey("Bold") AndAlso CBool(format("Bold")), "1", Nothing) %> ss:Size=<%= If(format.ContainsKey("Size"), format("Size"), Nothing) %>/>
                       <%= interior %>
                   </ss:Style>
        End Function
    End Class

    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
            Me.Sheet = sheet
            Me.R1 = r1 : Me.C1 = c1 : Me.R2 = r2 : Me.C2 = c2
        End Sub

        ' Cells(row, column) is the cell at that place in this range; assigning it sets the cell's value.
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(Sheet, R1 + CInt(RowIndex) - 1, C1 + CInt(ColumnIndex) - 1, R1 + CInt(RowIndex) - 1, C1 + CInt(ColumnIndex) - 1)
            End Get
            Set(ByVal value As Object)
                Sheet.Values(Worksheet.Key(R1 + CInt(RowIndex) - 1, C1 + CInt(ColumnIndex) - 1)) = value
            End Set
        End Property

        Friend Property Format(ByVal name As String) As Object
            Get
                ' Only the top-left cell is read, giving the last value set on a range covering
                ' it, or Nothing if there is none. Excel gives Null when the range's cells differ
                ' and the default for a format never set.
                Dim f = Sheet.FormatAt(R1, C1)
                Return If(f.ContainsKey(name), f(name), Nothing)
            End Get
            Set(ByVal value As Object)
                Sheet.Formats.Add({Me, name, value})
            End Set
        End Property

        Public Sub Merge()
            If Not Sheet.Merges.Exists(Function(m) m.R1 = R1 AndAlso m.C1 = C1 AndAlso m.R2 = R2 AndAlso m.C2 = C2) Then Sheet.Merges.Add(Me)
        End Sub

        ' Excel selects the range on screen; there is no screen here.
        Public Sub [Select]()
        End Sub

        Public Property ColumnWidth As Object
            Get
                ' Like RowHeight, this reads only the first column (or row) and gives Nothing for
                ' a size never set. Excel gives Null when the sizes differ and the standard size
                ' when none was set.
                Return If(Sheet.ColumnWidths.ContainsKey(C1), Sheet.ColumnWidths(C1), CType(Nothing, Object))
            End Get
            Set(ByVal value As Object)
                For c = C1 To C2
                    Sheet.ColumnWidths(c) = CDbl(value)
                Next
            End Set
        End Property

        Public Property RowHeight As Object
            Get
                Return If(Sheet.RowHeights.ContainsKey(R1), Sheet.RowHeights(R1), CType(Nothing, Object))
            End Get
            Set(ByVal value As Object)
                For r = R1 To R2
                    Sheet.RowHeights(r) = CDbl(value)
                Next
            End Set
        End Property

        Public Property HorizontalAlignment As Object
            Get
                Return Format("Horizontal")
            End Get
            Set(ByVal value As Object)
                Format("Horizontal") = value
            End Set
        End Property

        Public Property VerticalAlignment As Object
            Get
                Return Format("Vertical")
            End Get
            Set(ByVal value As Object)
                Format("Vertical") = value
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property
    End Class

    Public Class Font
        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Property Bold As Object
            Get
                Return Owner.Format("Bold")
            End Get
            Set(ByVal value As Object)
                Owner.Format("Bold") = value
            End Set
        End Property

        Public Property Size As Object
            Get
                Return Owner.Format("Size")
            End Get
            Set(ByVal value As Object)
                Owner.Format("Size") = value
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Property Color As Object
            Get
                Return Owner.Format("Color")
            End Get
            Set(ByVal value As Object)
                Owner.Format("Color") = value
            End Set
        End Property
    End Class

    Public Class Borders
        Private ReadOnly Owner As Range

        Friend Sub New(ByVal owner As Range)
            Me.Owner = owner
        End Sub

        Public Property LineStyle As Object
            Get
                Return Owner.Format("LineStyle")
            End Get
            Set(ByVal value As Object)
                Owner.Format("LineStyle") = value
            End Set
        End Property

        Public Property Weight As Object
            Get
                Return Owner.Format("Weight")
            End Get
            Set(ByVal value As Object)
                Owner.Format("Weight") = value
            End Set
        End Property

        Public Property ColorIndex As Object
            Get
                Return Owner.Format("ColorIndex")
            End Get
            Set(ByVal value As Object)
                Owner.Format("ColorIndex") = value
            End Set
        End Property
    End Class

End Namespace
