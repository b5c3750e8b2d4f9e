' Declares a designer-generated Windows form class holding its component container and two private
' fields, one integer and one date.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PatientOperationList
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private col As Integer

    Private trackDate As Date

End Class
