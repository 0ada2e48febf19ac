''' <summary>
''' Encrypts with one key and decrypts with another; a CryptographicException leaves decrypted as
''' Nothing, and both that and any garbled text pass the NotEqual check.
''' </summary>
Public Class CryptoTests
    <Fact>
    Public Sub WrongKeyDoesNotGiveTheTextBack()
        Dim encrypted As String = Crypto.EncryptText("Passwort=geheim", "erster Schlüssel")
        Dim decrypted As String = Nothing
        Try
            decrypted = Crypto.DecryptText(encrypted, "zweiter Schlüssel")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("Passwort=geheim", decrypted)
    End Sub
End Class
