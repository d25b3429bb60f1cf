' Stands in for the maker's shared library cspModCommon: the name and code look-ups of modCommon
' (doctors, codes, 진료과목, patients) and the settings kept in files and tables
' (suClient.ini beside the program, table setup). Written from the callers in src/.
Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    Partial Public Module modCommon

        ' ---- doctors --------------------------------------------------------------------------
        ''' <summary>The doctor row of <paramref name="jinchal"/> valid on <paramref name="ymd"/> (the latest one when no date).</summary>
        Private Function DoctorRow(jinchal As String, ymd As String) As DataRow
            Dim d = Trim(If(ymd, ""))
            If d = "" Then d = Date.Today.ToString("yyyyMMdd")
            d = Left(NumFormat(d), 8)
            Dim dt = SelectP("SELECT * FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 " &
                             "AND (doctor_jungji = '' OR doctor_jungji IS NULL OR doctor_jungji >= @p1) ORDER BY doctor_ymd DESC LIMIT 1",
                             WSREC.DBDir, Trim(If(jinchal, "")), d)
            If dt.Rows.Count = 0 Then
                dt = SelectP("SELECT * FROM doctor WHERE doctor_code = @p0 ORDER BY doctor_ymd DESC LIMIT 1", WSREC.DBDir, Trim(If(jinchal, "")))
            End If
            Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
        End Function

        Private Function RowText(r As DataRow, name As String) As String
            If r Is Nothing OrElse Not r.Table.Columns.Contains(name) Then Return ""
            Return TrimStr(r(name))
        End Function

        ''' <summary>The name (doctor_myung) of doctor <paramref name="jinchal"/> on <paramref name="ymd"/>; "" if unknown.</summary>
        Public Function jinchalMyungSeek(ByVal jinchal As Object, Optional ByVal ymd As Object = "", Optional ByVal unused As String = "") As String
            Try
                Dim r = DoctorRow(If(jinchal, "").ToString(), If(ymd, "").ToString())
                Dim n = RowText(r, "doctor_myung")
                Return If(n = "", RowText(r, "doctor_name"), n)
            Catch ex As Exception
                ErrLog2("jinchalMyungSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>The doctor's full name (doctor_name, else doctor_myung) of <paramref name="jinchal"/> on <paramref name="ymd"/>;
        ''' his licence number goes to <paramref name="meonheo"/>.</summary>
        Public Function doctorNameSeek(ByVal jinchal As Object, Optional ByVal ymd As Object = "", Optional ByRef meonheo As String = "") As String
            Try
                Dim r = DoctorRow(If(jinchal, "").ToString(), If(ymd, "").ToString())
                meonheo = RowText(r, "doctor_meonheo")
                Dim n = RowText(r, "doctor_name")
                Return If(n = "", RowText(r, "doctor_myung"), n)
            Catch ex As Exception
                ErrLog2("doctorNameSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>Puts the name of doctor <paramref name="jinchal"/> on <paramref name="ymd"/> into <paramref name="myung"/>.</summary>
        Public Sub JinchalMyung(ByVal con As MySqlConnection, ByVal jinchal As Object, ByRef myung As String, Optional ByVal ymd As Object = "")
            myung = jinchalMyungSeek(jinchal, ymd, "")
        End Sub

        ''' <summary>The 진료과목 code of doctor <paramref name="jinchal"/> on <paramref name="ymd"/>; the doctor's name goes to <paramref name="jinMyung"/>.</summary>
        Public Function KwamokSeek(ByVal con As MySqlConnection, ByVal jinchal As Object, ByVal ymd As Object, Optional ByRef jinMyung As String = "") As String
            Try
                Dim r = DoctorRow(If(jinchal, "").ToString(), If(ymd, "").ToString())
                jinMyung = RowText(r, "doctor_myung")
                Return RowText(r, "doctor_kwamok")
            Catch ex As Exception
                ErrLog2("KwamokSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>True when doctor <paramref name="jinchal"/> works on <paramref name="ymd"/> (a doctor row from that day
        ''' on, not stopped before it). His 사업장 (doctor_saup, when set) goes to <paramref name="saup"/> and his name
        ''' to <paramref name="myung"/>; with <paramref name="showMsg"/> "1" a failed check is told to the user.</summary>
        Public Function JinchalCheck3(ByVal jinchal As Object, ByVal ymd As Object, ByRef saup As String, Optional ByRef myung As String = "",
                                      Optional ByVal showMsg As String = "0") As Boolean
            Dim j = Trim(If(jinchal, "").ToString())
            Dim ok = False
            Try
                If j <> "" Then
                    Dim d = Left(NumFormat(Trim(If(ymd, "").ToString())), 8)
                    If d = "" Then d = Date.Today.ToString("yyyyMMdd")
                    Dim dt = SelectP("SELECT * FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 " &
                                     "AND (doctor_jungji = '' OR doctor_jungji IS NULL OR doctor_jungji >= @p1) ORDER BY doctor_ymd DESC LIMIT 1",
                                     WSREC.DBDir, j, d)
                    If dt.Rows.Count > 0 Then
                        Dim r = dt.Rows(0)
                        If RowText(r, "doctor_saup") <> "" Then saup = RowText(r, "doctor_saup")
                        myung = RowText(r, "doctor_myung")
                        If myung = "" Then myung = RowText(r, "doctor_name")
                        ok = True
                    End If
                End If
            Catch ex As Exception
                ErrLog2("JinchalCheck3: " & ex.Message)
            End Try
            If Not ok AndAlso Trim(showMsg) = "1" Then Msg($"진료의 [{j}] 는 해당 일자에 진료하지 않습니다.", MessageBoxButtons.OK, 2, "")
            Return ok
        End Function

        ' ---- code table kt ----------------------------------------------------------------------
        ''' <summary>The 2-digit group of the code table whose header row (item '00') is named <paramref name="groupName"/>.</summary>
        Private Function CodeGroup(groupName As String) As String
            If groupName.Length = 2 AndAlso IsNumeric(groupName) Then Return groupName
            Dim dt = SelectP("SELECT kt_code FROM kt WHERE RIGHT(kt_code, 2) = '00' AND kt_myung = @p0 ORDER BY kt_code LIMIT 1", WSREC.DBDir, groupName)
            Return If(dt.Rows.Count = 0, "", Left(TrimStr(dt.Rows(0)(0)), 2))
        End Function

        ''' <summary>The name of code <paramref name="code"/> in code group <paramref name="groupName"/> (e.g. "유형");
        ''' "" (or the code itself with <paramref name="codeIfNone"/>) when there is none.</summary>
        Public Function CodeMyungSeek(ByVal groupName As String, ByVal code As Object, Optional ByVal codeIfNone As Boolean = False,
                                      Optional ByVal unused1 As String = "", Optional ByVal unused2 As Boolean = False) As String
            Dim c = Trim(If(code, "").ToString())
            If c = "" Then Return ""
            Try
                Dim g = CodeGroup(Trim(If(groupName, "")))
                If g <> "" Then
                    Dim dt = SelectP("SELECT kt_myung FROM kt WHERE kt_code = @p0", WSREC.DBDir, g & c)
                    If dt.Rows.Count > 0 Then Return TrimStr(dt.Rows(0)(0))
                End If
            Catch ex As Exception
                ErrLog2("CodeMyungSeek: " & ex.Message)
            End Try
            Return If(codeIfNone, c, "")
        End Function

        ''' <summary>The name of 진료과목 <paramref name="kwamok"/> (code table group 16).</summary>
        Public Function KwamokNameSeek(ByVal con As MySqlConnection, ByVal kwamok As Object) As String
            Dim k = Trim(If(kwamok, "").ToString())
            If k = "" Then Return ""
            Try
                Dim dt = SelectP("SELECT kt_myung FROM kt WHERE kt_code = @p0", WSREC.DBDir, "16" & Right("00" & k, 2))
                Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("KwamokNameSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>The text of 용법 code <paramref name="yongbup"/> (code group "용법"); the code itself when it has no name.</summary>
        Public Function YongbupNameSeek(ByVal con As MySqlConnection, ByVal hCode As Object, ByVal yongbup As Object, Optional ByVal weCode As Object = "", Optional ByVal unused As Boolean = False) As String
            Return CodeMyungSeek("용법", yongbup, True)
        End Function

        ' ---- patients ---------------------------------------------------------------------------
        ''' <summary>The resident number (decrypted) of patient <paramref name="chart"/>.</summary>
        Public Function wjJuminSeek(ByVal chart As Object, Optional ByVal jinchal As Object = "") As String
            Try
                Dim dt = SelectP("SELECT " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype FROM wj WHERE wj_chart = @p0", WSREC.DBDir, Trim(If(chart, "").ToString()))
                If dt.Rows.Count = 0 Then Return ""
                Return DecryptValue(TrimStr(dt.Rows(0)("wj_jumin")), TrimStr(dt.Rows(0)("wj_enctype")))
            Catch ex As Exception
                ErrLog2("wjJuminSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>The name of patient <paramref name="chart"/>.</summary>
        Public Function cSunameSeek(ByVal chart As Object) As String
            Try
                Dim dt = SelectP("SELECT wj_suname FROM wj WHERE wj_chart = @p0", WSREC.DBDir, Trim(If(chart, "").ToString()))
                Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("cSunameSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ' ---- settings: suClient.ini and table setup ----------------------------------------------
        Private ReadOnly _iniLock As New Object()

        Private Function IniPath(p As String) As String
            Dim f = LocalPath(p)
            If Not Path.IsPathRooted(f) Then f = Path.Combine(LocalPath(BasePath), f)
            Return f
        End Function

        ''' <summary>Value of <paramref name="key"/> in section <paramref name="section"/> of an ini file ("" if absent).</summary>
        Public Function IniFile_Read(ByVal file As String, ByVal section As String, ByVal key As String) As String
            SyncLock _iniLock
                Dim f = IniPath(file)
                If Not IO.File.Exists(f) Then Return ""
                Dim inSection = False
                For Each raw In IO.File.ReadAllLines(f, Encoding.UTF8)
                    Dim line = raw.Trim()
                    If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                        inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                    ElseIf inSection Then
                        Dim i = line.IndexOf("="c)
                        If i > 0 AndAlso String.Equals(line.Substring(0, i).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(i + 1).Trim()
                    End If
                Next
                Return ""
            End SyncLock
        End Function

        ''' <summary>Writes <paramref name="key"/>=<paramref name="value"/> into section <paramref name="section"/> of an ini file.</summary>
        Public Sub IniFile_Write(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As Object)
            SyncLock _iniLock
                Dim f = IniPath(file)
                Dim lines As New List(Of String)
                If IO.File.Exists(f) Then lines.AddRange(IO.File.ReadAllLines(f, Encoding.UTF8))
                Dim v = If(value, "").ToString().Replace(vbCr, " ").Replace(vbLf, " ")
                Dim secStart = -1, secEnd = lines.Count
                For i = 0 To lines.Count - 1
                    Dim t = lines(i).Trim()
                    If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                        If secStart >= 0 Then secEnd = i : Exit For
                        If String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase) Then secStart = i
                    End If
                Next
                If secStart < 0 Then
                    lines.Add($"[{section}]")
                    lines.Add($"{key}={v}")
                Else
                    Dim done = False
                    For i = secStart + 1 To secEnd - 1
                        Dim t = lines(i)
                        Dim k = t.IndexOf("="c)
                        If k > 0 AndAlso String.Equals(t.Substring(0, k).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                            lines(i) = $"{key}={v}" : done = True : Exit For
                        End If
                    Next
                    If Not done Then lines.Insert(secEnd, $"{key}={v}")
                End If
                Directory.CreateDirectory(Path.GetDirectoryName(f))
                IO.File.WriteAllLines(f, lines, Encoding.UTF8)
            End SyncLock
        End Sub

        ''' <summary>This workstation's setting <paramref name="item"/> of group <paramref name="group"/> (suClient.ini).</summary>
        Public Function clientSetupRead(ByVal group As String, ByVal item As String) As String
            Return IniFile_Read("suClient.ini", group, item)
        End Function

        ''' <summary>Stores this workstation's setting <paramref name="item"/> of group <paramref name="group"/> (suClient.ini).</summary>
        Public Sub clientSetupSave(ByVal group As String, ByVal item As String, ByVal value As Object)
            IniFile_Write("suClient.ini", group, item, value)
        End Sub

        ''' <summary>The hospital setting <paramref name="no"/> of 사업장 <paramref name="saup"/> (table setup).</summary>
        Public Function ServerSetupRead(ByVal saup As Object, ByVal no As String) As String
            Try
                Dim dt = SelectP("SELECT su_value FROM setup WHERE su_kwamok = @p0 AND su_no = @p1", WSREC.DBDir, Trim(If(saup, "").ToString()), no)
                Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("ServerSetupRead: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>Stamps the time of the last use of this workstation (suClient.ini).</summary>
        Public Sub custTimeSave()
            clientSetupSave("0000", "LastTime", Date.Now.ToString("yyyy-MM-dd HH:mm:ss"))
        End Sub

    End Module

End Namespace
