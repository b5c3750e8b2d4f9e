Namespace My

    ''' <summary>
    ''' The program starts with the login. ERPForm and Main outlive it, so the program ends when
    ''' its last form closes.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AlnoLia.LogIn
        End Sub
    End Class

End Namespace
