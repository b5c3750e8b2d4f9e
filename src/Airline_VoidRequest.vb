' Lists Airline void requests not yet voided whose entry time falls within the DTPFrom–DTPTo days,
' shown in a grid. Loading clears every table of the shared dataset and then calls
' FillPendingRequest, which queries through the shared connection, command and adapter, fills
' table "VoidRequest" and copies each row into DataGridViewPendingRequest.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_VoidRequest
    Inherits System.Windows.Forms.Form

    Private Sub Airline_VoidRequest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        Me.WindowState = FormWindowState.Maximized

        FillPendingRequest()
    End Sub

    Private Sub FillPendingRequest()
        ' The two ? placeholders are OleDb positional parameters, so they bind in the order added
        ' below. Branch comes from the first matching collection item, or '' when none exists.
        RegisterMicrosoftVisualStudio.SqlText = "select *,coalesce((select top 1 Branch from Airline_CollectionEntryItems Where ReceiptNo=ID),'') as Branch from AlnoLia_VOID_Requests Where Module='Airline' and EntryOn>=? and EntryOn<=? and VoidOn is Null"

        RegisterMicrosoftVisualStudio.cmd = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        ' Whole days are covered: picking the same day in both pickers spans 00:00:00 to 23:59:59
        ' of it.
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@FromDate", CDate(DTPFrom.Value.Date & " 00:00:00"))
        RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@ToDate", CDate(DTPTo.Value.Date & " 23:59:59"))
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd

        ' Clearing first keeps Fill from appending to the previous results.
        If Not RegisterMicrosoftVisualStudio.ds.Tables("VoidRequest") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("VoidRequest").Clear()

        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "VoidRequest")

        DataGridViewPendingRequest.Rows.Clear()

        With RegisterMicrosoftVisualStudio.ds.Tables("VoidRequest")
            Dim i, j As Integer
            For i = 0 To .Rows.Count - 1

                DataGridViewPendingRequest.Rows.Add()

                ' j starts at 0 and rises with i, so it indexes the row just added.
                DataGridViewPendingRequest.Item("RequestForm", j).Value = .Rows(i)("RequestForm")

                DataGridViewPendingRequest.Item("ID", j).Value = .Rows(i)("ID")

                DataGridViewPendingRequest.Item("RequestFor", j).Value = .Rows(i)("RequestFor")

                ' Quotes in the login are doubled so it stays inside the SQL string literal.
                DataGridViewPendingRequest.Item("RequestBy", j).Value = .Rows(i)("EntryBy") + " - " + RegisterMicrosoftVisualStudio.GetSingleData("Members", "MemberName", "select top 1 MemberName from Members Where LoginName='" & Replace(.Rows(i)("EntryBy").ToString(), "'", "''") & "'")
                DataGridViewPendingRequest.Item("RequestDate", j).Value = .Rows(i)("EntryOn")
                DataGridViewPendingRequest.Item("dgvBranch", j).Value = .Rows(i)("Branch")

                j = j + 1
            Next
        End With

    End Sub

End Class
