Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography


''' <summary>
''' Declares no members, so it adds nothing callable.
''' </summary>
Module modSign

End Module
