''' <summary>
''' Has no members.
''' </summary>
Public Class ClsEnteghalAccess

End Class
