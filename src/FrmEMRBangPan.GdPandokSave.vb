' Part of a form that prints a paged reading sheet, records a finished reading in the database,
' and loads patient and hospital details into the form's controls. DrawPrint places fixed header
' fields and 23 lines per page from the view array at fixed coordinates on a clsDrawPrint surface.
' GdPandokSave reads CurrentPatient and the date, license and doctor controls, can store a
' signature image, updates gd09 and jd, and then calls EndMessageSending, which writes message
' rows into the me table. GumsaWJCHQuery and HosJungbo fill CurrentPatient and the controls that
' the printing and saving code later read, and GdInit clears CurrentPatient.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspDrawPrint

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Draws one page, where ipage is 1-based. The header and footer are the same on every page,
    ''' and only the block of view lines and the page number change.
    ''' </summary>
    Private Sub DrawPrint(ByVal ipage As Integer, ByVal dPrt As clsDrawPrint)

        dPrt.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        ' Val drops any text after the leading number, and the pattern splits the digits, so
        ' 1234567890 prints as 123456-7890.
        dPrt.myCelText(Format(Val(Trim(GetStr(So.YearNum, 0))), "000000-0000"), 16, 28, 97, 32, "L", 0, 0, Nothing, -1, False, 0.45)

        ' The chart value is printed only when the first character of WSREC.PandokPrt is "5".
        If Strings.Left(WSREC.PandokPrt, 1) = "5" Then
            '''차트번호
            dPrt.myCelText(So.Chart, 45, 28, 68, 32, "L", 0, 0, Nothing, -1, False, 0.45)
        End If
        dPrt.myCelText(GetStr(So.Suname, 0), 16, 32, 35, 36, "L", 0, 0, Nothing, -1, False, 0.45)

        '''주민번호
        Dim gJumin As String
        ' Val returns 0 for an empty or non-numeric value, so the field prints blank. Otherwise
        ' the first 6 and last 7 characters are joined with a hyphen, so 1234561234567 becomes
        ' 123456-1234567.
        If Val(So.Jumin) = 0 Then
            gJumin = ""
        Else
            gJumin = Strings.Left(So.Jumin, 6) & "-" & Strings.Right(So.Jumin, 7)
        End If

        dPrt.myCelText(gJumin, 45, 32, 68, 36, "L", 0, 0, Nothing, -1, False, 0.45)

        dPrt.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)

        dPrt.myCelText(So.Nai, 76, 32, 84, 36, "C", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(So.Sex, 91, 32, 97, 36, "C", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(So.Juso, 16, 36, 97, 40, "L", 0, 0, Nothing, -1, False, 0.45)

        ' k is the top of the current text row. It starts at 41 and moves 3 units per line, so the
        ' 23rd line spans 107 to 110, just above the date row at 116.
        Dim i As Long, j As Integer, k As Single = 41

        For j = 1 To 23
            ' i maps the page and row to an index in view: page 1 uses 0 to 22, and page 2 starts
            ' at 23. The loop stops at the end of the array, so the last page can be partly
            ' filled.
            i = (23 * (ipage - 1)) + j - 1
            If i > UBound(view) Then
                Exit For
            End If
            dPrt.myCelText(GetStr(view(i), Len(view(i))), 16, k, 97, k + 3, "L", 0, 0, Nothing, -1, False, 0.45)
            k = k + 3
        Next

        ' The two dates share row 116, one at x 28 and one at x 69, and the time text follows at x
        ' 80.
        dPrt.myCelText(Format(dtpChYmd.Value, "yyyy-MM-dd"), 28, 116, 97, 120, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(Format(dtpPanYmd.Value, "yyyy-MM-dd"), 69, 116, 97, 120, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(mskPTime.Text, 80, 116, 97, 120, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(Format(dtpYmd.Value, "yyyy-MM-dd"), 28, 120, 97, 124, "L", 0, 0, Nothing, -1, False, 0.45)

        dPrt.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(GetStr(So.Byungname, 0), 28, 124, 97, 128, "L", 0, 0, Nothing, -1, False, 0.45)

        dPrt.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(GetStr(So.ByungJuso, 0), 28, 128, 97, 132, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(GetStr(So.ByungTel, 0), 28, 132, 53, 136, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(Replace(GetStr(So.ByungFax, 0), vbCrLf, ""), 66, 132, 97, 136, "L", 0, 0, Nothing, -1, False, 0.45)
        If Val(BR.Meonheo) = 0 Then
            BR.Meonheo = ""
        End If

        dPrt.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(Trim(txtMeonheo.Text), 28, 136, 53, 140, "L", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText(Trim(txtDoctorName.Text), 66, 136, 97, 140, "L", 0, 0, Nothing, -1, False, 0.45)

        dPrt.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        ' The page number is centered in a small box at the bottom of the sheet.
        dPrt.myCelText(CStr(ipage), 48, 145, 52, 150, "C", 0, 0, Nothing, -1, False, 0.45)

    End Sub

    ''' <summary>
    ''' Builds one message from Gubun and EndChk and writes it as a row for up to two target names.
    ''' A Gubun other than "03" or "09" returns before anything is written.
    ''' </summary>
    Public Sub EndMessageSending(ByVal Gubun As String, ByVal Ymd As String, ByVal Chart As String, ByVal Suname As String, ByVal Jinchal As String, _
                           ByVal bsCode As String, ByVal EndChk As String)

        Dim ComputerName As String
        Dim ComputerJinchal As String
        Dim SQL As String = ""
        Dim Msg As String = ""

        ' Each target is looked up with ComputerSeek: one by "11" and the first character of
        ' bsCode, the other by "06" and Jinchal. An empty result skips that target.
        ComputerName = ComputerSeek("11", Strings.Left(bsCode, 1))
        ComputerJinchal = ComputerSeek("06", Jinchal)

        If Trim(Gubun) = "03" Then
            If EndChk = 1 Then
                ' Val turns Ymd into a number, and extra leading digits go to the first
                ' placeholder group, so an eight-digit value keeps all four year digits.
                Msg = " 차트번호 : " & Chart & " " & Suname & "님의 " & Format(Val(Ymd), "000년 00월 00일") & " 검사가 부분완료되었습니다.!!"
            ElseIf EndChk = 2 Then
                Msg = " 차트번호 : " & Chart & " " & Suname & "님의 " & Format(Val(Ymd), "000년 00월 00일") & " 검사가 완료되었습니다.!!"
            End If
        ElseIf Trim(Gubun) = "09" Then
            Msg = " 차트번호 : " & Chart & " " & Suname & "님의 " & Format(Val(Ymd), "000년 00월 00일") & " 방사선 판독이완료되었습니다.!!"
        Else
            Exit Sub
        End If

        If Trim(ComputerName) <> "" Then

            Try
                ' REPLACE INTO overwrites any row that has the same key. The values, in order, are
                ' the current yyyyMMdd, COMNAME, the target name, the current HH:mm:ss, the
                ' message and '0'.
                SQL = " REPLACE INTO me VALUES ( "
                SQL = SQL & " '" & Format(Date.Now, "yyyyMMdd") & "' , '" & EscapeSqlValue(COMNAME) & "' , "
                SQL = SQL & " '" & EscapeSqlValue(ComputerName) & "' , '" & Format(Date.Now, "HH:mm:ss") & "' , "
                SQL = SQL & " '" & EscapeSqlValue(Msg) & "' , '0' ) "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Catch NO As Exception
                ErrLog2(SQL, True)
                ' If the first insert fails, the error is logged and the method returns, so the
                ' second target is not attempted.
                Exit Sub
            End Try
        End If

        If Trim(ComputerJinchal) <> "" Then
            Try
                SQL = " REPLACE INTO me VALUES ( "
                SQL = SQL & " '" & Format(Date.Now, "yyyyMMdd") & "' , '" & EscapeSqlValue(COMNAME) & "' , "
                SQL = SQL & " '" & EscapeSqlValue(ComputerJinchal) & "' , '" & Format(Date.Now, "HH:mm:ss") & "' , "
                SQL = SQL & " '" & EscapeSqlValue(Msg) & "' , '0' ) "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Catch NO As Exception
                ' A failure here is only logged, because nothing runs after it.
                ErrLog2(SQL, True)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Returns an empty string for Nothing. Otherwise MySqlHelper.EscapeString escapes quote and
    ''' backslash characters, and callers still wrap the result in single quotes.
    ''' </summary>
    Private Shared Function EscapeSqlValue(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
    ''' <summary>
    ''' Resets CurrentPatient: Auto becomes 0 and every listed text field becomes empty.
    ''' </summary>
    Private Sub GdInit()

        With CurrentPatient
            .Auto = 0
            .birthDay = ""
            .bsCode = ""
            .Chamgo = ""
            .Chart = ""
            .ErChk = ""
            .Gubun = ""
            .Gumymd = ""
            .Jinchal = ""
            .Jumin = ""
            .JupTime = ""
            .Jupymd = ""
            .Juso = ""
            .Nai = ""
            .Post = ""
            .Saup = ""
            .SebuGubun = ""
            .Sex = ""
            .snChk = ""
            .spChk = ""
            .Suname = ""
            .TeChk = ""
            .Tel = ""
            .Time = ""
            .Weibgu = ""
            .Ymd = ""
            .Yuhyung = ""
            .XrayNO = ""
        End With

    End Sub
    ''' <summary>
    ''' Only EndChk = 1 writes anything. Any other value only sets CurrentPatient.Ymd from
    ''' dtpTDBDate and leaves gd09 and jd unchanged.
    ''' </summary>
    Private Sub GdPandokSave(Optional ByVal EndChk As Integer = 0)

        Dim SQL As String = ""
        Dim Panymd As String = ""
        Dim Pantime As String

        Dim Meonheo As String
        Dim DoctorName As String
        Dim ChYmd As String
        Dim PanDokYmd As String
        Dim GubaItem As String
        Dim gdOkchk As String
        Dim gdChk As String
        Dim TkiRtfO As String = ""

        Dim Obj As Object
        Obj = DllReflection("cspEMRAuth.dll", "clsEMRAuth")
        Dim DR As DataTable = Nothing

        ' Panymd is reused. Its value from JupYmd is copied into CurrentPatient.Ymd, which keys
        ' the gd09 select and the jd update. It is then overwritten with dtpYmd's date, which
        ' becomes gd_cymd.
        JupYmd(dtpTDBDate, Panymd)
        CurrentPatient.Ymd = Panymd


        Pantime = Format(Date.Now, "HHmmss")


        ' The dashes are removed from the string form of the picker's date.
        Panymd = Replace(dtpYmd.Value, "-", "")

        GubaItem = Strings.Left(cmbBang.Text, 2)
        Meonheo = txtMeonheo.Text
        DoctorName = txtDoctorName.Text

        ChYmd = Replace(dtpChYmd.Value, "-", "")
        PanDokYmd = Replace(dtpPanYmd.Value, "-", "")


        ' gdChk is always "1", so the test below comes down to EndChk = 1, which is also when
        ' gdOkchk is "2".
        If Trim(CStr(EndChk)) = "1" Then
            gdChk = "1" : gdOkchk = "2"
        Else
            gdChk = "1" : gdOkchk = "1"
        End If

        If gdChk = "1" And gdOkchk = "2" Then

            ' A signature is requested only when Setup240 is "Y" and the 9th character of Setup232
            ' is "Y", compared case-insensitively. An empty result means the signing was
            ' cancelled, so a message is shown and nothing is saved.
            If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" Then
                TkiRtfO = EMRSignRequest_Check()

                If TkiRtfO = "" Then
                    Msg("서명이 취소되어 저장을 계속할 수 없습니다. 다시 저장하세요!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If
            ' The signature is stored only if the returned path names an existing file, and only
            ' if gd09 has a row for this Auto and Ymd.
            If UCase(WSREC.Setup240) = "Y" And Mid(UCase(WSREC.Setup232), 9, 1) = "Y" And Dir(TkiRtfO) <> "" Then
                Try
                    SQL = " SELECT * FROM gd09 "
                    SQL = SQL & " WHERE gd_auto = " & CurrentPatient.Auto & ""
                    SQL = SQL & " AND gd_ymd = '" & EscapeSqlValue(CurrentPatient.Ymd) & "'"
                    DR = My_SELECT(myCon, SQL, WSREC.DBDir)
                Catch NO As Exception
                    ErrLog2(SQL, True)
                    Exit Sub
                End Try
                If DR.Rows.Count > 0 Then
                    Dim PG As New PictureBox
                    PG.Image = Image.FromFile(TkiRtfO)
                    ' The SELECT text and the column name gd_opsign go to the late-bound
                    ' SignUpdate. The image and PictureBox are disposed right after, which
                    ' releases the file that Image.FromFile holds open.
                    Obj.SignUpdate(myCon, SQL, "gd_opsign", PG.Image)
                    PG.Image.Dispose()
                    PG.Dispose()
                    Obj = Nothing
                End If
                DR = Nothing
            End If
            ' This update runs whether or not a signature was stored. gd_ctime uses HHmmss from
            ' the start of the save, and gd_opdate is set by the database as yyyyMMddHHmmss.
            Try
                SQL = " UPDATE gd09 SET "
                SQL = SQL & " gd_chk = '" & gdChk & "', "
                SQL = SQL & " gd_okchk = '" & gdOkchk & "', "
                SQL = SQL & " gd_cymd =  '" & EscapeSqlValue(Panymd) & "', "
                SQL = SQL & " gd_ctime = '" & Pantime & "', "
                SQL = SQL & " gd_cusername = '" & EscapeSqlValue(bpUsrR.ID) & "', "
                SQL = SQL & " gd_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                SQL = SQL & " gd_opuser = '" & EscapeSqlValue(bpUsrR.ID) & "', "
                SQL = SQL & " gd_opcert = ' ' "
                SQL = SQL & " WHERE gd_auto = '" & EscapeSqlValue(CStr(CurrentPatient.Auto)) & "'  "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Catch NO As Exception
                ErrLog2(SQL, True)
                Exit Sub
            End Try
        End If

        ' The jd row is matched on five CurrentPatient fields. If the update fails, the method
        ' returns before the notification is sent.
        If Trim(CStr(EndChk)) = "1" Then
            Dim Sayu As String = "판독완료!!!"
            Try
                SQL = " UPDATE jd SET "
                SQL = SQL & " jd_check = '0' , "
                SQL = SQL & " jd_boryu = '0' , "
                SQL = SQL & " jd_etc7 = '1', "
                SQL = SQL & " jd_sayu = '" & Sayu & "' "
                SQL = SQL & " WHERE jd_saup = '" & EscapeSqlValue(CurrentPatient.Saup) & "' "
                SQL = SQL & " AND jd_chart = '" & EscapeSqlValue(CurrentPatient.Chart) & "' "
                SQL = SQL & " AND jd_ymd = '" & EscapeSqlValue(CurrentPatient.Ymd) & "' "
                SQL = SQL & " AND jd_yuhyung = '" & EscapeSqlValue(CurrentPatient.Yuhyung) & "' "
                SQL = SQL & " AND jd_jinchal = '" & EscapeSqlValue(CurrentPatient.Jinchal) & "' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Catch NO As Exception
                ErrLog2(SQL, True)
                Exit Sub
            End Try

            ' Gubun "09" picks the reading-completed message text. EndChk is passed but is not
            ' used for that Gubun.
            EndMessageSending("09", CurrentPatient.Ymd, CurrentPatient.Chart, CurrentPatient.Suname, CurrentPatient.Jinchal, CurrentPatient.bsCode, "2")

        End If

    End Sub


    ''' <summary>
    ''' Does nothing unless CurrentPatient.Chart is set. The controls are filled from the Suname and
    ''' Jumin arguments and from a wj lookup by chart.
    ''' </summary>
    Public Sub GumsaWJCHQuery(ByVal Suname As String, ByVal Jumin As String, ByVal Tel As String, _
                              ByVal Juso As String, Optional ByVal Display As Boolean = False)

        Dim DR As DataTable = Nothing
        Dim SQL As String = ""
        Dim CJumin As String
        Dim gumFrDate As String = ""
        Dim RTF As String
        Dim CHR As String = ""

        If CurrentPatient.Chart <> "" Then

            ' When Weibgu is "1", a False result from CheckInsurancePeriod shows a message with
            ' gumFrDate formatted as a date. Loading continues either way.
            If CurrentPatient.Weibgu = "1" Then
                If CheckInsurancePeriod(gumFrDate) = False Then
                    Msg(Format(Val(gumFrDate), "0000년 00월 00일") & "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
                End If
            End If

            If CurrentPatient.Jinchal <> "" Then
                Call JinchalQuery(CurrentPatient.Jinchal, CurrentPatient.Ymd)
            End If

            txtChartNum.Text = CurrentPatient.Chart

            ' Sex codes other than F and M, and Yuhyung codes not listed, leave the control's
            ' current text unchanged. Codes "01" and "04" both select the "04" entry.
            Select Case CurrentPatient.Sex
                Case "F" : txtSex.Text = "여"
                Case "M" : txtSex.Text = "남"
            End Select

            Select Case CurrentPatient.Yuhyung
                Case "01" : InsuranceCombo.Text = "04  보 험"
                Case "04" : InsuranceCombo.Text = "04  보 험"
                Case "05" : InsuranceCombo.Text = "05  급 여"
                Case "06" : InsuranceCombo.Text = "06  일 반"
                Case "07" : InsuranceCombo.Text = "07  자 보"
                Case "08" : InsuranceCombo.Text = "08  산 재"
                Case "09" : InsuranceCombo.Text = "09  100%"
            End Select

            txtSuname.Text = Suname

            ' Age is shown only for a 13-character Jumin. Val keeps the leading number of the
            ' first three characters of the NaiGaesan result.
            If Len(Jumin) = 13 Then
                CJumin = Val(Strings.Left(NaiGaesan(CurrentPatient.Ymd, Jumin), 3))
                txtNai.Text = CJumin
            End If

            ' These fields are cleared before the lookup, so a chart with no wj row leaves them
            ' blank instead of keeping the previous patient's values.
            CurrentPatient.Post = ""
            CurrentPatient.Jumin = ""
            CurrentPatient.Tel = ""
            CurrentPatient.Juso = ""
            CurrentPatient.XrayNO = ""
            CurrentPatient.birthDay = ""

            CHR = "" : RTF = ""

            ' wj_jumin is read through the Decryptsql expression under its own name and then
            ' passed to DecryptValue with wj_enctype. Appending "" turns a DBNull into an empty
            ' string before Trim.
            SQL = " SELECT wj_post, wj_bunji, wj_tel, wj_chamgo, wj_xray, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_juso, wj_enctype, wj_birthday, wj_rtf FROM wj "
            SQL = SQL & " WHERE wj_chart = '" & EscapeSqlValue(CurrentPatient.Chart) & "' "
            DR = My_SELECT(myCon, SQL, WSREC.DBDir)
            If DR.Rows.Count > 0 Then
                CurrentPatient.Post = Trim(DR.Rows(0).Item("wj_post") & "")
                CurrentPatient.Tel = Trim(DR.Rows(0).Item("wj_tel") & "")
                CHR = Trim(DR.Rows(0).Item("wj_chamgo") & "")
                CurrentPatient.XrayNO = Trim(DR.Rows(0).Item("wj_xray") & "")
                CurrentPatient.Jumin = DecryptValue(Trim(DR.Rows(0).Item("wj_jumin") & ""), Trim(DR.Rows(0).Item("wj_enctype") & ""))
                CurrentPatient.Juso = Trim(DR.Rows(0).Item("wj_juso") & "")
                CurrentPatient.birthDay = Trim(DR.Rows(0).Item("wj_birthday") & "")
                RTF = Trim(DR.Rows(0).Item("wj_rtf") & "")
            End If
            DR = Nothing

            txtTel.Text = CurrentPatient.Tel
            txtJuso.Text = CurrentPatient.Juso

            TkiSetting(RemarksTextBox, CHR, RTF)


            lblJumin.Text = ""
            ' The digits of birthDay are shown as 0000-00-00 in parentheses, or the label stays
            ' empty.
            If CurrentPatient.birthDay <> "" Then
                lblJumin.Text = "( " & Format(Val(CurrentPatient.birthDay), "0000-00-00") & " )"
            End If

            ' These calls run after CurrentPatient has been refreshed, and SkQuery and ChQuery
            ' take its Chart and Ymd.
            Jujung()
            Dayjung()
            ChHisQuery()

            SkQuery(RecordSpread, CurrentPatient, CurrentPatient.Ymd, False)

            ChQuery(CurrentPatient.Chart, CurrentPatient.Ymd)


        End If


    End Sub
    ''' <summary>
    ''' Resets the three date pickers to today and copies to 1. It then loads the doctor for
    ''' CurrentPatient.Jinchal as of dtpTDBDate, or a new empty DoctorModel when Jinchal is empty.
    ''' </summary>
    Private Sub HosJungbo()

        dtpYmd.Value = Format(Now, "yyyy-MM-dd")
        dtpChYmd.Value = Format(Now, "yyyy-MM-dd")
        dtpPanYmd.Value = Format(Now, "yyyy-MM-dd")
        txtCopies.Text = "1"

        Dim currentDate As String = dtpTDBDate.Value.ToString("yyyyMMdd")
        Dim doctor As cspModCommon.DoctorModel

        If CurrentPatient.Jinchal <> "" Then
            doctor = DoctorData.GetModel("*", DoctorData.GetWhereSql_InDoctor(currentDate, CurrentPatient.Jinchal))
        Else
            doctor = New cspModCommon.DoctorModel
        End If

        ' An empty saup selects entry 1; otherwise Val gives the index, so saup "2" reads the
        ' hospital fields from WKSREC(2).
        Dim Dsaup_num As Integer = If(doctor.saup = "", 1, Val(doctor.saup))

        ' A meonheo of "0" is shown as blank.
        txtMeonheo.Text = If(doctor.meonheo = "0", "", doctor.meonheo)
        txtDoctorName.Text = doctor.name


        txtHosName.Text = WKSREC(Dsaup_num).SangHo
        txtHosJuso.Text = WKSREC(Dsaup_num).Address
        txtHosPhone.Text = WKSREC(Dsaup_num).TelNo
        txtHosFax.Text = WKSREC(Dsaup_num).FaxNo


    End Sub

End Class
