Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Main
    Inherits Form

    Private Sub PrepareToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem5.Click
        ' Each click builds a new form instance and nothing here looks for one already open, so
        ' repeated clicks give separate requisition windows inside Main.
        Dim f1 As New scm_ItemRequisition

        'Warehouse
        f1.TextBoxRequisitionFrom.Text = "Warehouse 3"
        ' The value is the user name, a "#", then the full name, for example E100#<full name>.
        f1.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        ' The designation is copied as it stands from the signed-in user's data. The form only
        ' gets what the user record held when this handler ran.
        f1.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        ' Single quotes in the user name are doubled for the SQL literal, so O'Hara becomes
        ' O''Hara. TOP 1 with JoiningDateTime descending takes the most recent employment row when
        ' an employee has several.
        f1.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")

        ' MdiParent is set before Show so the form opens as a child inside Main. WinForms throws
        ' ArgumentException here if Main is not an MDI container.
        f1.MdiParent = Me
        ' The title is the only visible mark that tells this prepare window apart from the approve
        ' window, because both use the same scm_ItemRequisition class.
        f1.Text = "Requisition Prepare"
        ' The preset fields are filled before Show, so they already hold these values when the
        ' form's Load event runs during its first Show.
        f1.Show()
    End Sub
    Private Sub ApproveToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem5.Click
        ' Approve mode fills the approver fields instead of the preparer fields. The preparer
        ' boxes keep whatever the form itself puts there.
        Dim f1 As New scm_ItemRequisition

        ' Prepare and approve both preset Warehouse 3 as the source.
        f1.TextBoxRequisitionFrom.Text = "Warehouse 3"
        ' The approver value uses the same UserName#UserFullName shape as the preparer value in
        ' the prepare handler, so both boxes read alike.
        f1.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        f1.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        ' The same EmployeeData department query appears in six handlers: both item requisition
        ' modes, both purchase requisition modes and both purchase order modes. A change to the
        ' lookup must be repeated in each of them.
        f1.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")

        f1.MdiParent = Me
        f1.Text = "Requisition Approve"
        ' Approval reuses the prepare screen. Apart from the approver fields and the title, hiding
        ' Save and enabling the status box are the only differences from the prepare handler.
        f1.ButtonSave.Visible = False
        ' The status combo is enabled only in approve mode. The prepare handler leaves it in
        ' whatever state the form designer gave it.
        f1.ComboBoxRequisitionStatus.Enabled = True
        f1.Show()
    End Sub

    Private Sub ItemDistributionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemDistributionToolStripMenuItem.Click
        ' Setting the combo's Text presets the source warehouse, but nothing here disables the
        ' combo, so the user can still change it.
        Dim f1 As New scm_ItemDistribute
        ' Both distribution items open this screen; only the source warehouse differs.
        f1.ComboBoxTransferFrom.Text = "Warehouse 2"
        f1.MdiParent = Me
        f1.Show()
    End Sub

    Private Sub ItemDistributeToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ItemDistributeToolStripMenuItem2.Click
        ' This is the Warehouse 3 twin of the distribution handler above. It uses the same form
        ' class with a different preset string.
        Dim f1 As New scm_ItemDistribute
        f1.ComboBoxTransferFrom.Text = "Warehouse 3"
        f1.MdiParent = Me
        f1.Show()
    End Sub
    Private Sub ItemReturnToPartyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemReturnToPartyToolStripMenuItem.Click
        ' The three return-to-party items differ only in the source preset here.
        Dim f As New scm_ItemReturnToParty
        ' The preset is the literal string Central, the same name the consumption, purchase
        ' requisition and purchase order handlers use for that store.
        f.ComboBoxReturnFrom.Text = "Central"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemReturnToPartyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemReturnToPartyToolStripMenuItem1.Click
        ' This uses the same scm_ItemReturnToParty class as the other two return items, here
        ' preset to Warehouse 2.
        Dim f As New scm_ItemReturnToParty
        f.ComboBoxReturnFrom.Text = "Warehouse 2"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemReturnToPartyToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ItemReturnToPartyToolStripMenuItem2.Click
        Dim f As New scm_ItemReturnToParty
        f.ComboBoxReturnFrom.Text = "Warehouse 3"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemConsumeWastageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemConsumeWastageToolStripMenuItem.Click
        ' The three consumption items differ only in the preset warehouse.
        Dim f As New scm_ItemConsume
        ' Despite the Wastage in its name, this item presets Central. The similarly named
        ' Warehouse item below presets Warehouse 2.
        f.ComboBoxWarehouse.Text = "Central"
        f.MdiParent = Me
        f.Show()
    End Sub
    Private Sub ItemConsumeWarehouseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemConsumeWarehouseToolStripMenuItem.Click
        ' The method name mentions Warehouse but not which one. The preset string Warehouse 2 is
        ' what actually selects it.
        Dim f As New scm_ItemConsume
        f.ComboBoxWarehouse.Text = "Warehouse 2"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemConsumeWastageToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemConsumeWastageToolStripMenuItem1.Click
        Dim f As New scm_ItemConsume
        ' This is the third consumption entry, preset to Warehouse 3 on a fresh scm_ItemConsume
        ' instance.
        f.ComboBoxWarehouse.Text = "Warehouse 3"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemReturnToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemReturnToolStripMenuItem1.Click
        ' The three department return items differ only in the preset department.
        Dim f As New scm_DepartmentItemReturn
        ' The department is preset by its literal name, so renaming a department in the data would
        ' leave this preset pointing at the old name.
        f.ComboBoxDepartment.Text = "Department 1"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemReturnToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ItemReturnToolStripMenuItem2.Click
        Dim f As New scm_DepartmentItemReturn
        f.ComboBoxDepartment.Text = "Department 2"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemReturnToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ItemReturnToolStripMenuItem3.Click
        Dim f As New scm_DepartmentItemReturn
        f.ComboBoxDepartment.Text = "Department 3"
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DepartmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepartmentToolStripMenuItem.Click
        ' This opens InventoryRequisitionDepartment with no presets at all. The prepare, approve
        ' and check handlers further down open the same class with the department list and signer
        ' fields filled.
        Dim f As New InventoryRequisitionDepartment
        f.MdiParent = Me
        f.Show()
    End Sub
    Private Sub EditDepartmentRequisitionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditDepartmentRequisitionToolStripMenuItem.Click
        ' The edit screen gets no department list or user fields from here, so anything it shows
        ' comes from its own code.
        Dim f As New InventoryRequisitionDepartmentEdit
        f.MdiParent = Me
        f.Show()
    End Sub


    Private Sub ItemDistributeToDepartmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemDistributeToDepartmentToolStripMenuItem.Click
        ' Here the department list is loaded before MdiParent is set, and no Try surrounds it. A
        ' failing lookup therefore leaves the handler with the form created but never shown.
        Dim f As New StockOutProductTransferDepartment
        ' The departments offered depend on the signed-in user's type.
        ModUpdateDatabase.GetDepartmentList(f.ComboBoxTransferFrom, RegisterMicrosoftVisualStudio.UserType)
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ItemTransferReceiveFromDepartmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemTransferReceiveFromDepartmentToolStripMenuItem.Click
        ' The department list goes into ComboBoxDepartment here. The distribute handler above
        ' fills ComboBoxTransferFrom instead.
        Dim f As New StockInProductTransferDepartment
        ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' This item opens the same screen as the transfer-receive item above.
    ''' </summary>
    Private Sub ItemReturnToCentralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemReturnToCentralToolStripMenuItem.Click
        ' This runs inside Try, so a failing department lookup shows the message and the screen is
        ' not opened. The handlers above without Try let such an exception propagate out of the
        ' click handler.
        Try
            ' The form is created and parented before the department list loads. If
            ' GetDepartmentList throws, the Catch runs and this instance is never shown.
            Dim f As New StockInProductTransferDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.Show()
        Catch ex As Exception
            ' Every Catch in this file shows only ex.Message with
            ' RegisterMicrosoftVisualStudio.belnelor as the caption, so the stack trace is not
            ' displayed.
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ItemConsumeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemConsumeToolStripMenuItem1.Click
        Try
            ' This follows the same order as the other Try-wrapped department handlers: create the
            ' form, parent it, load the departments, then show it.
            Dim f As New StockOutProductConsumeDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ItemReceiveToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem7.Click
        Try
            ' The department receive screen is the third form, after the return-to-central and
            ' consumption screens, that gets its department combo from GetDepartmentList with the
            ' user's type.
            Dim f As New StockInProductReceiveDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' The department comes from the GetDepartmentList combo rather than an EmployeeData lookup, so
    ''' no prepared-by department box is filled here.
    ''' </summary>
    Private Sub PrepareToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem6.Click
        Try
            Dim f As New InventoryRequisitionDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            ' Only the preparer name and designation are filled. The department comes from the
            ' combo, which GetDepartmentList has just loaded.
            f.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
            f.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
            ' The title is set after the department list loads. If that lookup throws, neither the
            ' title nor Show is reached.
            f.Text = "Requisition Prepare"
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ApproveToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem6.Click
        Try
            ' Approve mode uses the same InventoryRequisitionDepartment class as prepare. Besides
            ' the approver fields and the title, it hides Save and enables the status combo.
            Dim f As New InventoryRequisitionDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
            f.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
            f.Text = "Requisition Approve"
            ' With Save hidden, the approver cannot use it on this screen. Any way to record the
            ' status change must come from the form's other controls.
            f.ButtonSave.Visible = False
            f.ComboBoxRequisitionStatus.Enabled = True
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Both forms items open FormForms and differ only in the title set here.
    ''' </summary>
    Private Sub FormsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FormsToolStripMenuItem1.Click
        ' FormOpening is set to True before FormForms is constructed, so it already holds True
        ' while that constructor and the form's Load run.
        FormOpening = True
        Dim NewForm As New FormForms
        NewForm.Text = "Inventory Forms"
        NewForm.MdiParent = Me
        NewForm.Show()
    End Sub

    Private Sub FormsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles FormsToolStripMenuItem2.Click
        ' This is the second of three handlers in this file that set FormOpening before opening a
        ' form. The third is the death records handler.
        FormOpening = True
        Dim NewForm As New FormForms
        NewForm.Text = "scm Forms"
        NewForm.MdiParent = Me
        NewForm.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to the death records menu item.
    ''' </summary>
    Private Sub PatientDeathCertificateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PatientDeathRecordsToolStripMenuItem.Click
        FormOpening = True
        ' PatientDeathRecord opens here with no presets and no Try, the same as the plain openers
        ' further down.
        Dim NewForm As New PatientDeathRecord
        NewForm.MdiParent = Me
        NewForm.Show()
    End Sub

    ''' <summary>
    ''' Check mode follows the approve pattern: Save is hidden, status is editable, and the checker
    ''' fields are filled.
    ''' </summary>
    Private Sub CheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckToolStripMenuItem.Click
        Try
            ' Check mode fills the checker fields, while prepare and approve fill the preparer and
            ' approver fields of the same form. Each mode leaves the other signer boxes untouched.
            Dim f As New InventoryRequisitionDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.TextBoxRequisitionCheckedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
            f.TextBoxRequisitionCheckedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
            ' Prepare, Approve, Check and the bare department item all create
            ' InventoryRequisitionDepartment. The title set here is what marks which mode a window
            ' is in.
            f.Text = "Requisition Check"
            f.ButtonSave.Visible = False
            f.ComboBoxRequisitionStatus.Enabled = True
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub StatusToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles StatusToolStripMenuItem3.Click
        Try
            ' The status screen gets the same department list as the requisition screens, filtered
            ' by the signed-in user's type through GetDepartmentList.
            Dim f As New InventoryStatusDepartment
            f.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub PrepareToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem7.Click
        ' The purchase requisition uses a combo, ComboBoxRequisitionFrom, for the source. The item
        ' requisition uses a text box, TextBoxRequisitionFrom.
        Dim f1 As New scm_PurchaseRequisition
        ' Both the prepare and approve handlers preset Central as the requisition source.
        f1.ComboBoxRequisitionFrom.Text = "Central"
        f1.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        f1.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        f1.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
        f1.MdiParent = Me
        ' The title matches the item requisition's prepare title, so two windows of different
        ' classes can both read Requisition Prepare.
        f1.Text = "Requisition Prepare"
        f1.Show()
    End Sub

    Private Sub ApproveToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem7.Click
        ' This mirrors ApproveToolStripMenuItem5_Click on the purchase requisition form: approver
        ' fields, the EmployeeData department, hidden Save and an enabled status combo.
        Dim f1 As New scm_PurchaseRequisition

        f1.ComboBoxRequisitionFrom.Text = "Central"
        f1.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        f1.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        f1.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")

        f1.MdiParent = Me
        f1.Text = "Requisition Approve"
        f1.ButtonSave.Visible = False
        f1.ComboBoxRequisitionStatus.Enabled = True
        f1.Show()
    End Sub

    Private Sub InventoryPhysicalEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryPhysicalEntryToolStripMenuItem.Click
        Try
            Dim f1 As New InventoryPhysicalEntry
            ' Department receives the Members lookup below and decides whether the screen opens at
            ' all for non-administrators.
            Dim Department As String

            f1.MdiParent = Me
            ' The query text, adapter, dataset and connection are shared members of
            ' RegisterMicrosoftVisualStudio, so this overwrites whatever the previous caller left
            ' there. The first SELECT adds one blank row beside the active departments, and UNION
            ' drops duplicate names.
            RegisterMicrosoftVisualStudio.SqlText = "select '' as Name union select Name from Department Where Active=1"
            ' The command is built on the shared Conn. This handler does not open or close that
            ' connection.
            RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            ' DataAdapter.Fill adds rows to a table that already exists, so the shared "Name"
            ' table is cleared first. Without this, each opening of the screen would list every
            ' department again.
            If RegisterMicrosoftVisualStudio.ds.Tables("Name") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("Name").Clear()
            ' DataAdapter.Fill opens a closed connection itself and closes it again afterwards. It
            ' leaves an already open connection open.
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Name")
            ' Because the query adds a blank row, this count is at least 1 whenever the query
            ' runs.
            If RegisterMicrosoftVisualStudio.ds.Tables("Name").Rows.Count > 0 Then
                ' The combo is filled from the shared table, and the fourth argument is passed as
                ' Nothing.
                RegisterMicrosoftVisualStudio.PopulateComboV2(f1.ComboBoxDepartment, RegisterMicrosoftVisualStudio.ds.Tables("Name"), "Name", Nothing)
            End If
            ' This screen reads the department from Members by login name. The other screens read
            ' the latest EmployeeData row instead.
            Department = RegisterMicrosoftVisualStudio.GetSingleData("Members", "MemberDepartment", "select top 1 MemberDepartment from Members Where LoginName='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "'")

            ' The text is set before the user type check, so an Administrator with no department
            ' gets an empty, editable box.
            f1.ComboBoxDepartment.Text = Department
            ' Administrators keep the box editable and may open the screen without a department.
            ' Everyone else is locked to their own department and is stopped if none is set.
            If RegisterMicrosoftVisualStudio.UserType <> "Administrator" Then
                ' In Visual Basic, a String that is Nothing compares equal to "" with =. So a
                ' missing Members row and an empty MemberDepartment both take this branch. For
                ' example, a non-administrator whose MemberDepartment is Stores gets Stores in a
                ' locked combo, while one with no value sees the message and no screen.
                If Department = "" Then
                    MessageBox.Show("Please set your Department", RegisterMicrosoftVisualStudio.belnelor)
                    ' This leaves before Show, so the screen built above is never displayed.
                    Exit Sub
                Else
                    ' Disabling the combo keeps the Text preset above and stops the user from
                    ' choosing another department.
                    f1.ComboBoxDepartment.Enabled = False
                End If
            End If

            ' Show is reached only for administrators or for users with a non-empty department. A
            ' thrown lookup goes to the Catch instead.
            f1.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ManagementAuthorizationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManagementAuthorizationToolStripMenuItem.Click
        Try
            ' Authorization mode fills the authorizer fields and keeps the form's own title. The
            ' approval handler below uses the same class.
            Dim f1 As New InventoryRequisitionDepartmentAuthorize
            f1.MdiParent = Me
            ModUpdateDatabase.GetDepartmentList(f1.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f1.TextBoxRequisitionAuthorizeBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
            f1.TextBoxRequisitionAuthorizeByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
            f1.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' This is the same screen as authorization. Only this entry retitles it and fills the approver
    ''' fields instead of the authorizer fields.
    ''' </summary>
    Private Sub ManagementApprovalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManagementApprovalToolStripMenuItem.Click
        Try
            Dim f1 As New InventoryRequisitionDepartmentAuthorize
            f1.MdiParent = Me
            ' The title is set before the department lookup, unlike the requisition handlers,
            ' which set it afterwards. A lookup failure still prevents Show either way.
            f1.Text = "Authorization Approval"
            ModUpdateDatabase.GetDepartmentList(f1.ComboBoxDepartment, RegisterMicrosoftVisualStudio.UserType)
            f1.TextBoxAuthorizationApproveBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
            f1.TextBoxAuthorizationApproveByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
            f1.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub CustomerInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomerInvoiceToolStripMenuItem.Click
        ' Customer invoice settings open with no presets and no Try, like the other plain openers
        ' in this file.
        Dim f As New CustomerInvoiceSetting
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ProductionToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ProductionToolStripMenuItem2.Click
        ' The planning schedule screen gets no presets. Its only setup is the MDI parent.
        Dim NewMDIChild As New scm_PlanProductionSchedule
        ' Set the Parent Form of the Child window.
        NewMDIChild.MdiParent = Me
        ' Display the new form.
        NewMDIChild.Show()
    End Sub

    ''' <summary>
    ''' Unlike the approve handler, prepare does not preset the order source to Central.
    ''' </summary>
    Private Sub ToolStripMenuItemPurchaseOrderPrepare_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPurchaseOrderPrepare.Click
        Dim f1 As New scm_PurchaseOrder

        ' In prepare mode the order source combo keeps the form's own default, because only the
        ' approve handler assigns Central.
        f1.TextBoxPurchaseOrderPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        f1.TextBoxPurchaseOrderPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        f1.TextBoxPurchaseOrderPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")

        f1.MdiParent = Me
        f1.Text = "Purchase Order Prepare"
        ' The email group is hidden only here; the approve handler leaves it untouched.
        f1.GroupBoxEmail.Visible = False
        f1.Show()
    End Sub

    Private Sub ApproveToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem8.Click
        Dim f1 As New scm_PurchaseOrder

        ' Approve mode presets the order source to Central, then fills the approver fields and the
        ' EmployeeData department.
        f1.ComboBoxPurchaseOrderFrom.Text = "Central"
        f1.TextBoxPurchaseOrderApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName + "#" + RegisterMicrosoftVisualStudio.UserFullName
        f1.TextBoxPurchaseOrderApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        f1.TextBoxPurchaseOrderApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")

        f1.MdiParent = Me
        f1.Text = "Purchase Order Approve"
        ' As with the requisition approvals, Save is hidden and the order status combo is enabled
        ' for the approver.
        f1.ButtonSave.Visible = False
        f1.ComboBoxPurchaseOrderStatus.Enabled = True
        f1.Show()
    End Sub

    Private Sub StyleCuttingRecevieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StyleCuttingRecevieToolStripMenuItem.Click
        ' The cutting and QC screens from here down open with no presets and no Try, so an
        ' exception while constructing one leaves the handler uncaught.
        Dim f As New scm_CuttingCollection
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ProductionTransferToQCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionTransferToQCToolStripMenuItem.Click
        Dim f As New scm_CuttingCollectionTransferQC
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub QCTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QCTypeToolStripMenuItem.Click
        ' QC types and defect types are set-up screens that open the same way as the cutting
        ' screens around them.
        Dim f As New scm_QC_Type
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DefectTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefectTypeToolStripMenuItem.Click
        Dim f As New scm_DefectType
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DistributionToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DistributionToolStripMenuItem2.Click
        Dim f As New scm_CuttingQCDistribution
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub DefectRecordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefectRecordToolStripMenuItem.Click
        Dim f As New scm_CuttingQCDefects
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub ReceiveFromDistributionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReceiveFromDistributionToolStripMenuItem.Click
        Dim f As New scm_CuttingQCDistributionReceive
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub TransferToStoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferToStoreToolStripMenuItem.Click
        Dim f As New scm_CuttingQCTransferStore
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemSettingInventoryProduct_Click(sender As Object, e As EventArgs) Handles MenuItemSettingInventoryProduct.Click
        ' The product and ingredient settings screens get no data from this handler. Each new
        ' instance loads whatever it needs itself.
        Dim f As New Product
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemSettingInventoryIngredience_Click(sender As Object, e As EventArgs) Handles MenuItemSettingInventoryIngredience.Click
        Dim f As New ProductIngredience
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemProductSale_Click(sender As Object, e As EventArgs) Handles MenuItemProductSale.Click
        ' The sale entry opens SalesLotWise, and the admin edit item opens a separate SalesEdit
        ' class.
        Dim f As New SalesLotWise
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemInventoryAdminEditSale_Click(sender As Object, e As EventArgs) Handles MenuItemInventoryAdminEditSale.Click
        Dim f As New SalesEdit
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemDuplicateInvoice_Click(sender As Object, e As EventArgs) Handles MenuItemDuplicateInvoice.Click
        ' Duplicate invoice opens the SearchInvoice screen, not a form named after duplicates.
        Dim f As New SearchInvoice
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemPriceQuotation_Click(sender As Object, e As EventArgs) Handles MenuItemPriceQuotation.Click
        Dim f As New InventoryPriceQuotation
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemInventoryStatusItemReceive_Click(sender As Object, e As EventArgs) Handles MenuItemInventoryStatusItemReceive.Click
        Dim f As New InventoryItemReceiveStatus
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemInventoryStatusStock_Click(sender As Object, e As EventArgs) Handles MenuItemInventoryStatusStock.Click
        Dim f As New InventoryStockStatus
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockInProductReceive_Click(sender As Object, e As EventArgs) Handles MenuItemStockInProductReceive.Click
        ' Product receive opens StockInProductReceiveMulty, a different class from the department
        ' receive screen that GetDepartmentList fills.
        Dim f As New StockInProductReceiveMulty
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockInProductTransfer_Click(sender As Object, e As EventArgs) Handles MenuItemStockInProductTransfer.Click
        Dim f As New StockInProductTransfer
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockInSaleReturn_Click(sender As Object, e As EventArgs) Handles MenuItemStockInSaleReturn.Click
        Dim f As New StockInProductReturn
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockOutPartyReturn_Click(sender As Object, e As EventArgs) Handles MenuItemStockOutPartyReturn.Click
        Dim f As New StockOutProductPartyReturn
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockOutProductConsume_Click(sender As Object, e As EventArgs) Handles MenuItemStockOutProductConsume.Click
        ' The consume item opens StockOutProductWastage. The class name, not the menu name,
        ' decides which screen appears.
        Dim f As New StockOutProductWastage
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemStockOutProductTransfer_Click(sender As Object, e As EventArgs) Handles MenuItemStockOutProductTransfer.Click
        Dim f As New StockOutProductTransfer
        f.MdiParent = Me
        f.Show()
    End Sub

    Private Sub MenuItemUserWiseNetIncome_Click(sender As Object, e As EventArgs) Handles MenuItemUserWiseNetIncome.Click
        Dim f As New PMS_NetIncomeCalculation
        ' PMS_NetIncomeCalculation is given the Inventory title here, before MdiParent and Show,
        ' so the window opens already titled.
        f.Text = "Inventory User Wise Net Income"
        f.MdiParent = Me
        f.Show()
    End Sub

End Class
