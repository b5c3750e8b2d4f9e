' Stand-in for the i00SpellCheck library, which underlines misspelt words in text boxes while the
' user types. There is no dictionary or underlining here: it only keeps which controls have spell
' checking turned on.
Namespace Global.i00SpellCheck

    Public Module SpellCheckFormExtension
        Private ReadOnly Enabled As New HashSet(Of Control)

        Public Sub EnableSpellCheck(ByVal control As Control)
            Enabled.Add(control)
        End Sub

        Public Sub DisableSpellCheck(ByVal control As Control)
            Enabled.Remove(control)
        End Sub
    End Module

End Namespace
