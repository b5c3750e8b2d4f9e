Namespace SMS.Encoder
    ''' <summary>PDU-mode SMS settings: TP-DCS (data coding scheme) and TP-VPF (validity period format) values of GSM 03.40.</summary>
    Public Class SMS
        Public Enum ENUM_TP_DCS
            DefaultAlphabet = &H0
            EightBitData = &H4
            UCS2 = &H8
        End Enum

        Public Enum ENUM_TP_VPF
            NotPresent = &H0
            Enhanced = &H8
            Relative = &H10
            Absolute = &H18
        End Enum
    End Class
End Namespace
