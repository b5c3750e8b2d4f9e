<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PatientOperation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses in this class can attach to
    ''' their events, so renaming a control here breaks any handler that names it.
    ''' </summary>
    Friend WithEvents TextBoxTrackNumber As TextBox
    ''' <summary>
    ''' Like every control field in this class, this stays Nothing until an instance is assigned to
    ''' it, so a handler that runs before then and touches it throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonSave As Button
    ''' <summary>
    ''' The search group, its value box and ButtonSearch form one search input, while DTPFrom and
    ''' DTPTo with ButtonShow form a separate date-range input.
    ''' </summary>
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' These numbered columns sit beside the named grid columns further down, and their names alone
    ''' do not show which grid holds them, so check before removing or reusing one.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents PictureBoxTrackNumberBarcode As PictureBox
    Friend WithEvents ButtonSearch As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' This column's editing behaviour comes from the CalendarColumn type rather than from
    ''' DataGridView, so changes to that type affect this column.
    ''' </summary>
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents RichTextBoxRemarks As RichTextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents ButtonShow As Button
    ''' <summary>
    ''' DateTimePicker.Value always holds a DateTime and starts at the current date and time, so a
    ''' range built from DTPFrom and DTPTo always has both ends, and the time of day is included
    ''' unless the date part is taken.
    ''' </summary>
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBoxSex As ComboBox
    Friend WithEvents Label6 As Label
    ''' <summary>
    ''' Age is entered as three parts, years, months and days, each in its own combo box, so a full
    ''' age needs all three read together.
    ''' </summary>
    Friend WithEvents ComboBoxPatientAgeDay As ComboBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' ComboBox.Text returns typed text as well as list items unless DropDownStyle is DropDownList,
    ''' so numbers read from these boxes may not parse.
    ''' </summary>
    Friend WithEvents ComboBoxPatientAgeMonth As ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents ButtonUpdatePatientInfo As Button
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' This picker and the trackDate field both hold a track date, and the picker never lacks a
    ''' value, unlike the field, which holds DateTime.MinValue until assigned.
    ''' </summary>
    Friend WithEvents DateTimePickerTrackDate As DateTimePicker
    Friend WithEvents Label18 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxMobile As TextBox
    Friend WithEvents TextBoxPatientCity As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxPatientId As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBoxPatientAddress As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBoxPatientName As TextBox
    ''' <summary>
    ''' A TextBox holds only a string, so any amount shown here has to be parsed before arithmetic
    ''' and formatted back before display.
    ''' </summary>
    Friend WithEvents TextBoxTotalDue As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each picker carries a full DateTime, so a single operation moment needs the date part of
    ''' DateTimePickerOperationDate joined with the time of day from DateTimePickerOperationTime.
    ''' </summary>
    Friend WithEvents DateTimePickerOperationTime As DateTimePicker
    Friend WithEvents DateTimePickerOperationDate As DateTimePicker
    Friend WithEvents Label29 As Label
    Friend WithEvents ButtonOperationForm As Button
    Friend WithEvents TextBoxPatientFather As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBoxIndication As ComboBox
    Friend WithEvents ComboBoxOperation As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ComboBoxSurgeon1 As ComboBox
    Friend WithEvents ComboBoxAnesthesia1 As ComboBox
    Friend WithEvents Label11 As Label
    ''' <summary>
    ''' These grid columns show the surgeons, anaesthetists and assistants each in one combined
    ''' column.
    ''' </summary>
    Friend WithEvents TrackNumber As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A single column holds the operation date and time, while the form keeps them in two pickers.
    ''' </summary>
    Friend WithEvents OperationDateTime As DataGridViewTextBoxColumn
    Friend WithEvents Indication As DataGridViewTextBoxColumn
    Friend WithEvents Operation As DataGridViewTextBoxColumn
    Friend WithEvents Anesthesia As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon As DataGridViewTextBoxColumn
    Friend WithEvents Assistants As DataGridViewTextBoxColumn
    Friend WithEvents PostOperativeOrder As DataGridViewTextBoxColumn
    Friend WithEvents Remarks As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents Label15 As Label
    ''' <summary>
    ''' RichTextBox.Text returns plain text without formatting, whereas Rtf carries the markup, so
    ''' which one is stored decides whether formatting survives.
    ''' </summary>
    Friend WithEvents RichTextBoxPostOperativeOrder As RichTextBox
    Friend WithEvents ComboBoxSurgeon2 As ComboBox
    Friend WithEvents Label24 As Label
    Friend WithEvents ComboBoxSurgeon3 As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents ComboBoxAnesthesia2 As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents ComboBoxAssistant1 As ComboBox
    Friend WithEvents ComboBoxAssistant2 As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label30 As Label
    ''' <summary>
    ''' Each of the seven staff name combo boxes (three surgeons, two anaesthetists, two assistants)
    ''' has a Type combo box with the same prefix, so adding a staff slot means adding both.
    ''' </summary>
    Friend WithEvents ComboBoxSurgeon1Type As ComboBox
    Friend WithEvents ComboBoxSurgeon2Type As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents ComboBoxSurgeon3Type As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents ComboBoxAnesthesia1Type As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents ComboBoxAnesthesia2Type As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents ComboBoxAssistant1Type As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents ComboBoxAssistant2Type As ComboBox
    Friend WithEvents Label36 As Label
    ''' <summary>
    ''' These columns keep each staff member in a separate column, with a Type column beside each
    ''' name, matching the paired name and type combo boxes on the form.
    ''' </summary>
    Friend WithEvents Anesthesia1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The fourteen columns from Anesthesia1 to Assistant2Type form seven name-and-type pairs in
    ''' the same order as the combo boxes, so a change to one side of the pairing needs the same
    ''' change on the other.
    ''' </summary>
    Friend WithEvents Anesthesia1Type As DataGridViewTextBoxColumn
    Friend WithEvents Anesthesia2 As DataGridViewTextBoxColumn
    Friend WithEvents Anesthesia2Type As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon1 As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon1Type As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon2 As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon2Type As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon3 As DataGridViewTextBoxColumn
    Friend WithEvents Surgeon3Type As DataGridViewTextBoxColumn
    Friend WithEvents Assistant1 As DataGridViewTextBoxColumn
    Friend WithEvents Assistant1Type As DataGridViewTextBoxColumn
    Friend WithEvents Assistant2 As DataGridViewTextBoxColumn
    Friend WithEvents Assistant2Type As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The nine numbered columns here, like the earlier numbered ones, carry no name that ties them
    ''' to a field on the form.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private to the form, and this starts at 0 until it is assigned.
    ''' </summary>
    Dim col As Integer


    ''' <summary>
    ''' Until it is assigned this holds DateTime.MinValue, not an empty value, so code that reads it
    ''' first cannot tell "not set" apart from a real date.
    ''' </summary>
    Dim trackDate As DateTime

End Class
