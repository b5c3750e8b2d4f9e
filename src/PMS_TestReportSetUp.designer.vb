Partial Class PMS_TestReportSetUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxCode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReportHeading As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxCompanyLogo As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCompanyAddress As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCompanyTitle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCompanyName As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLine1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxLine2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReportDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientRegistrationNumber As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientDetails As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReferredBy As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSignature As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxTestEstimatedValue As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxTestNormalRange As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGroupByTestType As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTestSeparationLine As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxEstimatedValue As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNormalRange As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxTestFindings As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStudyName1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDose1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxStudyName1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDose1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxStudyName2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxDose2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStudyName2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxShowTests As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBoxComments As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents BrandCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrandName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrandDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDateFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxWordFileName As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxWordFileIncluded As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBoxDos2 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBoxReportActive As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBoxCommentsHead As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBoxFooterFixedLocation As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBarCodePositionY As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBarCodePositionX As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBarCodeHeight As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxEstimatedValueHead2 As System.Windows.Forms.TextBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxReportHeading = New System.Windows.Forms.TextBox()
        Me.CheckBoxCompanyLogo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompanyAddress = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompanyTitle = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompanyName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLine1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLine2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReportDate = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientRegistrationNumber = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientDetails = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReferredBy = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSignature = New System.Windows.Forms.TextBox()
        Me.CheckBoxTestEstimatedValue = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxTestNormalRange = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGroupByTestType = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTestSeparationLine = New System.Windows.Forms.CheckBox()
        Me.TextBoxEstimatedValue = New System.Windows.Forms.TextBox()
        Me.TextBoxNormalRange = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxTestFindings = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStudyName1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDose1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxStudyName1 = New System.Windows.Forms.TextBox()
        Me.TextBoxDose1 = New System.Windows.Forms.TextBox()
        Me.TextBoxStudyName2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxDose2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStudyName2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShowTests = New System.Windows.Forms.CheckBox()
        Me.RichTextBoxComments = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.BrandCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrandName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrandDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxDateFormat = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxWordFileName = New System.Windows.Forms.TextBox()
        Me.CheckBoxWordFileIncluded = New System.Windows.Forms.CheckBox()
        Me.RichTextBoxDos2 = New System.Windows.Forms.RichTextBox()
        Me.CheckBoxReportActive = New System.Windows.Forms.CheckBox()
        Me.RichTextBoxCommentsHead = New System.Windows.Forms.RichTextBox()
        Me.CheckBoxFooterFixedLocation = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxBarCodePositionY = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxBarCodePositionX = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxBarCodeHeight = New System.Windows.Forms.ComboBox()
        Me.TextBoxEstimatedValueHead2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxShowEstimatedValue2 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxDefaultReportFormat = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBoxCheckNormalValue = New System.Windows.Forms.CheckBox()
        Me.Label31 = New Label()
        Me.CheckBoxTestReportShowPublishedBySign = New CheckBox()
        Me.CheckBoxTestReportShowPublishedBy = New CheckBox()
        Me.CheckBoxTestReportShowGeneratedBySign = New CheckBox()
        Me.CheckBoxTestReportShowGeneratedBy = New CheckBox()
        Me.RichTextBoxDemographyPart = New RichTextBox()
        Me.Label13 = New Label()
        Me.TextBoxLabID = New TextBox()
        Me.CheckBoxCompanyLogoAtRight = New CheckBox()
        Me.CheckBoxLinkWithAnalyzer = New CheckBox()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCode)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(600, 300)
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxName.Name = "TextBoxName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxName)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxReportHeading.Name = "TextBoxReportHeading"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReportHeading)
        Me.CheckBoxCompanyLogo.Name = "CheckBoxCompanyLogo"
        Me.CheckBoxCompanyLogo.Text = "Company Logo"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompanyLogo)
        Me.CheckBoxCompanyAddress.Name = "CheckBoxCompanyAddress"
        Me.CheckBoxCompanyAddress.Text = "Company Address"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompanyAddress)
        Me.CheckBoxCompanyTitle.Name = "CheckBoxCompanyTitle"
        Me.CheckBoxCompanyTitle.Text = "Company Title"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompanyTitle)
        Me.CheckBoxCompanyName.Name = "CheckBoxCompanyName"
        Me.CheckBoxCompanyName.Text = "Company Name"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompanyName)
        Me.CheckBoxLine1.Name = "CheckBoxLine1"
        Me.CheckBoxLine1.Text = "Line1"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLine1)
        Me.CheckBoxLine2.Name = "CheckBoxLine2"
        Me.CheckBoxLine2.Text = "Line2"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLine2)
        Me.CheckBoxReportDate.Name = "CheckBoxReportDate"
        Me.CheckBoxReportDate.Text = "Report Date"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportDate)
        Me.CheckBoxPatientRegistrationNumber.Name = "CheckBoxPatientRegistrationNumber"
        Me.CheckBoxPatientRegistrationNumber.Text = "Patient Registration Number"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientRegistrationNumber)
        Me.CheckBoxPatientDetails.Name = "CheckBoxPatientDetails"
        Me.CheckBoxPatientDetails.Text = "Patient Details"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientDetails)
        Me.CheckBoxReferredBy.Name = "CheckBoxReferredBy"
        Me.CheckBoxReferredBy.Text = "Referred By"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReferredBy)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxSignature.Name = "TextBoxSignature"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSignature)
        Me.CheckBoxTestEstimatedValue.Name = "CheckBoxTestEstimatedValue"
        Me.CheckBoxTestEstimatedValue.Text = "Test Estimated Value"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestEstimatedValue)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.CheckBoxTestNormalRange.Name = "CheckBoxTestNormalRange"
        Me.CheckBoxTestNormalRange.Text = "Test Normal Range"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestNormalRange)
        Me.CheckBoxGroupByTestType.Name = "CheckBoxGroupByTestType"
        Me.CheckBoxGroupByTestType.Text = "Group By Test Type"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxGroupByTestType)
        Me.CheckBoxTestSeparationLine.Name = "CheckBoxTestSeparationLine"
        Me.CheckBoxTestSeparationLine.Text = "Test Separation Line"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestSeparationLine)
        Me.TextBoxEstimatedValue.Name = "TextBoxEstimatedValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEstimatedValue)
        Me.TextBoxNormalRange.Name = "TextBoxNormalRange"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNormalRange)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.CheckBoxTestFindings.Name = "CheckBoxTestFindings"
        Me.CheckBoxTestFindings.Text = "Test Findings"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestFindings)
        Me.CheckBoxStudyName1.Name = "CheckBoxStudyName1"
        Me.CheckBoxStudyName1.Text = "Study Name1"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxStudyName1)
        Me.CheckBoxDose1.Name = "CheckBoxDose1"
        Me.CheckBoxDose1.Text = "Dose1"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDose1)
        Me.TextBoxStudyName1.Name = "TextBoxStudyName1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxStudyName1)
        Me.TextBoxDose1.Name = "TextBoxDose1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDose1)
        Me.TextBoxStudyName2.Name = "TextBoxStudyName2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxStudyName2)
        Me.CheckBoxDose2.Name = "CheckBoxDose2"
        Me.CheckBoxDose2.Text = "Dose2"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDose2)
        Me.CheckBoxStudyName2.Name = "CheckBoxStudyName2"
        Me.CheckBoxStudyName2.Text = "Study Name2"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxStudyName2)
        Me.CheckBoxShowTests.Name = "CheckBoxShowTests"
        Me.CheckBoxShowTests.Text = "Show Tests"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowTests)
        Me.RichTextBoxComments.Name = "RichTextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxComments)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.BrandCode.Name = "BrandCode"
        Me.BrandCode.HeaderText = "Brand Code"
        Me.DataGridView1.Columns.Add(Me.BrandCode)
        Me.BrandName.Name = "BrandName"
        Me.BrandName.HeaderText = "Brand Name"
        Me.DataGridView1.Columns.Add(Me.BrandName)
        Me.BrandDescription.Name = "BrandDescription"
        Me.BrandDescription.HeaderText = "Brand Description"
        Me.DataGridView1.Columns.Add(Me.BrandDescription)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxDateFormat.Name = "TextBoxDateFormat"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDateFormat)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.TextBoxWordFileName.Name = "TextBoxWordFileName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWordFileName)
        Me.CheckBoxWordFileIncluded.Name = "CheckBoxWordFileIncluded"
        Me.CheckBoxWordFileIncluded.Text = "Word File Included"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWordFileIncluded)
        Me.RichTextBoxDos2.Name = "RichTextBoxDos2"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDos2)
        Me.CheckBoxReportActive.Name = "CheckBoxReportActive"
        Me.CheckBoxReportActive.Text = "Report Active"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportActive)
        Me.RichTextBoxCommentsHead.Name = "RichTextBoxCommentsHead"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCommentsHead)
        Me.CheckBoxFooterFixedLocation.Name = "CheckBoxFooterFixedLocation"
        Me.CheckBoxFooterFixedLocation.Text = "Footer Fixed Location"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFooterFixedLocation)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.ComboBoxBarCodePositionY.Name = "ComboBoxBarCodePositionY"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBarCodePositionY)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.ComboBoxBarCodePositionX.Name = "ComboBoxBarCodePositionX"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBarCodePositionX)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ComboBoxBarCodeHeight.Name = "ComboBoxBarCodeHeight"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBarCodeHeight)
        Me.TextBoxEstimatedValueHead2.Name = "TextBoxEstimatedValueHead2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEstimatedValueHead2)
        Me.CheckBoxShowEstimatedValue2.Name = "CheckBoxShowEstimatedValue2"
        Me.CheckBoxShowEstimatedValue2.Text = "Show Estimated Value2"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowEstimatedValue2)
        Me.ComboBoxDefaultReportFormat.Name = "ComboBoxDefaultReportFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDefaultReportFormat)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.CheckBoxCheckNormalValue.Name = "CheckBoxCheckNormalValue"
        Me.CheckBoxCheckNormalValue.Text = "Check Normal Value"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCheckNormalValue)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.CheckBoxTestReportShowPublishedBySign.Name = "CheckBoxTestReportShowPublishedBySign"
        Me.CheckBoxTestReportShowPublishedBySign.Text = "Test Report Show Published By Sign"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestReportShowPublishedBySign)
        Me.CheckBoxTestReportShowPublishedBy.Name = "CheckBoxTestReportShowPublishedBy"
        Me.CheckBoxTestReportShowPublishedBy.Text = "Test Report Show Published By"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestReportShowPublishedBy)
        Me.CheckBoxTestReportShowGeneratedBySign.Name = "CheckBoxTestReportShowGeneratedBySign"
        Me.CheckBoxTestReportShowGeneratedBySign.Text = "Test Report Show Generated By Sign"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestReportShowGeneratedBySign)
        Me.CheckBoxTestReportShowGeneratedBy.Name = "CheckBoxTestReportShowGeneratedBy"
        Me.CheckBoxTestReportShowGeneratedBy.Text = "Test Report Show Generated By"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestReportShowGeneratedBy)
        Me.RichTextBoxDemographyPart.Name = "RichTextBoxDemographyPart"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDemographyPart)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.TextBoxLabID.Name = "TextBoxLabID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLabID)
        Me.CheckBoxCompanyLogoAtRight.Name = "CheckBoxCompanyLogoAtRight"
        Me.CheckBoxCompanyLogoAtRight.Text = "Company Logo At Right"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompanyLogoAtRight)
        Me.CheckBoxLinkWithAnalyzer.Name = "CheckBoxLinkWithAnalyzer"
        Me.CheckBoxLinkWithAnalyzer.Text = "Link With Analyzer"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLinkWithAnalyzer)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_TestReportSetUp"
        Me.Text = "Test Report Set Up"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
