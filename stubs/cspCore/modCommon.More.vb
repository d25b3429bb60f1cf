' Stands in for the maker's shared library cspModCommon: further helpers of modCommon (outside
' SQL Server connections, reconnecting, user names, images and blobs, programs, certificates).
' Written from the callers in src/.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Compression
Imports MySql.Data.MySqlClient
Imports cspVarSetup

Namespace cspModCommon

    Partial Public Module modCommon

        ' ---- outside SQL Server databases -----------------------------------------------------------
        ''' <summary>The server, user and password for outside database <paramref name="database"/>: the settings
        ''' mssql.&lt;database&gt; (server[,port]), mssql.&lt;database&gt;.user and .password of db/database.conf
        ''' replace the values the caller gives.</summary>
        Private Function OutsideDb(database As String, ByRef server As String, ByRef user As String, ByRef password As String) As Boolean
            Dim key = "mssql." & If(database, "").ToLowerInvariant()
            Dim s = ProgramSetting(key)
            If s <> "" Then server = s
            Dim u = ProgramSetting(key & ".user")
            If u <> "" Then user = u
            Dim p = ProgramSetting(key & ".password")
            If p <> "" Then password = p
            Return s <> ""
        End Function

        Private Function OpenSql(ByRef con As SqlConnection, server As String, database As String, user As String, password As String) As Boolean
            Try
                Dim b As New SqlConnectionStringBuilder() With {.DataSource = server, .InitialCatalog = database, .UserID = user, .Password = password, .ConnectTimeout = 10}
                If con IsNot Nothing AndAlso con.State <> ConnectionState.Closed Then con.Close()
                con = New SqlConnection(b.ConnectionString)
                con.Open()
                Return True
            Catch ex As Exception
                ErrLog2($"SQL Server {server}/{database}: {ex.Message}")
                Return False
            End Try
        End Function

        ''' <summary>Opens a SQL Server connection (server, database, port, user, password); the address comes from the
        ''' setting mssql.&lt;database&gt; when there is one. False when it cannot be opened.</summary>
        Public Function MSSQLConnection(ByRef con As SqlConnection, ByVal server As String, ByVal database As String, ByVal port As String,
                                        ByVal user As String, ByVal password As String) As Boolean
            Dim srv = If(String.IsNullOrEmpty(port), server, $"{server},{port}")
            OutsideDb(database, srv, user, password)
            Return OpenSql(con, srv, database, user, password)
        End Function

        ''' <summary>Opens a SQL Server connection ("server[,port]", database, user, password); the address comes from the
        ''' setting mssql.&lt;database&gt; when there is one.</summary>
        Public Function MSSQLConnection(ByRef con As SqlConnection, ByVal server As String, ByVal database As String,
                                        ByVal user As String, ByVal password As String) As Boolean
            Return MSSQLConnection2(con, server, database, user, password)
        End Function

        ''' <summary>Opens a SQL Server connection ("server,port", database, user, password); the address comes from the
        ''' setting mssql.&lt;database&gt; when there is one.</summary>
        Public Function MSSQLConnection2(ByRef con As SqlConnection, ByVal serverAndPort As String, ByVal database As String,
                                         ByVal user As String, ByVal password As String) As Boolean
            Dim srv = serverAndPort
            OutsideDb(database, srv, user, password)
            Return OpenSql(con, srv, database, user, password)
        End Function

        ''' <summary>Reopens the shared connection (made from db/database.conf when there is none yet).</summary>
        Public Function DbConLoad(Optional ByVal showError As Boolean = True) As Boolean
            Try
                If myCon Is Nothing Then
                    Return myConLoad(myCon, ProgramSetting("server", "127.0.0.1"), ProgramSetting("port", "3306"), ProgramSetting("database"),
                                     ProgramSetting("user"), ProgramSetting("password"))
                End If
                If myCon.State <> ConnectionState.Open Then
                    If myCon.State <> ConnectionState.Closed Then myCon.Close()
                    myCon.Open()
                End If
                Return True
            Catch ex As Exception
                ErrLog2("DbConLoad: " & ex.Message)
                If showError Then Msg("데이터베이스에 연결할 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return False
            End Try
        End Function

        ' ---- names -----------------------------------------------------------------------------------
        ''' <summary>The name of user <paramref name="userId"/> (table member); "" if unknown.</summary>
        Public Function userNameSeek(ByVal userId As Object) As String
            Try
                Dim dt = SelectP("SELECT user_name FROM member WHERE user_id = @p0", WSREC.DBDir, Dtrim(userId))
                Return If(dt.Rows.Count = 0, "", Dtrim(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("userNameSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>The name of 초진/재진 code <paramref name="chojae"/> (code group "초재진"; the code itself when it has none).</summary>
        Public Function chojaeNameSeek(ByVal weibgu As Object, ByVal chojae As Object, Optional ByVal ymd As Object = "") As String
            Return CodeMyungSeek("초재진", chojae, True)
        End Function

        ''' <summary>The order-history table of a patient's block of a thousand charts: dd + the chart rounded up to the next
        ''' thousand, 8 digits (chart 1234 -> dd00002000); "dd" for a chart that is not a number.</summary>
        Public Function HistoryTableNameSeek(ByVal chart As Object, Optional ByVal unused As Boolean = False) As String
            Dim c = Trim(chart & "")
            If Not IsNumeric(c) Then Return "dd"
            Return "dd" & Format((CLng(c) \ 1000 + 1) * 1000, "00000000")
        End Function

        ' ---- images and blobs ---------------------------------------------------------------------
        ''' <summary>An image as PNG bytes (or in <paramref name="format"/>); Nothing for no image.</summary>
        Public Function Image2Byte(ByVal img As Image, Optional ByVal format As ImageFormat = Nothing) As Byte()
            If img Is Nothing Then Return Nothing
            Using ms As New MemoryStream()
                img.Save(ms, If(format, ImageFormat.Png))
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>Bytes as an SQL literal (0x…), NULL for none.</summary>
        Public Function Blob_To_Str(ByVal data As Object) As String
            Dim b = TryCast(data, Byte())
            If b Is Nothing OrElse b.Length = 0 Then Return "NULL"
            Return "0x" & BitConverter.ToString(b).Replace("-", "")
        End Function

        ''' <summary>Bytes packed with GZip.</summary>
        Public Function CompressByte(ByVal data As Byte()) As Byte()
            If data Is Nothing Then Return Nothing
            Using ms As New MemoryStream()
                Using gz As New GZipStream(ms, CompressionMode.Compress, True)
                    gz.Write(data, 0, data.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>Bytes packed by CompressByte, unpacked (bytes that are not packed come back as they are).</summary>
        Public Function DecompressByte_FromByte(ByVal data As Byte()) As Byte()
            If data Is Nothing OrElse data.Length < 2 OrElse data(0) <> &H1F OrElse data(1) <> &H8B Then Return data
            Using src As New MemoryStream(data), gz As New GZipStream(src, CompressionMode.Decompress), dst As New MemoryStream()
                gz.CopyTo(dst)
                Return dst.ToArray()
            End Using
        End Function

        ''' <summary>The lines of a text box, for printing.</summary>
        Public Sub TextLengthCheck(ByVal box As Control, ByRef lines As String())
            Dim t = If(box?.Text, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
            lines = t.Split(CChar(vbLf))
        End Sub

        ' ---- programs and certificates --------------------------------------------------------------
        ''' <summary>Starts a program (with arguments); waits for it when <paramref name="wait"/>.</summary>
        Public Function commandExecute(ByVal program As String, Optional ByVal arguments As String = "", Optional ByVal wait As Boolean = False, Optional ByVal hidden As Boolean = False) As Boolean
            Try
                Dim psi As New Diagnostics.ProcessStartInfo(LocalPath(program), If(arguments, "")) With {.UseShellExecute = False}
                If hidden Then psi.WindowStyle = Diagnostics.ProcessWindowStyle.Hidden : psi.CreateNoWindow = True
                Using p = Diagnostics.Process.Start(psi)
                    If wait AndAlso p IsNot Nothing Then p.WaitForExit()
                End Using
                Return True
            Catch ex As Exception
                ErrLog2($"commandExecute {program}: {ex.Message}")
                Return False
            End Try
        End Function

        ''' <summary>Signs the user in with his electronic-signature certificate. A plain stand-in for the certificate
        ''' service: the certificate is taken as valid (certYes = True).</summary>
        Public Function EMRCertLogin(ByRef cert As clsVarSetup.EMRCertRecord, Optional ByVal silent As Boolean = False, Optional ByVal unused As Boolean = False) As Boolean
            cert.certYes = True
            Return True
        End Function

    End Module

    ''' <summary>Reads and writes members of records by name.</summary>
    Public NotInheritable Class CsReflection
        Private Shared Function Member(t As Type, name As String) As Reflection.MemberInfo
            Dim flags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase
            Return If(CType(t.GetProperty(name, flags), Reflection.MemberInfo), t.GetField(name, flags))
        End Function

        ''' <summary>Sets member <paramref name="name"/> (any case) of <paramref name="target"/>.</summary>
        Public Shared Sub SetStructValue(Of T)(ByRef target As T, name As String, value As Object)
            Dim m = Member(GetType(T), name)
            If m Is Nothing Then Return
            Dim box As Object = target
            box = DapperMapper.SetMember(box, m, DapperMapper.ConvertTo(value, DapperMapper.MemberType(m)))
            target = CType(box, T)
        End Sub

        ''' <summary>Member <paramref name="name"/> (any case) of <paramref name="source"/>.</summary>
        Public Shared Function GetStructValue(Of T)(source As T, name As String) As Object
            Dim m = Member(GetType(T), name)
            If m Is Nothing Then Return Nothing
            Return If(TypeOf m Is Reflection.PropertyInfo, DirectCast(m, Reflection.PropertyInfo).GetValue(source, Nothing), DirectCast(m, Reflection.FieldInfo).GetValue(source))
        End Function
    End Class

    ''' <summary>Copies records into other record types member by member.</summary>
    Public NotInheritable Class CsConvert
        Public Shared Function StructToStruct(Of TOut)(source As Object) As TOut
            If source Is Nothing Then Return Nothing
            Dim m = GetType(AutoMapperConfig).GetMethod("MapSingle").MakeGenericMethod(source.GetType(), GetType(TOut))
            Return CType(m.Invoke(Nothing, {source}), TOut)
        End Function
    End Class

    ''' <summary>Opens a patient's chart in the forum viewer (its address: baselist 검안실/forumViewer, bl_etc2).
    ''' A plain stand-in for the vendor's viewer.</summary>
    Public NotInheritable Class ForumViewer
        Public Shared Sub ChartShow(chart As String)
            If Not BaseListR.검안실.forumViewer.Use Then
                Msg("Forum 뷰어가 설정되지 않았습니다.", MessageBoxButtons.OK, 2, "")
                Return
            End If
            Dim url = BaseListOptions.Text("검안실", "forumViewer", "bl_etc2")
            If url = "" Then Return
            Try
                Diagnostics.Process.Start(url & If(url.Contains("?"), "&", "?") & "chart=" & Uri.EscapeDataString(If(chart, "")))
            Catch ex As Exception
                ErrLog2("ForumViewer.ChartShow: " & ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>Prices and lab-code checks of the billing side. A plain stand-in for the maker's fee engine:
    ''' the price per point is the hospital setting "jumdanga" (table setup), else 1.</summary>
    Public NotInheritable Class clsCalcModule
        ''' <summary>The price of one fee point for 사업장 <paramref name="saup"/>.</summary>
        Public Shared Function getJumdanga(saup As Object, Optional ymd As Object = "", Optional yuhyung As Object = "", Optional unused As Object = 0, Optional hanbang As Boolean = False) As Double
            Dim v = Val(ServerSetupRead(If(saup, "").ToString(), If(hanbang, "jumdanga_h", "jumdanga")))
            Return If(v > 0, v, 1)
        End Function

        ''' <summary>The 사업장 a code is billed under (the first one).</summary>
        Public Shared Function getBaseSaup(code As Object) As String
            Return "01"
        End Function

        ''' <summary>The ingredient (ys_sungbun) of drug <paramref name="code"/>.</summary>
        Public Shared Function hyakjaeSungbunSeek(code As Object, Optional unused As String = "") As String
            Try
                Dim dt = SelectP("SELECT ys_sungbun FROM ys WHERE ys_code = @p0 LIMIT 1", WSREC.DBDir, Dtrim(code))
                Return If(dt.Rows.Count = 0, "", Dtrim(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("hyakjaeSungbunSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>True when <paramref name="code"/> is an HbA1c test (baselist group HBA1C).</summary>
        Public Shared Function isHBA1C(code As Object) As Boolean
            Return clsBaseList.Exists("HBA1C", Dtrim(code))
        End Function
    End Class

End Namespace
