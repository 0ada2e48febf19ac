' Encrypts and decrypts one line for the encrypted load and save of Form1: AES with a key made from
' the key string by SHA-256 and a new IV for each line, written before the cipher text; the result
' is one line of Base64.
Public Class Crypto
    Public Shared Function EncryptText(text As String, key As String) As String
        Using algorithm As Aes = Aes.Create()
            algorithm.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key))
            Dim data As Byte() = Encoding.UTF8.GetBytes(text)
            data = algorithm.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)
            Return Convert.ToBase64String(algorithm.IV.Concat(data).ToArray())
        End Using
    End Function

    Public Shared Function DecryptText(text As String, key As String) As String
        Dim data As Byte() = Convert.FromBase64String(text)
        Using algorithm As Aes = Aes.Create()
            algorithm.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key))
            algorithm.IV = data.Take(16).ToArray()
            Return Encoding.UTF8.GetString(algorithm.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16))
        End Using
    End Function
End Class
