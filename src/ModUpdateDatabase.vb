Imports System.Data.OleDb

Public Module ModUpdateDatabase
    ''' <summary>HL7 version of the connected analyser (LISHostInfo), which picks the acknowledgement form.</summary>
    Public Hl7Version As String = ""

    ''' <summary>
    ''' Fills the combo with the departments the user may work for: an Administrator gets every
    ''' active department (and a blank choice), any other user only the department of their latest
    ''' EmployeeData row.
    ''' </summary>
    Public Sub GetDepartmentList(ByVal cbo As ComboBox, ByVal UserType As String)
        Dim dt As New DataTable("DepartmentList")
        If UserType = "Administrator" Then
            SqlText = "select '' as Name union select Name from Department Where Active=1"
            cmd = New OleDbCommand(SqlText, Conn)
        Else
            SqlText = "select Name from Department Where Active=1 and Name=(select top 1 DepartmentName from EmployeeData Where EmployeeID=? order by JoiningDateTime desc)"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@EmployeeID", UserName)
        End If
        da.SelectCommand = cmd
        da.Fill(dt)
        PopulateComboV2(cbo, dt, "Name", "Name")
    End Sub
End Module
