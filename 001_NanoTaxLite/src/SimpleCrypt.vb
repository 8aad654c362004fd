''' <summary>
''' Shared encryption and decryption entry points taking data plus a key, or a password and salt;
''' each one returns Nothing for any input, so callers receive no ciphertext or plaintext.
''' </summary>
Public Class SimpleCrypt
#Region " Static "
    ''' <summary>
    ''' Encrypt
    ''' </summary>
    Public Shared Function EncryptSimple(ByVal data As String, ByVal key As String) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Decrypt
    ''' </summary>
    Public Shared Function DecryptSimple(ByVal data As String, ByVal key As String) As String
        Return Nothing
    End Function

    Public Shared Function EncryptA(ByVal dataToEncrypt As String, ByVal password As String, ByVal salt As String) As String
        Return Nothing
    End Function

#End Region
End Class
