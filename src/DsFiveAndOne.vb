Partial Public Class DsFiveAndOne

    Partial Class TbFiveAndOneDataTable


    End Class


End Class
