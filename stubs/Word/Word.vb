' Stand-in for Microsoft Word automation (Microsoft.Office.Interop.Word), a host program that can't
' be had here. Documents.Open reads the file's text (an RTF or plain-text report template), Find
' replaces in it, and Save writes it back to the same file. The file is read and written one byte
' per character, so bytes outside the replaced text stay as they were.
Namespace Global.Microsoft.Office.Interop.Word

    Public Enum WdReplace
        wdReplaceAll = 2
    End Enum

    Public Class Application
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        ' Word's Open takes these arguments by position; only FileName is used here.
        Public Function Open(ByVal FileName As Object, Optional ByVal ConfirmConversions As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing,
                             Optional ByVal AddToRecentFiles As Object = Nothing, Optional ByVal PasswordDocument As Object = Nothing, Optional ByVal PasswordTemplate As Object = Nothing,
                             Optional ByVal Revert As Object = Nothing, Optional ByVal WritePasswordDocument As Object = Nothing, Optional ByVal WritePasswordTemplate As Object = Nothing,
                             Optional ByVal Format As Object = Nothing, Optional ByVal Encoding As Object = Nothing, Optional ByVal Visible As Object = Nothing,
                             Optional ByVal OpenAndRepair As Object = Nothing, Optional ByVal DocumentDirection As Object = Nothing, Optional ByVal NoEncodingDialog As Object = Nothing,
                             Optional ByVal XMLTransform As Object = Nothing) As Document
            Return New Document(CStr(FileName))
        End Function
    End Class

    Public Class Document
        Friend Shared ReadOnly Latin1 As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)
        Friend ReadOnly Path As String
        Friend Text As String

        Friend Sub New(ByVal path As String)
            Me.Path = path
            Text = System.IO.File.ReadAllText(path, Latin1)
        End Sub

        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        Public Sub Save()
            System.IO.File.WriteAllText(Path, Text, Latin1)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Doc As Document

        Friend Sub New(ByVal doc As Document)
            Me.Doc = doc
        End Sub

        Public ReadOnly Property Find As Find
            Get
                Return New Find(Doc)
            End Get
        End Property
    End Class

    Public Class Find
        Private ReadOnly Doc As Document

        Friend Sub New(ByVal doc As Document)
            Me.Doc = doc
        End Sub

        ' Like Word's, the search ignores case. Returns whether the text was found.
        Public Function Execute(Optional ByVal FindText As Object = Nothing, Optional ByVal ReplaceWith As Object = Nothing, Optional ByVal Replace As Object = Nothing) As Boolean
            Dim what As String = CStr(FindText)
            If String.IsNullOrEmpty(what) OrElse Doc.Text.IndexOf(what, StringComparison.OrdinalIgnoreCase) < 0 Then Return False
            If Replace IsNot Nothing AndAlso CInt(Replace) = WdReplace.wdReplaceAll Then
                Doc.Text = Strings.Replace(Doc.Text, what, Encode(CStr(ReplaceWith)), Compare:=CompareMethod.Text)
            End If
            Return True
        End Function

        ' Replacement text as it is stored in the file: RTF escapes in an RTF document, UTF-8 bytes
        ' in a plain one.
        Private Function Encode(ByVal value As String) As String
            If value Is Nothing Then Return ""
            If Not Doc.Text.StartsWith("{\rtf") Then Return Document.Latin1.GetString(System.Text.Encoding.UTF8.GetBytes(value))
            Dim sb As New System.Text.StringBuilder
            For Each ch In value
                If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                    sb.Append("\"c).Append(ch)
                ElseIf AscW(ch) > 127 Then
                    sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                Else
                    sb.Append(ch)
                End If
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
