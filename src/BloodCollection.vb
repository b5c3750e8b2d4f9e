<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BloodCollection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each check box below is declared WithEvents, so a method with a Handles clause naming it
    ''' receives its events. Assigning a different CheckBox to the field moves those handlers to the
    ''' new control and detaches them from the old one. Friend access lets other code in the same
    ''' assembly read their Checked state directly.
    ''' </summary>
    Friend WithEvents CheckBoxMenstruating As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMajorOT6Months As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBloodBornDiseases As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBloodDysentery As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxToothExtraction4Weeks As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVaccination4Weeks As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReceivedBlood As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIngestionAspirin1Week As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDrugAddict As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIntoxicantsOrDrugs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTraveledAbroad As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMedicineTaken As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWillingToDonateBlood As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFeelingWell As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReceivedFood As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAcupuncture As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' These five inputs are TextBox controls, so their Text property is a String. Any comparison
    ''' against numeric limits needs a parse step, and empty or non-numeric text reaches that step
    ''' unchanged.
    ''' </summary>
    Friend WithEvents TextBoxHemoglobin As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWeight As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBloodPressure As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPulse As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBodyTemperature As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxBloodAccepted As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the inputs, this button is declared WithEvents, so a Click handler can bind to it
    ''' through a Handles clause.
    ''' </summary>
    Friend WithEvents ButtonFormPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' The grid's named columns run from DonorID to EntryOn. Several share a name with an input
    ''' control on this form, such as the HBsAgReactive column and CheckBoxHBsAgReactive. Renaming
    ''' one field does not rename its partner.
    ''' </summary>
    Friend WithEvents DonorID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewTextBoxColumn shows each cell's formatted value as text, whatever type the
    ''' underlying value has.
    ''' </summary>
    Friend WithEvents CollectionDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DonateTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HBsAgReactive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HCVReactive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HIVReactive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VDRLReactvie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MalarialReactive As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BloodGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The search button, the code text box and the combo box are three separate WithEvents fields.
    ''' Nothing in their declarations links them, so any coupling between them lives in their
    ''' handlers.
    ''' </summary>
    Friend WithEvents ButtonSearchAdmitUnder As System.Windows.Forms.Button
    Friend WithEvents TextBoxAdmitUnderCode As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxAdmitUnder As System.Windows.Forms.ComboBox

#Region "Variable"

    ''' <summary>
    ''' Unlike the fields above, this ComboBox is Private and not WithEvents, so no Handles clause
    ''' can bind to it. Its events reach code only through AddHandler, and it is visible only inside
    ''' this class.
    ''' </summary>
    Private cbo As ComboBox

#End Region

End Class
