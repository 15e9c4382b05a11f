''' <summary>
''' Encrypts the vault's text with Rijndael (AES-256), its key drawn from the password with a random
''' salt. The salt, the IV, the cipher text and an HMAC of the three are stored together in Base64,
''' so that the file is plain text and a wrong password is always refused.
''' </summary>
Public Module Encryption
    Private Const SaltSize As Integer = 16
    Private Const MacSize As Integer = 32

    Public Function Rijndaelcrypt(ByVal text As String, ByVal pass As String) As String
        Dim salt(SaltSize - 1) As Byte
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(salt)
        End Using
        Dim plain() As Byte = Encoding.UTF8.GetBytes(If(text, ""))
        Using aes As New RijndaelManaged(), keys As New Rfc2898DeriveBytes(pass, salt, 10000)
            aes.Key = keys.GetBytes(32)
            aes.GenerateIV()
            Dim data() As Byte = salt.Concat(aes.IV).Concat(aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)).ToArray()
            Using mac As New HMACSHA256(keys.GetBytes(MacSize))
                Return Convert.ToBase64String(data.Concat(mac.ComputeHash(data)).ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Empty text, as in a vault that was just created, decrypts to empty text; a wrong password
    ''' throws a CryptographicException.
    ''' </summary>
    Public Function RijndaelDecrypt(ByVal text As String, ByVal pass As String) As String
        If String.IsNullOrEmpty(text) Then Return ""
        Dim stored() As Byte = Convert.FromBase64String(text)
        Dim data() As Byte = stored.Take(stored.Length - MacSize).ToArray()
        Using aes As New RijndaelManaged(), keys As New Rfc2898DeriveBytes(pass, data.Take(SaltSize).ToArray(), 10000)
            aes.Key = keys.GetBytes(32)
            aes.IV = data.Skip(SaltSize).Take(aes.BlockSize \ 8).ToArray()
            Using mac As New HMACSHA256(keys.GetBytes(MacSize))
                If Not mac.ComputeHash(data).SequenceEqual(stored.Skip(data.Length)) Then
                    Throw New CryptographicException("Mot de passe incorrect.")
                End If
            End Using
            Dim start As Integer = SaltSize + aes.IV.Length
            Return Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(data, start, data.Length - start))
        End Using
    End Function
End Module
