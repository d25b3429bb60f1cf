Imports System.Data.SqlClient
Imports ConvenientLib
Imports ConvenientLib.Databases
Imports cspCommon
Imports cspModCommon
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports CefSharp
Imports FarPoint.Excel
Imports cspDrawPrint.modPrint
Imports System.Drawing.Printing
Imports cspCommon.modPublic
Imports FarPoint.Win
Imports DevExpress.Utils.Extensions
Imports miteNo.modEMRLab
Imports DevExpress.CodeParser.Diagnostics
Imports ConvenientLib.NTexts
Imports cspCommon.Interface
Imports cspModels.PELNODEX
Imports cspModels.Gallevel

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

    ''' <summary>
    ''' Appends one display row for a single order to sprOutLab and advances the caller's row
    ''' counter. svYmd must be the same variable across calls, because it holds the last date shown.
    ''' The 검사번호, 요양기호 and 병원이름 cells depend on which kind of lab yoyangkiho belongs to.
    ''' </summary>
    Private Sub SetSpread(ByRef row As Integer, ByRef barNo As String, ByRef svYmd As String, ByRef svSaup As String,
                         ch As ChModel, gkey As GdKey, yoyangkiho As String,
                         jyTbl As String,
                         laTbl As String,
                         sutakKiho As String,
                         laAuto As Long,
                         subCode As String, subMyung As String, sampleType As String, bloodYmd As String
                         )

        With sprOutLab.ActiveSheet
            ' row is a zero-based index. After the increment the sheet is grown to exactly row + 1
            ' rows, so the new row is the last one. For example, row 4 becomes 5 and RowCount
            ' becomes 6.
            row += 1
            .RowCount = row + 1
            ' 처방일자 is filled only on the first row of each run of equal dates. For three
            ' consecutive orders on one date, only the first row shows it and the other two stay
            ' blank.
            If Trim(svYmd) <> Trim(gkey.Ymd) Then
                .Cells(row, .Columns("처방일자").Index).Value = Trim(gkey.Ymd)
                svYmd = Trim(gkey.Ymd)
            End If
            ' A saved order ("1") shows 완 checked and loses its S checkbox, so it cannot be ticked
            ' again. Any other value leaves 완 blank and ticks S by default.
            If ch.savechk = "1" Then
                .Cells(row, .Columns("완").Index).Value = True
                .Cells(row, .Columns("S").Index).CellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
            Else
                .Cells(row, .Columns("완").Index).CellType = New FarPoint.Win.Spread.CellType.EmptyCellType()
                .Cells(row, .Columns("S").Index).Value = True
            End If
            ' The whole GdKey rides in the Tag of column 0. SpreadToType reads it back and returns
            ' Nothing for a row whose tag is not a GdKey.
            .Cells(row, 0).Tag = gkey
            .Cells(row, .Columns("차트번호").Index).Value = Trim(gkey.Chart)
            .Cells(row, .Columns("수진자명").Index).Value = Trim(gkey.Suname)
            .Cells(row, .Columns("성").Index).Value = Trim(gkey.Sex)
            .Cells(row, .Columns("나이").Index).Value = Val(gkey.Nai)
            ' Only the first seven characters are displayed, masked after the first digit of the
            ' second part. The full value is kept in the cell Tag.
            .Cells(row, .Columns("주민번호").Index).Value = vbFormat(Strings.Left(Trim(gkey.Jumin), 7), "000000-0******")
            .Cells(row, .Columns("주민번호").Index).Tag = gkey.Jumin

            .Cells(row, .Columns("병실").Index).Value = vbFormat(Trim(Strings.Left(gkey.Byungsil, 7)), "000동 0000호")

            ' The department code is looked up from the room and order date, then turned into a
            ' display name.
            .Cells(row, .Columns("진료과목").Index).Value = KwamokNameSeek(myCon, KwamokSeek(myCon, gkey.Jinchal, gkey.Ymd))
            .Cells(row, .Columns("검사코드").Index).Value = Trim(ch.yscode)
            .Cells(row, .Columns("검사명칭").Index).Value = ch.myung
            .Cells(row, .Columns("서브코드").Index).Value = subCode
            .Cells(row, .Columns("서브명칭").Index).Value = subMyung
            .Cells(row, .Columns("검체").Index).Value = sampleType
            .Cells(row, .Columns("접수일자").Index).Value = vbFormat(Trim(gkey.JupYmd), "0000-00-00")
            .Cells(row, .Columns("진료일자").Index).Value = gkey.Ymd
            .Cells(row, .Columns("Auto").Index).Value = ch.auto
            .Cells(row, .Columns("laAuto").Index).Value = laAuto

            .Cells(row, .Columns("채혈일자").Index).Value = Strings.Left(bloodYmd, 8)

            ' For 녹십자 labs the caller's barNo is used. Otherwise ch.durnumber is used when it is
            ' not empty. If it is empty, the first six characters of Ymd are joined to gdAuto
            ' padded to seven digits, so gdAuto 42 adds "0000042".
            If YKihoUtils.Is녹십자(yoyangkiho) Then
                .Cells(row, .Columns("검사번호").Index).Value = barNo
            Else
                .Cells(row, .Columns("검사번호").Index).Value = If(ch.durnumber <> "", ch.durnumber, Strings.Left(gkey.Ymd, 6) & vbFormat(gkey.gdAuto, "0000000"))
            End If

            ' These defaults come from WKSREC for the row's business unit. The two branches below
            ' may overwrite them for 병리과 and 신원의학연구소 labs.
            .Cells(row, .Columns("사업").Index).Value = gkey.Saup
            .Cells(row, .Columns("요양기호").Index).Value = WKSREC.Item(gkey.Saup).Yoyangno
            .Cells(row, .Columns("병원이름").Index).Value = WKSREC.Item(gkey.Saup).SangHo
            If YKihoUtils.Is병리과(yoyangkiho) Then
                .Cells(row, .Columns("요양기호").Index).Value = setupRead(gkey.Saup, "001")
                .Cells(row, .Columns("병원이름").Index).Value = setupRead(gkey.Saup, "005")
            ElseIf YKihoUtils.Is신원의학연구소(yoyangkiho) Then
                Dim kiho As String = ""
                Dim bbsKiho As String
                bbsKiho = sutakKiho
                Dim kwamok As String
                Dim uptaiIm As String
                Dim addr As String
                Dim tel As String
                Dim ptName As String
                Dim gdGiho As String
                kwamok = Nothing
                uptaiIm = ""
                addr = ""
                tel = ""
                ptName = ""
                gdGiho = ""
                Dim addItem As String = "0"
                SutakKihoSeek(bbsKiho, kwamok, uptaiIm, addr, tel, kiho, ptName, gdGiho, addItem)
                .Cells(row, .Columns("요양기호").Index).Value = kiho
            End If
            .Cells(row, .Columns("진료실").Index).Value = gkey.Jinchal
            .Cells(row, .Columns("의사명").Index).Value = doctorNameSeek(gkey.Jinchal, gkey.Ymd)
            .Cells(row, .Columns("gdAuto").Index).Value = ch.gdauto
            .Cells(row, .Columns("외/입").Index).Value = gkey.Weibgu
            ' The mobile number is preferred. The landline number is shown only when hptel is
            ' empty.
            Dim wjInfo As cspModCommon.WjModel = cspModCommon.WjData.GetModel(ch.chart, "wj_tel, wj_hptel, wj_birthday", Nothing, False)
            .Cells(row, .Columns("전화번호").Index).Value = If(wjInfo.hptel = "", wjInfo.tel, wjInfo.hptel)
            .Cells(row, .Columns("생년월일").Index).Value = wjInfo.birthday
        End With

    End Sub
    ''' <summary>
    ''' Sends every ticked row to the CLICK table over one SQL Server connection, replacing any
    ''' record that has the same key. It returns False for an empty sheet or a failed connection.
    ''' Otherwise it returns True only if at least one row was inserted.
    ''' </summary>
    Private Function SeeGeneUpLoad(Ymd As String, uURL As String, uSite As String, uID As String, uPassword As String) As Boolean
        Dim sendLabInfo As SendLab
        Dim sql As String = ""
        Dim nBunho = 0
        Dim result As Boolean = False
        Dim msCon As SqlConnection = Nothing
        Dim prvChart As String = ""
        Dim prvBarNO As String = ""
        With sprOutLab.ActiveSheet
            ' An empty sheet returns before any connection is attempted.
            If sprOutLab.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Return False
            End If

            If MSSQLConnection(msCon, My.Settings.Gumsa_SeegeneServer, "CLICK", "1433", "uploaduser", "YOUR_PASSWORD") = False Then
                Msg("씨젠의료재단 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If

            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' A row is sent only when column 2 still has a checkbox (or the default cell type)
                ' and its value is ticked.
                If .Cells(i, 2).CellType Is Nothing OrElse .Cells(i, 2).CellType.ToString = "CheckBoxCellType" Then
                    If .Cells(i, 2).Value = False Then
                    Else
                        ' Both flags are True, so a differing sub code is appended to ysCode as
                        ' "^sub" and the sub name replaces the test name.
                        sendLabInfo = SpreadToType(i, False, True, True)
                        '-바코드하나에 여러개의 검사가능----------------------------------------------
                        If prvChart = "" Or prvChart <> sendLabInfo.Chart + sendLabInfo.Ymd Then
                            sendLabInfo.BarNO = OutLabMaxSeqSeek(sendLabInfo.Ymd)
                            prvBarNO = sendLabInfo.BarNO
                            prvChart = sendLabInfo.Chart + sendLabInfo.Ymd
                        Else
                            sendLabInfo.BarNO = prvBarNO
                        End If
                        '----------------------------------------------------------------------------
                        nBunho += 1
                        Try
                            ' The key is site, date, barcode and test code. An existing record is
                            ' deleted before the insert, so re-sending replaces it instead of
                            ' adding a second row. If the delete fails, this row's insert is
                            ' skipped.
                            If SeeGeneExist(msCon, sendLabInfo, uSite) = True Then
                                If SeeGeneDelete(msCon, sendLabInfo, uSite) = True Then
                                    If SeeGeneInsert(msCon, sendLabInfo, uSite) = True Then result = True
                                End If
                            Else
                                If SeeGeneInsert(msCon, sendLabInfo, uSite) = True Then result = True
                            End If
                        Catch ex As Exception
                            ErrLog2(sql + vbCrLf + ex.Message, False)
                        End Try
                    End If
                End If
            Next

            ' The connection is closed after every row has been tried. A failure on one row is
            ' logged and the loop continues.
            If msCon.State = ConnectionState.Open Then msCon.Close()
            msCon = Nothing
            Return result
        End With
    End Function

    ''' <summary>
    ''' A Nothing value becomes an empty string, so every parameter has a non-null string value.
    ''' </summary>
    Private Sub AddSqlParameter(cmd As SqlCommand, name As String, value As String)
        cmd.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    ''' <summary>
    ''' Returns True when at least one CLICK row matches the four-column key. Query exceptions are
    ''' not caught here and reach the Try in the upload loop.
    ''' </summary>
    Private Function SeeGeneExist(msCon As SqlConnection, sLab As SendLab, uSite As String) As Boolean
        '유전학ASP서버에 존재하는지 체크
        SeeGeneExist = False
        Dim sql As String
        sql = vbCrLf + "SELECT * FROM CLICK " + vbCrLf +
            "WHERE CUCD = @CUCD" + vbCrLf +
            "AND JSDT = @JSDT" + vbCrLf +
            "AND KSEQ = @KSEQ" + vbCrLf +
            "AND HGCD = @HGCD "
        Dim dt As New DataTable
        Using cmd As New SqlCommand(sql, msCon)
            AddSqlParameter(cmd, "@CUCD", uSite)
            AddSqlParameter(cmd, "@JSDT", sLab.Ymd)
            AddSqlParameter(cmd, "@KSEQ", sLab.BarNO)
            AddSqlParameter(cmd, "@HGCD", sLab.ysCode)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        With dt
            If .Rows.Count > 0 Then
                Return True
            End If
        End With
    End Function
    ''' <summary>
    ''' Deletes every CLICK row with the four-column key. Any exception is logged and gives False.
    ''' </summary>
    Private Function SeeGeneDelete(msCon As SqlConnection, sLab As SendLab, uSite As String) As Boolean
        '유전학ASP서버 데이타 삭제
        Dim sql As String = ""
        Try
            sql = vbCrLf + "DELETE FROM CLICK " + vbCrLf +
                        "WHERE CUCD = @CUCD" + vbCrLf +
                        "AND JSDT = @JSDT" + vbCrLf +
                        "AND KSEQ = @KSEQ" + vbCrLf +
                        "AND HGCD = @HGCD "
            Using cmd As New SqlCommand(sql, msCon)
                AddSqlParameter(cmd, "@CUCD", uSite)
                AddSqlParameter(cmd, "@JSDT", sLab.Ymd)
                AddSqlParameter(cmd, "@KSEQ", sLab.BarNO)
                AddSqlParameter(cmd, "@HGCD", sLab.ysCode)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ErrLog2("씨젠의료재단 서버에 재전송중 오류==" + sql, True)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Inserts one CLICK row for sLab and then updates the local records. The local updates run
    ''' only after the remote insert succeeds.
    ''' </summary>
    Private Function SeeGeneInsert(msCon As SqlConnection, sLab As SendLab, uSite As String) As Boolean
        '유전학ASP서버에 업로드
        Dim sql As String = ""
        Dim laTbl As String = ""
        Dim accYmd As String = "" '접수시간
        Dim accTime As String = ""
        Dim bigo As String = ""
        ' The accession date and time come from the la record only when laAuto is positive.
        ' Otherwise both stay empty strings.
        If sLab.laAuto > 0 Then
            laTbl = GetLaTblIndate(sLab.laAuto, sLab.Ymd)
        End If
        If laTbl <> "" Then
            ' The value is split by position: characters 1–8 are the date and characters 9–14 the
            ' time.
            accYmd = Strings.Left(laTbl, 8)
            accTime = Mid(laTbl, 9, 6)
        End If
        '씨젠 병원명 컴마(,)표시때문에 에러로 치환 '2011.11.30
        If sLab.LabMyung.Length >= 30 Then
            ' The name is cut to 30 characters. A name of exactly 30 characters passes through
            ' unchanged.
            bigo = Strings.Left(sLab.LabMyung, 30)
        Else
            bigo = sLab.LabMyung
        End If

        bigo = Replace(bigo, ",", "`")

        Try
            ' GGCD and KCNM are always sent empty, ISUP is fixed at 'Y' and ISAB is fixed at
            ' 'CLICK'. Every other value goes through a parameter.
            sql = " " +
                        vbCrLf + "INSERT INTO CLICK " +
                        vbCrLf + "(CUCD, JSDT, KSEQ, HGCD, HGNM, " +
                        vbCrLf + "GGCD, KCNM, CHNO, PTNM, JNID, " +
                        vbCrLf + "SEXX, WARD, JKNM, PIDT, ISUP, " +
                        vbCrLf + "FIL3, FIL4, IDAT, ITIM, ISAB )" +
                        vbCrLf + "VALUES" +
                        vbCrLf + "(@CUCD, @JSDT, @KSEQ, @HGCD, @HGNM, " +
                        vbCrLf + "'', '', @CHNO, @PTNM, @JNID, " +
                        vbCrLf + "@SEXX, @WARD, @JKNM, @PIDT, 'Y', " +
                        vbCrLf + "@FIL3, @FIL4,@IDAT, @ITIM, 'CLICK') "
            Using cmd As New SqlCommand(sql, msCon)
                AddSqlParameter(cmd, "@CUCD", uSite)
                AddSqlParameter(cmd, "@JSDT", sLab.Ymd)
                AddSqlParameter(cmd, "@KSEQ", sLab.BarNO)
                AddSqlParameter(cmd, "@HGCD", sLab.ysCode)
                AddSqlParameter(cmd, "@HGNM", bigo)
                AddSqlParameter(cmd, "@CHNO", sLab.Chart)
                AddSqlParameter(cmd, "@PTNM", sLab.Suname)
                ' Only the first seven characters of the resident number are sent.
                AddSqlParameter(cmd, "@JNID", Strings.Left(sLab.Jumin, 7))
                AddSqlParameter(cmd, "@SEXX", sLab.Sex)
                AddSqlParameter(cmd, "@WARD", sLab.ByungSil)
                AddSqlParameter(cmd, "@JKNM", sLab.Kwamok)
                AddSqlParameter(cmd, "@PIDT", sLab.JupYmd)
                ' The local ch and la auto numbers travel as text in FIL3 and FIL4.
                AddSqlParameter(cmd, "@FIL3", sLab.chAuto.ToString())
                AddSqlParameter(cmd, "@FIL4", sLab.laAuto.ToString())
                AddSqlParameter(cmd, "@IDAT", accYmd)
                AddSqlParameter(cmd, "@ITIM", accTime)
                cmd.ExecuteNonQuery()
            End Using
            ' An exception from either local update is also caught, so the method returns False
            ' even though the remote row exists. A later resend takes the delete-and-insert path
            ' in SeeGeneUpLoad.
            sendingEndUpdate(sLab)
            SendUpdateEtc(sLab)
        Catch ex As Exception
            ErrLog2("씨젠의료재단 서버에 전송중 오류==" + sql, True)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sends each ticked row as one uploadmst insert to an Oracle server, using the same row filter
    ''' and barcode grouping as SeeGeneUpLoad. It returns True if any row succeeded.
    ''' </summary>
    Private Function LeeGEUpLoad(Ymd As String, uURL As String, uSite As String, uID As String, uPassword As String) As Boolean
        Dim sendLabInfo As SendLab
        Dim sql As String = ""
        Dim nBunho = 0
        Dim result As Boolean
        Dim prvChart As String = ""
        Dim prvBarNO As String = ""

        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            Return False
        End If
        result = False
        nBunho = 0
        With sprOutLab.ActiveSheet
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(i, 2).CellType Is Nothing OrElse .Cells(i, 2).CellType.ToString = "CheckBoxCellType" Then
                    If .Cells(i, 2).Value = False Then
                    Else
                        sendLabInfo = SpreadToType(i, False, True, True)
                        '-바코드하나에 여러개의 검사가능----------------------------------------------
                        If prvChart = "" OrElse prvChart <> sendLabInfo.Chart + sendLabInfo.Ymd Then
                            sendLabInfo.BarNO = OutLabMaxSeqSeek(sendLabInfo.Ymd)
                            prvBarNO = sendLabInfo.BarNO
                            prvChart = sendLabInfo.Chart + sendLabInfo.Ymd
                        Else
                            sendLabInfo.BarNO = prvBarNO
                        End If
                        '----------------------------------------------------------------------------
                        nBunho += 1
                        Try
                            ' The SQL is built by String.Format, so every text value passes
                            ' through OraText to double its quotes. SEQ is nBunho, a running count
                            ' of sent rows across the whole sheet that is not reset per barcode.
                            ' RESULT_DOWN is always 'F'.
                            sql = String.Format(" " + vbCrLf +
                                                        "INSERT INTO uploadmst(" + vbCrLf +
                                                        "  SAMPLENO, SEQ, CSTITEMCD, CSTITEMNM, SAMPLECD, " + vbCrLf +
                                                        "  SAMPLENM, HOSNO, PATNM, BIRDTE, SEX," + vbCrLf +
                                                        "  HOSLOC, HOSPLC, SAMDTE, NO, REQDTE, CSTCD, DOCNM," + vbCrLf +
                                                        "  RESULT_DOWN" + vbCrLf +
                                                        ") VALUES ( " + vbCrLf +
                                                        "  '{0}', '{1}', '{2}', '{3}', '{4}', " + vbCrLf +
                                                        "  '{5}', '{6}', '{7}', '{8}', '{9}', " + vbCrLf +
                                                        "  '{10}', '{11}', '{12}', '{13}', '{14}', '{15}', '{16}'," + vbCrLf +
                                                        "  'F'" + vbCrLf +
                                                        ") ",
                                                        OraText(Trim(sendLabInfo.BarNO)), nBunho, OraText(Trim(sendLabInfo.ysCode)), OraText(CutLabMyung(sendLabInfo.LabMyung)), OraText(Trim(sendLabInfo.sampleType)), OraText(Trim(sendLabInfo.SampleTypeName)),
                                                        OraText(Trim(sendLabInfo.Chart)), OraText(Trim(sendLabInfo.Suname)), OraText(Trim(sendLabInfo.Jumin)), OraText(Trim(sendLabInfo.Sex)), OraText(sendLabInfo.ByungSil), OraText(Trim(sendLabInfo.Kwamok)), OraText(Trim(sendLabInfo.JupYmd)), sendLabInfo.chAuto, OraText(Trim(sendLabInfo.Ymd)),
                                                        OraText(uSite), OraText(sendLabInfo.Doctor)
                                                    )
                            ' A new connection on port 1521 is opened and disposed for every row.
                            ' A failed row is logged and does not stop the loop.
                            Using oradb As New OracleDatabase("lab-upload.example", uURL, uID, uPassword, 1521)
                                oradb.DpExecute(sql, Nothing)
                            End Using
                            ' The local updates run only after the remote insert returns without
                            ' an exception. result then becomes True.
                            sendingEndUpdate(sendLabInfo)
                            SendUpdateEtc(sendLabInfo)
                            result = True
                        Catch ex As Exception
                            ErrLog2(sql + vbCrLf + ex.Message, False)
                        End Try
                    End If
                End If
            Next
        End With
        Return result
    End Function

    ''' <summary>
    ''' Trims the test name and passes it to HLeft with a limit of 100 before sending to uploadmst.
    ''' </summary>
    Private Function CutLabMyung(value As String) As String
        CutLabMyung = HLeft(Trim(value), 100, False)
    End Function

    ''' <summary>
    ''' Nothing becomes an empty string, and each single quote is doubled. For example, a'b becomes
    ''' a''b, which keeps a quoted SQL literal intact.
    ''' </summary>
    Private Function OraText(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes the sent barcode into ch_durnumber of the order row matched by auto number, chart and
    ''' date. The table name is "ch" plus the first six characters of Ymd, so the row is looked up
    ''' in that date's monthly table.
    ''' </summary>
    Private Sub SendUpdateEtc(sLab As SendLab)
        Dim sql As String
        Dim sTbl = "ch" & Strings.Left(sLab.Ymd, 6)
        sql = " UPDATE " & sTbl & " SET "
        sql += vbLf + "  ch_durnumber = '" + sLab.BarNO + "' "
        sql += vbLf + " WHERE ch_auto = " & sLab.chAuto & " "
        sql += vbLf + " AND ch_chart = '" & sLab.Chart & "' "
        sql += vbLf + " AND ch_ymd = '" & sLab.Ymd & "' "
        My_EXECUTE(myCon, sql, "")
    End Sub

    ''' <summary>
    ''' Rebuilds a SendLab from one sheet row. Patient fields come from the GdKey in column 0's Tag,
    ''' and the rest are read from named columns. It returns Nothing when the tag is not a GdKey.
    ''' sampleType and SampleTypeName are always blank.
    ''' </summary>
    Private Function SpreadToType(Row As Integer, Optional barNOMake As Boolean = False,
        Optional ysCodeSeparation As Boolean = True,
        Optional isChangedMyung As Boolean = True) As SendLab
        Dim g As New SendLab
        With sprOutLab.ActiveSheet
            If TypeOf .Cells(Row, 0).Tag Is GdKey Then
                Dim gdInfo As GdKey
                gdInfo = .Cells(Row, 0).Tag
                g.Chart = gdInfo.Chart
                g.Suname = gdInfo.Suname
                g.Sex = gdInfo.Sex
                g.Nai = gdInfo.Nai
                g.Jumin = gdInfo.Jumin
                g.ByungSil = Trim(.Cells(Row, .Columns("병실").Index).Value)
                g.Kwamok = Trim(.Cells(Row, .Columns("진료과목").Index).Value)
                g.ysCode = Trim(.Cells(Row, .Columns("검사코드").Index).Value)

                g.LabMyung = Trim(.Cells(Row, .Columns("검사명칭").Index).Value)
                g.sampleType = ""
                g.SampleTypeName = ""
                g.JupYmd = gdInfo.JupYmd
                g.Ymd = gdInfo.Ymd
                g.chAuto = Val(.Cells(Row, .Columns("Auto").Index).Value)
                g.yoyangKiho = Trim(.Cells(Row, .Columns("요양기호").Index).Value)
                g.hosName = Trim(.Cells(Row, .Columns("병원이름").Index).Value)
                g.gdAuto = Val(.Cells(Row, .Columns("gdAuto").Index).Value)
                g.Doctor = Trim(.Cells(Row, .Columns("의사명").Index).Value)
                g.bloodDate = Trim(.Cells(Row, .Columns("채혈일자").Index).Value)
                ' BarNO starts as an OutLabMaxSeqSeek value. With barNOMake it becomes the first
                ' six characters of Ymd plus chAuto padded to seven digits.
                g.BarNO = OutLabMaxSeqSeek(g.Ymd)
                If barNOMake = True Then
                    g.BarNO = Strings.Left(g.Ymd, 6) & Format(Val(g.chAuto), "0000000")
                End If
                g.Tel = Trim(.Cells(Row, .Columns("전화번호").Index).Value)
                g.laAuto = Val(.Cells(Row, .Columns("laAuto").Index).Value)
                g.birthDay = Trim(.Cells(Row, .Columns("생년월일").Index).Value)
                ' A sub code changes the result only when laAuto is positive, the sub code is not
                ' empty, and it differs from ysCode ignoring case. ysCode "ab1" with sub code
                ' "AB1" stays as is. "X10" with sub code "X11" becomes "X10^X11" when
                ' ysCodeSeparation is True.
                If g.laAuto > 0 Then
                    g.subCode = Trim(.Cells(Row, .Columns("서브코드").Index).Value)
                    g.subMyung = Trim(.Cells(Row, .Columns("서브명칭").Index).Value)
                    If g.subCode <> "" Then
                        If g.ysCode?.ToLower <> g.subCode?.ToLower Then
                            If ysCodeSeparation = True Then
                                g.ysCode += $"^{g.subCode}" '전용으로 진행하고 사용자프로그램에서 개선하면 셋팅해주어야함
                            End If

                            ' The sub name replaces the test name only when it is not empty.
                            If isChangedMyung = True Then
                                If g.subMyung <> "" Then
                                    g.LabMyung = g.subMyung
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                Return Nothing
            End If
            Return g
        End With
    End Function

    ''' <summary>
    ''' Checks the lab selection, its registration and code, the date range and the business unit.
    ''' Any failed check shows a message and stops. When all pass, the list is reloaded through
    ''' OutLabLoad with the buttons disabled.
    ''' </summary>
    Private Sub listLoad()
        Dim sutakKiho As String
        Dim sutakSangho As String
        Dim Symd As String
        Dim Eymd As String
        Dim Tymd As String
        Dim GubunTxt As String

        Dim bbsKiho As String = ""
        Dim bbsKwamok As String = ""
        Dim bbsUptaiIm As String = ""
        Dim bbsAddr As String = ""
        Dim bbsTel As String = ""
        Dim bbsGiho As String = ""

        Dim result As Boolean
        Dim gubun As String
        Dim sangYoyangKiho As String
        Dim bbsItem As String = ""
        With sprOutLab.ActiveSheet
            .RowCount = 0
            lblInfo.Text = ""
            ' The combo text holds an eight-character code followed by the name, which starts at
            ' character 9.
            sutakKiho = Trim(Strings.Left(cmbSutakKiho.Text, 8))
            If Trim(sutakKiho) = "" Then
                Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                cmbSutakKiho.Focus()
                Exit Sub
            End If
            sutakSangho = Mid(cmbSutakKiho.Text, 9)

            result = SutakKihoSeek(sutakKiho, bbsKiho, bbsKwamok, bbsUptaiIm, bbsAddr, bbsGiho, bbsTel, bbsItem)
            If result = False Then
                Msg(sutakKiho & "-" & sutakSangho & "은 등록되어있지 않습니다.!!" + vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
                cmbSutakKiho.Focus()
                Exit Sub
            End If
            If Trim(bbsKiho) = "" Then
                Msg(sutakKiho & "-" & sutakSangho & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" + vbCrLf & "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
                cmbSutakKiho.Focus()
                Exit Sub
            End If

            Symd = Format(dtpSymd.Value, "yyyyMMdd")
            Eymd = Format(dtpEymd.Value, "yyyyMMdd")

            ' Both dates are fixed-width yyyyMMdd strings, so string comparison orders them
            ' chronologically.
            If Trim(Symd) > Trim(Eymd) Then
                Msg("시작일자가 종료일자 보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Tymd = Format(dtpYmd.Value, "yyyyMMdd") '접수처방진료일자
            ' GubunTxt is a String, so these options store "0", "1" or "2".
            If optEnding.Checked Then
                GubunTxt = 0
            ElseIf optEnding1.Checked Then
                GubunTxt = 1
            Else
                GubunTxt = 2
            End If
            sangYoyangKiho = Strings.Left(cmbSaup.Text, 2)
            gubun = Trim(bbsItem)
            ' A business unit is required only when the lab's item value is "3". Val below 1
            ' rejects a blank or "00" prefix.
            If gubun = "3" Then
                If Val(sangYoyangKiho) < 1 Then
                    Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If

        End With
        sTabOutLab.SelectedTabIndex = 0
        buttonEnabled(False)
        OutLabLoad(sutakKiho, Tymd, Symd, Eymd, GubunTxt, bbsKiho, bbsItem, sangYoyangKiho, bbsTel)
        buttonEnabled(True)
    End Sub

    ''' <summary>
    ''' For the three listed codes, a cancel is refused (False) while any uncancelled outlablist row
    ''' for chAuto has update_check above '2'. Otherwise every outlablist row for chAuto is marked
    ''' cancelled. Other codes return True without touching the table.
    ''' </summary>
    Private Function olCancel(chAuto As Integer, YoyangKiho As String) As Boolean
        Dim sql As String
        Dim dt As DataTable
        Dim isOk As Boolean = True
        Select Case YoyangKiho
            Case Is = "12364665", "36335347", "41303059"
                sql = " SELECT ol_date, ol_acptno, ol_testcd FROM outlablist "
                sql += " WHERE ol_no = " & chAuto
                sql += " AND ol_cancel <> '1' "
                sql += " AND update_check > '2' "
                dt = My_SELECT(myCon, sql, WSREC.DBDir)
                If dt.Rows.Count > 0 Then
                    isOk = False
                Else
                    sql = " UPDATE outlablist SET "
                    sql += " ol_cancel = '1' "
                    sql += " WHERE ol_no = '" & chAuto & "' "
                    My_EXECUTE(myCon, sql, WSREC.DBDir)
                End If
                dt.Dispose()
                Return isOk
            Case Else
                Return True
        End Select
    End Function

End Class
