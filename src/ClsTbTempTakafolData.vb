Partial Public Class ClsTbTempTakafolData
    Inherits DataTable
End Class
