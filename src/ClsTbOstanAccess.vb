' Declares a public class that, as shown, has no members or behavior.
Imports System.Data.SqlClient
Public Class ClsTbOstanAccess
 

End Class
