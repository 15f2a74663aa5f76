''' <summary>
''' Encrypts text into Base64, building a new EncryptedData object on every call.
''' </summary>
Public Class capcay
    ' function to encrypt string
    Public Function EncryptString(ByVal sValue As String) As String
        Dim EnData As New CAPICOM.EncryptedData
        Try
            With EnData
                'Choosing AES 256bits
                .Algorithm.Name = CAPICOM.CAPICOM_ENCRYPTION_ALGORITHM.CAPICOM_ENCRYPTION_ALGORITHM_AES
                .Algorithm.KeyLength = CAPICOM.CAPICOM_ENCRYPTION_KEY_LENGTH.CAPICOM_ENCRYPTION_KEY_LENGTH_MAXIMUM
                ' Decrypting the output needs this same password with AES, so changing it leaves
                ' earlier ciphertext unreadable.
                .SetSecret("YOUR_ENCRYPTION_SECRET", CAPICOM.CAPICOM_SECRET_TYPE.CAPICOM_SECRET_PASSWORD)
                .Content = sValue
                EncryptString = .Encrypt(CAPICOM.CAPICOM_ENCODING_TYPE.CAPICOM_ENCODE_BASE64) ' encode to base64 else will will error for certain special characters
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Throw
        Finally
            EnData = Nothing
        End Try
    End Function
    ' end function ecmpt string
End Class
