' Looks up blood-bank reference data and fills FarPoint Spread sheets and patient labels on a
' form, all through My_SELECT on the shared myCon connection. The BoGdKey structure carries one
' patient visit. A caller resets it with BoGKeyClear, fills it, and passes it to BoInjukDisp,
' which writes labels and looks up the doctor and the ward. Every query is built by string
' concatenation, and each value passes through SqlQuote first. A failed query is logged through
' ErrLog2, and the method then returns an empty or False result or exits.
Imports cspModCommon

Module modBlood
    ''' <summary>
    ''' Visit key with string fields only. BoInjukDisp reads Chart, Yuhyung, Suname, birthDay, Sex,
    ''' Nai, Jinchal, Saup, Ymd, Weibgu and Byungsil.
    ''' </summary>
    Friend Structure BoGdKey
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Byungsil As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim Jumin As String
        Dim ABORhTyping As String
        Dim birthDay As String
    End Structure

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string. Backslashes are doubled before quotes, so
    ''' O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Function SqlQuote(ByVal Value As String) As String
        Return Replace(Replace(Value & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The key is passed ByRef, so the caller's own structure is reset, not a copy.
    ''' </summary>
    Public Sub BoGKeyClear(ByRef tBoGKey As BoGdKey)
        With tBoGKey
            .Saup = ""
            .Weibgu = ""
            .Chart = ""
            .Yuhyung = ""
            .Jinchal = ""
            .Ymd = ""
            .Suname = ""
            .Byungsil = ""
            .Sex = ""
            .Nai = ""
            .Jumin = ""
            .ABORhTyping = ""
            .birthDay = ""
        End With
    End Sub

    '혈액구분 이름찾기
    Public Function BloodBaseNameSeek(ByVal Inx As String, ByVal Code As String) As String
        ' Returns the trimmed bb_myung of the first row matching both the index and the code.
        ' Returns "" on a query error or when nothing matches.
        Dim Fsql As String = "", FdbRec As DataTable = Nothing

        Try
            Fsql = " SELECT bb_myung FROM bloodbase "
            Fsql = Fsql & " WHERE bb_index = '" & SqlQuote(Inx) & "' "
            Fsql = Fsql & " AND bb_code = '" & SqlQuote(Code) & "' "
            FdbRec = My_SELECT(myCon, Fsql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Fsql, True)
            Return ""
        End Try

        If FdbRec.Rows.Count = 0 Then
            Return ""
        End If

        BloodBaseNameSeek = Trim(FdbRec.Rows(0)("bb_myung") & "")
        FdbRec = Nothing
    End Function

    '사용가능한 혈액을 sprObj 에 loading
    Public Sub BloodInLoad(ByVal BloodType As String, ByVal sprObj As FarPoint.Win.Spread.FpSpread)
        Dim Fsql As String = "", FdbRec As DataTable = Nothing
        Dim Fbarno As String, Ftype As String, Funit As String, Fdanwi As String, FinYmd As String, FvalYmd As String, FteYmd As String, Ftester As String
        Dim FCount As Integer
        With sprObj.ActiveSheet
            ' Old rows are removed, then 9999 rows are reserved so Cells can be written by index.
            ' The count is cut down to the real number at the end.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 9999
        End With

        Try
            Fsql = " SELECT * FROM bloodin "
            ' Only units whose used flag and disused flag are both not '1' are listed, filtered by
            ' bi_type.
            Fsql = Fsql & " WHERE bi_used <> '1' "
            Fsql = Fsql & " AND bi_disused <> '1' "
            Fsql = Fsql & " AND bi_type = '" & SqlQuote(BloodType) & "' "
            Fsql = Fsql & " ORDER BY bi_barno ASC "
            FdbRec = My_SELECT(myCon, Fsql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Fsql, True)
            Exit Sub
        End Try

        If FdbRec.Rows.Count = 0 Then
            FdbRec = Nothing
            sprObj.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        With sprObj.ActiveSheet
            ' Starting at -1 puts the first row at index 0, so FCount + 1 is the number of rows
            ' written. For example, 3 records fill rows 0 to 2 and RowCount becomes 3.
            FCount = -1
            Dim MyRow As DataRow
            For Each MyRow In FdbRec.Rows
                Fbarno = Trim(MyRow.Item("bi_barno") & "")
                Ftype = Trim(MyRow.Item("bi_abotype") & "")
                Funit = Trim(MyRow.Item("bi_unit") & "")
                Fdanwi = Trim(MyRow.Item("bi_danwi") & "")
                FinYmd = Trim(MyRow.Item("bi_inymd") & "")
                FvalYmd = Trim(MyRow.Item("bi_validymd") & "")
                FteYmd = Trim(MyRow.Item("bi_testymd") & "")
                Ftester = Trim(MyRow.Item("bi_tester") & "")

                FCount = FCount + 1

                .Cells(FCount, 0).Value = Trim(Fbarno)
                .Cells(FCount, 1).Value = Trim(Ftype)
                .Cells(FCount, 2).Value = Trim(Funit)
                .Cells(FCount, 3).Value = Trim(Fdanwi)
                ' Each date string is shown through vbFormat with a digit mask. The in and test
                ' dates include time, and the valid date does not.
                .Cells(FCount, 4).Value = vbFormat(FinYmd, "0000-00-00 00:00:00")
                .Cells(FCount, 5).Value = vbFormat(FvalYmd, "0000-00-00")
                .Cells(FCount, 6).Value = vbFormat(FteYmd, "0000-00-00 00:00:00")
                .Cells(FCount, 7).Value = Trim(Ftester)
            Next
            .RowCount = FCount + 1
        End With

        FdbRec = Nothing
    End Sub

    '혈액구분(혈액형) 조회
    Public Sub BloodTypeLoad(ByVal sprObj As FarPoint.Win.Spread.FpSpread)
        Dim Fsql As String = "", FdbRec As DataTable = Nothing
        Dim FCount As Integer
        Dim Fcode As String, Fmyung As String

        '혈액기본코드 select
        With sprObj.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 9999
        End With

        FCount = -1

        Try
            Fsql = " SELECT bb_code, bb_myung FROM bloodbase "
            ' Only rows with bb_index 'A' are listed, so BloodBaseNameSeek("A", code) resolves
            ' names from the same set.
            Fsql = Fsql & " WHERE bb_index = 'A'"
            Fsql = Fsql & " ORDER BY bb_code ASC "
            FdbRec = My_SELECT(myCon, Fsql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Fsql, True)
            Exit Sub
        End Try

        If FdbRec.Rows.Count = 0 Then
            FdbRec = Nothing
            sprObj.ActiveSheet.RowCount = 0
            Exit Sub
        End If

        With sprObj.ActiveSheet
            FCount = -1
            Dim MyRow As DataRow
            For Each MyRow In FdbRec.Rows
                Fcode = Trim(MyRow.Item("bb_code") & "")
                Fmyung = Trim(MyRow.Item("bb_myung") & "")

                ' Blank codes are skipped without using a row. For example, 5 records with one
                ' blank code give RowCount 4.
                If Trim(Fcode) <> "" Then
                    FCount = FCount + 1
                    .Cells(FCount, 0).Value = Fcode
                    .Cells(FCount, 1).Value = Fmyung
                End If
            Next
            FdbRec = Nothing
            .RowCount = FCount + 1
        End With
    End Sub

    '보험자료 지우기
    Public Sub BoInjukClear(ByVal tForm As Object)
        ' tForm is late-bound, so the form must have controls with exactly these names, or the
        ' call fails at run time.
        With tForm
            .lblChart.Text = ""
            .lblYuhyung.Text = ""
            .lblSuname.Text = ""
            .lblSex.Text = ""
            .lblNai.Text = ""
            .lblJumin.Text = ""
            .lblJinchal.Text = ""
            .lblJinMyung.Text = ""
            .lblKwamok.Text = ""
            .lblKwamyung.text = ""
            .lblByungsil.Text = ""
            .cmbABORhTyping.Text = ""
        End With
    End Sub

    '이름, 혈액형 찾기
    Public Function BoInjukDisp(ByVal tForm As Object, ByVal tKey As BoGdKey) As Boolean
        Dim FdbRec As DataTable = Nothing, Fsql As String = ""

        tForm.lblChart.text = tKey.Chart

        ' A Yuhyung code outside "04" to "09" leaves lblYuhyung as it was.
        Select Case Trim(tKey.Yuhyung)
            Case "04" : tForm.lblYuhyung.text = "보험"
            Case "05" : tForm.lblYuhyung.text = "의급"
            Case "06" : tForm.lblYuhyung.text = "일반"
            Case "07" : tForm.lblYuhyung.text = "자보"
            Case "08" : tForm.lblYuhyung.text = "산재"
            Case "09" : tForm.lblYuhyung.text = "보험100%"
        End Select

        tForm.lblSuname.text = tKey.Suname
        ' The birthday field, not Jumin, is shown in lblJumin.
        tForm.lblJumin.text = vbFormat(tKey.birthDay, "0000-00-00")
        tForm.lblSex.text = tKey.Sex
        tForm.lblNai.text = tKey.Nai
        tForm.lblJinchal.text = tKey.Jinchal

        Try
            '상병진료과과목연결 FdbRec 조회
            Fsql = " SELECT doctor_myung, doctor_kwamok, kt_myung FROM doctor, kt "
            Fsql = Fsql & " WHERE doctor_code = '" & SqlQuote(tKey.Jinchal) & "' "
            Fsql = Fsql & " AND doctor_saup = '" & SqlQuote(tKey.Saup) & "' "
            Fsql = Fsql & " AND LEFT(kt_code, 2) = '16' "
            Fsql = Fsql & " AND doctor_kwamok = MID(kt_code, 3, 2) "
            Fsql = Fsql & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlQuote(tKey.Ymd) & "' ) "
            Fsql = Fsql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlQuote(tKey.Ymd) & "' AND doctor_jungji >= '" & SqlQuote(tKey.Ymd) & "' )) "
            Fsql = Fsql & " ORDER BY doctor_ymd DESC "
            FdbRec = My_SELECT(myCon, Fsql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Fsql, True)
            Return False
        End Try

        If FdbRec.Rows.Count = 0 Then
            ' Only the name label changes here. lblKwamok and lblKwamyung keep earlier text unless
            ' BoInjukClear ran first.
            tForm.lblJinmyung.text = "미 등 록"
        Else
            tForm.lblJinmyung.text = Trim(FdbRec.Rows(0)("doctor_myung") & "")
            tForm.lblKwamok.text = Trim(FdbRec.Rows(0)("doctor_kwamok") & "")
            tForm.lblKwamyung.text = Trim(FdbRec.Rows(0)("kt_myung") & "")
        End If
        FdbRec = Nothing

        '보험자 병상불러오기
        If Trim(tKey.Weibgu) = "1" And Trim(tKey.Byungsil) = "" Then
            Try
                ' A stay matches if it began on or before Ymd and either has it_gubun '0' or ended
                ' on or after Ymd. The query has no ORDER BY, so when several stays match, which
                ' row comes first is up to the database.
                Fsql = " SELECT it_bscode FROM it "
                Fsql = Fsql & " WHERE it_chart = '" & SqlQuote(tKey.Chart) & "' "
                Fsql = Fsql & " AND it_ibymd <= '" & SqlQuote(tKey.Ymd) & "' "
                Fsql = Fsql & " AND ( it_gubun = '0' "
                Fsql = Fsql & " OR ( it_gubun > '0' AND it_teymd >= '" & SqlQuote(tKey.Ymd) & "' )) "
                FdbRec = My_SELECT(myCon, Fsql, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(Fsql, True)
                Return False
            End Try

            If FdbRec.Rows.Count > 0 Then
                ' tKey is a structure passed ByVal, so this fills only the local copy. The
                ' caller's key keeps its empty Byungsil.
                tKey.Byungsil = Trim(FdbRec.Rows(0)("it_bscode") & "")
            End If
            FdbRec = Nothing
        End If
        ' Only the first 7 characters are formatted into the ward and room mask.
        tForm.lblByungsil.text = vbFormat(Left(tKey.Byungsil, 7), "000동 0000호")

        ' True is returned only when both lookups ran without an exception. A failing query
        ' returns False, and the labels already set stay as they are.
        BoInjukDisp = True
    End Function

End Module
