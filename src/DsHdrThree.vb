Partial Class DsHdrThree
End Class
