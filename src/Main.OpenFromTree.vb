' Opens the window that matches a navigation node name, as a child of the main MDI form.
' OpenFromTree matches the name in one Select Case. Most branches create a new form, set its
' MdiParent to Main and call Show, and a few hand off to the helper subs at the end. Every branch
' sets the FormOpening flag before the form is built. One appointment form class serves three
' modes (diagnostic, OPD and outdoor ticket), which differ only in the controls hidden and the
' title set before Show. The data-import window is kept in a field so that the any-ID report
' generator can close it.
Imports AlnoLia.clsDBIO

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' NodeName must equal one of the Case labels, which are menu item and tree node names. A name
    ''' that matches no Case falls through the Select Case, so nothing opens and no error is raised.
    ''' Each branch builds a fresh instance, so choosing the same entry twice opens a second window.
    ''' The import entry is the exception, because ShowDataImport goes through the form's default
    ''' instance.
    ''' </summary>
    Private Sub OpenFromTree(NodeName As String)
        Select Case NodeName
            Case "MenuPatientQueueManagement"
                ' Every branch sets FormOpening before it constructs a form, either here or inside
                ' the helper it calls. Code that reads the flag while the new form is built or
                ' loaded therefore sees it set. Nothing in this file clears it again.
                FormOpening = True

                Dim oPatientQueueToken = New PatientQueueToken
                ' Setting MdiParent before Show makes the window open inside Main's client area
                ' instead of as a separate top-level window. The branches below repeat this
                ' pattern.
                oPatientQueueToken.MdiParent = Me
                oPatientQueueToken.Show()

            Case "MenuItemHospitalRegistration"
                ' Diagnostic registration uses the same PMS_AppointmentSinglePage class as the OPD
                ' and outdoor ticket entries below. Through this helper the form keeps all of its
                ' designer controls visible.
                Call AppointmentSinglePage()
            Case "MenuItemAddService"
                FormOpening = True
                Dim oFrmEditAppointment As PMS_EditAppointment
                oFrmEditAppointment = New PMS_EditAppointment
                oFrmEditAppointment.MdiParent = Me
                ' The edit-appointment form is reused for adding services, and this title is the
                ' only thing set to tell the two uses apart here.
                oFrmEditAppointment.Text = "Add Service"
                oFrmEditAppointment.Show()

            Case "MenuItemPatientInformation"
                FormOpening = True
                Dim oPatient As New Patient
                oPatient.MdiParent = Me
                oPatient.Show()
            Case "MenuItemClinicalHistory"
                FormOpening = True
                Dim oPMS_ClinicalHistory As New PMS_ClinicalHistory
                oPMS_ClinicalHistory.MdiParent = Me
                oPMS_ClinicalHistory.Show()


            Case "MenuItemOPD"
                FormOpening = True
                ' OPD registration takes the diagnostic registration form and trims it down for
                ' consultations. Test service selection, the referring doctor, new-service entry,
                ' discounts, charge increase, packages, report delivery and the RF limit are all
                ' hidden. The consultancy controls are made visible.
                Dim FrmOPD As PMS_AppointmentSinglePage
                FrmOPD = New PMS_AppointmentSinglePage
                FrmOPD.ButtonService.Visible = False
                FrmOPD.ComboBoxTests.Visible = False
                FrmOPD.ButtonSearchService.Visible = False
                FrmOPD.TextBoxServiceCode.Visible = False

                FrmOPD.LabelReferredBy.Visible = False
                FrmOPD.ComboBoxRefferedBy.Visible = False
                FrmOPD.ButtonSearchReferBy.Visible = False
                FrmOPD.TextBoxDoctorCode.Visible = False

                FrmOPD.LabelNewService.Visible = False
                FrmOPD.TextBoxNewServiceName.Visible = False
                FrmOPD.ComboBoxNewServiceGroup.Visible = False
                FrmOPD.CheckBoxIrregularService.Visible = False
                FrmOPD.TextBoxNewServiceAmount.Visible = False
                FrmOPD.ButtonAddNewService.Visible = False


                FrmOPD.CheckBoxAutoIncludeSupportingItem.Visible = False
                FrmOPD.CheckBoxRFDiscountBoth.Visible = False
                FrmOPD.CheckBoxOverallDiscountTestOnly.Visible = False
                FrmOPD.LabelChargeIncrease.Visible = False
                FrmOPD.ComboBoxServiceIncreasePercent.Visible = False
                FrmOPD.ComboBoxChargeIncreaseType.Visible = False
                FrmOPD.LabelPackage.Visible = False
                FrmOPD.ComboBoxPackages.Visible = False
                FrmOPD.ButtonPackage.Visible = False
                FrmOPD.TextBoxPackageCode.Visible = False
                FrmOPD.CheckBoxReportDelivery.Visible = False
                FrmOPD.DateTimePickerReportDeliveryDate.Visible = False
                FrmOPD.DateTimePickerReportDeliveryTime.Visible = False
                FrmOPD.LabelMaxRF.Visible = False
                FrmOPD.TextBoxRFDiscountLimitPercent.Visible = False

                FrmOPD.ButtonAddService.Visible = False
                FrmOPD.ButtonBarCodePrint.Visible = False
                ' These controls are shown explicitly so that the consultant, the consultant code
                ' and the fee type can be chosen in this mode, whatever their designer visibility
                ' is.
                FrmOPD.LabelConsultency.Visible = True
                FrmOPD.ComboBoxConsultency.Visible = True
                FrmOPD.TextBoxConsultantCode.Visible = True
                FrmOPD.ButtonSearchConsultancy.Visible = True
                FrmOPD.ComboBoxConsultancyTypeWithFee.Visible = True
                FrmOPD.ButtonDoctorAppointment.Visible = True
                ' Only the consultancy-requests button stays available in OPD mode. The
                ' diagnostic-requests button is hidden, which matches the hidden test selection.
                FrmOPD.ButtonAppsDiagRequests.Visible = False
                FrmOPD.ButtonAppsConsultancyRequests.Visible = True
                FrmOPD.MdiParent = Me
                FrmOPD.Text = "OPD Registration"
                ' All visibility changes are made after construction and before Show. The form's
                ' Load code, which runs during this first Show, therefore runs after them.
                FrmOPD.Show()

            Case "MenuItemOutdoorTicket"

                FormOpening = True
                Dim FrmOPD As PMS_AppointmentSinglePage
                FrmOPD = New PMS_AppointmentSinglePage
                ' Only this mode changes the department combo's place in the Tab-key order. The
                ' diagnostic and OPD modes keep the order set in the designer.
                FrmOPD.ComboBoxDepartment.TabIndex = 110

                ' The outdoor ticket starts from the same list of hidden controls as OPD
                ' registration and then hides further groups below.
                FrmOPD.ButtonService.Visible = False
                FrmOPD.ComboBoxTests.Visible = False
                FrmOPD.ButtonSearchService.Visible = False
                FrmOPD.TextBoxServiceCode.Visible = False

                FrmOPD.LabelReferredBy.Visible = False
                FrmOPD.ComboBoxRefferedBy.Visible = False
                FrmOPD.ButtonSearchReferBy.Visible = False
                FrmOPD.TextBoxDoctorCode.Visible = False

                FrmOPD.LabelNewService.Visible = False
                FrmOPD.TextBoxNewServiceName.Visible = False
                FrmOPD.ComboBoxNewServiceGroup.Visible = False
                FrmOPD.CheckBoxIrregularService.Visible = False
                FrmOPD.TextBoxNewServiceAmount.Visible = False
                FrmOPD.ButtonAddNewService.Visible = False


                FrmOPD.CheckBoxAutoIncludeSupportingItem.Visible = False
                FrmOPD.CheckBoxRFDiscountBoth.Visible = False
                FrmOPD.CheckBoxOverallDiscountTestOnly.Visible = False
                FrmOPD.LabelChargeIncrease.Visible = False
                FrmOPD.ComboBoxServiceIncreasePercent.Visible = False
                FrmOPD.ComboBoxChargeIncreaseType.Visible = False
                FrmOPD.LabelPackage.Visible = False
                FrmOPD.ComboBoxPackages.Visible = False
                FrmOPD.ButtonPackage.Visible = False
                FrmOPD.TextBoxPackageCode.Visible = False
                FrmOPD.CheckBoxReportDelivery.Visible = False
                FrmOPD.DateTimePickerReportDeliveryDate.Visible = False
                FrmOPD.DateTimePickerReportDeliveryTime.Visible = False
                FrmOPD.LabelMaxRF.Visible = False
                FrmOPD.TextBoxRFDiscountLimitPercent.Visible = False

                FrmOPD.ButtonAddService.Visible = False
                FrmOPD.ButtonBarCodePrint.Visible = False
                FrmOPD.LabelConsultency.Visible = True
                FrmOPD.ComboBoxConsultency.Visible = True
                FrmOPD.TextBoxConsultantCode.Visible = True
                FrmOPD.ButtonSearchConsultancy.Visible = True
                FrmOPD.ComboBoxConsultancyTypeWithFee.Visible = True
                ' The pre-prescription box starts checked in this mode only. The user can still
                ' clear it.
                FrmOPD.CheckBoxPrePrescription.Checked = True
                ' B2B organization, health card, care-of and marketing fields are hidden, so none
                ' of them can be entered for an outdoor ticket.
                FrmOPD.CheckBoxB2B.Visible = False
                FrmOPD.ComboBoxB2BOrganization.Visible = False
                FrmOPD.CheckBoxHealhCardValid.Visible = False
                FrmOPD.TextBoxHealthCard.Visible = False
                FrmOPD.LabelCareOf.Visible = False
                FrmOPD.ComboBoxCareOf.Visible = False
                FrmOPD.ButtonSearchCareOf.Visible = False
                FrmOPD.TextBoxCareOfCode.Visible = False

                FrmOPD.LabelMarketing.Visible = False
                FrmOPD.ComboBoxMarketingBy.Visible = False
                FrmOPD.ButtonSearchMarketing.Visible = False
                FrmOPD.TextBoxMarketingByCode.Visible = False

                FrmOPD.LabelPackage.Visible = False
                FrmOPD.ComboBoxPackages.Visible = False
                FrmOPD.ButtonPackage.Visible = False
                FrmOPD.TextBoxPackageCode.Visible = False


                ' The service bill grid and the buttons for due payment, money receipt,
                ' appointment slip and barcode printing are hidden in this mode.
                FrmOPD.DataGridViewServiceTypeBill.Visible = False
                FrmOPD.ButtonDuePayment.Visible = False
                FrmOPD.ButtonMoneyReceipt.Visible = False
                FrmOPD.ButtonAddService.Visible = False
                FrmOPD.ButtonAppointmentSlip.Visible = False
                FrmOPD.ButtonBarCodePrint.Visible = False
                FrmOPD.CheckBoxHideReferby.Visible = False
                FrmOPD.CheckBoxPrintOnAddNew.Visible = False
                ' The family fields (father, spouse, union) and the inpatient location fields
                ' (ward, bed, cabin) are hidden, leaving a short ticket form.
                FrmOPD.LabelFather.Visible = False
                FrmOPD.TextBoxFather.Visible = False
                FrmOPD.LabelSpouse.Visible = False
                FrmOPD.TextBoxSpouse.Visible = False
                FrmOPD.LabelUnion.Visible = False
                FrmOPD.ComboBoxPatientUnion.Visible = False
                FrmOPD.LabelWard.Visible = False
                FrmOPD.TextBoxWard.Visible = False
                FrmOPD.LabelBed.Visible = False
                FrmOPD.TextBoxBed.Visible = False
                FrmOPD.LabelCabin.Visible = False
                FrmOPD.TextBoxCabin.Visible = False
                FrmOPD.ButtonAddForm.Visible = False
                FrmOPD.Button1.Visible = False


                ' These two assignments come after the True set a few lines above, and the later
                ' value wins. In this mode the consultancy search button and the fee-type combo
                ' end up hidden, while the consultant combo and code box stay visible.
                FrmOPD.ButtonSearchConsultancy.Visible = False
                FrmOPD.ComboBoxConsultancyTypeWithFee.Visible = False
                FrmOPD.LabelDuration.Visible = False
                ' As in OPD mode, the doctor-appointment and consultancy-requests buttons are
                ' shown and diagnostic requests are hidden.
                FrmOPD.ButtonDoctorAppointment.Visible = True
                FrmOPD.ButtonAppsDiagRequests.Visible = False
                FrmOPD.ButtonAppsConsultancyRequests.Visible = True

                FrmOPD.MdiParent = Me
                FrmOPD.Text = "Outdoor Ticket"
                FrmOPD.Show()

            Case "MainMenuAccommodationAndOther"
                FormOpening = True
                Dim FrmAccommodationAllocation As New PMS_AccommodationAllocation
                ' The accommodation form gets Main's five IPD report fields before Show, so they
                ' are already assigned when its Load code runs. The accommodation payment entry
                ' below passes three of the same fields.
                FrmAccommodationAllocation.oRpt = oRptIPD
                FrmAccommodationAllocation.oRptDBL = oRptDBLIPD
                FrmAccommodationAllocation.oRptDraft = oRptDraftIPD
                FrmAccommodationAllocation.oRptIPDBill = oRptIPDBill
                FrmAccommodationAllocation.oRptAdvanceReceipt = oRptAdvanceReceiptIPD
                FrmAccommodationAllocation.MdiParent = Me
                FrmAccommodationAllocation.Show()

            Case "MenuItemSampleCollection"
                FormOpening = True
                Dim FrmSampleCollection As SampleCollection
                FrmSampleCollection = New SampleCollection
                FrmSampleCollection.MdiParent = Me
                ' The sample collection window gets its title here, not from the designer.
                FrmSampleCollection.Text = "Sample Collection"
                FrmSampleCollection.Show()

            Case "MenuItemLabSampleCollection"
                FormOpening = True
                Dim FrmLabSampleCollection As PMS_LabSampleCollection
                FrmLabSampleCollection = New PMS_LabSampleCollection
                FrmLabSampleCollection.MdiParent = Me
                FrmLabSampleCollection.Text = "Lab Sample Collection"
                FrmLabSampleCollection.Show()

            Case "MenuItemTestReportGenerationAuto"
                FormOpening = True
                Dim FrmTestReportGenerate As PMS_TestReportGenerate = New PMS_TestReportGenerate
                FrmTestReportGenerate.Text = "Test Report Generator"
                FrmTestReportGenerate.MdiParent = Me
                FrmTestReportGenerate.Show()
            Case "MenuItemTestReportGenerationWord"
                FormOpening = True
                Dim FrmTestReportGenerateWordSupport As PMS_TestReportGenerateWordSupport = New PMS_TestReportGenerateWordSupport
                FrmTestReportGenerateWordSupport.MdiParent = Me
                FrmTestReportGenerateWordSupport.Show()
            Case "MenuItemTestReportGenerationAuto2"
                FormOpening = True
                Dim FrmTestReportGenerate2 As PMS_TestReportGenerate3 = New PMS_TestReportGenerate3
                FrmTestReportGenerate2.Text = "Test Report Generator (Format 2)"
                FrmTestReportGenerate2.MdiParent = Me
                FrmTestReportGenerate2.Show()
            Case "MenuItemTestReportGenerationAuto3"
                FormOpening = True
                Dim FrmTestReportGenerate3 As PMS_TestReportGenerate3 = New PMS_TestReportGenerate3
                FrmTestReportGenerate3.Text = "Test Report Generator (Format 3)"
                FrmTestReportGenerate3.MdiParent = Me
                FrmTestReportGenerate3.Show()
            Case "MenuItemUnpreparedTestReport"
                FormOpening = True
                Dim FrmTestReportUnprepared As PMS_TestReportUnprepared = New PMS_TestReportUnprepared
                FrmTestReportUnprepared.MdiParent = Me
                FrmTestReportUnprepared.Show()
            Case "MenuItemTestReportGeneationAnyID"
                FormOpening = True
                ' Before the any-ID generator opens, any data-import window that ShowDataImport
                ' has stored in frmDataImport is closed. The field is tested only for Nothing, and
                ' it keeps its reference after the close.
                If Not IsNothing(frmDataImport) Then
                    frmDataImport.Close()
                End If
                ' The generator is kept in a field, not in a local variable. Choosing this entry
                ' again replaces the field with a new instance, and the earlier window stays open.
                frmPMS_TestReportGenerateAnyID = New PMS_TestReportGenerateAnyID
                frmPMS_TestReportGenerateAnyID.Text = "Test Report Generator Any ID"
                frmPMS_TestReportGenerateAnyID.MdiParent = Me
                frmPMS_TestReportGenerateAnyID.Show()
            Case "MenuItemReportCollection"
                FormOpening = True
                Dim FrmTestReportCollection As PMS_TestReportCollection
                FrmTestReportCollection = New PMS_TestReportCollection
                FrmTestReportCollection.MdiParent = Me
                FrmTestReportCollection.Show()
            Case "MenuItemReportDelivery"
                FormOpening = True
                Dim FrmTestReportDelivery As PMS_TestReportDelivery = New PMS_TestReportDelivery
                FrmTestReportDelivery.Text = "Report Delivery"
                FrmTestReportDelivery.MdiParent = Me
                FrmTestReportDelivery.Show()
            Case "MenuItemTestReportDeliveryOnApproval"
                FormOpening = True
                ' This entry and the one below build the same approval-based delivery form, and
                ' they differ only in the title they set.
                Dim FrmTestReportDeliveryOnApproval As PMS_ReportDeliveryOnApproval = New PMS_ReportDeliveryOnApproval
                FrmTestReportDeliveryOnApproval.Text = "Report Delivery On Approval"
                FrmTestReportDeliveryOnApproval.MdiParent = Me
                FrmTestReportDeliveryOnApproval.Show()
            Case "MenuItemPMSReportDeliveryOnApproval"
                FormOpening = True
                Dim FrmTestReportDeliveryOnApproval As PMS_ReportDeliveryOnApproval = New PMS_ReportDeliveryOnApproval
                FrmTestReportDeliveryOnApproval.Text = "Report Delivery"
                FrmTestReportDeliveryOnApproval.MdiParent = Me
                FrmTestReportDeliveryOnApproval.Show()
            Case "MenuItemTestReportPublish"
                FormOpening = True
                Dim FrmTestReportPublish As PMS_TestReportPublish = New PMS_TestReportPublish
                FrmTestReportPublish.Text = "Report Publish"
                FrmTestReportPublish.MdiParent = Me
                FrmTestReportPublish.Show()
            Case "MenuItemTestReportStatus"
                FormOpening = True
                Dim FrmTestReportStatus As PMS_TestReportStatus = New PMS_TestReportStatus
                FrmTestReportStatus.Text = "Report Status"
                FrmTestReportStatus.MdiParent = Me
                FrmTestReportStatus.Show()
            Case "LabTestAdjustmentToolStripMenuItem"
                FormOpening = True
                ' This entry and ReAgentUseToolStripMenuItem both open the reagent-use form the
                ' same way.
                Dim FrmReagentUse As PMS_ReagentUse = New PMS_ReagentUse
                FrmReagentUse.MdiParent = Me
                FrmReagentUse.Show()
            Case "ReAgentUseToolStripMenuItem"
                FormOpening = True
                Dim FrmReagentUse As PMS_ReagentUse = New PMS_ReagentUse
                FrmReagentUse.MdiParent = Me
                FrmReagentUse.Show()
            Case "MenuItemPatientProgress"
                FormOpening = True
                Dim FrmPatientProgress As PatientProgress
                FrmPatientProgress = New PatientProgress
                FrmPatientProgress.MdiParent = Me
                FrmPatientProgress.Show()
            Case "MenuItemPatientObservation"
                FormOpening = True
                Dim FrmPatientObservation As PatientObservation
                FrmPatientObservation = New PatientObservation
                FrmPatientObservation.MdiParent = Me
                FrmPatientObservation.Show()

            Case "MenuItemPatientDischarge"
                FormOpening = True
                Dim frmPatientDischarge As PatientDischarge
                frmPatientDischarge = New PatientDischarge
                frmPatientDischarge.MdiParent = Me
                frmPatientDischarge.Show()

            Case "ManuItemPatientDeathRecord"
                FormOpening = True
                Dim frmPatientDeathRecord As PatientDeathRecord
                frmPatientDeathRecord = New PatientDeathRecord
                frmPatientDeathRecord.MdiParent = Me
                frmPatientDeathRecord.Show()

            Case "MenuItemPatientOperationAgreement"
                FormOpening = True
                Dim FrmPatientOperationAgreement As PatientOperationAgreement
                FrmPatientOperationAgreement = New PatientOperationAgreement
                FrmPatientOperationAgreement.MdiParent = Me
                FrmPatientOperationAgreement.Show()
            Case "MainMenuIPDManagement"
                FormOpening = True
                Dim frmPatientIPD As PatientIPD
                frmPatientIPD = New PatientIPD
                frmPatientIPD.MdiParent = Me
                frmPatientIPD.Show()
            Case "MenuItemPatientOperation"
                FormOpening = True
                Dim FrmPatientOperation As PatientOperation
                FrmPatientOperation = New PatientOperation
                FrmPatientOperation.MdiParent = Me
                FrmPatientOperation.Show()
            Case "MenuItemPatientOperationList"
                FormOpening = True
                Dim FrmPatientOperationList As PatientOperationList
                FrmPatientOperationList = New PatientOperationList
                FrmPatientOperationList.MdiParent = Me
                FrmPatientOperationList.Show()
            Case "MainMenuDoctorPrescription"
                FormOpening = True
                Dim frmDoctorPrescription As PMS_DoctorPrescription
                frmDoctorPrescription = New PMS_DoctorPrescription
                frmDoctorPrescription.Show()
            Case "MainMenuRegistrationRefund"
                FormOpening = True
                Dim frmPatientRegistrationRefund As PatientRegistrationRefund
                frmPatientRegistrationRefund = New PatientRegistrationRefund
                frmPatientRegistrationRefund.MdiParent = Me
                frmPatientRegistrationRefund.Show()
            Case "MenuItemRegistrationPayment"
                FormOpening = True
                Dim FrmPatientRegistration As PatientRegistration
                FrmPatientRegistration = New PatientRegistration
                FrmPatientRegistration.MdiParent = Me
                FrmPatientRegistration.Show()
            Case "RegistrationMultiTrackToolStripMenuItem"
                FormOpening = True
                Dim FrmPatientRegistrationMultiTrack As PatientRegistrationMultiTrack
                FrmPatientRegistrationMultiTrack = New PatientRegistrationMultiTrack
                FrmPatientRegistrationMultiTrack.MdiParent = Me
                FrmPatientRegistrationMultiTrack.Show()
            Case "MenuItemAccommodationOtherChargePayment"
                FormOpening = True
                Dim FrmAccommodationPayment As PMS_AccommodationPayment
                FrmAccommodationPayment = New PMS_AccommodationPayment
                ' The payment form receives the IPD report, the DBL report and the advance-receipt
                ' report from Main. The draft and IPD bill reports are passed only to the
                ' allocation form above.
                FrmAccommodationPayment.oRpt = oRptIPD
                FrmAccommodationPayment.oRptDBL = oRptDBLIPD
                FrmAccommodationPayment.oRptAdvanceReceipt = oRptAdvanceReceiptIPD
                FrmAccommodationPayment.MdiParent = Me
                FrmAccommodationPayment.Show()
            Case "MenuItemRFPayment"
                FormOpening = True
                Dim FrmRFForm As PMS_RFForm
                FrmRFForm = New PMS_RFForm
                FrmRFForm.MdiParent = Me
                FrmRFForm.Show()
            Case "MenuItemRFAdmission"
                FormOpening = True
                Dim FrmRFFormAccommodation As PMS_RFFormAccommodation
                FrmRFFormAccommodation = New PMS_RFFormAccommodation
                FrmRFFormAccommodation.MdiParent = Me
                FrmRFFormAccommodation.Show()

            Case "MenuItemPatientChargePayment"

                FormOpening = True
                Dim FrmChargePayment As PMS_ChargePayment
                FrmChargePayment = New PMS_ChargePayment
                FrmChargePayment.MdiParent = Me
                FrmChargePayment.Show()

            Case "CareOfAgentToolStripMenuItem"
                FormOpening = True
                Dim FrmFundInCareOf As PMS_FundInCareOf
                ' The explicit empty argument list calls the same parameterless constructor that
                ' the other branches call without parentheses.
                FrmFundInCareOf = New PMS_FundInCareOf()
                FrmFundInCareOf.MdiParent = Me
                FrmFundInCareOf.Show()
            Case "PatientToolStripMenuItem1"
                FormOpening = True
                Dim FrmFundInPatient As PMS_FundInPatient
                FrmFundInPatient = New PMS_FundInPatient()
                FrmFundInPatient.MdiParent = Me
                FrmFundInPatient.Show()
            Case "MiscellaneousToolStripMenuItem1"
                FormOpening = True
                Dim FrmFundInMiscellaneous As PMS_FundInMiscellaneous
                FrmFundInMiscellaneous = New PMS_FundInMiscellaneous()
                FrmFundInMiscellaneous.MdiParent = Me
                FrmFundInMiscellaneous.Show()
            Case "UserWiseNetIncomeToolStripMenuItem"
                FormOpening = True
                Dim FrmNetIncomeCalculation As PMS_NetIncomeCalculation
                FrmNetIncomeCalculation = New PMS_NetIncomeCalculation()
                FrmNetIncomeCalculation.MdiParent = Me
                FrmNetIncomeCalculation.Show()
            Case "MainMenuPatientChargeDistribution"
                FormOpening = True
                Dim FrmChargeDistribution As PMS_ChargeDistribution
                FrmChargeDistribution = New PMS_ChargeDistribution()
                FrmChargeDistribution.MdiParent = Me
                FrmChargeDistribution.Show()

            Case "MenuItemServiceReports"

                FormOpening = True
                ' Service reports open the patient-management filter form, not
                ' FilterPathologyReport.
                Dim FrmFilterPatientManagement As New FilterPatientManagement
                FrmFilterPatientManagement.MdiParent = Me
                FrmFilterPatientManagement.Show()
            Case "MenuItemPathologyReports"
                ' Pathology reports go through ShowGeneratedReportFilter, which opens
                ' FilterPathologyReport under its designer title.
                Call ShowGeneratedReportFilter()
            Case "MenuItemServices"


                FormOpening = True
                Dim frmPMS_ServiceSetup As PMS_ServiceSetup
                frmPMS_ServiceSetup = New PMS_ServiceSetup
                ' From this menu the service setup form opens with its save button hidden, after
                ' construction and before Show.
                frmPMS_ServiceSetup.btnSave.Visible = False

                frmPMS_ServiceSetup.MdiParent = Me
                frmPMS_ServiceSetup.Show()


            Case "MenuItemAppointmentSlip"
                FormOpening = True
                Dim oFilterPathologyReport As FilterPathologyReport
                oFilterPathologyReport = New FilterPathologyReport
                ' The appointment slip, the money receipt and ShowGeneratedReportFilter all open
                ' FilterPathologyReport. The only thing that differs between them here is this
                ' Text value.
                oFilterPathologyReport.Text = "Appointment Slip"

                oFilterPathologyReport.MdiParent = Me
                oFilterPathologyReport.Show()
            Case "MenuItemMoneyReceipt"
                FormOpening = True
                Dim oFilterPathologyReport As FilterPathologyReport
                oFilterPathologyReport = New FilterPathologyReport
                ' This is the same form class as the appointment slip entry, titled "Money
                ' Receipt".
                oFilterPathologyReport.Text = "Money Receipt"

                oFilterPathologyReport.MdiParent = Me
                oFilterPathologyReport.Show()
            Case "MenuItemPrintDocuments"
                FormOpening = True
                Dim FrmPrintDocument As FormPrintDocument
                FrmPrintDocument = New FormPrintDocument

                FrmPrintDocument.MdiParent = Me
                FrmPrintDocument.Show()

            Case "PrintBarcodeToolStripMenuItem"
                FormOpening = True
                Dim FrmPrintBarCode As FormPrintBarCode
                FrmPrintBarCode = New FormPrintBarCode

                FrmPrintBarCode.MdiParent = Me
                FrmPrintBarCode.Show()

            Case "MenuItemPatientManagementExportData"
                ' Export opens a new PMS_DataExport instance each time through the helper below.
                Call ShowDataExport()

            Case "MenuItemPatientManagementImportData"
                ' Import goes through ShowDataImport, which also stores the window in
                ' frmDataImport for the any-ID generator branch.
                Call ShowDataImport()
            Case "BloodDonorToolStripMenuItem"
                FormOpening = True
                Dim FrmBloodDonor As BloodDonor
                FrmBloodDonor = New BloodDonor
                FrmBloodDonor.MdiParent = Me
                FrmBloodDonor.Show()
            Case "BloodDonationToolStripMenuItem"
                FormOpening = True
                Dim FrmBloodCollection As BloodCollection
                FrmBloodCollection = New BloodCollection
                FrmBloodCollection.MdiParent = Me
                FrmBloodCollection.Show()
            Case "ReAgentsToolStripMenuItem"
                FormOpening = True
                Dim frmPMS_ReAgents As PMS_ReAgents
                frmPMS_ReAgents = New PMS_ReAgents
                frmPMS_ReAgents.MdiParent = Me
                frmPMS_ReAgents.Show()
            Case "ReAgentReceiveToolStripMenuItem"
                FormOpening = True
                Dim frmPMS_ReAgentReceive As PMS_ReAgentReceive
                frmPMS_ReAgentReceive = New PMS_ReAgentReceive
                frmPMS_ReAgentReceive.MdiParent = Me
                frmPMS_ReAgentReceive.Show()
            Case "ReAgentAdjustmentToolStripMenuItem"
                FormOpening = True
                Dim frmPMS_ReAgentAdjustment As PMS_ReAgentAdjustment
                frmPMS_ReAgentAdjustment = New PMS_ReAgentAdjustment
                frmPMS_ReAgentAdjustment.MdiParent = Me
                frmPMS_ReAgentAdjustment.Show()
            Case "MenuItemPatientMessages"
                FormOpening = True
                Dim frmPMS_PatientMessages As PMS_PatientMessages
                frmPMS_PatientMessages = New PMS_PatientMessages
                frmPMS_PatientMessages.MdiParent = Me
                frmPMS_PatientMessages.Show()
            Case "MenueItemPatientServiceQueueStatus"



                FormOpening = True
                Dim frmPatientServiceQueueStatus As PatientServiceQueueStatus
                frmPatientServiceQueueStatus = New PatientServiceQueueStatus
                ' The queue status form gets Main through its own MDIForm property, not as
                ' MdiParent, so it opens as a top-level window.
                frmPatientServiceQueueStatus.MDIForm = Me

                ' Main hides itself before the status window is shown. Nothing in this file shows
                ' Main again afterwards.
                Me.Hide()
                frmPatientServiceQueueStatus.Show()

        End Select
    End Sub

    ''' <summary>
    ''' Diagnostic registration: the single-page appointment form with all of its controls.
    ''' </summary>
    Private Sub AppointmentSinglePage()
        FormOpening = True
        ' No controls are changed here, so this is the full diagnostic layout. The OPD and outdoor
        ' ticket branches in OpenFromTree hide parts of this same form.
        Dim FrmAppointmentSinglePage As New PMS_AppointmentSinglePage
        FrmAppointmentSinglePage.MdiParent = Me
        FrmAppointmentSinglePage.Text = "Diagnostic Registration"
        FrmAppointmentSinglePage.Show()
    End Sub

    ''' <summary>
    ''' The report filter under its own title prints generated pathology reports.
    ''' </summary>
    Private Sub ShowGeneratedReportFilter()
        FormOpening = True
        ' No Text is set, so the filter keeps its designer title. The appointment slip and money
        ' receipt branches open the same class with titles of their own.
        Dim oFilterPathologyReport As New FilterPathologyReport
        oFilterPathologyReport.MdiParent = Me
        oFilterPathologyReport.Show()
    End Sub

    ''' <summary>
    ''' Opens a new export window as a child of Main each time it is called. It is reached from the
    ''' export entry in OpenFromTree.
    ''' </summary>
    Private Sub ShowDataExport()
        FormOpening = True
        Dim FrmDataExport As New PMS_DataExport
        FrmDataExport.MdiParent = Me
        FrmDataExport.Show()
    End Sub

    ''' <summary>
    ''' The LIS console is the default instance, which Main_Disposed disposes; frmDataImport keeps
    ''' it so the any-ID generator can close it.
    ''' </summary>
    Private Sub ShowDataImport()
        FormOpening = True
        ' PMS_DataImport here is the form's default instance. Repeated calls therefore return the
        ' same window while it exists, and a new one is created after that window is closed and
        ' disposed. Storing it in frmDataImport lets the any-ID generator branch close it.
        frmDataImport = PMS_DataImport
        frmDataImport.MdiParent = Me
        frmDataImport.Show()
    End Sub

End Class
