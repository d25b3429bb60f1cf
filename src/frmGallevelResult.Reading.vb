' Event handlers for the result form. The spr_BangsaResult grid can mark rows, open the PACS
' viewer with a record built from the active row, and show a menu on right-click. The tab strip
' reloads results through GallevelResult, with a fixed code for each tab. The reading panel saves
' one typed text for each row of spr_Reading, in a fixed order: find or create the gd09 row,
' settle a breport number, look up the examining doctor, write or update breport, then stamp gd09
' and the ch table named by the date prefix. MaxYeonNO issues new breport numbers, and SqlText
' escapes each text value before it is concatenated into SQL.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace

Imports cspCalculateStructure.clsCalculateStructure
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports ComPublic
Imports cspModCommon
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu

Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Private variables"

#End Region

#Region "Initialized Properties"

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Acts on whichever cell is active when a button cell is clicked: column 4 is a check that can
    ''' only be set, and column 10 opens the viewer. Both read RowStart from ActiveRowIndex, so they
    ''' rely on the clicked row being the active one.
    ''' </summary>
    Private Sub spr_BangsaResult_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles spr_BangsaResult.ButtonClicked
        Dim pcRec As PACSViewerRecord

        Dim RowStart = spr_BangsaResult.Sheets(0).ActiveRowIndex

        Select Case spr_BangsaResult.Sheets(0).ActiveColumnIndex
            Case 4
                ' Only rows whose column 9 text starts with the four characters 판독완료 may be
                ' checked; any other status leaves the cell untouched.
                If Mid(spr_BangsaResult.Sheets(0).Cells(RowStart, 9).Value, 1, 4) <> "판독완료" Then Exit Sub

                spr_BangsaResult.Sheets(0).Cells(RowStart, 4).Value = True

            Case 10
                ' A blank code in column 5 means there is nothing to show, so no viewer is opened.
                If Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 5).Value) = "" Then Exit Sub

                pcRec.ysCode = spr_BangsaResult.Sheets(0).Cells(RowStart, 5).Value
                pcRec.ysMyung = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 6).Value)
                pcRec.Saup = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 12).Value)
                pcRec.Weibgu = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 13).Value)
                pcRec.Yuhyung = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 14).Value)
                pcRec.Jinchal = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 15).Value)
                ' Hyphens are removed so that a separated date in the grid becomes the plain digit
                ' form that is passed on.
                pcRec.Ymd = Replace(Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 16).Value), "-", "")
                pcRec.Gubun = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 17).Value)
                pcRec.SebuGubun = Trim(spr_BangsaResult.Sheets(0).Cells(RowStart, 18).Value)

                ' Columns 19 to 23 hold the row keys; a non-numeric or empty cell becomes 0
                ' instead of raising a conversion error.
                If IsNumeric(spr_BangsaResult.Sheets(0).Cells(RowStart, 19).Value) Then
                    pcRec.gdAuto = CDec(spr_BangsaResult.Sheets(0).Cells(RowStart, 19).Value)
                Else
                    pcRec.gdAuto = 0
                End If

                If IsNumeric(spr_BangsaResult.Sheets(0).Cells(RowStart, 20).Value) Then
                    pcRec.chAuto = CDec(spr_BangsaResult.Sheets(0).Cells(RowStart, 20).Value)
                Else
                    pcRec.chAuto = 0
                End If

                If IsNumeric(spr_BangsaResult.Sheets(0).Cells(RowStart, 21).Value) Then
                    pcRec.jrAuto = CDec(spr_BangsaResult.Sheets(0).Cells(RowStart, 21).Value)
                Else
                    pcRec.jrAuto = 0
                End If

                If IsNumeric(spr_BangsaResult.Sheets(0).Cells(RowStart, 22).Value) Then
                    pcRec.jyAuto = CDec(spr_BangsaResult.Sheets(0).Cells(RowStart, 22).Value)
                Else
                    pcRec.jyAuto = 0
                End If

                If IsNumeric(spr_BangsaResult.Sheets(0).Cells(RowStart, 23).Value) Then
                    pcRec.Dup = CInt(spr_BangsaResult.Sheets(0).Cells(RowStart, 23).Value)
                Else
                    pcRec.Dup = 0
                End If


                ' Patient identity comes from the form's text boxes, not the grid. Sex is derived
                ' by sexSeek from the jumin with hyphens removed, and the access number, modality
                ' and body part are left empty.
                pcRec.Chart = txt_Chart.Text
                pcRec.Suname = txt_SuName.Text
                pcRec.Sex = cspModCommon.modCommon.sexSeek(Replace(txt_Jumin.Text, "-", ""))
                pcRec.AccessNumber = ""
                pcRec.Modality = ""
                pcRec.bodyPart = ""
                pcRec.userID = mUsrR.ID
                Call PACSViewerCall(pcRec)
        End Select

    End Sub

    ''' <summary>
    ''' Clearing the menu on every click means a left click never shows the reading menu; only a
    ''' right click attaches btn_POPPanDok again.
    ''' </summary>
    Private Sub spr_BangsaResult_CellClick(sender As Object, e As CellClickEventArgs) Handles spr_BangsaResult.CellClick
        ContextMenuBar1.SetContextMenuEx(spr_BangsaResult, Nothing)

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            With spr_BangsaResult.ActiveSheet
                If .RowCount > 0 Then
                   ' Moving the active cell to the right-clicked cell makes ActiveRowIndex point
                   ' at that row, which row-based handlers such as btn_PanDokInput_Click read. The
                   ' RowCount guard skips this on an empty sheet.
                   .SetActiveCell(e.Row, e.Column)
                End If
            End With

           ContextMenuBar1.SetContextMenuEx(spr_BangsaResult, btn_POPPanDok)
        End If
    End Sub

    Private Sub btn_PanDokInput_Click(sender As Object, e As EventArgs) Handles btn_PanDokInput.Click
        Dim spd As FarPoint.Win.Spread.SheetView

        spd = spr_BangsaResult.Sheets(0)
        ' With no rows there is no active row to read, so nothing is opened.
        If spd.RowCount = 0 Then Exit Sub

        Dim intRow = spd.ActiveRowIndex
        ' Values are fetched by column key rather than by index, so the sheet must define each of
        ' these keys.
        Dim strSa As String = spd.Cells(intRow, spd.Columns("사").Index).Value
        Dim strOe As String = spd.Cells(intRow, spd.Columns("외").Index).Value
        Dim strYu As String = spd.Cells(intRow, spd.Columns("유").Index).Value
        Dim strJin As String = spd.Cells(intRow, spd.Columns("진").Index).Value
        Dim strYmd As String = spd.Cells(intRow, spd.Columns("일자").Index).Value
        Dim strByungsil As String = spd.Cells(intRow, spd.Columns("병실").Index).Value
        Dim strGubun As String = spd.Cells(intRow, spd.Columns("코드").Index).Value
        Dim strGuamMyung As String = spd.Cells(intRow, spd.Columns("명칭").Index).Value

        Dim abc As New ComPublic.clsComPublic
        ' The chart number is taken from ExamInfo rather than the grid row; every other argument
        ' comes from the active row.
        abc.PandokShow(mUsrR, strSa, strOe, ExamInfo.Chart, strYu, strYmd, strByungsil, strJin, strGubun, strGuamMyung)

        spd = Nothing
    End Sub

    Private Sub Tab_Main_TabStripMouseClick(sender As Object, e As MouseEventArgs) Handles Tab_Main.TabStripMouseClick
        ' _isLoaded stays False while a tab reloads, so code that checks the flag sees the reload
        ' as still in progress.
        _isLoaded = False

        ' The start date is passed as eight digits in yyyyMMdd form. Each tab maps to a fixed code
        ' (03, 05, 09), and the blood tab passes an empty code. Clicking any other tab still
        ' toggles _isLoaded without loading anything.
        Dim ymd = Format(dt_STymd.Value, "yyyyMMdd")

        Select Case Tab_Main.SelectedTab.Name
            Case TabItem_Gaumsa.Name
                Call GallevelResult(ymd, "03", True)
                
            Case TabItem_Bangsa.Name
                Call GallevelResult(ymd, "05", True)

            Case TabItem_Pandok.Name
                Call GallevelResult(ymd, "09", True)
            Case TabItem_Blood.Name
                Call GallevelResult(ymd, "", True)
        End Select

        _isLoaded = True
    End Sub

    ''' <summary>
    ''' Returns the next breport number for the period given by the first six characters of Ymd.
    ''' With no stored number for that prefix, the result is the prefix followed by 0001. Otherwise
    ''' it is the stored maximum plus one; for example, a maximum of 1230045 yields 1230046.
    ''' </summary>
    Public Function MaxYeonNO(ByVal Ymd As String) As String
        Dim mySql As String
        Dim Dt1 As DataTable
        Dim mRtn As String

        ' IFNULL turns the MAX of an empty match into an empty string, which the blank check below
        ' treats the same as no row.
        mySql = " SELECT IFNULL(MAX(bre_num), '') AS maxnum FROM breport "
        mySql = mySql & " WHERE LEFT(bre_num, 6) = '" & SqlText(Mid(Ymd, 1, 6)) & "' "
        Dt1 = My_SELECT(myCon, mySql, WSREC.DBDir)
        If Dt1.Rows.Count = 0 Then
            mRtn = Mid(Ymd, 1, 6) & "0001"
        Else
            If IsDBNull(Dt1.Rows(0).Item("maxnum")) Or Trim(Dt1.Rows(0).Item("maxnum") & "") = "" Then
                mRtn = Mid(Ymd, 1, 6) & "0001"
            Else
                ' Adding 1 to the stored text makes VB convert it to a number, so the result is a
                ' numeric increment rather than text concatenation.
                mRtn = Dt1.Rows(0).Item("maxnum") + 1
            End If
        End If
        Dt1 = Nothing

        MaxYeonNO = mRtn

    End Function

    ''' <summary>
    ''' Doubles backslashes first and then single quotes, so a value can sit inside a quoted SQL
    ''' literal. For example, O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Saves the typed reading for every row of spr_Reading, processing each row on its own with
    ''' the same text. A failed doctor lookup stops the loop: rows already processed keep their
    ''' writes and the panel stays open.
    ''' </summary>
    Private Sub btn_ReadingSearch_Click(sender As Object, e As EventArgs) Handles btn_ReadingSearch.Click
        Dim dt As New DataTable
        Dim mySQL As String

        Dim mSaup As String = ""
        Dim mWeibgu As String = ""
        Dim mChart As String = ""
        Dim mYuhyung As String = ""
        Dim mJinchal As String = ""

        Dim mYmd As String = ""

        Dim mGubun As String = ""
        Dim mSebuGubun As String = ""
        Dim mPanDokTime As String = ""

        Dim mGdAuto As Double
        Dim mJrAuto As Double
        Dim mJyAuto As Double
        Dim mChAuto As Double
        Dim mDup As Integer
        Dim mPanDok As Double
        Dim mPanDokText As String = ""
        Dim mPanDokCh As String = ""
        Dim mPanDokWhere As String = ""
        Dim mPanDokResult As String = ""

        Dim mSuname As String = ""
        Dim mBirthDay As String = ""
        Dim mSex As String = ""
        Dim mNai As String = ""
        Dim mBscode As String = ""
        Dim mBangsaNum As String = ""
        Dim mMeonheo As String = ""
        Dim mDoctorName As String = ""

        Dim ix As Long

        ' 판독내용 이상일 경우
        mPanDokResult = RTrim(txt_Reading.Text)
        ' RTrim keeps any leading indentation of the text, while this Trim check rejects text that
        ' is only whitespace.
        If Trim(mPanDokResult) = "" Then
            MsgBox("판독내용이 없습니다.!!", vbInformation, "샘 플 정 보 (주)")

            Exit Sub
        End If

        ' Patient fields come from the form's text boxes and ExamInfo, so they are the same for
        ' every row; the slash separator is removed from the room code.
        mChart = Trim(txt_Chart.Text)
        mSuname = txt_SuName.Text
        mNai = txt_age.Text
        mSex = cspModCommon.modCommon.sexSeek(Replace(txt_Jumin.Text, "-", ""))
        mBscode = Replace(txt_Byungsil.Text, "/", "")
        mBirthDay = birthDaySeek(ExamInfo.Jumin)

        ' mPanDokTime is today's date as yyyyMMdd. It is stored as the issue and completion date
        ' and also seeds new breport numbers, which therefore use today's period rather than the
        ' exam date.
        mPanDokTime = Format(DateTime.Now, "yyyyMMdd")

        ' Layout of spr_Reading: column 0 goes to bre_yscode, column 1 to bre_myung and the
        ' heading, column 3 holds an existing report number, column 4 an existing breport key,
        ' columns 5 to 11 identifiers and the date, and columns 12 to 16 numeric keys. Non-numeric
        ' key cells become 0.
        For ix = 0 To spr_Reading.Sheets(0).RowCount - 1
            mPanDokCh = Trim(spr_Reading.Sheets(0).Cells(ix, 0).Value)
            mPanDokWhere = Trim(spr_Reading.Sheets(0).Cells(ix, 1).Value)
            mBangsaNum = Trim(spr_Reading.Sheets(0).Cells(ix, 3).Value)

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 4).Value) Then
                mPanDok = CDec(spr_Reading.Sheets(0).Cells(ix, 4).Value)
            Else
                mPanDok = 0
            End If
            mSaup = Trim(spr_Reading.Sheets(0).Cells(ix, 5).Value)
            mWeibgu = Trim(spr_Reading.Sheets(0).Cells(ix, 6).Value)
            mYuhyung = Trim(spr_Reading.Sheets(0).Cells(ix, 7).Value)
            mJinchal = Trim(spr_Reading.Sheets(0).Cells(ix, 8).Value)

            mYmd = Replace(spr_Reading.Sheets(0).Cells(ix, 9).Value, "-", "")

            mGubun = Trim(spr_Reading.Sheets(0).Cells(ix, 10).Value)

            mSebuGubun = Trim(spr_Reading.Sheets(0).Cells(ix, 11).Value)

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 12).Value) Then
                mGdAuto = CDec(spr_Reading.Sheets(0).Cells(ix, 12).Value)
            Else
                mGdAuto = 0
            End If

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 13).Value) Then
                mChAuto = CDec(spr_Reading.Sheets(0).Cells(ix, 13).Value)
            Else
                mChAuto = 0
            End If

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 14).Value) Then
                mJrAuto = CDec(spr_Reading.Sheets(0).Cells(ix, 14).Value)
            Else
                mJrAuto = 0
            End If

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 15).Value) Then
                mJyAuto = CDec(spr_Reading.Sheets(0).Cells(ix, 15).Value)
            Else
                mJyAuto = 0
            End If

            If IsNumeric(spr_Reading.Sheets(0).Cells(ix, 16).Value) Then
                mDup = CDec(spr_Reading.Sheets(0).Cells(ix, 16).Value)
            Else
                mDup = 0
            End If

            ' With one row, the text is stored as typed. With several rows, each copy is headed by
            ' that row's column 1 value in 【 】 brackets and a CRLF, so one typed text becomes a
            ' labelled report for each row.
            If spr_Reading.Sheets(0).RowCount = 1 Then
                mPanDokText = mPanDokResult
            Else
                mPanDokText = "【 " & mPanDokWhere & " 】" & Chr(13) + Chr(10) & mPanDokResult
            End If

            ' 부서구분은 09번(판독결과 상속)
            mGubun = "09"
            ' Both codes are forced to 09 whatever columns 10 and 11 held, so every gd09 and
            ' breport row written here carries 09.
            mSebuGubun = "09"

            ' 1.GD09 INSERT (판독결과 상속)
            mySQL = ""
            ' An existing gd09 row for the same jr key, date and 09 code is reused. Rows with
            ' gd_dc '1' are ignored, so if only such a row exists a new one is inserted.
            mySQL = mySQL & vbLf & "SELECT gd_auto"
            mySQL = mySQL & vbLf & " FROM gd09 "
            mySQL = mySQL & vbLf & "WHERE gd_jrauto = " & mJrAuto & " "
            mySQL = mySQL & vbLf & "  AND gd_ymd = '" & SqlText(mYmd) & "' "
            mySQL = mySQL & vbLf & "  AND gd_sebugubun = '" & SqlText(mSebuGubun) & "' "
            mySQL = mySQL & vbLf & "  AND gd_dc <> '1' "
            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                ' 없으면 INSERT
                mySQL = ""
                ' gd_auto is passed as NULL so the database assigns the key; the new key is then
                ' found again through gdAutoSeek using the same identifying fields.
                mySQL = mySQL & vbLf & "REPLACE INTO gd09 "
                mySQL = mySQL & vbLf & "( gd_auto, gd_jrauto, gd_saup, gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_time, gd_gubun, gd_sebugubun, gd_chk, gd_jupymd, gd_juptime, gd_jupchk, "
                mySQL = mySQL & vbLf & "gd_cymd, gd_ctime, gd_suname, gd_jumin, gd_birthday, gd_sex, gd_nai, gd_bscode, gd_erchk, gd_spchk, gd_snchk, gd_techk, gd_okchk, gd_chamgo, gd_jinryochk, "
                mySQL = mySQL & vbLf & "gd_username, gd_jusername, gd_cusername, gd_etc1, gd_etc2, gd_etc3, gd_etc4, gd_etc5, gd_dc, gd_progress, gd_progressrtf, gd_indate, gd_acdate, gd_opdate, "
                mySQL = mySQL & vbLf & "gd_acuser, gd_opuser, gd_acsign, gd_opsign, gd_accert, gd_opcert, gd_etc6, gd_etc7, gd_etc8, gd_etc9, gd_etc10 ) "
                mySQL = mySQL & vbLf & "VALUES ( "
                mySQL = mySQL & vbLf & "NULL, " & mJrAuto & ", '" & SqlText(mSaup) & "', '" & SqlText(mWeibgu) & "', '" & SqlText(mChart) & "', '" & SqlText(mYuhyung) & "', '" & SqlText(mJinchal) & "', '" & SqlText(mYmd) & "', '" & Format(DateTime.Now, "HHmmss") & "', "
                mySQL = mySQL & vbLf & "'" & SqlText(mGubun) & "', '" & SqlText(mSebuGubun) & "', '0', '" & SqlText(mYmd) & "', '" & Format(DateTime.Now, "HHmmss") & "', '1', ' ', ' ', '" & SqlText(mSuname) & "', '', "
                mySQL = mySQL & vbLf & "'" & SqlText(mBirthDay) & "', '" & SqlText(mSex) & "', '" & SqlText(mNai) & "', '" & SqlText(mBscode) & "', '0', '0', '0', '0', '0', '', '0', '" & SqlText(mUsrR.ID) & "', '" & SqlText(mUsrR.ID) & "', '', '', '', "
                mySQL = mySQL & vbLf & "'', '', '', '0', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', NULL, NULL, '', '', '', '', '', '', '' ) "
                Call My_EXECUTE(myCon, mySQL, WSREC.DBDir)

                mGdAuto = gdAutoSeek("gd09", mSaup, mWeibgu, mChart, mYuhyung, mJinchal, mYmd, mGubun, mSebuGubun)
            Else
                mGdAuto = dt.Rows(0).Item("gd_auto")

            End If
            dt = Nothing

            ' 2.BreportNumber
            If Trim(mBangsaNum) = "" Then
                ' A report number already in the grid is kept. Otherwise any non-empty number
                ' already issued for this jr key and date is reused, and only when none exists is
                ' a new one drawn from MaxYeonNO.
                mySQL = ""
                mySQL = mySQL & vbLf & "SELECT bre_num"
                mySQL = mySQL & vbLf & "FROM breport "
                mySQL = mySQL & vbLf & "WHERE bre_jrauto = " & mJrAuto & " "
                mySQL = mySQL & vbLf & "AND bre_ymd = '" & SqlText(mYmd) & "' "
                mySQL = mySQL & vbLf & "AND bre_num <> '' "
                dt = My_SELECT(myCon, mySQL, WSREC.DBDir)

                If dt.Rows.Count = 0 Then
                    mBangsaNum = MaxYeonNO(mPanDokTime)
                Else
                    mBangsaNum = Trim(dt.Rows(0).Item("bre_num") & "")
                End If
                dt = Nothing

            End If

            ' 3.doctorcode SELECT(진찰의사)
            mySQL = ""
            ' Looks up the doctor from ExamInfo.Jinchal, not the row's column 8, and only one
            ' valid on the row's date. A doctor qualifies either with no stop value and a start on
            ' or before the date, or with a stop value on or after the date. The newest start date
            ' comes first through ORDER BY DESC.
            mySQL = mySQL & vbLf & "SELECT doctor_name, doctor_meonheo"
            mySQL = mySQL & vbLf & "FROM doctor "
            mySQL = mySQL & vbLf & "WHERE doctor_code = '" & SqlText(ExamInfo.Jinchal) & "' "
            mySQL = mySQL & vbLf & "  AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(mYmd) & "' ) "
            mySQL = mySQL & vbLf & "    OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(mYmd) & "' AND doctor_jungji >= '" & SqlText(mYmd) & "' )) "
            mySQL = mySQL & vbLf & "ORDER BY doctor_ymd DESC "
            dt = My_SELECT(myCon, mySQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                mDoctorName = Trim(dt.Rows(0).Item("doctor_name") & "")
                mMeonheo = Trim(dt.Rows(0).Item("doctor_meonheo") & "")
            Else
                ' Without a doctor the loop ends here: earlier rows keep their writes and the
                ' panel stays visible.
                Call Msg("의사등록을 확인하세요.!!", MessageBoxButtons.OK, 1, "")

                dt = Nothing

                Exit Sub
            End If
            dt = Nothing

            ' breport
            If mPanDok > 0 Then
                ' A positive key in column 4 means a breport row already exists, so only its text
                ' is replaced. Otherwise a full row is inserted with a NULL key, the gd09 key, the
                ' report number, the doctor fields from the lookup, contact fields from Patient,
                ' and today's date as issue date.
                mySQL = ""
                mySQL = mySQL & vbLf & "UPDATE breport SET "
                mySQL = mySQL & vbLf & "      bre_result = '" & SqlText(mPanDokText) & "' "
                mySQL = mySQL & vbLf & "WHERE bre_auto = " & mPanDok & " "
                mySQL = mySQL & vbLf & "  AND bre_ymd = '" & SqlText(mYmd) & "' "
                Call My_EXECUTE(myCon, mySQL, WSREC.DBDir)
            Else
                mySQL = ""
                mySQL = mySQL & vbLf & "REPLACE INTO breport "
                mySQL = mySQL & vbLf & "( bre_auto, bre_gdauto, bre_jrauto, bre_jyauto, bre_num, bre_saup, bre_weibgu, bre_chart, bre_yuhyung, bre_jinchal, bre_ymd, bre_gubun, bre_sebugubun, bre_dup, "
                mySQL = mySQL & vbLf & "bre_yscode, bre_myung, bre_suname, bre_jumin, bre_tel, bre_post, bre_juso, bre_result, bre_balhangymd, bre_pandokjinchal, bre_meonheo, bre_docname, bre_username, "
                mySQL = mySQL & vbLf & "bre_etc1, bre_etc2, bre_etc3, bre_etc4, bre_etc5, bre_dc, bre_indate, bre_opdate, bre_opuser, bre_opsign, bre_opcert ) "
                mySQL = mySQL & vbLf & "VALUES ( "
                mySQL = mySQL & vbLf & "NULL, " & mGdAuto & ", " & mJrAuto & ", " & mJyAuto & ", '" & SqlText(mBangsaNum) & "', '" & SqlText(mSaup) & "', '" & SqlText(mWeibgu) & "', '" & SqlText(mChart) & "', '" & SqlText(mYuhyung) & "', '" & SqlText(mJinchal) & "', "
                ' bre_dup takes the column 16 value, which was rounded to an Integer when it was
                ' read; bre_jumin is left empty.
                mySQL = mySQL & vbLf & "'" & SqlText(mYmd) & "', '" & SqlText(mGubun) & "', '" & SqlText(mSebuGubun) & "', " & mDup & ", '" & SqlText(mPanDokCh) & "', '" & SqlText(mPanDokWhere) & "', '" & SqlText(mSuname) & "', '', "
                mySQL = mySQL & vbLf & "'" & SqlText(Patient.Tel) & "', '" & SqlText(Patient.Post) & "', '" & SqlText(Patient.Bunji) & "', '" & SqlText(mPanDokText) & "', '" & SqlText(mPanDokTime) & "', '" & SqlText(ExamInfo.Jinchal) & "', '" & SqlText(mMeonheo) & "', '" & SqlText(mDoctorName) & "', "
                mySQL = mySQL & vbLf & "'" & SqlText(mUsrR.ID) & "', '" & SqlText(mYmd) & "', '', '', '', '', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', NULL, '' ) "
                Call My_EXECUTE(myCon, mySQL, WSREC.DBDir)
            End If

            ' GD09 Update
            mySQL = ""
            ' Stamps the gd09 row with today's date, the current time and the current user,
            ' whichever branch produced mGdAuto.
            mySQL = mySQL & vbLf & "UPDATE gd09 SET "
            mySQL = mySQL & vbLf & "      gd_cymd = '" & SqlText(mPanDokTime) & "'"
            mySQL = mySQL & vbLf & "    , gd_ctime = '" & Format(DateTime.Now, "HHmmss") & "'"
            mySQL = mySQL & vbLf & "    , gd_cusername = '" & SqlText(mUsrR.ID) & "' "
            mySQL = mySQL & vbLf & "WHERE gd_auto = " & mGdAuto & " "
            mySQL = mySQL & vbLf & "AND gd_ymd = '" & SqlText(mYmd) & "' "
            mySQL = mySQL & vbLf & "AND gd_dc <> '1' "
            Call My_EXECUTE(myCon, mySQL, WSREC.DBDir)

            ' ch Update
            mySQL = ""
            ' The target table is ch followed by the first six characters of the row's date, so
            ' rows with different prefixes update different tables. The row is matched by the
            ' column 13 key, ch_savechk is set to 1, and the report number is stored in
            ' ch_submyung.
            mySQL = mySQL & vbLf & "UPDATE ch" & Mid(mYmd, 1, 6) & " SET "
            mySQL = mySQL & vbLf & "      ch_savechk =  '1' "
            mySQL = mySQL & vbLf & "    , ch_submyung = '" & SqlText(mBangsaNum) & "' "
            mySQL = mySQL & vbLf & "WHERE ch_auto = " & mChAuto & " "
            mySQL = mySQL & vbLf & "AND ch_ymd = '" & SqlText(mYmd) & "' "
            mySQL = mySQL & vbLf & "AND ch_dc <> '1' "
            Call My_EXECUTE(myCon, mySQL, WSREC.DBDir)
        Next

        ' Reached only when every row was processed; the early exit above leaves the panel open.
        pnl_PandoxReading.Visible = False
    End Sub

    Private Sub btn_ReadingCancel_Click(sender As Object, e As EventArgs) Handles btn_ReadingCancel.Click
        ' Hides the panel without writing anything; txt_Reading is not cleared.
        pnl_PandoxReading.Visible = False
    End Sub


#End Region

End Class
