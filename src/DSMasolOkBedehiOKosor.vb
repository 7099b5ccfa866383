Option Strict Off
Option Explicit On

Partial Public Class DSMasolOkBedehiOKosor
End Class
