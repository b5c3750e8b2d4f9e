Public Class PMS_AntibioticAndBacteria

End Class
