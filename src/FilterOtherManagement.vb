' Runs the reports for the Other Management module in Crystal Reports. The form's Text holds the
' name of the chosen report and decides which query runs, which inputs are visible and which .rpt
' file is loaded. On load, a grid is filled with the reports this user type may see. Choosing a
' row changes Text, which updates the controls and may load the member list. The four date and
' time pickers set FromDateTime and ToDateTime, and ButtonShowReport runs the query with those
' bounds and opens the result in a maximized Report form.
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class FilterOtherManagement
    ''' <summary>
    ''' Both bounds start at the moment the form is created and change only when PopulateSalaryOn
    ''' runs after a picker changes.
    ''' </summary>
    Dim FromDateTime As Date = Now
    Dim ToDateTime As Date = Now
    Private Sub ButtonShowReport_Click(sender As Object, e As EventArgs) Handles ButtonShowReport.Click
        ' This only checks that the report list has rows. The report to run is taken from Text,
        ' not from the grid's selection.
        If DataGridView1.Rows.Count < 1 Then
            MessageBox.Show("No Report To Show.")
            Exit Sub
        End If
        'Release 2.5.13 Member List------start
        If Me.Text = "OtherManagement Members Payments" Then
            ' ReportOption 1 returns all members for the date range, and option 2 below returns a
            ' single member.
            SqlText = "exec spMembershipRecords @DateFrom='" & FromDateTime & "', @DateTo='" & ToDateTime & "', " & _
                           "@ReportOption=" & 1
        End If
        If Me.Text = "OtherManagement Individual Member Payments" Then
            ' The ? marker is filled positionally by the parameter added before Fill. OleDb
            ' matches parameters by order, so the "@MemberId" name there is not used for binding.
            SqlText = "exec spMembershipRecords @MemberId=?, @DateFrom='" & FromDateTime & "',@DateTo='" & ToDateTime & "',@ReportOption=" & 2
        End If
        'Release 2.5.13 Member List------end
        If Me.Text = "OtherManagement Company Fund In" Then
            SqlText = "exec spCompanyFundRecords '" & FromDateTime & "','" & ToDateTime & "'"
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            If Me.Text = "OtherManagement Individual Member Payments" Then
                cmd.Parameters.AddWithValue("@MemberId", ComboBoxMember.Text)
            End If
            da.SelectCommand = cmd
            ' The shared DataSet table "Reports" is refilled by different procedures, so
            ' constraint checking is turned off for the fill.
            ds.EnforceConstraints = False
            'Release 2.5.11 : Member List------start
            If Not ds.Tables("Reports") Is Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            ' An empty result ends the method before any report file is loaded. The cursor is
            ' reset first because this exit skips the reset at the end.
            If ds.Tables("Reports").Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Belnelor")
                Exit Sub
            End If
        Catch ex As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim Report As New ReportDocument
            If Me.Text = "OtherManagement Members Payments" Or Me.Text = "OtherManagement Individual Member Payments" Then
                Report.Load(ResourcePath & "\Reports\CrystalReportOtherMembersPayments.rpt")
            End If
            If Me.Text = "OtherManagement Company Fund In" Then
                Report.Load(ResourcePath & "\Reports\CrystalReportOtherCompanyFundIn.rpt")
            End If
            ' The loaded report is bound to the freshly filled table before its parameters are
            ' set.
            Report.SetDataSource(ds.Tables("Reports"))
            If Me.Text = "OtherManagement Members Payments" Or Me.Text = "OtherManagement Individual Member Payments" Then
                Report.SetParameterValue("DateFrom", FromDateTime)
                Report.SetParameterValue("DateTo", ToDateTime)
                Report.SetParameterValue("CompanyTitle", companyTitle)
            ElseIf Me.Text = "OtherManagement Company Fund In" Then
                Report.SetParameterValue("DateFrom", FromDateTime)
                Report.SetParameterValue("DateTo", ToDateTime)
                Report.SetParameterValue("PadPrint", False)
            Else
                Report.SetParameterValue("DateFrom", FromDateTime)
                Report.SetParameterValue("DateTo", ToDateTime)
            End If
            ' The viewer opens as a child of the same MDI parent as this filter form.
            Dim Frm As New Report
            Frm.CrystalReportViewer1.ReportSource = Report
            Frm.CrystalReportViewer1.Refresh()
            Frm.WindowState = FormWindowState.Maximized
            Frm.MdiParent = Me.MdiParent
            Frm.Show()
            'Release 2.5.11 : Member List------end
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Filter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        ' Assigning this value fires DateTimePickerTimeFrom_ValueChanged, which runs
        ' PopulateSalaryOn. That call sets FromDateTime to today at midnight, plus the time of
        ' DTPTo's picker as the upper bound.
        DateTimePickerTimeFrom.Value = Now.ToShortDateString & " 00:00:00 AM"
        ' There are three visibility levels. "Administrator" sees every active report of the
        ' module, "Advance User" sees all but the administrator-only ones, and any other user type
        ' sees only "Normal User" reports. All are sorted by ReportOrder.
        If UserType = "Administrator" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] " & _
                    "FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Other Management' " & _
                    "order by ReportOrder"
        ElseIf UserType = "Advance User" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] " & _
                    "FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor<>'Administrator' and ReportForModule='Other Management' " & _
                    "order by ReportOrder"
        Else
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] " & _
                    "FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor='Normal User' and ReportForModule='Other Management' " & _
                    "order by ReportOrder"
        End If
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("OtherManagementReports") Is Nothing Then
            ds.Tables("OtherManagementReports").Clear()
        End If
        da.Fill(ds, "OtherManagementReports")
        If ds.Tables("OtherManagementReports").Rows.Count > 0 Then
            DataGridView1.Rows.Clear()
            With ds.Tables("OtherManagementReports")
                ' i advances in step with r, so grid row i always receives data row r.
                Dim i As Integer = 0
                Dim r As Integer
                For r = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("ReportName", i).Value = .Rows(r)("ReportName")
                    DataGridView1.Item("ReportTitle", i).Value = .Rows(r)("ReportTitle")
                    i = i + 1
                Next
            End With
            If DataGridView1.Rows.Count > 0 Then
                ' Setting Text to the first report name raises TextChanged, so the member list
                ' loads at once when that report comes first.
                Text = DataGridView1.Item("ReportName", 0).Value
            End If
        End If
        RedesignControls()
    End Sub

    ''' <summary>
    ''' All optional inputs are hidden first. Only the member label and combo are shown again, and
    ''' only for the individual member report.
    ''' </summary>
    Private Sub RedesignControls()
        LabelMembershipOf.Visible = False
        LabelMember.Visible = False
        ComboBoxMembershipOf.Visible = False
        ComboBoxMember.Visible = False
        If Text = "OtherManagement Individual Member Payments" Then
            LabelMember.Visible = True
            ComboBoxMember.Visible = True
        End If
    End Sub
    Private Sub DTPFrom_ValueChanged(sender As Object, e As EventArgs) Handles DTPFrom.ValueChanged
        PopulateSalaryOn()
    End Sub

    Private Sub DateTimePickerTimeFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerTimeFrom.ValueChanged
        PopulateSalaryOn()
    End Sub

    Private Sub DTPTo_ValueChanged(sender As Object, e As EventArgs) Handles DTPTo.ValueChanged
        PopulateSalaryOn()
    End Sub

    Private Sub DateTimePickerTimeTo_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerTimeTo.ValueChanged
        PopulateSalaryOn()
    End Sub

    ''' <summary>
    ''' Joins the calendar date of one picker with the time of day of its paired time picker. For
    ''' example, DTPFrom on some day with DateTimePickerTimeFrom at 00:00:00 gives that day at
    ''' midnight. The joined string is converted implicitly to Date when assigned.
    ''' </summary>
    Private Sub PopulateSalaryOn()
        FromDateTime = DTPFrom.Value.ToShortDateString & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        ToDateTime = DTPTo.Value.ToShortDateString & " " & DateTimePickerTimeTo.Value.ToLongTimeString
        SqlText = "Select Distinct SalaryOn from EmployeeSalary where SalaryOn between '" & FromDateTime & "' and '" & ToDateTime & "'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("SalaryOn") Is Nothing Then
            ds.Tables("SalaryOn").Clear()
        End If
        da.Fill(ds, "SalaryOn")
        ' The combo is refilled only when salary dates exist in the range. Otherwise it keeps
        ' whatever items it had before.
        If ds.Tables("SalaryOn").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxMembershipOf, ds.Tables("SalaryOn"), "SalaryOn", "SalaryOn")
        End If
    End Sub

    Private Sub PopulateMemberList()

        ' upper() makes the exclusion of the ADMIN member case-insensitive.
        SqlText = "select distinct MemberID from Membership where upper(MemberID)<>'ADMIN'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("Members") Is Nothing Then
            ds.Tables("Members").Clear()
        End If
        da.Fill(ds, "Members")

        If ds.Tables("Members").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxMember, ds.Tables("Members"), "MemberID", "MemberID")

        End If
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' The event can fire while the grid is being filled or cleared and has no current row, so
        ' the method stops here.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.Index < 0 Then Exit Sub
        Me.Text = DataGridView1.Item("ReportName", Me.DataGridView1.CurrentRow.Index).Value
        RedesignControls()
    End Sub

    ''' <summary>
    ''' The member list is requeried each time Text becomes the individual member report, whether
    ''' from Filter_Load or from a grid selection.
    ''' </summary>
    Private Sub FilterOtherManagement_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        If Me.Text = "OtherManagement Individual Member Payments" Then
            PopulateMemberList()
        End If
    End Sub
    ''' <summary>
    ''' Sets the label captions for the chosen language and resizes every Label placed directly on
    ''' the form. "BN" enlarges each font by 3 points, for example from 9 to 12. Any other language
    ''' shrinks each font by 3, for example from 9 to 6. Each call shifts the sizes again, so the
    ''' result depends on how many times this runs.
    ''' </summary>
    Private Sub languageSettings(ByVal SystemLanguage As String)
        Dim ctr As Control
        Dim SystemFont As Font
        If SystemLanguage = "BN" Then
            LabelDateFrom.Text = "শুরু তারিখ"
            LabelDateTo.Text = "তারিখ পর্যন্ত"
            LabelMember.Text = "সদস্য"
            LabelMembershipOf.Text = "সংগঠন"
            For Each ctr In Me.Controls.OfType(Of Label)()
                SystemFont = ctr.Font
                ctr.Font = New Font(SystemFont.Name, SystemFont.Size + 3, SystemFont.Style, SystemFont.Unit)
            Next
        Else
            LabelDateFrom.Text = "Date From"
            LabelDateTo.Text = "Date To"
            LabelMember.Text = "Member"
            LabelMembershipOf.Text = "Membership Of"
            For Each ctr In Me.Controls.OfType(Of Label)()
                SystemFont = ctr.Font
                ctr.Font = New Font(SystemFont.Name, SystemFont.Size - 3, SystemFont.Style, SystemFont.Unit)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs once, when the form is first shown, after the controls created during Load exist.
    ''' </summary>
    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        languageSettings(SystemLanguage)
    End Sub
End Class
