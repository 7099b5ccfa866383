Partial Class DSTakafolOut
    Partial Class TbTakafolOutDataTable

    End Class

End Class
