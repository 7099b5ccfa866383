Partial Class DsHdrTwo
End Class
