' The form lists outside-lab test requests in the sprOutLab grid and turns request data into
' tagged text records. The constructor prepares the controls, settings, combos and folders, and
' Load then sets loadChk. bizLabListLoad reads the filtered reception rows and fills patient data
' into a reused gKey. It then reads matching rows from the la table, calling subCodeInsert and
' reading again when there are none, and writes one grid row per la row. BarcodeRead, BarNOSeek
' and bizCodeSeek each return the first matching row's value from the shared myCon connection.
' bizLabRecordMaking joins one master record and its sub records into a single MASTER/SUB string.
Imports cspModCommon
Imports cspModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

    ''' <summary>
    ''' Set True only by the Load handler, so it is still False for everything the constructor runs.
    ''' </summary>
    Friend loadChk As Boolean
    ''' <summary>
    ''' A separate settings instance for this form, created when the form is.
    ''' </summary>
    Private mySet As My.MySettings = New My.MySettings

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        Call modComSpread.SpreadSetCursor(Me)
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        Call SettingLoad()

        ' Format returns a "yyyy-MM-dd" string, which is converted back to a date when assigned,
        ' so all three pickers start at today with no time part.
        dtpYmd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' These setup calls run once per form instance, after the designer controls exist and the
        ' date pickers have values.
        Call LoadSettings()
        Call SaupComboSet()
        sTabOutLab.SelectedTabIndex = 0
        Call OutLabMakeDir()
        Call sutakSetting()
    End Sub

    ''' <summary>
    ''' Load fires after the constructor has finished.
    ''' </summary>
    Private Sub FrmOutLabUpLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadChk = True
    End Sub

    ''' <summary>
    ''' The getter returns column 0 of the selected combo item.
    ''' </summary>
    Private Property SutakKiho As String

        Get
            SutakKiho = csCombo.SelectedValue(cmbSutakKiho, 0)
        End Get
        Set(value As String)
            ' The first item whose column 0 equals the value is selected; if none matches, the
            ' current selection is left unchanged.
            For Each xItem As csCombo.ComboStructure In cmbSutakKiho.Items
                If xItem.Value(0) = value Then
                    csCombo.SelectedValue(cmbSutakKiho, 0) = xItem.Value(0)
                    Exit Property
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Returns bar_key from the first barlist row with this barcode. It returns "" when the query
    ''' throws or finds no row; appending "" turns a Nothing barcode into an empty string before
    ''' escaping.
    ''' </summary>
    Private Function BarcodeRead(ByVal BarNO As String) As String
        Dim SQL As String
        Dim DTable As DataTable = Nothing

        SQL = ""
        Try
            SQL = " SELECT bar_key FROM barlist "
            SQL = SQL + " WHERE bar_barno = '" & MySqlHelper.EscapeString(BarNO & "") & "' "
            DTable = modCommon.My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            BarcodeRead = "" : Exit Function
        End Try
        If DTable.Rows.Count = 0 Then BarcodeRead = "" : Exit Function


        BarcodeRead = Trim(DTable.Rows(0).Item("bar_key") & "")

        DTable = Nothing


    End Function

    ''' <summary>
    ''' Looks up the la_dup = 1 row for this order and reception in the given la table. It returns
    ''' True and sets BarNO from the first row. With no row it returns False and clears BarNO; when
    ''' the query throws it returns False and leaves BarNO as it was.
    ''' </summary>
    Private Function BarNOSeek(ByVal gKey As modEMRLab.GdKey, ByVal chAuto As Double, ByVal laTbl As String, ByRef BarNO As String) As Boolean
        Dim DTable As DataTable = Nothing
        Dim SQL As String = ""

        Try
            ' The table name and both numeric keys are concatenated into the SQL as given.
            SQL = " SELECT la_barno FROM " & laTbl & " "
            SQL = SQL & " WHERE la_gdauto = " & gKey.gdAuto & " "
            SQL = SQL & " AND la_chauto = " & chAuto & " "
            SQL = SQL & " AND la_dup = 1 "
            SQL = SQL + " AND la_dc <> '1' "
            SQL = SQL + " ORDER BY la_dup ASC "

            DTable = modCommon.My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            BarNOSeek = False : Exit Function
        End Try
        If DTable.Rows.Count = 0 Then BarNOSeek = False : BarNO = "" : Exit Function

        BarNOSeek = True : BarNO = Trim(DTable.Rows(0).Item("la_barno") & "")

        DTable = Nothing

    End Function

    ''' <summary>
    ''' Maps a care-institution code, test code and sub code to the bizmappingcode bizcode, returned
    ''' as the result, and bizsubcode, returned through sbzCode. With no row both are ""; when the
    ''' query throws the result is "" and sbzCode is left as it was.
    ''' </summary>
    Private Function bizCodeSeek(ByVal yoyangKiho As String, ByVal ysCode As String, ByVal subCode As String, Optional ByRef sbzCode As String = "") As String
        Dim DTable As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = " SELECT * FROM bizmappingcode "
            SQL = SQL & " WHERE bmc_yoyangkiho = '" & MySqlHelper.EscapeString(yoyangKiho & "") & "' "
            SQL = SQL & " AND bmc_yscode = '" & MySqlHelper.EscapeString(ysCode & "") & "' "
            SQL = SQL & " AND bmc_subcode = '" & MySqlHelper.EscapeString(subCode & "") & "' "

            DTable = modCommon.My_SELECT(myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            bizCodeSeek = "" : Exit Function
        End Try
        If DTable.Rows.Count = 0 Then sbzCode = "" : bizCodeSeek = "" : Exit Function

        sbzCode = Trim(DTable.Rows(0).Item("bmc_bizsubcode") & "")
        bizCodeSeek = Trim(DTable.Rows(0).Item("bmc_bizcode") & "")

        DTable = Nothing

    End Function

    ''' <summary>
    ''' Fills sprOutLab with one row per la row for each reception row in the range. It returns
    ''' False only when a query throws or no reception row matches. Otherwise it returns True, even
    ''' if every row was skipped; Ymd only serves as the fallback reception date.
    ''' </summary>
    Private Function bizLabListLoad(ByVal sutakKiho As String, ByVal Ymd As String, ByVal Fymd As String, ByVal Lymd As String, ByVal chTbl As String, ByVal JyTbl As String, ByVal Ending As String, ByVal sYoyangkiho As String, Optional ByVal laTbl As String = "", Optional ByVal uIndex As String = "", Optional Saup As String = "") As Boolean

        Dim DTable As DataTable = Nothing
        Dim Sql As String = ""
        Dim LaTable As DataTable = Nothing
        Dim LaSql As String = ""

        Dim gKey As New modEMRLab.GdKey
        Dim saveChk As String
        Dim Yscode As String
        Dim Myung As String
        Dim kAuto As Double
        Dim Jinchal As String
        Dim Chamgo As String
        Dim ChAuto As Double
        Dim gdAuto As Double
        Dim jrAuto As Double
        Dim JyAuto As Double
        Dim oldYmd As String
        Dim sampleType As String
        Dim ysName As String
        Dim bangubun As String
        Dim oneDup As Long
        Dim lKey As String

        oldYmd = ""

        '접수 Table 을 Read
        Try
            Sql = " SELECT * FROM " + chTbl + " "
            Sql = Sql & " WHERE ch_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
            Sql = Sql & " AND ch_gubun = '03' "
            Sql = Sql & " AND ch_sutakchk = '1' "
            Sql = Sql & " AND ch_ymd >= '" & MySqlHelper.EscapeString(Fymd & "") & "' "
            Sql = Sql & " AND ch_ymd <= '" & MySqlHelper.EscapeString(Lymd & "") & "' "
            ' Ending "0" keeps unsaved rows, "1" keeps saved rows, and any other value adds no
            ' save filter.
            Select Case Trim(Ending)
                Case "0"
                    Sql = Sql & " AND ch_savechk <> '1' "
                Case "1"
                    Sql = Sql & " AND ch_savechk = '1' "
            End Select
            Sql = Sql & " AND ch_mcodegubun = 'J' "
            Sql = Sql & " AND ch_dc <> '1' "
            ' Only for these two institution codes is the test code added to the sort before
            ' ch_auto, so that a patient's tests come out in code order.
            Select Case Trim(sYoyangkiho)
                Case "41344502", "41388127"
                    Sql = Sql & " ORDER BY ch_ymd ASC, ch_chart ASC, ch_saup ASC, ch_weibgu ASC, ch_yuhyung ASC, ch_yscode ASC, ch_auto ASC "
                Case Else
                    Sql = Sql & " ORDER BY ch_ymd ASC, ch_chart ASC, ch_saup ASC, ch_weibgu ASC, ch_yuhyung ASC, ch_auto ASC "
            End Select

            DTable = modCommon.My_SELECT(myCon, Sql, modCommon.WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sql, False)
            bizLabListLoad = False : bizLabListLoad = False : Exit Function
        End Try
        ' With no reception rows the grid is left exactly as it was.
        If DTable.Rows.Count = 0 Then DTable = Nothing : bizLabListLoad = False : bizLabListLoad = False : Exit Function


        ' Read once per call and written on every row: key "001" goes to the 요양기호 column and key
        ' "005" to the 병원이름 column.
        Dim bl_bangi As String = setupRead(Saup, "001")
        Dim bl_ykiho As String = setupRead(Saup, "005")

        bizLabListLoad = True

        With sprOutLab.ActiveSheet
            Dim X As Integer

            X = 0

            ' Keeps at least one row so the sheet is never empty while rows are written from index
            ' 0.
            .RowCount = Math.Max(1, .RowCount)
            For Each R As DataRow In DTable.Rows
                ' Lets the form repaint between reception rows on long lists.
                Application.DoEvents()

                ChAuto = R("ch_auto")
                gdAuto = R("ch_gdauto")
                jrAuto = R("ch_jrauto")
                JyAuto = R("ch_jyauto")

                ' Clearing per row keeps one patient's fields from carrying over to the next.
                ' Suname, Sex, Nai, Jumin, Byungsil and JupYmd are not set from R here, so they
                ' hold whatever GKeyClear and GdKeyRead leave.
                modEMRLab.GKeyClear(gKey)

                gKey.gdAuto = R("ch_gdauto")
                gKey.Saup = Trim(R("ch_saup") & "")
                gKey.Weibgu = Trim(R("ch_weibgu") & "")
                gKey.Chart = Trim(R("ch_chart") & "")
                gKey.Yuhyung = Trim(R("ch_yuhyung") & "")
                gKey.Jinchal = Trim(R("ch_jinchal") & "")
                gKey.Ymd = Trim(R("ch_ymd") & "")
                gKey.Gubun = Trim(R("ch_gubun") & "")
                gKey.SebuGubun = Trim(R("ch_sebugubun") & "")
                oneDup = R("ch_dup1")
                saveChk = Trim(R("ch_savechk") & "")
                Yscode = Trim(R("ch_yscode") & "")
                Myung = Trim(R("ch_myung") & "")

                Jinchal = modCommon.KwamokNameSeek(myCon, modCommon.KwamokSeek(myCon, gKey.Jinchal, gKey.Ymd))

                Chamgo = Trim(R("ch_chamgo") & "")

                ' A reception row is skipped only when OutLabSutakCheck is True and GdKeyRead is
                ' False; if either condition fails, the row is listed.
                If OutLabSutakCheck(jrAuto, JyAuto, gKey, sutakKiho, JyTbl) And Not GdKeyRead(gKey) Then
                    GoTo NextGo
                End If

                ' A blank reception date falls back to the Ymd argument.
                If Trim(gKey.JupYmd) = "" Then gKey.JupYmd = Ymd

                ' The nine key fields joined by commas with oneDup last. For example, fields A
                ' through H with oneDup 2 give "A,B,C,D,E,F,G,H,2"; la_key must match this string
                ' exactly.
                lKey = gKey.Saup & "," & gKey.Weibgu & "," & gKey.Chart & "," & gKey.Yuhyung & "," & gKey.Jinchal & "," & gKey.Ymd & "," & gKey.Gubun & "," & gKey.SebuGubun & "," & oneDup
                Try
                    LaSql = " SELECT * FROM " + laTbl + " "
                    LaSql = LaSql & " WHERE la_gdauto = " & gdAuto & " "
                    LaSql = LaSql & " AND la_chauto = " & ChAuto & " "
                    LaSql = LaSql & " AND la_key = '" & MySqlHelper.EscapeString(lKey) & "' "
                    LaSql = LaSql & " ORDER BY la_dup ASC "
                    LaTable = modCommon.My_SELECT(myCon, LaSql, modCommon.WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(LaSql, False)
                    bizLabListLoad = False : Exit Function
                End Try
                ' With no la rows yet, the test is inserted as a sub code under the current user
                ' ID and then read again. If that still finds nothing, the reception row adds no
                ' grid row.
                If LaTable.Rows.Count = 0 Then
                    Call subCodeInsert(gKey, ChAuto, gdAuto, JyAuto, oneDup, Yscode, Myung, laTbl, "1", Chamgo, modEMRGallevel.LUsrR.ID)
                    Try
                        LaSql = " SELECT * FROM " + laTbl + " "
                        LaSql = LaSql & " WHERE la_gdauto = " & gdAuto & " "
                        LaSql = LaSql & " AND la_chauto = " & ChAuto & " "
                        LaSql = LaSql & " AND la_key = '" & MySqlHelper.EscapeString(lKey) & "' "
                        LaSql = LaSql & " ORDER BY la_dup ASC "
                        LaTable = modCommon.My_SELECT(myCon, LaSql, modCommon.WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(LaSql, False)
                        bizLabListLoad = False : Exit Function
                    End Try
                    If LaTable.Rows.Count = 0 Then LaTable = Nothing : GoTo NextGo
                End If
                ' X runs across all reception rows, so each la row takes the next grid row.
                For Each L As DataRow In LaTable.Rows
                    kAuto = L("la_auto")
                    bangubun = Trim(L("la_subcode") & "")

                    ysName = Trim(L("la_submyung") & "")
                    sampleType = Trim(L("la_sampletype") & "")

                    ' Rows are added one at a time as needed, because the sheet may start with
                    ' only one row.
                    If X >= .RowCount Then .RowCount = X + 1

                    ' The reception rows are sorted by ch_ymd first, so the date is shown only on
                    ' the first row of each run of equal dates.
                    If Trim(oldYmd) <> Trim(gKey.Ymd) Then
                        .Cells(X, .Columns("처방일자").Index).Value = Trim(gKey.Ymd)
                        oldYmd = Trim(gKey.Ymd)
                    Else
                        .Cells(X, .Columns("처방일자").Index).Value = ""
                    End If
                    ' Saved rows show a checked 완 cell and blank S; unsaved rows show a checked S
                    ' cell and blank 완. A Nothing CellType lets the cell use its column's type
                    ' again.
                    If Trim(saveChk) = "1" Then
                        .Cells(X, .Columns("완").Index).CellType = Nothing
                        .Cells(X, .Columns("완").Index).Value = True
                        .Cells(X, .Columns("S").Index).CellType = New FarPoint.Win.Spread.CellType.EmptyCellType
                    Else
                        .Cells(X, .Columns("완").Index).CellType = New FarPoint.Win.Spread.CellType.EmptyCellType
                        .Cells(X, .Columns("S").Index).CellType = Nothing
                        .Cells(X, .Columns("S").Index).Value = True
                    End If

                    .Cells(X, .Columns("차트번호").Index).Value = Trim(gKey.Chart)
                    .Cells(X, .Columns("수진자명").Index).Value = Trim(gKey.Suname)
                    .Cells(X, .Columns("성").Index).Value = Trim(gKey.Sex)
                    .Cells(X, .Columns("나이").Index).Value = Val(gKey.Nai)
                    .Cells(X, .Columns("주민번호").Index).Value = modEMRLab.vbFormat(Trim(gKey.Jumin), "000000-0000000")

                    ' Only the first 7 characters of Byungsil are formatted into the 000동 0000호
                    ' pattern.
                    .Cells(X, .Columns("병실").Index).Value = modEMRLab.vbFormat(Trim(Strings.Left(gKey.Byungsil, 7)), "000동 0000호")

                    .Cells(X, .Columns("진료과목").Index).Value = Trim(Jinchal)

                    .Cells(X, .Columns("검사코드").Index).Value = Trim(Yscode)
                    .Cells(X, .Columns("검사명칭").Index).Value = Trim(Myung)

                    .Cells(X, .Columns("서브코드").Index).Value = Trim(bangubun)
                    .Cells(X, .Columns("서브명칭").Index).Value = Trim(ysName)
                    .Cells(X, .Columns("검체명칭").Index).Value = Trim(sampleType)

                    .Cells(X, .Columns("접수일자").Index).Value = modEMRLab.vbFormat(Trim(gKey.JupYmd), "0000-00-00")
                    .Cells(X, .Columns("진료일자").Index).Value = gKey.Ymd
                    .Cells(X, .Columns("Auto").Index).Value = ChAuto
                    ' ch_durnumber is used when it is not blank. Otherwise the number is the first
                    ' six characters of Ymd plus gdAuto padded to seven digits, so gdAuto 42 adds
                    ' "0000042".
                    .Cells(X, .Columns("검사번호").Index).Value = IIf(Trim(R("ch_durnumber") & "") <> "", R("ch_durnumber"), Strings.Left(gKey.Ymd, 6) & modEMRLab.vbFormat(gdAuto, "0000000"))

                    .Cells(X, .Columns("사업").Index).Value = gKey.Saup
                    .Cells(X, .Columns("요양기호").Index).Value = bl_bangi
                    .Cells(X, .Columns("진료실").Index).Value = gKey.Jinchal
                    .Cells(X, .Columns("의사명").Index).Value = modCommon.doctorNameSeek(gKey.Jinchal, gKey.Ymd)

                    .Cells(X, .Columns("병원이름").Index).Value = bl_ykiho
                    .Cells(X, .Columns("gdAuto").Index).Value = gdAuto
                    .Cells(X, .Columns("외/입").Index).Value = gKey.Weibgu
                    .Cells(X, .Columns("laAuto").Index).Value = kAuto

                    X = X + 1
                Next
                ' The reused gKey and this table are set up again for the next reception row.
                LaTable = Nothing
NextGo:
            Next

            ' Surplus rows from an earlier load are removed. When nothing was written, the row
            ' count and any earlier contents stay as they were.
            If X > 0 Then .RowCount = X

        End With

        DTable = Nothing
        bizLabListLoad = True

    End Function

    ''' <summary>
    ''' Builds "&lt;MASTER&gt;" followed by 14 master fields joined by "|||", then each bclR entry
    ''' from index 1 as "&lt;SUB&gt;" with 7 fields and "&lt;/SUB&gt;", then "&lt;/MASTER&gt;".
    ''' Index 0 is never used, so an array whose upper bound is 0 gives "". With two subs the result
    ''' is
    ''' &lt;MASTER&gt;f1|||…|||f14&lt;SUB&gt;…&lt;/SUB&gt;&lt;SUB&gt;…&lt;/SUB&gt;&lt;/MASTER&gt;.
    ''' </summary>
    Private Function bizLabRecordMaking(ByVal bzlR As modOutLabBizment.bizListRecord) As String
        Dim bCount As Integer
        Dim retStr As String
        Dim i As Integer

        bCount = UBound(bzlR.bclR)
        If bCount = 0 Then bizLabRecordMaking = "" : Exit Function
        With bzlR.bllR
            retStr = "<MASTER>" & .ChartId & "|||" & (.hosNum) & "|||" & (.ChartNumber) & "|||" & (.WardNumber) & "|||" & (.OrderNumber) & "|||" & (.pName) & "|||" & (.PatientId) & "|||" & (.Sex) & "|||" & (.Age) & "|||" & (.AdmissionOrOutpatient) & "|||" & (.cText) & "|||" & (.barCode) & "|||" & (.emrCode) & "|||" & (.jubsuDate)
            For i = 1 To bCount
                With bzlR.bclR(i)
                    retStr = retStr & "<SUB>" & (.sCodeSeq) & "|||" & (.bzCode) & "|||" & (.sbzCode) & "|||" & (.ocsCode) & "|||" & (.socsCode) & "|||" & (.ocsName) & "|||" & (.ocsRem) & "</SUB>"
                End With
            Next
            ' The SUB elements sit inside MASTER, so the closing tag is added only after the loop.
            retStr = retStr & "</MASTER>"

            bizLabRecordMaking = retStr

        End With
    End Function

End Class
