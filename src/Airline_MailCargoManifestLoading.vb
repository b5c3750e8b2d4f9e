Public Class Airline_MailCargoManifestLoading

End Class
