Partial Class DsHBedehiOKosor
End Class
