Public Class DefaultSettingAirline

End Class
