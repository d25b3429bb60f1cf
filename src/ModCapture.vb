' Loads a person record for a chart number and date from the wj, bh and jh tables, turns it into
' display values, and fills combo boxes, a spread grid and a text box from the ca and doctor
' tables. InjukDisplay is the main entry: it calls Wjread1 to fill a WJrec and DateofBirth for the
' birth date, while the structures carry data between these routines and their callers. Every
' query is built by string concatenation, with each value passed through SqlText, and run through
' modCommon.My_SELECT on the shared connection modCommon.myCon. Routines that take a WJrec or
' SoPrt ByRef overwrite only the fields they set, so other fields keep whatever the caller left in
' them.
Imports cspModCommon

Module ModCapture

    ''' <summary>
    ''' Record filled by Wjread1 from one wj/bh row. That routine sets only part of the fields
    ''' (name, Jumin, address and phone, discounts and the bh fields). The rest, including wjAuto,
    ''' bhAuto, Ptseq and Wj1 to Wj25 apart from Wj3, are not written by the code in this module.
    ''' </summary>
    Public Structure WJrec
        Public wjAuto As Double
        Public bhAuto As Double
        Public Chart As String
        Public Yuhyung As String
        Public SaupKiho As String
        Public Saupmyung As String
        Public Suname As String
        Public Jumin As String
        Public Tel As String
        Public Post As String
        Public Juso As String
        Public Bunji As String
        Public Gonjeno As String
        Public Fymd As String
        Public Lymd As String
        Public Jinchal As String
        Public Xray As String
        Public ibDC As String
        Public weDC As String
        Public Mansung As String
        Public Kwamok As String
        Public Chamgo As String
        Public Chymd As String
        Public Piboname As String
        Public Pibojumin As String
        Public Kwange As String
        Public Jongbl As String
        Public Jungno As String
        Public Upchemyung As String
        Public Sungkiho As String
        Public Sagoymd As String
        Public Okymd As String
        Public Email As String
        Public SisulKiho As String
        Public birthDay As String
        Public BigupDc As String
        Public Um As String
        Public Black As String
        Public Memo As String
        Public Wekuk As String
        Public Wj1 As String
        Public Wj2 As String
        Public Wj3 As String
        Public Wj4 As String
        Public Wj5 As String
        Public Wj6 As String
        Public Wj7 As String
        Public Wj8 As String
        Public Wj9 As String
        Public Wj10 As String
        Public Wj11 As String
        Public Wj12 As String
        Public Wj13 As String
        Public Wj14 As String
        Public Wj15 As String
        Public Wj16 As String
        Public Wj17 As String
        Public Wj18 As String
        Public Wj19 As String
        Public Wj20 As String
        Public Wj21 As String
        Public Wj22 As String
        Public Wj23 As String
        Public Wj24 As String
        Public Wj25 As String
        Public Username As String
        Public Ptseq As Long

        '2021-08-13
        Public wjEncType As String
        Public Sex As String

        '2021-03-07
        Public acceptNO As String
        Public vouchNO As String
        Public bhEncType As String
    End Structure


    ''' <summary>
    ''' Print data for a capture sheet. SopClear resets it and sizes ImgFile and CapNO to six slots
    ''' each, indexed 0 to 5.
    ''' </summary>
    Public Structure SoPrt
        Public Saup As String
        Public Yeonno As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public CapEtc As String
        Public Name As String
        Public Jumin As String
        Public Sex As String
        Public Nai As String
        Public Tel As String
        Public Juso As String
        Public Ymd As String
        Public pYmd As String
        Public Sogyon() As String
        Public Bigo() As String
        Public Doctor As String
        Public Myonheo As String
        Public Yoyangkiho As String
        Public Hospital As String
        Public ImgFile() As String
        Public CapNO() As Integer
        Public So As String 'Prec.So
        Public Bi As String 'Prec.Buil
    End Structure
    ''' <summary>
    ''' Win32 SendMessage import using the ANSI entry point; the EM_ constants further down are
    ''' message codes meant for it.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lParam As Long) As Long
    ''' <summary>
    ''' Keys identifying one capture. InjukDisplay reads Chart, Yuhyung and Ymd from it, and
    ''' DoctorLoad reads Jinchal and Ymd.
    ''' </summary>
    Public Structure CapRec
        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String
        Public CapEtc As String
        Public CapDir As String
        Public ID As String
    End Structure

    '2021-03-09
    Public Structure CapPrt
        Public Saup As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public CapEtc As String
        Public Name As String
        Public Jumin As String

        Public Sex As String
        Public Nai As String
        Public Tel As String
        Public Juso As String

        Public Ymd As String
        Public pYmd As String
        ''' <summary>
        ''' In a new CapPrt this array and the ImgBmps list below both start as Nothing, because a
        ''' structure's reference-type fields are not created automatically; each must be assigned
        ''' before items are added.
        ''' </summary>
        Public ImgFile() As String

        '2021-08-26
        Public ImgBmps As List(Of Bitmap)
        Public Chamgo As String
    End Structure

    Public Structure CapSet
        Public Devices As Integer
        Public DeviceName As String
        Public Sizes As Integer
        Public Colors As Integer
        Public Sources As Integer
        Public Speeds As Integer
        Public Brightness As Integer
        Public Contrast As Integer
        Public Hue As Integer
        Public Saturation As Integer
        Public Comname As String
        Public Etc As String
        Public Type As String
        Public Comport As String
    End Structure

    ''' <summary>
    ''' Escapes a value for a single-quoted SQL literal by doubling backslashes first and then
    ''' single quotes, so O'Ne\il becomes O''Ne\\il.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Fills the ByRef display values for the capture in CapR. Chart and Yuhyung come from CapR,
    ''' and the rest come from the WJrec that Wjread1 fills. The status text Wjread1 returns is not
    ''' checked, so when no row exists Wj keeps the caller's earlier values. Jumin is left unchanged
    ''' when Wj.Jumin is empty.
    ''' </summary>
    Public Sub InjukDisplay(ByRef Chart As String, ByRef Yuhyung As String, ByRef Suname As String,
                          ByRef Sex As String, ByRef Nai As String, ByRef Tel As String,
                          ByRef Juso As String, ByRef Jumin As String,
                          ByRef Wj As WJrec, ByRef CapR As CapRec)
        Dim Gender As String, Buhoza As String, Gaesan As String, Dong As String

        Chart = CapR.Chart
        Yuhyung = CapR.Yuhyung
        ' Val reads the leading digits, so "04" and "4" map to the same label; a code outside 4 to
        ' 9 keeps its raw value.
        Select Case (Val(Yuhyung))
            Case 4
                Yuhyung = "04  보 험"
            Case 5
                Yuhyung = "05  급 여"
            Case 6
                Yuhyung = "06  일 반"
            Case 7
                Yuhyung = "07  자 보"
            Case 8
                Yuhyung = "08  산 재"
            Case 9
                Yuhyung = "09  100%"

        End Select
        ' Passes the raw CapR.Yuhyung, not the label built above, so the bh_yuhyung filter
        ' compares against the stored code.
        Wjread1(CapR.Chart, CapR.Yuhyung, Wj, CapR.Ymd)
        Suname = Wj.Suname
        ' The seventh character of Wj.Jumin sets Sex. Odd digits give M, and even digits including
        ' 0 give F. Anything else, including a value shorter than seven characters, gives an empty
        ' string.
        Gender = Mid(Wj.Jumin, 7, 1)

        If Trim(Gender) = "1" Or _
           Trim(Gender) = "3" Or _
           Trim(Gender) = "5" Or _
           Trim(Gender) = "7" Or _
           Trim(Gender) = "9" Then
            Sex = "M"
        ElseIf Trim(Gender) = "2" Or _
               Trim(Gender) = "4" Or _
               Trim(Gender) = "6" Or _
               Trim(Gender) = "8" Or _
               Trim(Gender) = "0" Then
            Sex = "F"
        Else
            Sex = ""
        End If


        ' Only the first three characters of NaiGaesan's result are used, and Nai gets a value
        ' only when they are numeric. For example, "035" becomes the integer 35 and then the text
        ' "35", while "000" gives 0 and is blanked below.
        Gaesan = modCommon.NaiGaesan(CapR.Ymd, Wj.Jumin)
        Buhoza = Left(Gaesan, 3)
        Dong = Mid(Gaesan, 5, 2)
        Gaesan = ""

        If IsNumeric(Buhoza) Then
            Gaesan = CType(Buhoza, Integer)

        End If
        Nai = Trim(Gaesan)
        If Val(Nai) = 0 Then Nai = "" '2015-07-08

        Tel = Wj.Tel

        If Wj.Jumin <> "" Then
            ' Shows the birthday stored in wj rather than a value taken from Jumin. Val turns
            ' "19800512" into 19800512, and the custom format places the digits, giving 1980년 05월
            ' 12일. If no row is found, DateofBirth returns an empty string, Val gives 0 and every
            ' digit position shows zero.
            Jumin = Format(Val(DateofBirth(Chart)), "0000년 00월 00일")
        End If
        ' The address is shown only when a postcode exists; an address stored without a postcode
        ' is blanked.
        If Trim(Wj.Post) = "" Then
            Juso = ""
        Else
            Juso = Wj.Juso
        End If

    End Sub
    ''' <summary>
    ''' Loads the newest wj/bh row for a chart into WJ and returns a status string. An empty string
    ''' means every check passed. A message starting with Y means WJ was filled but one field failed
    ''' a check. A message starting with N means no row exists and WJ was not written. Only the
    ''' first failing check is reported, in the order of the ElseIf chain at the end.
    ''' </summary>
    Public Function Wjread1(Chart As String, Yuhyung As String, ByRef WJ As WJrec, Ymd As String) As String
        Dim SQL As String
        Dim Data As DataTable

        ' The Jumin columns are read through modCommon.Decryptsql and later passed to DecryptValue
        ' together with the row's enctype column, which is why wj_enctype and bh_enctype are
        ' selected.
        SQL = " SELECT wj_suname, " & modCommon.Decryptsql("wj_jumin", "wj_jumin") & ", wj_tel, wj_post, wj_juso, wj_bunji, wj_gongje, wj_fymd, wj_lymd, wj_chamgo , wj_kwamok, wj_jinchal, wj_xray, wj_ibdc, wj_wedc, wj_mansung, wj_hptel, "
        SQL = SQL & " wj_email, wj_etc1, wj_etc2, wj_etc3, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, bh_piboname, " & modCommon.Decryptsql("bh_pibojumin", "bh_pibojumin") & ", bh_jungno, bh_yuhyung, bh_jongbl, "
        SQL = SQL & " bh_upchemyung, bh_sagoymd, bh_sungkiho, bh_okymd, wj_enctype, bh_enctype "  '2021-08-13
        SQL = SQL & " FROM wj, bh "
        SQL = SQL & " WHERE wj_chart = bh_chart "    ' 200501 연속 추가
        SQL = SQL & " AND bh_chart = '" & SqlText(Chart) & "' "
        '날짜 per 유형으로 변경 2012-10-26
        SQL = SQL & " AND bh_chymd <= '" & SqlText(Ymd) & "'  "
        If Trim(Yuhyung) <> "" Then  '우선 유형값을 있으면 우선 적용...
            SQL = SQL & " and bh_yuhyung = '" & SqlText(Yuhyung) & "'  "
        End If

        ' Sorting by bh_chymd descending makes row 0 the latest entry on or before Ymd.
        SQL = SQL & " ORDER BY  bh_chymd  desc "

        Data = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        ' When the date or type filter removes every row, the query is repeated for the chart
        ' alone. The row it returns may then have a bh_chymd after Ymd or a different bh_yuhyung.
        If Data.Rows.Count = 0 Then
            '2021-11-05  bh에 자료 없음
            Data.Dispose()
            Data = Nothing

            SQL = " SELECT wj_suname, " & modCommon.Decryptsql("wj_jumin", "wj_jumin") & ", wj_tel, wj_post, wj_juso, wj_bunji, wj_gongje, wj_fymd, wj_lymd, wj_chamgo , wj_kwamok, wj_jinchal, wj_xray, wj_ibdc, wj_wedc, wj_mansung, wj_hptel, "
            SQL = SQL & " wj_email, wj_etc1, wj_etc2, wj_etc3, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, bh_piboname, " & modCommon.Decryptsql("bh_pibojumin", "bh_pibojumin") & ", bh_jungno, bh_yuhyung, bh_jongbl, "
            SQL = SQL & " bh_upchemyung, bh_sagoymd, bh_sungkiho, bh_okymd, wj_enctype, bh_enctype "  '2021-08-13
            SQL = SQL & " FROM wj, bh "
            SQL = SQL & " WHERE wj_chart = bh_chart "    ' 200501 연속 추가
            SQL = SQL & " AND bh_chart = '" & SqlText(Chart) & "' "
            SQL = SQL & " ORDER BY  bh_chymd  desc "
            Data = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
            If Data.Rows.Count = 0 Then
                Data.Dispose()
                Data = Nothing
                ' WJ has not been written yet at this point, so the caller's values remain.
                Wjread1 = "N 인적사항이 없습니다. 확인하세요. "

                Exit Function
            End If

        End If


        WJ.Chart = Chart
        WJ.Suname = Trim(Data.Rows(0)("wj_suname") & "")

        WJ.Jumin = modCommon.DecryptValue(Trim(Data.Rows(0)("wj_jumin")), Trim(Data.Rows(0)("wj_enctype")))   '2015-12-08
        WJ.Gonjeno = Trim(Data.Rows(0)("wj_gongje"))
        WJ.Chamgo = Trim(Data.Rows(0)("wj_chamgo"))
        WJ.Yuhyung = Trim(Data.Rows(0)("bh_yuhyung"))
        WJ.SaupKiho = Trim(Data.Rows(0)("bh_saupkiho"))

        Dim WkData As DataTable, Sqlstring As String
        Dim WkHal As String

        ' WkHal stays empty when jh has no row for the SaupKiho, which later turns off the
        ' fallback discount. Otherwise it holds a whole number capped at 100, or 0 for a blank or
        ' non-numeric value. WJ.Saupmyung keeps its previous value when no row matches.
        WkHal = ""
        Sqlstring = " SELECT jh_saupmyung, jh_hal FROM jh "
        Sqlstring = Sqlstring & " WHERE jh_saupkiho = '" & SqlText(WJ.SaupKiho) & "' "
        WkData = modCommon.My_SELECT(modCommon.myCon, Sqlstring, modCommon.WSREC.DBDir)
        If WkData.Rows.Count = 0 Then '해당사업장이 없는경우

        Else  '해당사업장이 있으며..
            WJ.Saupmyung = Trim(WkData.Rows(0)("jh_saupmyung"))
            WkHal = Trim(WkData.Rows(0)("jh_hal"))
            If Trim(WkHal) <> "" And IsNumeric(WkHal) Then
                WkHal = CType(WkHal, Integer)
                If CType(WkHal, Integer) > 100 Then
                    WkHal = 100
                End If
            Else
                WkHal = 0
            End If
        End If
        WkData.Dispose()
        WkData = Nothing


        WJ.Tel = Trim(Data.Rows(0)("wj_tel"))
        WJ.Post = Trim(Data.Rows(0)("wj_post"))
        WJ.Juso = Trim(Data.Rows(0)("wj_juso"))
        WJ.Bunji = Trim(Data.Rows(0)("wj_bunji"))

        WJ.Fymd = Trim(Data.Rows(0)("wj_fymd"))
        WJ.Lymd = Trim(Data.Rows(0)("wj_lymd"))
        WJ.Jinchal = Trim(Data.Rows(0)("wj_jinchal"))
        WJ.Xray = Trim(Data.Rows(0)("wj_xray"))
        WJ.ibDC = Trim(Data.Rows(0)("wj_ibdc"))
        WJ.weDC = Trim(Data.Rows(0)("wj_wedc"))

        ' Both discount fields are normalised the same way. A numeric value becomes a whole number
        ' stored back as text and capped at 100, so "150" becomes "100"; blank or non-numeric text
        ' becomes "0".
        If Trim(WJ.ibDC) <> "" And IsNumeric(WJ.ibDC) Then
            WJ.ibDC = CType(WJ.ibDC, Integer)
            If CType(WJ.ibDC, Integer) > 100 Then
                WJ.ibDC = 100
            End If
        Else
            WJ.ibDC = 0
        End If

        If Trim(WJ.weDC) <> "" And IsNumeric(WJ.weDC) Then
            WJ.weDC = CType(WJ.weDC, Integer)
            If CType(WJ.weDC, Integer) > 100 Then
                WJ.weDC = 100
            End If
        Else
            WJ.weDC = 0
        End If

        ' This compares text, so an empty WkHal and "0" both skip the block while "5" passes. A
        ' workplace rate then replaces any discount that came out as "0": ibDC "0" with WkHal "20"
        ' gives ibDC "20".
        If Trim(WkHal) > "0" Then
            If Trim(WJ.ibDC) = "0" Then
                WJ.ibDC = WkHal
            End If
            If Trim(WJ.weDC) = "0" Then
                WJ.weDC = WkHal
            End If

        End If

        WJ.Wj3 = Trim(Data.Rows(0)("wj_etc1"))    '장애, paa,실업등....'2011-11-10
        WJ.Mansung = Trim(Data.Rows(0)("wj_mansung"))
        WJ.Kwamok = Trim(Data.Rows(0)("wj_kwamok"))

        WJ.Chymd = Trim(Data.Rows(0)("bh_chymd"))
        WJ.Kwange = Trim(Data.Rows(0)("bh_kwange"))
        WJ.Piboname = Trim(Data.Rows(0)("bh_piboname"))
        WJ.Jungno = Trim(Data.Rows(0)("bh_jungno"))
        WJ.Jongbl = Format(Trim(Data.Rows(0)("bh_jongbl")), "#0")   '2014-03-10
        WJ.Upchemyung = Trim(Data.Rows(0)("bh_upchemyung"))
        WJ.Sagoymd = Trim(Data.Rows(0)("bh_sagoymd"))
        WJ.Sungkiho = Trim(Data.Rows(0)("bh_sungkiho"))
        WJ.Okymd = Trim(Data.Rows(0)("bh_okymd")) '2014-06-19

        If Trim(WJ.Yuhyung) = "" Then
            Wjread1 = "Y 유형이 없습니다. 확인하세요."

        ElseIf Trim(WJ.Jumin) = "" Then
            Wjread1 = "Y 주민번호가 없습니다. " & vbCrLf & "주민번호를 확인하세요."

        ElseIf Trim(WJ.Yuhyung) = "05" And Trim(WJ.Jongbl) = "" Then
            Wjread1 = "Y 의료급여 종별이 없습니다. " & vbCrLf & "의료급여 종별을 확인하세요."

        ElseIf Trim(WJ.Yuhyung) <> "04" And Trim(WJ.SaupKiho) = "" Then
            Wjread1 = "Y 사업장기호가 없습니다. " & vbCrLf & "사업장기호를 확인하세요."

        ElseIf Trim(WJ.Chymd) > Trim(Ymd) Then
            Wjread1 = "Y " & Format(Ymd, "000년 00월 00일") & " 이후에 등록되었습니다. " & vbCrLf & "적용일자를 확인하세요."

        Else
            Wjread1 = ""

        End If
        Data.Dispose()
        Data = Nothing


    End Function
    ''' <summary>
    ''' Returns the trimmed wj_birthday of the first wj row for the chart, or an empty string when
    ''' the chart has no row. A null birthday also becomes empty through the concatenation with an
    ''' empty string.
    ''' </summary>
    Public Function DateofBirth(Chart As String) As String
        Dim WkJumin As String
        Dim WkSQL As String
        Dim WkData As DataTable
        WkSQL = " SELECT wj_chart, wj_birthday FROM wj "
        WkSQL = WkSQL & " WHERE wj_chart = '" & SqlText(Chart) & "' "

        WkData = modCommon.My_SELECT(modCommon.myCon, WkSQL, modCommon.WSREC.DBDir)
        If WkData.Rows.Count = 0 Then
            DateofBirth = ""
            WkData.Dispose()
            WkData = Nothing
            Exit Function
        Else
            WkJumin = Trim(WkData.Rows(0)("wj_birthday") & "")
            DateofBirth = WkJumin
        End If

    End Function
    ''' <summary>
    ''' Shows the note from the first ca row with gubun A that matches the chart, date and jEtc. The
    ''' text box is cleared first so a miss leaves it empty instead of showing the previous
    ''' capture's note.
    ''' </summary>
    Public Sub ChamgoRead(Chart As String, Yuhyung As String, Ymd As String, CapDir As String, jEtc As String, ByVal tChamgo As TextBox)
        '2020-10-13  chamgo 초기화
        tChamgo.Text = ""

        Dim WkSql As String
        WkSql = " SELECT ca_chamgo FROM ca "
        WkSql = WkSql & " WHERE ca_chart = '" & SqlText(Chart) & "' "
        WkSql = WkSql & " AND ca_ymd = '" & SqlText(Ymd) & "' "
        WkSql = WkSql & " AND ca_etc = '" & SqlText(jEtc) & "' "  '미선택 or 못선택'2017-11-27
        WkSql = WkSql & " AND ca_gubun = 'A' "

        Dim WkData As DataTable
        WkData = modCommon.My_SELECT(modCommon.myCon, WkSql, modCommon.WSREC.DBDir)

        If WkData.Rows.Count <> 0 Then
            tChamgo.Text = Trim(WkData.Rows(0)("ca_chamgo"))
        End If
        WkData.Dispose()
        WkData = Nothing
    End Sub

    ''' <summary>
    ''' Lists a chart's capture history in the first sheet of SprCap, newest date first. Each grid
    ''' row holds the date, the etc value and the note in columns 0 to 2. Rows are written from 0
    ''' upward after the sheet's data is cleared, so entries from an earlier chart do not remain.
    ''' </summary>
    Public Sub HisCaptureCheck(Chart As String, Yuhyung As String, Ymd As String, CapDir As String, jEtc As String, Gubun As String, ByVal SprCap As FarPoint.Win.Spread.FpSpread)
        Dim WkSql As String
        Dim i As Integer = 0
        Dim WkDt As DataTable


        With SprCap.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        WkSql = " SELECT * FROM ca "
        WkSql = WkSql & " WHERE ca_chart = '" & SqlText(Chart) & "' "
        WkSql = WkSql & " AND ca_gubun = '" & SqlText(Gubun) & "' "


        ' Grouping gives one grid row per combination of chart, type, date, gubun and etc value,
        ' rather than one row per ca record.
        WkSql = WkSql & " GROUP BY ca_chart, ca_yuhyung, ca_ymd, ca_gubun, ca_etc "
        WkSql = WkSql & " ORDER BY ca_ymd DESC "

        WkDt = modCommon.My_SELECT(modCommon.myCon, WkSql, modCommon.WSREC.DBDir)

        If WkDt.Rows.Count <> 0 Then

            If WkDt.Rows.Count <> 0 Then
                For Each S As Object In WkDt.Rows
                    SprCap.Sheets(0).Cells(i, 0).Text = Trim(S("ca_ymd") & "")
                    SprCap.Sheets(0).Cells(i, 1).Text = Trim(S("ca_etc") & "")
                    SprCap.Sheets(0).Cells(i, 2).Text = Trim(S("ca_chamgo") & "")

                    i = i + 1
                Next S

            End If

        End If

        WkDt.Dispose()
        WkDt = Nothing

    End Sub
    ''' <summary>
    ''' Replaces the items with the lines of CRLFString, keeping blank lines as items. Indx is
    ''' selected only when it is a valid index; otherwise the selection is cleared. For example,
    ''' "A\r\n\r\nB" with Indx 1 adds A, an empty item and B, and selects the empty item.
    ''' </summary>
    Public Sub AssignListToComboBox(ByRef Dest As ComboBox, ByRef CRLFString As String, ByRef Indx As Integer, Optional ByRef MaxIndxLimit As Integer = 0)

        Dest.Items.Clear()

        Dim lstList As IList(Of String) = CRLFDelimitedStringToIList(CRLFString)
        Dim sVal As String
        For Each sVal In lstList
            Dest.Items.Add(sVal)

        Next

        If Indx >= 0 And Indx < Dest.Items.Count Then
            Dest.SelectedIndex = Indx
        Else
            Dest.SelectedIndex = -1
        End If


    End Sub
    Public Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)

        ' Splits a string at each CRLF into a list of its lines,
        ' as used by the function AssignListToComboBox
        Dim Result As IList(Of String) = New List(Of String)
        ' A null or empty input yields an empty list. Otherwise every CRLF starts a new item, so a
        ' trailing CRLF adds a final empty string, and a lone LF stays inside its line.
        If Not String.IsNullOrEmpty(CRLFString) Then

            Dim sVal As String
            Dim vLines() As String = System.Text.RegularExpressions.Regex.Split(CRLFString, "\r\n")
            For Each sVal In vLines
                Result.Add(sVal)

            Next
        End If
        Return Result


    End Function
    ''' <summary>
    ''' Works like AssignListToComboBox but skips lines that are blank or only spaces, so nIndex
    ''' counts only the kept lines: "A\r\n\r\nB" with nIndex 1 selects B. An nIndex at or beyond the
    ''' item count leaves the selection as Clear left it.
    ''' </summary>
    Public Sub ComboSet(ByRef cmbObj As ComboBox, _
                    ByVal Source As String, _
                    ByVal nIndex As Long)
        Dim sChar() As String
        Dim vLoop As Long
        Dim vTmp As String


        cmbObj.Items.Clear()

        sChar = Split(Source, vbCrLf)

        For vLoop = 0 To UBound(sChar)
            vTmp = sChar(vLoop)
            If Trim(vTmp) = "" Then Continue For
            cmbObj.Items.Add(vTmp)
        Next

        If nIndex < cmbObj.Items.Count Then
            cmbObj.SelectedIndex = nIndex
        End If

    End Sub
    ''' <summary>
    ''' Picks the next cell to use in the first sheet of sprTCap and returns it in tRow and tCol.
    ''' Gubun 1 searches columns 0 to 4; any other value searches columns 1, 3 and 5. On a sheet
    ''' with no data, row 0 and the first column of that layout are chosen.
    ''' </summary>
    Public Sub RowCol(ByRef CNo As Integer, ByRef tRow As Integer, ByRef tCol As Integer, Gubun As Integer, ByVal sprTCap As Object)

        Dim iRow As Integer
        Dim bBlankFind As Boolean
        Dim iCol As Integer


        With sprTCap.sheets(0)
            ' iRow is the last row holding data plus one. It is 0 when the sheet reports no data
            ' row, and the branch below treats that as an empty sheet.
            iRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            If iRow = 0 Then
                If Gubun = 1 Then
                    tRow = 0
                    tCol = 0
                Else
                    tRow = 0
                    tCol = 1
                End If
            Else
                If Gubun = 1 Then  '3열...
                    bBlankFind = False
                    For iCol = 0 To 4

                        ' The first empty cell in the last data row (row iRow - 1) decides the
                        ' column, and tRow is then set to iRow - 2. If that row has no gap, the
                        ' result moves to row iRow at the layout's first column. For example, with
                        ' data ending in row 3, iRow is 4; a blank at column 2 gives tRow 2 and
                        ' tCol 2, while a full row gives tRow 4 and tCol 0.
                        If .Cells(iRow - 1, iCol).Text = "" Then
                            tRow = iRow - 2
                            tCol = iCol
                            bBlankFind = True
                            Exit For
                        End If
                    Next
                    If Not bBlankFind Then
                        tRow = iRow
                        tCol = 0
                    End If

                Else  '5열....2열 시작
                    bBlankFind = False
                    ' Same search, but only over the odd columns 1, 3 and 5; the even columns are
                    ' never checked.
                    For iCol = 1 To 5 Step 2

                        If .Cells(iRow - 1, iCol).Text = "" Then
                            tRow = iRow - 2
                            tCol = iCol
                            bBlankFind = True
                            Exit For
                        End If
                    Next
                    If Not bBlankFind Then
                        tRow = iRow
                        tCol = 1
                    End If
                End If

            End If
        End With


    End Sub
    ''' <summary>
    ''' Resets a SoPrt before reuse. Yeonno and Chart receive the number 0, which converts to the
    ''' text "0" rather than an empty string, and Saup is left as it was. Sogyon and Bigo end as
    ''' one-element arrays whose single item is Nothing, since Preserve has nothing to keep after
    ''' Erase. ImgFile and CapNO are rebuilt with six slots of "" and 0.
    ''' </summary>
    Public Sub SopClear(ByRef Sop As SoPrt)
        Dim I As Integer


        Sop.Yeonno = 0
        Sop.Chart = 0
        Sop.Yuhyung = ""
        Sop.Jinchal = ""
        Sop.CapEtc = ""
        Sop.Name = ""
        Sop.Jumin = ""
        Sop.Sex = ""
        Sop.Nai = ""
        Sop.Tel = ""
        Sop.Juso = ""
        Sop.Ymd = ""
        Sop.pYmd = ""
        Erase Sop.Sogyon
        ReDim Preserve Sop.Sogyon(0)
        Erase Sop.Bigo
        ReDim Preserve Sop.Bigo(0)
        Sop.Doctor = ""
        Sop.Myonheo = ""
        Sop.Yoyangkiho = ""
        Sop.Hospital = ""
        ReDim Sop.ImgFile(5)
        ReDim Sop.CapNO(5)
        For I = 0 To 5
            Sop.ImgFile(I) = ""
            Sop.CapNO(I) = 0
        Next
        Sop.So = ""
        Sop.Bi = ""

    End Sub
    ''' <summary>
    ''' Puts the doctor for CapR.Jinchal into the combo box as one item made of the code, a space
    ''' and the name. It takes the matching row with the latest doctor_ymd. When nothing matches,
    ''' the box shows only the code and has no items. cmbJinchal is late-bound, so whatever is
    ''' passed must expose Items and Text.
    ''' </summary>
    Public Sub DoctorLoad(ByVal cmbJinchal As Object, CapR As CapRec)

        Dim SQL As String
        Dim data As DataTable
        SQL = " SELECT doctor_saup, doctor_name, doctor_meonheo FROM doctor "
        SQL = SQL & " WHERE doctor_code = '" & SqlText(CapR.Jinchal) & "' "
        '위치가 기존에 있는 경우
        SQL = SQL & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(CapR.Ymd) & "' ) "

        '위치가 변경된 경우 
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(CapR.Ymd) & "' AND doctor_jungji >= '" & SqlText(CapR.Ymd) & "' ))"

        SQL = SQL & " ORDER BY doctor_ymd DESC "

        data = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)


        cmbJinchal.Items.Clear()

        If data.Rows.Count = 0 Then
            cmbJinchal.Text = CapR.Jinchal
        Else
            cmbJinchal.Items.Add(CapR.Jinchal & " " & Trim(data.Rows(0)("doctor_name")))
            cmbJinchal.Text = CapR.Jinchal & " " & Trim(data.Rows(0)("doctor_name"))
        End If
        data.Dispose()
        data = Nothing

    End Sub
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As Object, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Long, ByVal lpFileName As String) As Long
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As Object, ByVal lpString As Object, ByVal lpFileName As String) As Long
    Public Declare Function GetDC Lib "user32" (ByVal hWnd As Long) As Long
    Public Declare Function MoveWindow Lib "user32" (ByVal hWnd As Long, ByVal X As Long, ByVal Y As Long, ByVal nWidth As Long, ByVal nHeight As Long, ByVal bRepaint As Long) As Long
    ''' <summary>
    ''' Win32 edit-control message identifiers for use with SendMessage.
    ''' </summary>
    Public Const EM_GETLINECOUNT = 186
    Public Const EM_LINEINDEX = 187
    Public Const EM_LINELENGTH = 193
    Public Const EM_GETLINE = 196
    Public Const EM_LINEFROMCHAR = 201
    Public Const EM_FMTLINES = 200
    Public Const EM_PASTE = 770
    ''' <summary>
    ''' Starts recording on a late-bound capture object. The file name, a frame rate of 18 and
    ''' HoldRecording set to False are applied before StartRecording, so the recording begins with
    ''' those settings.
    ''' </summary>
    Public Sub MovieCaptureSetting(ByVal capObj As Object, ByVal movieFile As String)
        With capObj
            .RecordingFileName = movieFile
            .FrameRate = 18
            .HoldRecording = False
            .StartRecording()
        End With

    End Sub


End Module
