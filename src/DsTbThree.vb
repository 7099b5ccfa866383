Partial Class DsTbThree

    Partial Public Class TbThreeDataTable

    End Class

End Class
