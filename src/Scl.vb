Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Module Scl

    Private ReadOnly Property EncryptedText As String
        Get
            Return "ENCRYPTED_TEXT_PLACEHOLDER"
        End Get
    End Property

    ''' <summary>
    ''' Fallback key used by AES256CBC when the caller passes no usable Key. Its UTF-8 bytes become
    ''' the AES key, so the byte count, not the character count, must be 16, 24 or 32, or setting
    ''' Aes.Key throws.
    ''' </summary>
    Private ReadOnly Property DefaultSecretKey As String
        Get
            Return "YOUR_AES256_SECRET_KEY_32_BYTES!" ' AES256용 키
        End Get
    End Property
    ''' <summary>
    ''' Fallback IV used by AES256CBC. Its UTF-8 encoding must be exactly 16 bytes, the AES block
    ''' size.
    ''' </summary>
    Private ReadOnly Property DefaultIv As String
        Get
            Return "YOUR_IV_16_BYTES"
        End Get
    End Property

    ''' <summary>
    ''' Handles both directions. With isEncrypt True it turns UTF-8 text into Base64 ciphertext.
    ''' With False, the default, it turns Base64 ciphertext back into UTF-8 text. A caller that
    ''' passes only inputText gets decryption with the default key and IV.
    ''' </summary>
    Public Function AES256CBC(inputText As String, Optional ByVal Key As String = "", Optional ByVal ivData As String = "", Optional ByVal isEncrypt As Boolean = False) As String

        ' Nothing, empty and whitespace-only strings all count as missing, so " " falls back to
        ' the default rather than reaching the Key setter.
        If String.IsNullOrWhiteSpace(Key) Then
            Key = DefaultSecretKey
        End If

        If String.IsNullOrWhiteSpace(ivData) Then
            ivData = DefaultIv
        End If

        Try
            Dim keyBytes As Byte()
            Dim ivBytes As Byte()
            Dim outputBytes As Byte()

            ' Key and IV are the raw UTF-8 bytes of the strings, with no hashing or derivation. A
            ' non-ASCII character takes two or more bytes, so a 32-character key containing one
            ' such character is longer than 32 bytes and is rejected by the Key setter.
            keyBytes = Encoding.[UTF8].GetBytes(Key)
            ivBytes = Encoding.[UTF8].GetBytes(ivData)

            Using aesAlg = Aes.Create()
                ' Set AES key & IV
                aesAlg.Key = keyBytes
                aesAlg.IV = ivBytes
                aesAlg.Mode = CipherMode.CBC
                aesAlg.Padding = PaddingMode.PKCS7

                If isEncrypt = True Then
                    Dim plainText As Byte()
                    plainText = Encoding.[UTF8].GetBytes(inputText)

                    ' TransformFinalBlock handles the whole buffer in one call and adds PKCS7
                    ' padding. 5 plaintext bytes give 16 ciphertext bytes, and exactly 16 bytes
                    ' give 32, because a full block of padding is added.
                    Using encryptor As ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)
                        outputBytes = encryptor.TransformFinalBlock(plainText, 0, plainText.Length)
                    End Using
                    ' Encrypt content as BASE64
                    Return Convert.ToBase64String(outputBytes)

                Else
                    Dim cipherDataBytes As Byte()
                    ' Malformed Base64 throws FormatException here. A wrong key or IV usually
                    ' fails later as a padding error in TransformFinalBlock. Both reach the caller
                    ' through the rethrow below.
                    cipherDataBytes = Convert.FromBase64String(inputText)

                    Using decryptor As ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)
                        outputBytes = decryptor.TransformFinalBlock(cipherDataBytes, 0, cipherDataBytes.Length)
                    End Using
                    ' Decrypt content as UTF8 Format
                    Return Encoding.UTF8.GetString(outputBytes)

                End If

            End Using
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace, so this method reports every failure as
            ' an exception.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' AES-256 CBC 방식으로 문자열을 암호화합니다.
    ''' </summary>
    ''' <param name="plainText">평문 원문</param>
    ''' <param name="secretKey">AES-256 암호화에 사용할 256비트(32바이트) 키. UTF-8로 인코딩 후 사용됩니다.</param>
    ''' <param name="iv">128비트(16바이트) 초기화 벡터. UTF-8로 인코딩 후 사용됩니다.</param>
    ''' <returns>Base64로 인코딩된 암호화 문자열</returns>
    Public Function EncryptAES256CBC(plainText As String, secretKey As String, iv As String) As String
        ' Does the same transform as AES256CBC with isEncrypt True, but key and IV are required
        ' and no defaults apply. A Nothing argument makes GetBytes throw, and that exception is
        ' rethrown.
        Try
            Dim plainBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
            Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(secretKey)
            Dim ivBytes As Byte() = Encoding.UTF8.GetBytes(iv)

            Using aesAlg As Aes = Aes.Create()
                aesAlg.Key = keyBytes
                aesAlg.IV = ivBytes
                aesAlg.Mode = CipherMode.CBC
                aesAlg.Padding = PaddingMode.PKCS7

                Using encryptor As ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)
                    Dim encryptedBytes As Byte() = encryptor.TransformFinalBlock(plainBytes, 0, plainBytes.Length)
                    Return Convert.ToBase64String(encryptedBytes)
                End Using
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' AES-256 CBC 방식으로 문자열을 복호화합니다.
    ''' </summary>
    ''' <param name="encryptedText">Base64 인코딩된 암호문</param>
    ''' <param name="secretKey">AES-256 복호화에 사용할 256비트(32바이트) 키. UTF-8로 인코딩 후 사용됩니다.</param>
    ''' <param name="iv">128비트(16바이트) 초기화 벡터. UTF-8로 인코딩 후 사용됩니다.</param>
    ''' <returns>복호화된 평문 문자열. 실패 시 오류 메시지 반환</returns>
    Public Function DecryptAES256CBC(encryptedText As String, secretKey As String, iv As String) As String
        ' Failures here are returned, not thrown. Bad Base64, a wrong key or IV length, or bad
        ' padding all become a message string. Callers must check the result for the fixed prefix
        ' to tell a failure from plaintext.
        Try
            Dim encryptedBytes As Byte() = Convert.FromBase64String(encryptedText)
            Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(secretKey)
            Dim ivBytes As Byte() = Encoding.UTF8.GetBytes(iv)

            Using aesAlg As Aes = Aes.Create()
                aesAlg.Key = keyBytes
                aesAlg.IV = ivBytes
                aesAlg.Mode = CipherMode.CBC
                aesAlg.Padding = PaddingMode.PKCS7

                Using decryptor As ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)
                    Dim decryptedBytes As Byte() = decryptor.TransformFinalBlock(encryptedBytes, 0, encryptedBytes.Length)
                    Return Encoding.UTF8.GetString(decryptedBytes)
                End Using
            End Using

        Catch ex As Exception
            Return "복호화 실패: " & ex.Message
        End Try
    End Function

End Module
