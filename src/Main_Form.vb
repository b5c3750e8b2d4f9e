Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub PrintBarcodeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintBarcodeToolStripMenuItem.Click
        ' Set before Show, because showing an MDI child raises MdiChildActivate and the flag must
        ' already be set when that runs.
        FormOpening = True
        Dim cfbarcode As New FormPrintBarCode
        ' Assigning MdiParent before Show opens the form inside this window and adds it to
        ' MdiChildren, which Main_MdiChildActivate counts to decide whether the two trees stay
        ' visible.
        cfbarcode.MdiParent = Me
        cfbarcode.Show()
    End Sub

    Private Sub GraphToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' No FormOpening is set here, so if this runs while the title starts with "Patient
        ' Management", the chart is counted in Main_MdiChildActivate using whatever value the flag
        ' already holds.
        Dim GraphForm As New FormChart()
        GraphForm.MdiParent = Me
        GraphForm.Show()
    End Sub
    Private Sub UserReportFooterAccessToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UserReportFooterAccessToolStripMenuItem.Click
        FormOpening = True
        Dim UserPatientManagement As New UsersPatientManagement
        ' The form is shown after FormOpening is set, so its own activation counts it as open and
        ' the trees hide at once.
        UserPatientManagement.MdiParent = Me
        UserPatientManagement.Show()


    End Sub
    Private Sub ServicePreparationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ServicePreparationToolStripMenuItem.Click
        FormOpening = True
        Dim PreparationReagAdjust As New PMS_ServicePreparation
        ' Worked case: with no other child open, showing this form makes MdiChildren.Count 1 and
        ' FormOpening True, so the computed count is 1 and both trees hide.
        PreparationReagAdjust.MdiParent = Me
        PreparationReagAdjust.Show()
    End Sub

    Private Sub SupportingItemsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SupportingItemsToolStripMenuItem.Click

        FormOpening = True
        Dim SupportingItemsAdjust As New PMS_ServiceSupportingItems
        SupportingItemsAdjust.MdiParent = Me
        SupportingItemsAdjust.Show()
    End Sub
    Private Sub RoomsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RoomsToolStripMenuItem.Click
        ' The hotel, customer, member, school and module setting handlers do not set FormOpening.
        ' Their child is counted with the flag's current value, which is normally False after the
        ' last counted activation. So a first child opened this way gives 1 - 1 = 0 and leaves the
        ' trees as they were.
        Dim Rooms As New Hotel_Rooms
        Rooms.MdiParent = Me
        Rooms.Show()
    End Sub
    Private Sub ReservationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReservationToolStripMenuItem.Click

        Dim Reservation As New Hotel_Reservation
        ' Each click builds a new instance and nothing looks for one already open, so clicking
        ' twice gives two separate reservation windows.
        Reservation.MdiParent = Me
        Reservation.Show()
    End Sub
    Private Sub DefaultSettingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingPMSDefaultSetting.Click
        FormOpening = True
        Dim cfdefaultsetting As New DefaultSettingPMS
        cfdefaultsetting.MdiParent = Me
        cfdefaultsetting.Show()
    End Sub

    Private Sub DefaultSettingToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingStudentDefaultSetting.Click

        ' Of the default setting handlers, only the PMS one sets FormOpening. This one and the
        ' inventory, OMS and hotel ones below rely on the flag's existing value.
        Dim Student As New DefaultSettingStudent
        Student.MdiParent = Me
        Student.Show()
    End Sub


    Private Sub DefaultSettingToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingInventoryDefaultSetting.Click
        Dim Inventory As New DefaultSettingInventory
        Inventory.MdiParent = Me
        Inventory.Show()
    End Sub

    Private Sub DefaultSettingToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingHRMDefaultSetting.Click

        Dim Setting As New DefaultSettingOMS
        Setting.MdiParent = Me
        Setting.Show()
    End Sub


    Private Sub DefaultSettingToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingHotelDefaultSetting.Click
        Dim Hotel As New DefaultSettingHotel
        Hotel.MdiParent = Me
        Hotel.Show()
    End Sub

    Private Sub ToolStripMenuItemHotelReports_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItemHotelReports.Click
        ' The hotel reports entry opens FilterHotelManagement rather than a report directly. Any
        ' report is chosen inside that form.
        Dim Report As New FilterHotelManagement
        Report.MdiParent = Me
        Report.Show()
    End Sub
    Private Sub EditReservationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditReservationToolStripMenuItem.Click
        Dim ReservationEdit As New Hotel_Reservation_Edit
        ReservationEdit.MdiParent = Me
        ReservationEdit.Show()
    End Sub
    Private Sub RestaurantFoodIngredienceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestaurantFoodIngredienceToolStripMenuItem.Click
        Dim FoodIngredience As New Hotel_Restaurant_Food_Ingredience
        FoodIngredience.MdiParent = Me
        FoodIngredience.Show()
    End Sub
    Private Sub RestaurantFoodsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestaurantFoodsToolStripMenuItem.Click
        Dim ToolStripMenu_HotelFoods As New Hotel_Foods
        ToolStripMenu_HotelFoods.MdiParent = Me
        ToolStripMenu_HotelFoods.Show()
    End Sub

    Private Sub RestaurantDiscountToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestaurantDiscountToolStripMenuItem.Click
        ' The local name is reused from the foods handler, but each handler has its own variable
        ' and its own new form, so the handlers share no state.
        Dim ToolStripMenu_HotelFoods As New Hotel_Food_Discount
        ToolStripMenu_HotelFoods.MdiParent = Me
        ToolStripMenu_HotelFoods.Show()
    End Sub

    Private Sub RestaurantTokenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestaurantTokenToolStripMenuItem.Click

        Dim ToolStripMenu_HotelFoods As New Hotel_Restaurant_Token
        ToolStripMenu_HotelFoods.MdiParent = Me
        ToolStripMenu_HotelFoods.Show()
    End Sub


    Private Sub RestaurantFoodSaleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RestaurantFoodSaleToolStripMenuItem.Click
        Dim ToolStripMenu_HotelFoods As New Hotel_Food_Sales
        ToolStripMenu_HotelFoods.MdiParent = Me
        ToolStripMenu_HotelFoods.Show()
    End Sub

    Private Sub EditRestaurantFoodSaleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditRestaurantFoodSaleToolStripMenuItem.Click
        ' The local variable has the same name as its type. Inside this method the name refers to
        ' the new instance.
        Dim Hotel_Food_Sale_Edit As New Hotel_Food_Sale_Edit
        Hotel_Food_Sale_Edit.MdiParent = Me
        Hotel_Food_Sale_Edit.Show()
    End Sub
    Private Sub LabTestAdjustmentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LabTestAdjustmentToolStripMenuItem.Click
        FormOpening = True
        ' The PMS forms opened from here down set FormOpening before Show, following the same
        ' order as the barcode handler.
        Dim ReagAdjust As New PMS_ReAgentTestAdjustment
        ReagAdjust.MdiParent = Me
        ReagAdjust.Show()
    End Sub

    Private Sub DeleteCareofRFPaymentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuItemDeleteCareofRFPayment.Click
        FormOpening = True
        Dim RFDelete As New PMS_RF_Delete
        ' The form becomes a child before its title is changed. The title is then fixed before
        ' Show, so the user never sees the form's own title.
        RFDelete.MdiParent = Me
        ' This title is set after construction, so it replaces any title the form sets for itself.
        RFDelete.Text = "Careof RF Delete"
        RFDelete.Show()
    End Sub


    ''' <summary>
    ''' Opens the database backup form
    ''' </summary>
    Private Sub DataBackupToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DataBackupToolStripMenuItem.Click
        ' The backup form is not made an MDI child. It receives this window through MDIForm while
        ' this window is hidden. FormOpening stays True until the next MdiChildActivate.
        FormOpening = True
        Dim DbBackup As New FormDatabaseBackup
        DbBackup.MDIForm = Me
        ' Hidden before the backup form is shown, so only the backup screen is visible during the
        ' backup.
        Me.Hide()
        DbBackup.Show()

    End Sub
    ''' <summary>
    ''' Same steps as DataBackupToolStripMenuItem_Click, reached from a second menu entry.
    ''' </summary>
    Private Sub ToolStripMenuItemBackup_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItemBackup.Click
        FormOpening = True
        Dim DbBackup As New FormDatabaseBackup
        DbBackup.MDIForm = Me
        ' The steps and their order match DataBackupToolStripMenuItem_Click. Changing one handler
        ' without the other makes the two menu entries behave differently.
        Me.Hide()
        DbBackup.Show()

    End Sub
    ''' <summary>
    ''' Runs on every child activation, including when a child closes or focus moves between
    ''' children. Tree visibility is recomputed only while this window's title starts with "Patient
    ''' Management" (first 18 characters of the trimmed title); under any other title the trees are
    ''' left as they are and FormOpening is not reset.
    ''' </summary>
    Private Sub Main_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        ' Mid returns the whole string when the title is shorter than 18 characters, so short
        ' titles raise no error and simply fail the test. Leading spaces are removed first, so "
        ' Patient Management - x" still matches.
        If Mid(Me.Text.Trim, 1, 18) = "Patient Management" Then

            Dim OpenedFormsCount As Integer = 0
            ' The handlers that set FormOpening count every child as open. Otherwise one child is
            ' treated as leaving and subtracted. Example: two children open and one closes gives 2
            ' - 1 = 1, so the trees stay hidden; with one child left the count is 0 and the trees
            ' show again.
            If FormOpening = True Then

                ' The child being shown is already in MdiChildren when this runs. Opening the
                ' first child therefore gives a count of 1, not 0.
                OpenedFormsCount = Me.MdiChildren.Count
            Else

                ' This branch also runs when focus merely moves between children, because
                ' FormOpening was reset after the previous activation.
                OpenedFormsCount = Me.MdiChildren.Count - 1

            End If

            ' The trees are visible only while the computed count is 0, so they never overlap an
            ' open child screen.
            If OpenedFormsCount = 0 Then

                ' Both trees are always switched together, so they are never in different states
                ' after this handler runs.
                TreeView1.Visible = True
                TreeView2.Visible = True

            Else
                TreeView1.Visible = False
                TreeView2.Visible = False

            End If

            ' Reset after each counted activation, so the next switch or close is counted with the
            ' subtraction.
            FormOpening = False

        End If
    End Sub

    ''' <summary>
    ''' One handler serves both trees, so a node name means the same thing whichever tree it sits
    ''' in.
    ''' </summary>
    Private Sub treeView1_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick, TreeView2.NodeMouseClick
        ' The clicked node's Name is the key passed to OpenFromTree, so renaming a node changes
        ' what it opens.
        OpenFromTree(e.Node.Name)
    End Sub

    ''' <summary>
    ''' Each of these menu items is named as its tree node, so it opens what OpenFromTree opens for
    ''' that node.
    ''' </summary>
    Private Sub MenuItemOpenFromTree_Click(sender As Object, e As EventArgs) Handles MenuItemHospitalRegistration.Click, MenuItemAddService.Click, MenuItemPatientInformation.Click, MenuItemClinicalHistory.Click, MenuItemOPD.Click, MenuItemPatientMessages.Click,
            MainMenuAccommodationAndOther.Click, MenuItemSampleCollection.Click, MenuItemLabSampleCollection.Click, MenuItemTestReportGenerationAuto.Click, MenuItemTestReportGenerationWord.Click, MenuItemTestReportGenerationAuto2.Click,
            MenuItemUnpreparedTestReport.Click, MenuItemTestReportGeneationAnyID.Click, MenuItemReportCollection.Click, MenuItemTestReportPublish.Click, ReAgentUseToolStripMenuItem.Click, MenuItemPatientProgress.Click,
            MenuItemPatientObservation.Click, MenuItemPatientDischarge.Click, MenuItemPatientOperationAgreement.Click, MenuItemPatientOperation.Click, MainMenuDoctorPrescription.Click, MainMenuRegistrationRefund.Click,
            MenuItemRegistrationPayment.Click, MenuItemAccommodationOtherChargePayment.Click, MenuItemRFPayment.Click, MenuItemRFAdmission.Click, MenuItemPatientChargePayment.Click, MainMenuPatientChargeDistribution.Click,
            MenuItemServiceReports.Click, MenuItemPathologyReports.Click, MenuItemServices.Click, MenuItemAppointmentSlip.Click, MenuItemMoneyReceipt.Click, MenuItemPrintDocuments.Click,
            MenuItemPatientManagementExportData.Click, MenuItemPatientManagementImportData.Click, BloodDonorToolStripMenuItem.Click, BloodDonationToolStripMenuItem.Click, ReAgentsToolStripMenuItem.Click, ReAgentReceiveToolStripMenuItem.Click,
            ReAgentAdjustmentToolStripMenuItem.Click
        ' The menu item's Name, not its visible Text, is the key, and it must equal the matching
        ' node's Name. The cast assumes every listed sender is a ToolStripItem, and all the items
        ' in the Handles list are menu items.
        OpenFromTree(CType(sender, ToolStripItem).Name)
    End Sub

    ' These items open the tree node of another name.
    Private Sub CareofToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CareofToolStripMenuItem.Click
        ' The string is a fixed node name, and no compiler check ties it to a real node. Renaming
        ' that node requires changing this literal too.
        OpenFromTree("CareOfAgentToolStripMenuItem")
    End Sub

    Private Sub PatientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PatientToolStripMenuItem.Click
        ' The key carries a trailing "1" because the node's name differs from this menu item's own
        ' name.
        OpenFromTree("PatientToolStripMenuItem1")
    End Sub

    Private Sub MiscellaneousToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MiscellaneousToolStripMenuItem.Click
        ' As with the patient entry, the trailing "1" selects the node's name, not this item's
        ' name.
        OpenFromTree("MiscellaneousToolStripMenuItem1")
    End Sub

    Private Sub UserWiseNetIncomeToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles UserWiseNetIncomeToolStripMenuItem2.Click
        ' This item's name ends in "2", but it opens the node named without the suffix.
        OpenFromTree("UserWiseNetIncomeToolStripMenuItem")
    End Sub

    Private Sub RegistrationMulitTrackSpecialCareOfToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrationMulitTrackSpecialCareOfToolStripMenuItem.Click
        ' The key is spelled "MultiTrack" while the item's own name is spelled "MulitTrack", so
        ' only this literal connects them.
        OpenFromTree("RegistrationMultiTrackToolStripMenuItem")
    End Sub

    Private Sub LabSampleCollectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LabSampleCollectionToolStripMenuItem.Click
        ' This second lab sample entry opens the same thing as MenuItemLabSampleCollection, which
        ' also reaches OpenFromTree through MenuItemOpenFromTree_Click.
        OpenFromTree("MenuItemLabSampleCollection")
    End Sub

    Private Sub ToolStripStatusLabelPatientMessage_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabelPatientMessage.Click
        ' Clicking the status bar label gives the same result as the patient messages menu item,
        ' because both pass the same key.
        OpenFromTree("MenuItemPatientMessages")
    End Sub

    Private Sub MedicineToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MedicineToolStripMenuItem.Click
        FormOpening = True
        Dim Medicine As New PMS_Medicine
        Medicine.MdiParent = Me
        Medicine.Show()
    End Sub

    Private Sub MenuItemSettingPMSDoctor_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingPMSDoctor.Click
        FormOpening = True
        Dim Doctors As New PMS_Doctors
        ' Setup forms under Settings follow the same pattern as the PMS work forms: set the flag,
        ' attach as a child, then show.
        Doctors.MdiParent = Me
        Doctors.Show()
    End Sub

    Private Sub MenuItemSettingPMSTest_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingPMSTest.Click
        FormOpening = True
        Dim TestSetup As New PMS_TestSetup
        TestSetup.MdiParent = Me
        TestSetup.Show()
    End Sub

    Private Sub MenuItemSettingPMSTestReport_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingPMSTestReport.Click
        FormOpening = True
        Dim TestReportSetUp As New PMS_TestReportSetUp
        TestReportSetUp.MdiParent = Me
        TestReportSetUp.Show()
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ServicesToolStripMenuItem.Click
        FormOpening = True
        Dim ServiceSetup As New PMS_ServiceSetup
        ServiceSetup.MdiParent = Me
        ServiceSetup.Show()
    End Sub

    Private Sub MenuItemSettingPMSForms_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingPMSForms.Click
        FormOpening = True
        Dim NewForm As New FormForms
        ' The title is set before MdiParent and Show, so the form is listed among the children
        ' already carrying "Patient Forms".
        NewForm.Text = "Patient Forms"
        NewForm.MdiParent = Me
        NewForm.Show()
    End Sub

    Private Sub AssignClaimToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AssignClaimToolStripMenuItem.Click
        FormOpening = True
        Dim Claims As New PMS_Claims
        Claims.MdiParent = Me
        Claims.Show()
    End Sub

    Private Sub MenuItemEditAppointment_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemEditAppointment.Click
        FormOpening = True
        Dim EditAppointment As New PMS_EditAppointment
        EditAppointment.MdiParent = Me
        ' The title is set after MdiParent but before Show. It replaces any title the form sets
        ' for itself.
        EditAppointment.Text = "Edit Appointment"
        EditAppointment.Show()
    End Sub

    Private Sub TrackingMonitoringToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TrackingMonitoringToolStripMenuItem.Click
        FormOpening = True
        Dim TrackProgress As New PMS_TrackProgress
        TrackProgress.MdiParent = Me
        TrackProgress.Show()
    End Sub

    Private Sub SampleCollectionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SampleCollectionToolStripMenuItem.Click
        FormOpening = True
        Dim Samples As New SCHNB_Samples
        ' SCHNB_Samples is opened under the sample collection item with FormOpening set, so it
        ' counts toward hiding the trees like the PMS forms.
        Samples.MdiParent = Me
        Samples.Show()
    End Sub

    Private Sub MenuItemSettingCharges_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingCharges.Click
        Dim Charges As New CompanyCharges
        ' No FormOpening is set, so this settings form follows the rule described for the hotel
        ' handlers.
        Charges.MdiParent = Me
        Charges.Show()
    End Sub

    Private Sub MenuItemSettingCustomer_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingCustomer.Click
        Dim Customer As New Customer
        Customer.MdiParent = Me
        Customer.Show()
    End Sub

    ''' <summary>
    ''' Two menu items share this handler, so the general and HRM member entries open the same
    ''' Members form.
    ''' </summary>
    Private Sub MenuItemSettingMembers_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingMembers.Click, MenuItemSettingHRMMembers.Click
        Dim Members As New Members
        Members.MdiParent = Me
        Members.Show()
    End Sub

    Private Sub MenuItemSettingStudentAcademicInfo_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemSettingStudentAcademicInfo.Click
        Dim School As New SchoolInformation
        School.MdiParent = Me
        School.Show()
    End Sub

    ''' <summary>
    ''' FormUsers shows the access rows of the module named before the hyphen of its title.
    ''' </summary>
    Private Sub MenuItemUsersEdit_Click(sender As System.Object, e As System.EventArgs) Handles MenuItemUsersEdit.Click
        FormOpening = True
        Dim Users As New FormUsers
        ' Worked case: a main title of "Patient Management - Admin" splits at the first hyphen to
        ' "Patient Management", giving "Patient Management - Users". A title with no hyphen is
        ' used whole after trimming.
        Users.Text = Me.Text.Split("-"c)(0).Trim() & " - Users"
        ' The title is set before MdiParent and Show, so FormUsers already has it when it loads.
        Users.MdiParent = Me
        Users.Show()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ChangePasswordToolStripMenuItem1.Click
        FormOpening = True
        Dim oChangePassword As New ChangePassword
        ' Password changes open as a counted child, so the trees hide while the dialog is open,
        ' like any other PMS form.
        oChangePassword.MdiParent = Me
        oChangePassword.Show()
    End Sub

    Private Sub PropertyReservationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PropertyReservationToolStripMenuItem.Click
        Dim PropertyRent As New Hotel_Property_Rent
        PropertyRent.MdiParent = Me
        PropertyRent.Show()
    End Sub

    Private Sub DeletePropertyRentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeletePropertyRentToolStripMenuItem.Click
        Dim PropertyRentSearch As New Hotel_Property_Rent_Search
        ' The delete button is made visible before Show. This is the only difference from opening
        ' the search form plainly, so the same form serves both search and delete.
        PropertyRentSearch.ButtonDelete.Visible = True
        PropertyRentSearch.MdiParent = Me
        PropertyRentSearch.Show()
    End Sub

End Class 'Main
