' Stand-in for CAPICOM's EncryptedData (a Windows COM library). It is not Microsoft's code and does
' not write CAPICOM's file format: it does real AES-256 keyed from the secret (PBKDF2 with a random
' salt, random IV, CBC) over the content as UTF-16LE, and gives salt, IV and ciphertext as Base64.
Imports System.Security.Cryptography
Imports System.Text

Namespace CAPICOM
    Public Enum CAPICOM_ENCRYPTION_ALGORITHM
        CAPICOM_ENCRYPTION_ALGORITHM_AES = 4
    End Enum

    Public Enum CAPICOM_ENCRYPTION_KEY_LENGTH
        CAPICOM_ENCRYPTION_KEY_LENGTH_MAXIMUM = 0
    End Enum

    Public Enum CAPICOM_SECRET_TYPE
        CAPICOM_SECRET_PASSWORD = 0
    End Enum

    Public Enum CAPICOM_ENCODING_TYPE
        CAPICOM_ENCODE_BASE64 = 0
    End Enum

    Public Class Algorithm
        Public Property Name As CAPICOM_ENCRYPTION_ALGORITHM
        Public Property KeyLength As CAPICOM_ENCRYPTION_KEY_LENGTH
    End Class

    Public Class EncryptedData
        Private v_secret As String
        Public ReadOnly Property Algorithm As New Algorithm
        Public Property Content As String

        Public Sub SetSecret(ByVal newVal As String, Optional ByVal SecretType As CAPICOM_SECRET_TYPE = CAPICOM_SECRET_TYPE.CAPICOM_SECRET_PASSWORD)
            v_secret = newVal
        End Sub

        Public Function Encrypt(Optional ByVal EncodingType As CAPICOM_ENCODING_TYPE = CAPICOM_ENCODING_TYPE.CAPICOM_ENCODE_BASE64) As String
            If String.IsNullOrEmpty(v_secret) Then Throw New InvalidOperationException("The secret has not been set.")
            If Content Is Nothing Then Throw New InvalidOperationException("The content has not been set.")
            Dim salt(15) As Byte
            Using rng As New RNGCryptoServiceProvider
                rng.GetBytes(salt)
            End Using
            Using aes As Aes = Aes.Create(), kdf As New Rfc2898DeriveBytes(v_secret, salt, 10000)
                aes.KeySize = 256
                aes.Key = kdf.GetBytes(32)
                aes.GenerateIV()
                Dim plain As Byte() = Encoding.Unicode.GetBytes(Content)
                Dim cipher As Byte() = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
                Dim all(salt.Length + aes.IV.Length + cipher.Length - 1) As Byte
                salt.CopyTo(all, 0)
                aes.IV.CopyTo(all, salt.Length)
                cipher.CopyTo(all, salt.Length + aes.IV.Length)
                Return Convert.ToBase64String(all)
            End Using
        End Function
    End Class
End Namespace
