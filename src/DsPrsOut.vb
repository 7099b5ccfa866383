Partial Public Class DsPrsOut

End Class
