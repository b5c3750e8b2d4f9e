Namespace My.Resources

    ''' <summary>
    ''' The pictures the forms use. The artwork is missing, so each is a blank placeholder.
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property PMSPro As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property RetailPro As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property StudentManagementBackground As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property HotelManagementBackgraound As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property Airline_Background As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property scm_Background As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
        Friend ReadOnly Property Search As System.Drawing.Bitmap = New System.Drawing.Bitmap(16, 16)
        Friend ReadOnly Property DefaultProduct As System.Drawing.Bitmap = New System.Drawing.Bitmap(1, 1)
    End Module

End Namespace
