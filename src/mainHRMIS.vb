' Opens the application's working screens from the main MDI window's menu. Most handlers take the
' same path: optionally raise the FormOpening flag, create a new instance of the target form,
' preset some of its controls, make this window its MdiParent, then call Show. The presets can be
' a module code in TextBoxModule, control visibility, prefilled user fields or a caption. The
' shared accounting screens (status, head, revenues, expenses, assets and liabilities voids) are
' the same classes for every module and differ only in the short code written before Show. The
' only query here looks up the current user's department for the supplier selection screens.
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns the general appointment screen into a consultation-only ticket. Service, referral,
    ''' discount, B2B, health card, care-of, marketing, package, billing and inpatient fields are
    ''' hidden, and pre-prescription is ticked. Everything is set on the fresh instance before Show,
    ''' so the window appears already trimmed. The evening registration handler applies almost the
    ''' same list to a different form class, so a change to one list usually has to be repeated in
    ''' the other.
    ''' </summary>
    Private Sub MenuItemOutdoorTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOutdoorTicket.Click
        ' FormOpening is raised before the form is constructed, so any code in the new form that
        ' reads it during construction or Load sees True. Only some handlers here do this; the
        ' others leave the flag as it is.
        FormOpening = True
        Dim AppointmentSinglePage As New PMS_AppointmentSinglePage

        ' Controls are hidden in groups of label, combo box, search button and code text box, one
        ' group per lookup. To drop or restore a lookup, change every line of its group, or a
        ' stray control will remain on screen.
        AppointmentSinglePage.ButtonService.Visible = False
        AppointmentSinglePage.ComboBoxTests.Visible = False
        AppointmentSinglePage.ButtonSearchService.Visible = False
        AppointmentSinglePage.TextBoxServiceCode.Visible = False
        AppointmentSinglePage.LabelReferredBy.Visible = False
        AppointmentSinglePage.ComboBoxRefferedBy.Visible = False
        AppointmentSinglePage.ButtonSearchReferBy.Visible = False
        AppointmentSinglePage.TextBoxDoctorCode.Visible = False
        AppointmentSinglePage.LabelNewService.Visible = False
        AppointmentSinglePage.TextBoxNewServiceName.Visible = False
        AppointmentSinglePage.ComboBoxNewServiceGroup.Visible = False
        AppointmentSinglePage.CheckBoxIrregularService.Visible = False
        AppointmentSinglePage.TextBoxNewServiceAmount.Visible = False
        AppointmentSinglePage.ButtonAddNewService.Visible = False
        AppointmentSinglePage.CheckBoxAutoIncludeSupportingItem.Visible = False
        ' Both discount options are hidden, so the ticket shows neither the referral-and-overall
        ' discount choice nor the test-only overall discount choice.
        AppointmentSinglePage.CheckBoxRFDiscountBoth.Visible = False
        AppointmentSinglePage.CheckBoxOverallDiscountTestOnly.Visible = False
        ' These lines show the consultancy group. ButtonSearchConsultancy and
        ' ComboBoxConsultancyTypeWithFee are set back to False further down, and the later
        ' assignment wins. The form therefore opens with only the consultancy label, combo box and
        ' consultant code box visible.
        AppointmentSinglePage.LabelConsultency.Visible = True
        AppointmentSinglePage.ComboBoxConsultency.Visible = True
        AppointmentSinglePage.TextBoxConsultantCode.Visible = True
        AppointmentSinglePage.ButtonSearchConsultancy.Visible = True
        AppointmentSinglePage.ComboBoxConsultancyTypeWithFee.Visible = True
        ' Checked is set rather than Visible, so this presets the pre-prescription option instead
        ' of removing it.
        AppointmentSinglePage.CheckBoxPrePrescription.Checked = True
        ' B2B organisation and health card fields are hidden together with their check boxes, so
        ' no organisation or card can be picked on this ticket.
        AppointmentSinglePage.CheckBoxB2B.Visible = False
        AppointmentSinglePage.ComboBoxB2BOrganization.Visible = False
        AppointmentSinglePage.CheckBoxHealhCardValid.Visible = False
        AppointmentSinglePage.TextBoxHealthCard.Visible = False
        AppointmentSinglePage.LabelCareOf.Visible = False
        AppointmentSinglePage.ComboBoxCareOf.Visible = False
        AppointmentSinglePage.ButtonSearchCareOf.Visible = False
        AppointmentSinglePage.TextBoxCareOfCode.Visible = False
        AppointmentSinglePage.LabelMarketing.Visible = False
        AppointmentSinglePage.ComboBoxMarketingBy.Visible = False
        AppointmentSinglePage.ButtonSearchMarketing.Visible = False
        AppointmentSinglePage.TextBoxMarketingByCode.Visible = False
        AppointmentSinglePage.LabelPackage.Visible = False
        AppointmentSinglePage.ComboBoxPackages.Visible = False
        AppointmentSinglePage.ButtonPackage.Visible = False
        AppointmentSinglePage.TextBoxPackageCode.Visible = False

        ' The billing grid and the payment, receipt, slip and bar code buttons are hidden, so none
        ' of the form's own billing or printing actions can be reached from this window.
        AppointmentSinglePage.DataGridViewServiceTypeBill.Visible = False
        AppointmentSinglePage.ButtonDuePayment.Visible = False
        AppointmentSinglePage.ButtonMoneyReceipt.Visible = False
        AppointmentSinglePage.ButtonAddService.Visible = False
        AppointmentSinglePage.ButtonAppointmentSlip.Visible = False
        AppointmentSinglePage.ButtonBarCodePrint.Visible = False
        ' Hiding CheckBoxPrintOnAddNew removes the print-on-add option from view; its checked
        ' state is not changed here.
        AppointmentSinglePage.CheckBoxHideReferby.Visible = False
        AppointmentSinglePage.CheckBoxPrintOnAddNew.Visible = False
        ' Family, union, ward, bed, cabin and address fields are hidden as well, which leaves a
        ' short patient entry suited to an outdoor visit.
        AppointmentSinglePage.LabelFather.Visible = False
        AppointmentSinglePage.TextBoxFather.Visible = False
        AppointmentSinglePage.LabelSpouse.Visible = False
        AppointmentSinglePage.TextBoxSpouse.Visible = False
        AppointmentSinglePage.LabelUnion.Visible = False
        AppointmentSinglePage.ComboBoxPatientUnion.Visible = False
        AppointmentSinglePage.LabelWard.Visible = False
        AppointmentSinglePage.TextBoxWard.Visible = False
        AppointmentSinglePage.LabelBed.Visible = False
        AppointmentSinglePage.TextBoxBed.Visible = False
        AppointmentSinglePage.LabelCabin.Visible = False
        AppointmentSinglePage.TextBoxCabin.Visible = False
        AppointmentSinglePage.ButtonAddForm.Visible = False
        AppointmentSinglePage.Button1.Visible = False
        AppointmentSinglePage.LabelPatientAddress.Visible = False
        AppointmentSinglePage.TextBoxPatientAddress.Visible = False
        ' These two lines run after the lines that made the same controls visible, so False is
        ' their final state when Show is called.
        AppointmentSinglePage.ButtonSearchConsultancy.Visible = False
        AppointmentSinglePage.ComboBoxConsultancyTypeWithFee.Visible = False

        AppointmentSinglePage.LabelDuration.Visible = False

        ' Setting MdiParent makes the form a child window inside Main. WinForms raises
        ' ArgumentException if the parent is not an MDI container, so Main's IsMdiContainer has to
        ' stay True for every handler in this class to work.
        AppointmentSinglePage.MdiParent = Me
        ' This caption overrides whatever caption the form class gives itself, so the trimmed
        ' variant can be told apart in the window list.
        AppointmentSinglePage.Text = "Outdoor Ticket"
        ' Show is modeless. The handler returns at once, and each further click creates and opens
        ' another independent ticket window.
        AppointmentSinglePage.Show()
    End Sub

    ''' <summary>
    ''' AlnoLiaAccountStatus is opened by seven handlers that differ only in the module code. Going
    ''' by the menu item names, "I" is inventory, "S" SCM, "P" PMS, "ST" student, "A" airlines, "HR"
    ''' HRM and "H" hotel. The code is set before Show so the form's Load sees it.
    ''' </summary>
    Private Sub AccountsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsInventory.Click
        ' The Inventory status screen is opened without raising FormOpening. Of the seven account
        ' status handlers, only the "P" one raises it.
        Dim AccountStatus As New AlnoLiaAccountStatus
        AccountStatus.TextBoxModule.Text = "I"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub


    Private Sub OwnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OwnersToolStripMenuItem.Click
        ' Plain open with no flag and no presets: create the form, attach it to this window and
        ' show it.
        Dim CompanyOwners As New CompanyOwners
        CompanyOwners.MdiParent = Me
        CompanyOwners.Show()
    End Sub
    ''' <summary>
    ''' One handler serves two menu items, MenuItemDueReceive and MenuItemAddItem, so both open the
    ''' multi-invoice payment adjustment screen. To give either item its own screen, first remove it
    ''' from this Handles list.
    ''' </summary>
    Private Sub DueReceiveToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemDueReceive.Click, MenuItemAddItem.Click
        Dim InventoryDueReceive As New Inventory_PaymentAdjustmentMultiInvoice
        InventoryDueReceive.MdiParent = Me
        InventoryDueReceive.Show()
    End Sub


    ''' <summary>
    ''' AlnoLiaAccountHead is opened by eight handlers, each with one of the codes I, P, H, ST, HR,
    ''' A, S or B. The three ExpenseHead menu items also open this account head screen and differ
    ''' from the AccountsHead items only in their code.
    ''' </summary>
    Private Sub ExpenseHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpenseHeadToolStripMenuItem.Click
        ' This is the only handler that opens the account head screen with "I". It does not raise
        ' FormOpening.
        Dim AccountHead As New AlnoLiaAccountHead
        AccountHead.TextBoxModule.Text = "I"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub VoidInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoidInvoiceToolStripMenuItem.Click
        ' The airline void invoice screen is opened with no module code, because it is its own
        ' class rather than a shared screen.
        Dim VoidInvoice As New Airline_VoidInvoice
        VoidInvoice.MdiParent = Me
        VoidInvoice.Show()
    End Sub

 
    Private Sub ExpenseHeadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpenseHeadToolStripMenuItem1.Click
        ' Of the eight account head handlers, only this "P" one and the budget "B" one raise
        ' FormOpening before creating the form.
        FormOpening = True
        Dim AccountHead As New AlnoLiaAccountHead
        AccountHead.TextBoxModule.Text = "P"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub
    Private Sub ExpenseHeadToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpenseHeadToolStripMenuItem2.Click
        Dim AccountHead As New AlnoLiaAccountHead
        ' This handler takes the same steps as the "I" head handler, but with code "H" and without
        ' FormOpening.
        AccountHead.TextBoxModule.Text = "H"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub AccountsHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountsHeadToolStripMenuItem.Click
        Dim AccountHead As New AlnoLiaAccountHead
        ' The four AccountsHead menu items differ only in the code they write: "ST" here, then
        ' "HR", "A" and "S".
        AccountHead.TextBoxModule.Text = "ST"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub


    Private Sub AccountsHeadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountsHeadToolStripMenuItem1.Click
        Dim AccountHead As New AlnoLiaAccountHead
        ' "HR" head screen: no flag, and the code is written before Show like the others.
        AccountHead.TextBoxModule.Text = "HR"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub AccountsHeadToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountsHeadToolStripMenuItem2.Click
        Dim AccountHead As New AlnoLiaAccountHead
        ' "A" head screen, opened the same way.
        AccountHead.TextBoxModule.Text = "A"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub AccountsHeadToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountsHeadToolStripMenuItem3.Click
        Dim AccountHead As New AlnoLiaAccountHead
        ' "S" head screen, opened the same way.
        AccountHead.TextBoxModule.Text = "S"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub AccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsSCM.Click
        Dim AccountStatus As New AlnoLiaAccountStatus
        ' The SCM status screen gets "S", the same code the SCM revenues, expenses, assets and
        ' liabilities voids use.
        AccountStatus.TextBoxModule.Text = "S"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub

    Private Sub AccountsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsPMS.Click
        ' This is the only account status handler that raises FormOpening. The other six open the
        ' same form with the flag untouched.
        FormOpening = True
        Dim AccountStatus As New AlnoLiaAccountStatus
        AccountStatus.TextBoxModule.Text = "P"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub

    Private Sub AccountsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsStudent.Click
        Dim AccountStatus As New AlnoLiaAccountStatus
        ' "ST" status screen, opened without the flag.
        AccountStatus.TextBoxModule.Text = "ST"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub


    Private Sub GeneralAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsAirlines.Click
        Dim AccountStatus As New AlnoLiaAccountStatus
        ' The Airlines menu item passes "A" to the status screen.
        AccountStatus.TextBoxModule.Text = "A"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub

    Private Sub AccountsToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsHRM.Click
        Dim AccountStatus As New AlnoLiaAccountStatus
        ' The HRM menu item passes "HR" to the status screen.
        AccountStatus.TextBoxModule.Text = "HR"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub

    Private Sub MenuItemSupplierPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSupplierPayment.Click
        ' This inventory supplier payment form is a different class from scm_SupplierPayment,
        ' which the SCM menu opens further down. The two menus reach separate screens.
        Dim SupplierPayment As New InventorySupplierPayment
        SupplierPayment.MdiParent = Me
        SupplierPayment.Show()
    End Sub

    ''' <summary>
    ''' AlnoLiaRevenuesVoid uses the same module codes as the account status screen: S, I, P, ST,
    ''' HR, H and A. Only the "P" handler sets FormOpening.
    ''' </summary>
    Private Sub RevenuesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        ' Revenues void for code "S". Each of the seven revenues handlers differs from the others
        ' only in this string.
        AccountsVoid.TextBoxModule.Text = "S"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenuesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem2.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        AccountsVoid.TextBoxModule.Text = "I"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenueToolStripMenuItem.Click
        ' Flag raised before construction, matching the "P" pattern described above.
        FormOpening = True
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        AccountsVoid.TextBoxModule.Text = "P"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenuesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem1.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        ' Student revenues void, code "ST".
        AccountsVoid.TextBoxModule.Text = "ST"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenuesToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem3.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        ' HRM revenues void, code "HR".
        AccountsVoid.TextBoxModule.Text = "HR"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenuesToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem4.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        ' Hotel revenues void, code "H".
        AccountsVoid.TextBoxModule.Text = "H"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub RevenuesToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenuesToolStripMenuItem5.Click
        Dim AccountsVoid As New AlnoLiaRevenuesVoid
        ' Airlines revenues void, code "A".
        AccountsVoid.TextBoxModule.Text = "A"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    
    ''' <summary>
    ''' AlnoLiaExpensesVoid gets the same seven codes as the revenues void. The "P" handler is the
    ''' one that sets FormOpening.
    ''' </summary>
    Private Sub ExpensesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem1.Click
        FormOpening = True
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        AccountsVoid.TextBoxModule.Text = "P"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem2.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' Expenses void for "ST". These handlers differ only in the code, and none of them other
        ' than "P" raises the flag.
        AccountsVoid.TextBoxModule.Text = "ST"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem3.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' Inventory expenses void, code "I".
        AccountsVoid.TextBoxModule.Text = "I"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem4.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' HRM expenses void, code "HR".
        AccountsVoid.TextBoxModule.Text = "HR"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem5.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' Hotel expenses void, code "H".
        AccountsVoid.TextBoxModule.Text = "H"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem6.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' Airlines expenses void, code "A".
        AccountsVoid.TextBoxModule.Text = "A"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub
    Private Sub ExpensesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripMenuItem.Click
        Dim AccountsVoid As New AlnoLiaExpensesVoid
        ' SCM expenses void, code "S".
        AccountsVoid.TextBoxModule.Text = "S"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub


    Private Sub AccountsToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAccountsHotel.Click
        ' The hotel account status handler follows the same steps as the other six, with code "H".
        Dim AccountStatus As New AlnoLiaAccountStatus
        AccountStatus.TextBoxModule.Text = "H"
        AccountStatus.MdiParent = Me
        AccountStatus.Show()
    End Sub


    Private Sub SalesContractToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesContractToolStripMenuItem.Click
        ' The sales contract screen opens with no presets.
        Dim SalesContract As New scm_SalesContract
        SalesContract.MdiParent = Me
        SalesContract.Show()
    End Sub

    Private Sub CommercialInvoicePackingListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommercialInvoicePackingListToolStripMenuItem1.Click
        ' The commercial invoice and packing list screen opens with no presets.
        Dim CommercialInvoice As New scm_CommercialInvoice
        CommercialInvoice.MdiParent = Me
        CommercialInvoice.Show()

    End Sub

    Private Sub ReceiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiveToolStripMenuItem.Click
        ' The receive, verify and approve menu items all open scm_ItemReceive. They differ only in
        ' which controls they make visible before Show.
        Dim ItemReceive As New scm_ItemReceive
        ItemReceive.MdiParent = Me
        ' The receiving location is prefilled with "Central" in all three item receive handlers,
        ' so a change to the default belongs in each of them.
        ItemReceive.TextBoxReceiveAt.Text = "Central"
        ItemReceive.Show()
    End Sub

    Private Sub VerifyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyToolStripMenuItem.Click
        ' Verify is the receive screen plus the verifier label and text box; nothing else is
        ' changed.
        Dim ItemReceive As New scm_ItemReceive
        ItemReceive.MdiParent = Me
        ItemReceive.TextBoxReceiveAt.Text = "Central"
        ' Verified-by is made visible but left empty here, unlike the supplier selection handlers,
        ' which prefill their user fields.
        ItemReceive.LabelVerifiedBy.Visible = True
        ItemReceive.TextBoxVerifiedBy.Visible = True
        ItemReceive.Show()
    End Sub


    Private Sub ApproveToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApproveToolStripMenuItem9.Click
        ' Approve builds on verify by showing both the verifier and approver fields.
        Dim ItemReceive As New scm_ItemReceive
        ItemReceive.MdiParent = Me
        ItemReceive.TextBoxReceiveAt.Text = "Central"
        ItemReceive.LabelVerifiedBy.Visible = True
        ItemReceive.TextBoxVerifiedBy.Visible = True

        ItemReceive.LabelApprovedBy.Visible = True
        ItemReceive.TextBoxApprovedBy.Visible = True
        ' ButtonSave is made visible only in the approve handler. The receive and verify handlers
        ' leave it at whatever the form itself sets.
        ItemReceive.ButtonSave.Visible = True

        ItemReceive.Show()
    End Sub


    Private Sub WorksheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorksheetToolStripMenuItem.Click
        ' The cutting worksheet screen opens with no presets.
        Dim CuttingWorksheet As New scm_CuttingWorksheet
        CuttingWorksheet.MdiParent = Me
        CuttingWorksheet.Show()
    End Sub


    Private Sub OperationListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OperationListToolStripMenuItem.Click
        ' The operation list raises FormOpening, as most patient screens opened here do.
        FormOpening = True
        Dim PatientOperationList As New PatientOperationList
        PatientOperationList.MdiParent = Me
        PatientOperationList.Show()
    End Sub

    Private Sub EmployeeOTSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeeOTSetupToolStripMenuItem.Click
        ' The OT setup handler raises FormOpening even though the other HR screens in this class
        ' do not.
        FormOpening = True
        Dim EmployeeOTSetup As New EmployeeOTSetup
        EmployeeOTSetup.MdiParent = Me
        EmployeeOTSetup.Show()
    End Sub


    Private Sub ApplicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplicationToolStripMenuItem.Click
        ' The leave application screen opens with no presets.
        Dim EmployeeLeaveApplication As New EmployeeLeaveApplication
        EmployeeLeaveApplication.MdiParent = Me
        EmployeeLeaveApplication.Show()
    End Sub

    Private Sub ApprovalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApprovalToolStripMenuItem.Click
        ' The approval menu item opens EmployeeLeaveDays; there is no separate approval form
        ' class.
        Dim EmployeeLeaveDays As New EmployeeLeaveDays
        EmployeeLeaveDays.MdiParent = Me
        EmployeeLeaveDays.Show()
    End Sub

    Private Sub BudgetHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BudgetHeadToolStripMenuItem.Click
        FormOpening = True
        ' The budget head is the shared account head screen with code "B", the only code not also
        ' used by the status and void screens.
        Dim AccountHead As New AlnoLiaAccountHead
        AccountHead.TextBoxModule.Text = "B"
        AccountHead.MdiParent = Me
        AccountHead.Show()
    End Sub

    Private Sub BudgetReceiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BudgetReceiveToolStripMenuItem.Click
        FormOpening = True
        ' Budget receive, bill receive and bill generate all raise FormOpening. They reuse the
        ' local name BudgetReceive, but each one creates a different form class.
        Dim BudgetReceive As New BudgetReceive
        BudgetReceive.MdiParent = Me
        BudgetReceive.Show()
    End Sub
    Private Sub BillReceiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillReceiveToolStripMenuItem.Click
        FormOpening = True
        ' The type here is BudgetBillReceive, despite the variable name.
        Dim BudgetReceive As New BudgetBillReceive
        BudgetReceive.MdiParent = Me
        BudgetReceive.Show()
    End Sub
    Private Sub BillGenerateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillGenerateToolStripMenuItem.Click
        FormOpening = True
        ' The type here is BudgetBillGenerate, despite the variable name.
        Dim BudgetReceive As New BudgetBillGenerate
        BudgetReceive.MdiParent = Me
        BudgetReceive.Show()
    End Sub


    Private Sub PrepareToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrepareToolStripMenuItem8.Click
        ' Prepare and approve share scm_SupplierSelection. Prepare fills the prepared-by fields,
        ' and approve fills the approved-by fields and changes which controls can be used.
        Dim AllFinishedProductSupplier As New scm_SupplierSelection
        ' The selection source is preset to "Central" by writing the combo box's Text, not by
        ' selecting an item.
        AllFinishedProductSupplier.ComboBoxSelectionFrom.Text = "Central"
        ' The prepared-by field holds the user name and the full name joined by "#". For user name
        ' E1 and full name Sample User, the box reads "E1#Sample User".
        AllFinishedProductSupplier.TextBoxSelectionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        AllFinishedProductSupplier.TextBoxSelectionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        ' The department comes from a one-value query on the user's EmployeeData rows, sorted by
        ' JoiningDateTime descending with top 1, so the latest joining record decides. Replace
        ' doubles each single quote so the user name stays inside the SQL string literal; a name
        ' A'B is sent as A''B.
        AllFinishedProductSupplier.TextBoxSelectionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" + Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") + "' order by JoiningDateTime desc")
        AllFinishedProductSupplier.MdiParent = Me
        ' This caption separates the prepare window from the approve window, since both use the
        ' same class.
        AllFinishedProductSupplier.Text = "Supplier Selection Prepare"
        AllFinishedProductSupplier.Show()

    End Sub
    Private Sub ApproveToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApproveToolStripMenuItem10.Click
        Dim AllFinishedProductSupplier As New scm_SupplierSelection
        AllFinishedProductSupplier.ComboBoxSelectionFrom.Text = "Central"
        ' The approved-by fields use the same "name#full name" format as prepared-by.
        AllFinishedProductSupplier.TextBoxSelectionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        AllFinishedProductSupplier.TextBoxSelectionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        ' This is the same department lookup as in the prepare handler. If the rule for picking
        ' the department changes, change both queries.
        AllFinishedProductSupplier.TextBoxSelectionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" + Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") + "' order by JoiningDateTime desc")
        AllFinishedProductSupplier.MdiParent = Me
        AllFinishedProductSupplier.Text = "Supplier Selection Approve"
        ' On the approve screen ButtonSave is hidden and ComboBoxSelectionStatus is enabled, so
        ' the status combo box is the part meant to be changed here.
        AllFinishedProductSupplier.ButtonSave.Visible = False
        AllFinishedProductSupplier.ComboBoxSelectionStatus.Enabled = True
        AllFinishedProductSupplier.Show()
    End Sub


    Private Sub SupplierPartyPaymentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierPartyPaymentToolStripMenuItem.Click

        ' The SCM supplier payment screen is separate from InventorySupplierPayment.
        Dim SCMSupplierPayment As New scm_SupplierPayment
        SCMSupplierPayment.MdiParent = Me
        SCMSupplierPayment.Show()
    End Sub

    Private Sub ProcurementPurchaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcurementPurchaseToolStripMenuItem.Click
       
        
    End Sub

    Private Sub LCOpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LCOpenToolStripMenuItem.Click
        ' The LC opening screen opens with no presets.
        Dim Lcopen As New scm_LC_Open
        Lcopen.MdiParent = Me
        Lcopen.Show()

    End Sub

    Private Sub RequirementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RequirementToolStripMenuItem.Click
        ' The requirement menu item opens the recruitment requisition form.
        Dim RecruitmentRequirement As New EmployeeRecruitmentRequisition
        RecruitmentRequirement.MdiParent = Me
        RecruitmentRequirement.Show()
    End Sub

    Private Sub RecruitmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecruitmentToolStripMenuItem.Click
        ' The recruitment screen opens with no presets.
        Dim Recruitment As New EmployeeRecruitment
        Recruitment.MdiParent = Me
        Recruitment.Show()
    End Sub

    Private Sub JobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobToolStripMenuItem.Click
        ' The job menu item opens EmployeeJobSetting with no presets.
        Dim EmployeeJob As New EmployeeJobSetting
        EmployeeJob.MdiParent = Me
        EmployeeJob.Show()
    End Sub

   
    ''' <summary>
    ''' AlnoLiaAssetsVoid follows the same pattern: one handler per module code, with only "P"
    ''' setting FormOpening.
    ''' </summary>
    Private Sub AssetsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem.Click
        ' The assets void is listed with "P" first. The other six assets handlers only swap the
        ' code string.
        FormOpening = True
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        AccountsVoid.TextBoxModule.Text = "P"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem6.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' Student assets void, code "ST".
        AccountsVoid.TextBoxModule.Text = "ST"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem1.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' Inventory assets void, code "I".
        AccountsVoid.TextBoxModule.Text = "I"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem2.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' HRM assets void, code "HR".
        AccountsVoid.TextBoxModule.Text = "HR"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem3.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' Hotel assets void, code "H".
        AccountsVoid.TextBoxModule.Text = "H"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem4.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' Airlines assets void, code "A".
        AccountsVoid.TextBoxModule.Text = "A"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub AssetsToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetsToolStripMenuItem5.Click
        Dim AccountsVoid As New AlnoLiaAssetsVoid
        ' SCM assets void, code "S".
        AccountsVoid.TextBoxModule.Text = "S"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    ''' <summary>
    ''' AlnoLiaLiabilitiesVoid follows the same pattern as the assets void, with only the "P"
    ''' handler setting FormOpening.
    ''' </summary>
    Private Sub LiabilitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem.Click
        FormOpening = True
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        AccountsVoid.TextBoxModule.Text = "P"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem1.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' Student liabilities void, code "ST".
        AccountsVoid.TextBoxModule.Text = "ST"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem2.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' Inventory liabilities void, code "I".
        AccountsVoid.TextBoxModule.Text = "I"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem3.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' HRM liabilities void, code "HR".
        AccountsVoid.TextBoxModule.Text = "HR"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem4.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' Hotel liabilities void, code "H".
        AccountsVoid.TextBoxModule.Text = "H"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem5.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' Airlines liabilities void, code "A".
        AccountsVoid.TextBoxModule.Text = "A"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub LiabilitiesToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LiabilitiesToolStripMenuItem6.Click
        Dim AccountsVoid As New AlnoLiaLiabilitiesVoid
        ' SCM liabilities void, code "S".
        AccountsVoid.TextBoxModule.Text = "S"
        AccountsVoid.MdiParent = Me
        AccountsVoid.Show()
    End Sub

    Private Sub EmployeeNoWorkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeeNoWorkToolStripMenuItem.Click
        ' The no-work screen opens with no presets.
        Dim EmployeeNoWork As New EmployeeNoWork
        EmployeeNoWork.MdiParent = Me
        EmployeeNoWork.Show()
    End Sub
    Private Sub EmployeeLossTimeOTToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim EmployeeLossTimeOT As New EmployeeLossTimeOT
        EmployeeLossTimeOT.MdiParent = Me
        EmployeeLossTimeOT.Show()
    End Sub

    Private Sub LossTimeOTHourToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LossTimeOTHourToolStripMenuItem.Click
        ' The loss time OT hour menu item opens EmployeeLossTimeOT with no presets.
        Dim EmployeeLossTimeOT As New EmployeeLossTimeOT
        EmployeeLossTimeOT.MdiParent = Me
        EmployeeLossTimeOT.Show()
    End Sub

    Private Sub ImportProductionAmountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportProductionAmountToolStripMenuItem.Click
        ' The production amount import screen opens with no presets.
        Dim ImportProductionAmount As New DataImportProductionAmount
        ImportProductionAmount.MdiParent = Me
        ImportProductionAmount.Show()
    End Sub

    Private Sub ProductionBonusChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionBonusChartToolStripMenuItem.Click
        ' The production bonus chart opens with no presets.
        Dim ProductionBounsChart As New EmployeeProductionBonusChart
        ProductionBounsChart.MdiParent = Me
        ProductionBounsChart.Show()
    End Sub
    Private Sub PatientCaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientCaseToolStripMenuItem.Click
        FormOpening = True
        ' The patient case screens below all raise FormOpening before creating their form.
        Dim PatientCaseRecord As New PatientCaseRecord
        PatientCaseRecord.MdiParent = Me
        PatientCaseRecord.Show()
    End Sub


    Private Sub NoticeBoardEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoticeBoardEntryToolStripMenuItem.Click
        FormOpening = True
        ' The notice board entry opens PMS_HospitalNoticeBoard.
        Dim NoticeBoardEntry As New PMS_HospitalNoticeBoard
        NoticeBoardEntry.MdiParent = Me
        NoticeBoardEntry.Show()
    End Sub

    Private Sub PatientCaseTranferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientCaseTranferToolStripMenuItem.Click
        FormOpening = True
        ' The case transfer menu item opens PatientCaseDistribute.
        Dim PatientCaseDistribute As New PatientCaseDistribute
        PatientCaseDistribute.MdiParent = Me
        PatientCaseDistribute.Show()
    End Sub
    Private Sub MenuItemReportDelivery_Click(sender As Object, e As EventArgs) Handles MenuItemReportDelivery.Click
        FormOpening = True
        Dim PMSTestReportDelivery As New PMS_TestReportDelivery
        ' The caption is set before Show, so the window appears as "Report Delivery" whatever the
        ' form class sets.
        PMSTestReportDelivery.Text = "Report Delivery"
        PMSTestReportDelivery.MdiParent = Me
        PMSTestReportDelivery.Show()
    End Sub

    Private Sub PatientCaseReceiveForwardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientCaseReceiveForwardToolStripMenuItem.Click
        FormOpening = True
        ' The receive/forward menu item opens PatientCaseCollectionForward.
        Dim PatientCaseCollectionBack As New PatientCaseCollectionForward
        PatientCaseCollectionBack.MdiParent = Me
        PatientCaseCollectionBack.Show()
    End Sub


    Private Sub IPDManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MainMenuIPDManagement.Click
        FormOpening = True
        ' The IPD management menu item opens PatientIPD with the flag raised.
        Dim PatientIPD As New PatientIPD
        PatientIPD.MdiParent = Me
        PatientIPD.Show()
    End Sub


    Private Sub RegistrationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrationToolStripMenuItem.Click
        FormOpening = True
        ' This handler applies the same trimming as the outdoor ticket, but to
        ' PMS_AppointmentEvening. Control names are repeated per class, so each list has to be
        ' kept in step by hand.
        Dim AppointmentSinglePage As New PMS_AppointmentEvening

        AppointmentSinglePage.ButtonService.Visible = False
        AppointmentSinglePage.ComboBoxTests.Visible = False
        AppointmentSinglePage.ButtonSearchService.Visible = False
        AppointmentSinglePage.TextBoxServiceCode.Visible = False
        AppointmentSinglePage.LabelReferredBy.Visible = False
        AppointmentSinglePage.ComboBoxRefferedBy.Visible = False
        AppointmentSinglePage.ButtonSearchReferBy.Visible = False
        AppointmentSinglePage.TextBoxDoctorCode.Visible = False
        AppointmentSinglePage.LabelNewService.Visible = False
        AppointmentSinglePage.TextBoxNewServiceName.Visible = False
        AppointmentSinglePage.ComboBoxNewServiceGroup.Visible = False
        AppointmentSinglePage.CheckBoxIrregularService.Visible = False
        AppointmentSinglePage.TextBoxNewServiceAmount.Visible = False
        AppointmentSinglePage.ButtonAddNewService.Visible = False
        AppointmentSinglePage.CheckBoxAutoIncludeSupportingItem.Visible = False
        AppointmentSinglePage.CheckBoxRFDiscountBoth.Visible = False
        AppointmentSinglePage.CheckBoxOverallDiscountTestOnly.Visible = False
        ' As in the outdoor ticket, the consultancy search button and fee type combo box are made
        ' visible here and hidden again further down, so only the label, combo box and code box
        ' stay shown.
        AppointmentSinglePage.LabelConsultency.Visible = True
        AppointmentSinglePage.ComboBoxConsultency.Visible = True
        AppointmentSinglePage.TextBoxConsultantCode.Visible = True
        AppointmentSinglePage.ButtonSearchConsultancy.Visible = True
        AppointmentSinglePage.ComboBoxConsultancyTypeWithFee.Visible = True
        AppointmentSinglePage.CheckBoxPrePrescription.Checked = True
        AppointmentSinglePage.CheckBoxB2B.Visible = False
        AppointmentSinglePage.ComboBoxB2BOrganization.Visible = False
        AppointmentSinglePage.CheckBoxHealhCardValid.Visible = False
        AppointmentSinglePage.TextBoxHealthCard.Visible = False
        AppointmentSinglePage.LabelCareOf.Visible = False
        AppointmentSinglePage.ComboBoxCareOf.Visible = False
        AppointmentSinglePage.ButtonSearchCareOf.Visible = False
        AppointmentSinglePage.TextBoxCareOfCode.Visible = False
        AppointmentSinglePage.LabelMarketing.Visible = False
        AppointmentSinglePage.ComboBoxMarketingBy.Visible = False
        AppointmentSinglePage.ButtonSearchMarketing.Visible = False
        AppointmentSinglePage.TextBoxMarketingByCode.Visible = False
        AppointmentSinglePage.LabelPackage.Visible = False
        AppointmentSinglePage.ComboBoxPackages.Visible = False
        AppointmentSinglePage.ButtonPackage.Visible = False
        AppointmentSinglePage.TextBoxPackageCode.Visible = False

        ' The evening form's grid is DataGridView1, whereas the outdoor ticket hides
        ' DataGridViewServiceTypeBill.
        AppointmentSinglePage.DataGridView1.Visible = False
        AppointmentSinglePage.ButtonDuePayment.Visible = False
        AppointmentSinglePage.ButtonMoneyReceipt.Visible = False
        AppointmentSinglePage.ButtonAddService.Visible = False
        AppointmentSinglePage.ButtonAppointmentSlip.Visible = False
        AppointmentSinglePage.ButtonBarCodePrint.Visible = False
        AppointmentSinglePage.CheckBoxHideReferby.Visible = False
        AppointmentSinglePage.CheckBoxPrintOnAddNew.Visible = False
        AppointmentSinglePage.LabelFather.Visible = False
        AppointmentSinglePage.TextBoxFather.Visible = False
        AppointmentSinglePage.LabelSpouse.Visible = False
        AppointmentSinglePage.TextBoxSpouse.Visible = False
        AppointmentSinglePage.LabelUnion.Visible = False
        AppointmentSinglePage.ComboBoxPatientUnion.Visible = False
        AppointmentSinglePage.LabelWard.Visible = False
        AppointmentSinglePage.TextBoxWard.Visible = False
        AppointmentSinglePage.LabelBed.Visible = False
        AppointmentSinglePage.TextBoxBed.Visible = False
        AppointmentSinglePage.LabelCabin.Visible = False
        AppointmentSinglePage.TextBoxCabin.Visible = False
        AppointmentSinglePage.ButtonAddForm.Visible = False
        AppointmentSinglePage.Button1.Visible = False
        AppointmentSinglePage.LabelPatientAddress.Visible = False
        AppointmentSinglePage.TextBoxPatientAddress.Visible = False
        AppointmentSinglePage.ButtonSearchConsultancy.Visible = False
        AppointmentSinglePage.ComboBoxConsultancyTypeWithFee.Visible = False
        ' Unlike the outdoor ticket, this handler also hides the appointment date label and both
        ' date and time pickers, so evening registration shows no appointment date or time input.
        AppointmentSinglePage.LabelAppointmentDate.Visible = False
        AppointmentSinglePage.DateTimePickerAppointment.Visible = False
        AppointmentSinglePage.DateTimePickerAppointTime.Visible = False
        AppointmentSinglePage.LabelDuration.Visible = False
        AppointmentSinglePage.MdiParent = Me
        ' The "Evening Registration" caption identifies this trimmed evening form in the window
        ' list.
        AppointmentSinglePage.Text = "Evening Registration"
        AppointmentSinglePage.Show()
    End Sub

    ''' <summary>
    ''' The hospital's cash transfer is the expenses screen with module code "P", as the
    ''' inventory one is with "I".
    ''' </summary>
    Private Sub CashTransferToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashTransferToolStripMenuItem1.Click
        FormOpening = True
        ' Cash transfer uses AlnoLiaExpenses, not one of the void screens. The empty parentheses
        ' on New make no difference in VB.
        Dim oAlnoLiaExpenses As New AlnoLiaExpenses()
        oAlnoLiaExpenses.TextBoxModule.Text = "P"
        oAlnoLiaExpenses.MdiParent = Me
        oAlnoLiaExpenses.Show()
    End Sub

    ''' <summary>
    ''' New job assignments and edits of job records are both made in EmployeeData.
    ''' </summary>
    Private Sub MenuItemEmployeeEditJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemEmployeeEditJob.Click, MenuItemEmployeeJobAssign.Click
        ' Both menu items on this handler open an EmployeeData window with no presets, so the form
        ' itself is what separates assigning from editing.
        Dim Employee As New EmployeeData
        Employee.MdiParent = Me
        Employee.Show()
    End Sub

    Private Sub MenuItemSettingHRMSalarySetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSettingHRMSalarySetup.Click
        ' The salary setup screen opens with no presets.
        Dim SalarySetup As New EmployeeSalarySetup
        SalarySetup.MdiParent = Me
        SalarySetup.Show()
    End Sub

    Private Sub MenuItemHRMReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemHRMReports.Click
        ' The HRM reports menu item opens FilterOfficeManagement.
        Dim Report As New FilterOfficeManagement
        Report.MdiParent = Me
        Report.Show()
    End Sub

    Private Sub MenuItemSMSEmailCommunication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSMSEmailCommunication.Click
        ' The SMS and email communication screen opens with no presets.
        Dim Communication As New CommunicationSMSEmail
        Communication.MdiParent = Me
        Communication.Show()
    End Sub

    Private Sub ReportsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem4.Click
        ' This other reports entry opens FilterOtherManagement, a different filter screen from the
        ' HRM reports one.
        Dim Report As New FilterOtherManagement
        Report.MdiParent = Me
        Report.Show()
    End Sub
End Class
