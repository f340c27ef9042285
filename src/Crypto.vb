''' <summary>
''' Encrypts a seed text with AES keyed by a pass phrase. The key and IV are hashes of the phrase,
''' so the same seed and phrase always give the same result.
''' </summary>
Module Crypto
    Public Function Encrypt(ByVal seed As String, ByVal passPhrase As String) As String
        Dim phrase As Byte() = System.Text.Encoding.UTF8.GetBytes(passPhrase)
        Using aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            aes.Key = System.Security.Cryptography.SHA256.Create().ComputeHash(phrase)
            aes.IV = System.Security.Cryptography.MD5.Create().ComputeHash(phrase)
            Using encryptor As System.Security.Cryptography.ICryptoTransform = aes.CreateEncryptor()
                Dim plain As Byte() = System.Text.Encoding.UTF8.GetBytes(seed)
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
            End Using
        End Using
    End Function
End Module
