Public Class PatientKidneyDialysisRoaster

End Class
