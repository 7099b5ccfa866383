''' <summary>
''' Has no members; ClsPrs_EnteghalView results are read through ClsEblaghAccess._SearchView.
''' </summary>
Public Class ClsEnteghalAccess

End Class
