' Handles the schedule grid of the production planning form: numbering rows, totalling quantity
' and shipping figures, merging "#"-separated item lines into summary grids, and picking a
' schedule or plan number through the general search form. Each search button works in two steps.
' The click handler clears the form and passes a query to the search form, and the button's
' GotFocus handler later reads the pick from the shared gSearchValue and empties it again.
' Selecting a row in DataGridView1 drives the labels and LoadDetails, while removing rows
' refreshes the totals.
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial numbers are written when a row is entered, so an entered row shows its 1-based
    ''' position, e.g. row index 4 gets 5.
    ''' </summary>
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        DataGridView1.Item("SN", e.RowIndex).Value = (e.RowIndex + 1)
    End Sub

    ''' <summary>
    ''' Rebuilds dgv from scratch by reading the ItemType column of every grid row, where each cell
    ''' holds item lines whose fields are separated by "#". Field 1 is the item name and the merge
    ''' key. A matching summary row gets fields 2, 3, 6 and 7 added to columns 2, 3, 6 and 7 through
    ''' Val, while column 4 keeps its first value. E.g. two "Fabric 1" lines with 10 in field 2
    ''' leave 20 in column 2.
    ''' </summary>
    Private Sub ShowSummary(ByRef dgv As DataGridView, ByVal ItemType As String)
        Try
            dgv.Rows.Clear()
            For i = 0 To DataGridView1.Rows.Count - 2
                If Not IsNothing(DataGridView1.Item(ItemType, i).Value) Then
                    Dim items() As String
                    ' The cell text is split into lines, and the j loop reads every element but
                    ' the last.
                    items = DataGridView1.Item(ItemType, i).Value.ToString.Split(vbCrLf)
                    'Fabric#Fabric 1#10#kg#1.2#12#5#2.4#10

                    For j = 0 To UBound(items) - 1
                        ' Lines with an empty name are not summarised.
                        If items(j).Split("#")(1) <> "" Then
                            ' The bound is fixed when the loop starts, so l reaching the old row
                            ' count means no row matched and a new one is appended; the loop then
                            ' ends.
                            For l = 0 To dgv.Rows.Count
                                If Not l = dgv.Rows.Count AndAlso dgv.Item(1, l).Value = items(j).Split("#")(1) Then
                                    dgv.Item(2, l).Value = Val(dgv.Item(2, l).Value) + Val(items(j).Split("#")(2))
                                    dgv.Item(3, l).Value = Val(dgv.Item(3, l).Value) + Val(items(j).Split("#")(3))
                                    dgv.Item(4, l).Value = Val(dgv.Item(4, l).Value)
                                    dgv.Item(6, l).Value = Val(dgv.Item(6, l).Value) + Val(items(j).Split("#")(6))
                                    dgv.Item(7, l).Value = Val(dgv.Item(7, l).Value) + Val(items(j).Split("#")(7))
                                    Exit For
                                ElseIf l = dgv.Rows.Count Then
                                    dgv.Rows.Add()
                                    ' Column 0 takes the new row's 1-based serial number.
                                    dgv.Item(0, dgv.Rows.Count - 1).Value = dgv.Rows.Count
                                    dgv.Item(1, dgv.Rows.Count - 1).Value = items(j).Split("#")(1)
                                    dgv.Item(2, dgv.Rows.Count - 1).Value = items(j).Split("#")(2)
                                    dgv.Item(3, dgv.Rows.Count - 1).Value = items(j).Split("#")(3)
                                    dgv.Item(4, dgv.Rows.Count - 1).Value = items(j).Split("#")(4)
                                    dgv.Item(6, dgv.Rows.Count - 1).Value = items(j).Split("#")(6)
                                    dgv.Item(7, dgv.Rows.Count - 1).Value = items(j).Split("#")(7)
                                    ' The unit is looked up once per new item name; single quotes
                                    ' in the name are doubled to keep the SQL literal intact.
                                    dgv.Item(8, dgv.Rows.Count - 1).Value = RegisterMicrosoftVisualStudio.GetSingleData("scm_Items", "ItemUnit", "Select top 1 ItemUnit from scm_Items where ItemName='" & items(j).Split("#")(1).Replace("'", "''") & "'")

                                End If
                            Next
                        End If
                    Next
                End If
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub


    ''' <summary>
    ''' LoadDetails runs only after frmshown is set to 1.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If frmshown = 1 Then
            LoadDetails()
        End If
    End Sub

    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        Try
            recalculateTotal(e.RowIndex)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Sums five grid columns over all rows and writes them to the total text boxes. Val turns
    ''' empty or non-numeric cells into 0, so a blank row adds nothing. The inner Try shows a
    ''' failing cell's message and still writes the partial sums.
    ''' </summary>
    Private Sub recalculateTotal(ByVal rindex As Integer)
        Try
            Dim Qty, CTN, CBM, GrossWeight, NetWeight As Double
            Qty = 0
            CTN = 0
            CBM = 0
            GrossWeight = 0
            NetWeight = 0
            Dim RowNo As Integer
            With DataGridView1
                Try
                    ' The grid takes no new-entry row, so every row is totalled.
                    For RowNo = 0 To .Rows.Count - 1
                        Qty = Qty + Val(.Item("Qty", RowNo).Value)
                        CTN = CTN + Val(.Item("CTN", RowNo).Value)
                        CBM = CBM + Val(.Item("CBM", RowNo).Value)
                        GrossWeight = GrossWeight + Val(.Item("GrossWeight", RowNo).Value)
                        NetWeight = NetWeight + Val(.Item("NetWeight", RowNo).Value)
                    Next
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            TextBoxTotalQTY.Text = Qty
            TextBoxTotalCTN.Text = CTN
            TextBoxTotalCBM.Text = CBM
            TextBoxTotalGrossWeight.Text = GrossWeight
            TextBoxTotalNetWeight.Text = NetWeight
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Clicks on the header row (index -1) and repeat clicks on the current row are ignored, so
        ' LoadDetails runs once per row change.
        If e.RowIndex >= 0 AndAlso Not CurrentRowNo = e.RowIndex Then
            CurrentRowNo = e.RowIndex
            LabelStyleNo.Text = DataGridView1.Item("StyleNo", e.RowIndex).Value


            ' Shown as a two-digit day, an upper-cased abbreviated month and a four-digit year.
            LabelBuyerProposedDeliveryDate.Text = CDate(DataGridView1.Item("BuyerProposedDeliveryDate", e.RowIndex).Value).ToString("dd/MMM/yyyy").ToUpper
            LoadDetails()

        End If
    End Sub

    Private Sub ButtonPlanNumber_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlanNumber.GotFocus

        ' gSearchValue carries a "#"-separated pick from the search form; without one the plan
        ' number is left as it is. The added "#" makes Split yield at least one element.
        If gSearchValue = "" Then Exit Sub
        gSearchValue = gSearchValue & "#"
        TextBoxPlanNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxPlanNumber.Text <> "" Then
            TextBoxPlanNumber.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Starts a fresh schedule search: the form and grid are cleared and gSearchValue is emptied,
    ''' so ButtonPlanSchedule_GotFocus won't reuse an old pick.
    ''' </summary>
    Private Sub ButtonPlanSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlanSchedule.Click
        ClearForm()
        DataGridView1.Rows.Clear()
        TextBoxScheduleNo.Text = ""
        Dim objGeneralSearch = New FormGeneralSearch

        gSearchValue = ""
        ' Lists each schedule entered between the start of the From day and the last millisecond
        ' of the To day. The STUFF and FOR XML PATH part joins its distinct plan numbers with ", "
        ' and drops the leading comma, and RefPo comes from the sales order of the schedule's
        ' plan.
        SqlText = "select Distinct ScheduleNo, (SELECT STUFF((SELECT Distinct ', ' + PlanNo FROM scm_PlanningSchedule ps Where ps.ScheduleNo=s.ScheduleNo FOR XML PATH('')),1,1,'')) as SchedulePlans, (select (select top 1 RefPO from scm_SalesOrder Where SalesOrderNumber=OrderNumber) from scm_Planning Where PlanNo = s.PlanNo) as RefPo,  ProductionStartDate, ProductionEndDate, Remarks, EntryBy, ScheduleStatus from [scm_PlanningSchedule] s Where EntryOn>='" & DateTimePickerDateFrom.Value.Date & "' and EntryOn<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'"
        ' The current time keeps each list's title distinct.
        objGeneralSearch.Text = "Planning_Schedule_List_" & Now.ToString
        objGeneralSearch.ComboBoxNoofColumns.Text = 7

        objGeneralSearch.PassQuery(SqlText)
    End Sub

    ''' <summary>
    ''' Same pattern as ButtonPlanNumber_GotFocus, but fills the schedule number from the first
    ''' field of the pick.
    ''' </summary>
    Private Sub ButtonPlanSchedule_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlanSchedule.GotFocus
        If gSearchValue = "" Then Exit Sub
        gSearchValue = gSearchValue & "#"
        TextBoxScheduleNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxScheduleNo.Text <> "" Then
            TextBoxScheduleNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The three stage grids number their rows the same way as DataGridView1.
    ''' </summary>
    Private Sub DataGridViewCutting_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCutting.RowEnter
        DataGridViewCutting.Item("SNCutting", e.RowIndex).Value = (e.RowIndex + 1)
    End Sub

    Private Sub DataGridViewSwing_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwing.RowEnter
        DataGridViewSwing.Item("SNSwing", e.RowIndex).Value = (e.RowIndex + 1)
    End Sub

    Private Sub DataGridViewFinishing_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishing.RowEnter
        DataGridViewFinishing.Item("SNFinishing", e.RowIndex).Value = (e.RowIndex + 1)
    End Sub

End Class
