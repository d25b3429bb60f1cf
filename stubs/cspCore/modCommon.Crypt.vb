' Stands in for the maker's shared library cspModCommon: the encoding of the stored personal
' columns (resident numbers). New values are stored as HEX(AES_ENCRYPT(value, key)) of MariaDB
' when WSREC.Setup237 (the encryption type written beside them) is set, as plain text otherwise;
' the key is the "cryptkey" setting of db/database.conf (the database name when absent).
Imports System.Security.Cryptography
Imports System.Text

Namespace cspModCommon

    Partial Public Module modCommon

        Private Function CryptKey() As String
            Dim k = ProgramSetting("cryptkey")
            If k = "" Then k = ProgramSetting("database")
            If k = "" Then k = If(WSREC.DBDir, "")
            Return k
        End Function

        Private Function SqlLiteral(s As String) As String
            Return "'" & If(s, "").Replace("\", "\\").Replace("'", "''") & "'"
        End Function

        Private Function EncryptsOn(encType As String) As Boolean
            Dim t = Trim(If(encType, ""))
            Return t <> "" AndAlso t <> "0"
        End Function

        ''' <summary>The SQL expression that stores <paramref name="value"/> in an encoded column
        ''' (with its quotes): encrypted when WSREC.Setup237 is set, a plain literal otherwise.</summary>
        Public Function Encryptsql(ByVal value As Object) As String
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            If Not EncryptsOn(WSREC.Setup237) OrElse s = "" Then Return SqlLiteral(s)
            Return $"HEX(AES_ENCRYPT({SqlLiteral(s)}, {SqlLiteral(CryptKey())}))"
        End Function

        ''' <summary>The SELECT expression that reads encoded column <paramref name="column"/> as plain text
        ''' under the name <paramref name="alias"/> (a plain stored value passes through).</summary>
        Public Function Decryptsql(ByVal column As String, Optional ByVal [alias] As String = "") As String
            Dim a = If(String.IsNullOrEmpty([alias]), column, [alias])
            Return $"IFNULL(CAST(AES_DECRYPT(UNHEX({column}), {SqlLiteral(CryptKey())}) AS CHAR), {column}) AS {a}"
        End Function

        ''' <summary>The plain text of a stored value of encryption type <paramref name="encType"/>: a value still in
        ''' its encrypted HEX form is decrypted here, any other value is returned as it is.</summary>
        Public Function DecryptValue(ByVal value As Object, Optional ByVal encType As Object = "") As String
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString().Trim())
            If s = "" OrElse Not EncryptsOn(If(encType, "").ToString()) Then Return s
            If s.Length Mod 32 <> 0 OrElse Not s.All(Function(c) Uri.IsHexDigit(c)) Then Return s
            Try
                Dim data(s.Length \ 2 - 1) As Byte
                For i = 0 To data.Length - 1
                    data(i) = Convert.ToByte(s.Substring(i * 2, 2), 16)
                Next
                Using aes = System.Security.Cryptography.Aes.Create()
                    aes.Mode = CipherMode.ECB
                    aes.Padding = PaddingMode.PKCS7
                    aes.Key = FoldKey(CryptKey())
                    Using dec = aes.CreateDecryptor()
                        Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
                    End Using
                End Using
            Catch
                Return s
            End Try
        End Function

        ''' <summary>MariaDB's AES_ENCRYPT key: the key bytes XOR-folded into 16 bytes.</summary>
        Private Function FoldKey(key As String) As Byte()
            Dim k(15) As Byte
            Dim b = Encoding.UTF8.GetBytes(If(key, ""))
            For i = 0 To b.Length - 1
                k(i Mod 16) = k(i Mod 16) Xor b(i)
            Next
            Return k
        End Function

    End Module

End Namespace
