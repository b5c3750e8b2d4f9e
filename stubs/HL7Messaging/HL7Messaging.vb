' Stand-in for the HL7Messaging library: an HL7 v2 message as a list of segments, parsed from and
' serialized to the pipe-delimited form (segments ended by carriage returns, fields split by the
' separator that follows "MSH"; in MSH that separator is field 1 and the encoding characters are
' field 2). MLLP framing characters around the message are dropped when parsing.
Namespace Global.HL7Messaging

    Public Class Message
        Private ReadOnly Segments As New List(Of Segment)

        Public Sub Add(ByVal segment As Segment)
            Segments.Add(segment)
        End Sub

        Public Sub Parse(ByVal text As String)
            Segments.Clear()
            Dim separator As String = "|"
            For Each line In text.Replace(Chr(&HB), "").Replace(Chr(&H1C), "").Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If line.StartsWith("MSH") AndAlso line.Length > 3 Then separator = line.Substring(3, 1)
                Dim parts = line.Split({separator}, StringSplitOptions.None)
                Dim seg As New Segment(parts(0))
                If parts(0) = "MSH" Then
                    seg.Field(1, separator)
                    For i = 1 To parts.Length - 1
                        seg.Field(i + 1, parts(i))
                    Next
                Else
                    For i = 1 To parts.Length - 1
                        seg.Field(i, parts(i))
                    Next
                End If
                Segments.Add(seg)
            Next
        End Sub

        Public Function Serialize() As String
            Dim msh = Segments.Find(Function(s) s.Name = "MSH")
            Dim separator As String = If(msh IsNot Nothing AndAlso msh.Fields.Count > 0 AndAlso msh.Fields(0) <> "", msh.Fields(0), "|")
            Dim sb As New System.Text.StringBuilder
            For Each seg In Segments
                sb.Append(seg.Name)
                If seg.Name = "MSH" Then
                    sb.Append(separator)
                    sb.Append(String.Join(separator, seg.Fields.Skip(1)))
                Else
                    For Each f In seg.Fields
                        sb.Append(separator).Append(f)
                    Next
                End If
                sb.Append(vbCr)
            Next
            Return sb.ToString()
        End Function

        ' MSH-10, the sender's message control ID.
        Public ReadOnly Property MessageControlId As String
            Get
                Dim msh = Segments.Find(Function(s) s.Name = "MSH")
                If msh Is Nothing OrElse msh.Fields.Count < 10 Then Return ""
                Return msh.Fields(9)
            End Get
        End Property
    End Class

    Public Class Segment
        Friend ReadOnly Name As String
        ' Fields(0) is field 1.
        Friend ReadOnly Fields As New List(Of String)

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub Field(ByVal index As Integer, ByVal value As String)
            While Fields.Count < index
                Fields.Add("")
            End While
            Fields(index - 1) = value
        End Sub
    End Class

End Namespace
