''' <summary>
''' A DataGridView column whose cells are edited with a DateTimePicker (short date format).
''' </summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn

    ''' <summary>
    ''' The CalendarCell passed here becomes the template, so every cell the column creates,
    ''' including new-row cells, is a CalendarCell.
    ''' </summary>
    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing is let through and any other cell type is rejected, so the column's cells
            ' always report CalendarEditingControl as their editor.
            If value IsNot Nothing AndAlso Not TypeOf value Is CalendarCell Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class

''' <summary>
''' Text box cell that stores a DateTime, shows it in short date form and is edited through
''' CalendarEditingControl.
''' </summary>
Public Class CalendarCell
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        ' Format "d" is the culture's short date pattern, the same form the picker and its
        ' formatted value use, so display and editing agree.
        Me.Style.Format = "d"
    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        ' The text box cell's own set-up would put a text box in the picker's place, so only the
        ' picker is set up here.
        Dim picker As CalendarEditingControl = CType(DataGridView.EditingControl, CalendarEditingControl)
        ' A cell with no date value, such as DBNull or an empty string, opens the picker on the
        ' current date and time instead.
        If IsDate(Me.Value) Then
            picker.Value = CDate(Me.Value)
        Else
            picker.Value = DateTime.Now
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(DateTime)
        End Get
    End Property

    ''' <summary>
    ''' A new row starts at the current moment; the "d" format hides the time part, which the value
    ''' still carries.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return DateTime.Now
        End Get
    End Property
End Class

Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private grid As DataGridView
    ''' <summary>
    ''' Set by OnValueChanged and exposed to the grid through EditingControlValueChanged, which
    ''' tells it whether the edit changed anything.
    ''' </summary>
    Private changed As Boolean = False
    Private row As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' The grid receives the date as short date text, so the time of day is not passed back
            ' with it.
            Return Me.Value.ToShortDateString()
        End Get
        Set(ByVal value As Object)
            ' Only strings are taken; DateTime.Parse throws FormatException on text that is not a
            ' date, and values of other types are ignored.
            If TypeOf value Is String Then Me.Value = DateTime.Parse(CStr(value))
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.Value.ToShortDateString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return row
        End Get
        Set(ByVal value As Integer)
            row = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode drops Shift, Ctrl and Alt, so Shift+Left still counts as Left.
        ' Navigation keys always stay in the picker to move between its date fields; any other key
        ' goes to the picker only when the grid does not claim it, so Tab, which the grid wants,
        ' moves to the next cell.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return grid
        End Get
        Set(ByVal value As DataGridView)
            grid = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return changed
        End Get
        Set(ByVal value As Boolean)
            changed = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    ''' <summary>
    ''' Marking the current cell dirty tells the grid an edit is pending so it commits the value;
    ''' before the control is hosted, grid is Nothing and only the flag is set.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        changed = True
        If grid IsNot Nothing Then grid.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
