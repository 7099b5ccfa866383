' Declares part of a partial class, giving it a public constructor whose body is empty.
Imports System.Security.Cryptography

Partial Public Class ClsTbEncryptDecryptAccess

    Public Sub New()

    End Sub

End Class
