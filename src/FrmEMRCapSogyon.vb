' Lets staff read, edit, save, delete and print capture-finding reports kept as rows of the caso
' table, each tied to a chart, a capture date and a capture kind. The form takes its report record
' (Sop) and capture context (CapR) from FrmEMRCapture when it is constructed. On load it fills the
' examiner combo, lists every stored report, and then either loads the stored report matching Sop
' or gives Sop a new yearly serial. Rows flow into Sop through SogyonCheck or SoRead, from Sop
' onto the controls through SogyonDisplay, and back from the controls into Sop in SogyonSave
' before a REPLACE INTO. Printing saves first, then splits the texts into lines and pages them
' through PrtRoutin; most buttons end with SogyonClear followed by SoFind so the screen and list
' are rebuilt from the database.
Imports cspModCommon.modCommon
Imports cspModCommon
Imports cspModComSpread.modComSpread
Imports cspModels
Imports cspModels.ResultModel
Imports System.Data.Common
Imports miteNo.ModCapture

Public Class FrmEMRCapSogyon
    ''' <summary>
    ''' Page being drawn by PrtRoutin. SogyonPrint resets it to 1, and PrtRoutin advances it after
    ''' each page so the next call prints the next slice of lines.
    ''' </summary>
    Dim iPage As Integer
    ''' <summary>
    ''' Page count worked out in SogyonPrint before printing starts. PrtRoutin compares it with
    ''' iPage to decide HasMorePages.
    ''' </summary>
    Dim TotalPage As Integer
    ''' <summary>
    ''' Report record that every query, the display, the save and the print routine read from and
    ''' write to.
    ''' </summary>
    Dim Sop As SoPrt
    Dim CapR As CapRec
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' Sop and CapR are read here, so FrmEMRCapture must have filled them before this form is
        ' created; Load immediately uses Sop.Ymd, Sop.Chart and Sop.CapEtc.
        CapR = FrmEMRCapture.CapR
        Sop = FrmEMRCapture.Sop
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    ''' <summary>
    ''' Escapes a value with MySqlHelper.EscapeString so it can be embedded between single quotes in
    ''' the SQL built below; Nothing becomes an empty string so concatenation never meets a null.
    ''' </summary>
    Private Function SqlText(Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

    ''' <summary>
    ''' Order matters here: the combo and the report list are filled first, then SogyonCheck looks
    ''' for a stored report; SogyonCheck displays a hit itself, so only the miss path is displayed
    ''' here.
    ''' </summary>
    Private Sub FrmEMRCapSogyon_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim LblA As New Collections.Generic.List(Of DevComponents.DotNetBar.LabelX)({LblSogyon1, LblSogyon2, LblSogyon3, LblSogyon4, LblSogyon5, LblSogyon6})
        Dim LenLbl As Integer
        Call SpreadSetCursor(Me)
        LenLbl = LblA.Count - 1
        For i As Integer = 0 To LenLbl
            LblA(i).BorderSide = DevComponents.DotNetBar.eBorderSide.All
            LblA(i).BorderType = DevComponents.DotNetBar.eBorderType.Bevel
        Next

        cmbJinchal.Items.Clear() '진찰자
        Call CmbJinchalADD()
        DtpYmd.Format = DateTimePickerFormat.Custom
        DtpYmd.CustomFormat = "yyyy-MM-dd"
        DtpYmd.Value = Date.Now
        Call SoFind()
        If SogyonCheck() = False Then '소견서 NO
            ' A new report gets the next serial for the year in the first four characters of
            ' Sop.Ymd, and today as its print date in yyyyMMdd form, which SogyonDisplay needs to
            ' set the date picker.
            Sop.Yeonno = YeonMax(Microsoft.VisualBasic.Left(Sop.Ymd, 4))
            Sop.pYmd = Format(Date.Now, "yyyyMMdd")
            Call SogyonDisplay()
        End If
    End Sub
    ''' <summary>
    ''' Fills the examiner combo with doctors active on Sop.Ymd: no stop date and started on or
    ''' before that day, or a stop date on or after it. Dates are compared as strings, so both sides
    ''' must share the yyyyMMdd layout. The kwamok filter is also a string comparison.
    ''' </summary>
    Private Sub CmbJinchalADD()
        Dim strSQL As String, Dt1 As DataTable
        Dim OLD_CODE As String = ""
        strSQL = " SELECT doctor_code, doctor_myung FROM doctor "
        strSQL &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Sop.Ymd) & "' ) "
        strSQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Sop.Ymd) & "' AND doctor_jungji >= '" & SqlText(Sop.Ymd) & "' )) "
        strSQL &= " AND doctor_kwamok < '80' "
        ' Code ascending, then start date descending, so the first row of each code is its latest
        ' record; the OLD_CODE check below adds each code only once. Items read "code name", and
        ' the rest of the form recovers the code as the first two characters.
        strSQL &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
        Dt1 = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If Dt1.Rows.Count <> 0 Then
            For Each dr As Object In Dt1.Rows()
                If Trim(OLD_CODE) <> Trim(dr("doctor_code")) Then
                    cmbJinchal.Items.Add(dr("doctor_code") & " " & Trim(dr("doctor_myung")))
                    OLD_CODE = Trim(dr("doctor_code"))
                End If
            Next
            ' The first examiner is preselected only when at least one doctor matched; otherwise
            ' the combo text is left as it was.
            cmbJinchal.Text = cmbJinchal.Items.Item(0).ToString '콤보박스 첫번째줄 출력
        End If
        Dt1.Dispose()
        Dt1 = Nothing
    End Sub
    ''' <summary>
    ''' Looks for a stored report with Sop's chart, capture date and kind, adding the examiner only
    ''' when Sop.Jinchal is not blank; if several match, the lowest serial is used. On a hit Sop is
    ''' reset and refilled from that row, image paths, sex and age are derived, the report is
    ''' displayed and True is returned. On a miss Sop is left as it was and False is returned.
    ''' </summary>
    Private Function SogyonCheck() As Boolean
        Dim strSQL As String, DT As DataTable
        strSQL = " SELECT * FROM caso "
        strSQL &= " WHERE caso_chart = '" & SqlText(Sop.Chart) & "' "
        strSQL &= " AND caso_ymd = '" & SqlText(Sop.Ymd) & "' "
        If Trim(Sop.Jinchal) <> "" Then   '진찰자가 있으면
            strSQL &= " AND caso_jinchal = '" & SqlText(Sop.Jinchal) & "' "
        End If
        strSQL &= " AND caso_etc = '" & SqlText(Sop.CapEtc) & "' "
        strSQL &= " ORDER BY caso_yeonno ASC "
        DT = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            SogyonCheck = False
            DT.Dispose()
            DT = Nothing
        Else
            ' Clearing is harmless here because chart, capture date, examiner and kind are all
            ' refilled from the matched row just below.
            Call SopClear(Sop)
            Sop.Yeonno = Trim(DT.Rows(0).Item("caso_yeonno"))
            Sop.Chart = Trim(DT.Rows(0).Item("caso_chart"))
            Sop.Yuhyung = Trim(DT.Rows(0).Item("caso_yuhyung"))
            Sop.Jinchal = Trim(DT.Rows(0).Item("caso_jinchal"))  '진찰자
            Sop.CapEtc = Trim(DT.Rows(0).Item("caso_etc"))  '기타구분
            Sop.Name = Trim(DT.Rows(0).Item("caso_suname"))
            ' The displayed birth date comes from DateofBirth for the chart, formatted "0000년 00월
            ' 00일". The separate Jumin value from wjJuminSeek is used only for the sex and age
            ' worked out below.
            Sop.Jumin = Format(Val(DateofBirth(Sop.Chart)), "0000년 00월 00일") '생년월일
            Dim Jumin As String = wjJuminSeek(Sop.Chart, "")
            Sop.Ymd = Trim(DT.Rows(0).Item("caso_ymd"))
            Sop.pYmd = Trim(DT.Rows(0).Item("caso_balymd"))
            Sop.Hospital = Trim(DT.Rows(0).Item("caso_hospital"))
            Sop.Yoyangkiho = Trim(DT.Rows(0).Item("caso_yoyangno"))
            Sop.Doctor = Trim(DT.Rows(0).Item("caso_doctor"))
            Sop.Myonheo = Trim(DT.Rows(0).Item("caso_myonheo"))
            ' Images sit in a subfolder named after the capture kind under the capture folder in
            ' CapR.CapDir.
            Dim NameCapture = CapR.CapDir & Sop.CapEtc & "\"
            Sop.CapNO(0) = DT.Rows(0).Item("caso_no1")  '캡쳐번호1
            Sop.CapNO(1) = DT.Rows(0).Item("caso_no2")  '캡쳐번호2
            Sop.CapNO(2) = DT.Rows(0).Item("caso_no3")  '캡쳐번호3
            Sop.CapNO(3) = DT.Rows(0).Item("caso_no4")  '캡쳐번호4
            Sop.CapNO(4) = DT.Rows(0).Item("caso_no5")  '캡쳐번호5
            Sop.CapNO(5) = DT.Rows(0).Item("caso_no6")  '캡쳐번호6
            Sop.ImgFile(0) = ""  '캡쳐번호1
            Dim extName = FrmEMRCapture.EXTNAME
            ' Image path is the folder, chart, capture date and capture number padded to three
            ' digits, then the extension; capture number 7 ends in "007." plus the extension. A
            ' number of zero or less leaves the path blank, and blank paths are skipped when
            ' displaying and printing.
            If Sop.CapNO(0) > 0 Then
                Sop.ImgFile(0) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(0), "000") & "." & extName
            End If
            Sop.ImgFile(1) = ""  '캡쳐번호2
            If Sop.CapNO(1) > 0 Then
                Sop.ImgFile(1) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(1), "000") & "." & extName
            End If
            Sop.ImgFile(2) = ""  '캡쳐번호3
            If Sop.CapNO(2) > 0 Then
                Sop.ImgFile(2) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(2), "000") & "." & extName
            End If
            Sop.ImgFile(3) = ""  '캡쳐번호4
            If Sop.CapNO(3) > 0 Then
                Sop.ImgFile(3) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(3), "000") & "." & extName
            End If
            Sop.ImgFile(4) = ""  '캡쳐번호5
            If Sop.CapNO(4) > 0 Then
                Sop.ImgFile(4) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(4), "000") & "." & extName
            End If
            Sop.ImgFile(5) = ""  '캡쳐번호6
            If Sop.CapNO(5) > 0 Then
                Sop.ImgFile(5) = NameCapture & Sop.Chart & Sop.Ymd & Format(Sop.CapNO(5), "000") & "." & extName
            End If
            Sop.So = DT.Rows(0).Item("caso_sogyon")  '소견
            Sop.Bi = DT.Rows(0).Item("caso_bigo")  '비고
            Dim Sung, Nai, Ey As String
            ' An odd digit in the seventh character of the looked-up ID gives "M"; any other
            ' value, including a blank or short ID, gives "F".
            Sung = Mid(Jumin, 7, 1)
            If Trim(Sung) = "1" Or Trim(Sung) = "3" Or Trim(Sung) = "5" Or Trim(Sung) = "7" Or Trim(Sung) = "9" Then
                Sop.Sex = "M"
            Else
                Sop.Sex = "F"
            End If
            ' Age is computed against CapR.Ymd rather than the report's capture date. If the first
            ' three characters of the result are numeric they become, for example, "045" → "45세 ";
            ' otherwise the age is left empty.
            Nai = NaiGaesan(CapR.Ymd, Jumin)  '접수일자기준 '나이
            Ey = Microsoft.VisualBasic.Left(Nai, 3)
            Sung = Mid(Nai, 5, 2)
            Nai = ""
            If IsNumeric(Ey) Then Nai = CInt(Ey) & "세 "
            Sop.Nai = Nai

            SogyonCheck = True
            DT.Dispose()
            DT = Nothing
            Call SogyonDisplay()
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the screen from Sop: it clears the controls, refills the combo, shows serial,
    ''' dates, texts and images, then the patient and doctor block. Picture boxes are filled without
    ''' gaps: k advances only when an image is actually shown, so if slot 0 has no file, box 1 shows
    ''' slot 1's image and label 1 shows that slot's capture number.
    ''' </summary>
    Private Sub SogyonDisplay()
        Dim strSQL As String
        Dim k As Integer
        Dim LblA As New Collections.Generic.List(Of DevComponents.DotNetBar.LabelX)({LblSogyon1, LblSogyon2, LblSogyon3, LblSogyon4, LblSogyon5, LblSogyon6})
        Dim PboxA As New Collections.Generic.List(Of PictureBox)({ImgSogyon1, ImgSogyon2, ImgSogyon3, ImgSogyon4, ImgSogyon5, ImgSogyon6})
        Call SogyonClear()
        Call CmbJinchalADD() '진찰자 update
        With Sop
            ' Serials are a four-digit year followed by a six-digit counter, shown with a hyphen
            ' after the year, for example a counter of 12 displays as year-000012.
            TxtYeonNo.Text = Format(Val(.Yeonno), "0000-000000") '년도 - 연번 6자리
            TxtCaymd.Text = Format(Val(.Ymd), "0000년 00월 00일") '접수일자
            DtpYmd.Format = DateTimePickerFormat.Custom
            DtpYmd.CustomFormat = "yyyy-MM-dd"
            ' pYmd must be eight digits in yyyyMMdd form; a shorter or non-numeric value makes
            ' CInt or the DateTime constructor throw.
            DtpYmd.Value = New DateTime(CInt(Microsoft.VisualBasic.Left(.pYmd, 4)), CInt(Mid(.pYmd, 5, 2)), CInt(Mid(.pYmd, 7, 2)))
            '출력일자
            TxtSogyon.Text = .So   '소견
            TxtBigo.Text = .Bi     '비고
            k = 0
            For i = 0 To 5
                If Trim(Sop.ImgFile(i)) = "" Then Continue For
                ' Paths whose file Dir cannot find are skipped as well, so a removed image leaves
                ' no hole on screen.
                If Dir(Sop.ImgFile(i)) = "" Then Continue For
                Dim bmp As Bitmap
                ' The file is read fully into memory and the bitmap is copied before the temporary
                ' one is disposed, so the picture box holds an image that does not depend on the
                ' file or the stream.
                Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(i))))
                    bmp = New Bitmap(bmpTemp)
                End Using
                PboxA(k).Image = bmp
                PboxA(k).SizeMode = PictureBoxSizeMode.StretchImage
                PboxA(k).Refresh()
                LblA(k).Text = Format(.CapNO(i), "000") '캡쳐순번
                k = k + 1
            Next
        End With
        '소견서
        With Sop
            TxtSuname.Text = .Name
            TxtJumin.Text = .Jumin
            TxtNai.Text = .Nai
            TxtSex.Text = .Sex
            TxtHospital.Text = .Hospital
            TxtYoyangno.Text = .Yoyangkiho
            TxtDoctor.Text = .Doctor
            TxtMyonheo.Text = .Myonheo
            ' When the examiner is active on the capture date, JinchalLoad overwrites the doctor,
            ' license, institution name and number fields just shown with current doctor-table
            ' values; otherwise the values stored with the report stay.
            JinchalLoad()
            Dim DT1 As DataTable
            strSQL = " SELECT doctor_myung FROM doctor "
            strSQL &= " WHERE doctor_code = '" & SqlText(.Jinchal) & "' "
            strSQL &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(.Ymd) & "' ) "
            strSQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(.Ymd) & "' AND doctor_jungji >= '" & SqlText(.Ymd) & "' ))"
            strSQL &= " ORDER BY doctor_ymd DESC "
            ' The combo text becomes "code name" from the latest active record, matching the item
            ' format, or just the code when the examiner is not active on that date.
            DT1 = My_SELECT(myCon, strSQL, WSREC.DBDir)
            If DT1.Rows.Count = 0 Then
                cmbJinchal.Text = .Jinchal
            Else
                cmbJinchal.Text = .Jinchal & " " & Trim(DT1.Rows(0).Item("doctor_myung"))
            End If
            DT1.Dispose()
            DT1 = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Takes the two-character examiner code from the combo text and reloads the doctor details for
    ''' it.
    ''' </summary>
    Private Sub cmbJinchal_Click()
        Sop.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        Call JinchalLoad()
    End Sub
    ''' <summary>
    ''' Fetches the latest record of examiner Sop.Jinchal active on Sop.Ymd, using the same date
    ''' rule as the combo. With no match both Sop and the text boxes are left unchanged. Otherwise
    ''' the doctor name and license come from that row, and the institution name and number come
    ''' from the WKSREC entry selected by the doctor's saup value.
    ''' </summary>
    Private Sub JinchalLoad()
        Dim strSQL As String, Dt2 As DataTable
        strSQL = " SELECT doctor_saup, doctor_name, doctor_meonheo FROM doctor "
        strSQL &= " WHERE doctor_code = '" & SqlText(Sop.Jinchal) & "' "
        strSQL &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Sop.Ymd) & "' ) "
        strSQL &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Sop.Ymd) & "' AND doctor_jungji >= '" & SqlText(Sop.Ymd) & "' ))"
        strSQL &= " ORDER BY doctor_ymd DESC "
        Dt2 = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If Dt2.Rows.Count = 0 Then
            Dt2.Dispose()
            Dt2 = Nothing
            Exit Sub
        End If
        Sop.Doctor = Trim(Dt2.Rows(0).Item("doctor_name"))
        Sop.Myonheo = Trim(Dt2.Rows(0).Item("doctor_meonheo"))
        Sop.Saup = Trim(Dt2.Rows(0).Item("doctor_saup"))
        Dt2.Dispose()
        Dt2 = Nothing
        Sop.Hospital = WKSREC(Sop.Saup).SangHo
        Sop.Yoyangkiho = WKSREC(Sop.Saup).Yoyangno
        TxtMyonheo.Text = Sop.Myonheo
        TxtDoctor.Text = Sop.Doctor
        TxtYoyangno.Text = Sop.Yoyangkiho
        TxtHospital.Text = Sop.Hospital

    End Sub
    ''' <summary>
    ''' Empties every report control and the combo's item list, while Sop, the date picker and the
    ''' report list are left untouched. Callers that need the examiner list back must refill it, as
    ''' SogyonDisplay does through CmbJinchalADD.
    ''' </summary>
    Public Sub SogyonClear()
        Dim k As Integer
        Dim LblA As New Collections.Generic.List(Of DevComponents.DotNetBar.LabelX)({LblSogyon1, LblSogyon2, LblSogyon3, LblSogyon4, LblSogyon5, LblSogyon6})
        Dim PboxA As New Collections.Generic.List(Of PictureBox)({ImgSogyon1, ImgSogyon2, ImgSogyon3, ImgSogyon4, ImgSogyon5, ImgSogyon6})

        For k = 0 To 5
            PboxA(k).Name = ""
            PboxA(k).Image = Nothing
            LblA(k).Text = ""
        Next
        TxtYeonNo.Text = "" '년도 - 연번 6자리
        '소견서
        cmbJinchal.Items.Clear()
        cmbJinchal.Text = ""
        TxtDoctor.Text = ""   '의사
        TxtHospital.Text = "" '기관명
        TxtYoyangno.Text = "" '요양기관 번호
        TxtNai.Text = ""
        TxtSex.Text = ""
        TxtSogyon.Text = ""
        TxtBigo.Text = ""
        TxtSuname.Text = "" '수진자명
        TxtMyonheo.Text = ""
        TxtJumin.Text = ""  '생년월일
        TxtCaymd.Text = ""  '접수일자

    End Sub
    ''' <summary>
    ''' Returns the next serial for a year from the highest stored serial starting with that year.
    ''' With none stored, IFNULL yields 0 and the result is the year followed by "000001". Otherwise
    ''' it is the highest plus one, so a counter of 41 becomes 42. Adding one to a counter of 999999
    ''' carries into the year digits.
    ''' </summary>
    Private Function YeonMax(Yy As String) As String
        Dim strSQL As String, DT As DataTable, NewYn As String
        strSQL = " SELECT IFNULL(MAX(caso_yeonno), 0) AS maxnum FROM caso "
        strSQL &= " WHERE LEFT(caso_yeonno,4) = '" & SqlText(Yy) & "' "
        DT = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' The aggregate query returns one row for any table content; this branch only covers
        ' My_SELECT returning no rows.
        If DT.Rows.Count = 0 Then
            NewYn = Yy & Format(1, "000000")
        ElseIf DT.Rows(0).Item("maxnum") = 0 Then
            NewYn = Yy & Format(1, "000000")
        Else
            ' Computed as a Long and turned back into a string by the return type, keeping the
            ' ten-digit year-plus-counter form.
            NewYn = CLng(DT.Rows(0).Item("maxnum") + 1)
        End If

        DT.Dispose()
        DT = Nothing
        Return NewYn

    End Function
    ''' <summary>
    ''' Lists every stored report, highest serial first, in the first sheet of the spread: serial,
    ''' chart, type, name, birth date and capture date. When no report exists it returns early and
    ''' leaves the sheet as it was, so SogyonDelete clears the sheet itself.
    ''' </summary>
    Private Sub SoFind()
        Dim strSQL As String, DT As DataTable
        strSQL = " SELECT caso_yeonno, caso_chart, caso_yuhyung, caso_suname, caso_ymd  FROM caso "
        strSQL &= " ORDER BY caso_yeonno DESC "
        DT = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If DT.Rows.Count = 0 Then
            DT.Dispose()
            DT = Nothing
            Exit Sub
        End If
        Dim Spd As FarPoint.Win.Spread.SheetView = SprSo.Sheets(0)

        ' The final True clears cell data only; the row count is then set to exactly the number of
        ' fetched rows.
        Spd.ClearRange(0, 0, Spd.RowCount, Spd.ColumnCount, True)
        Spd.RowCount = DT.Rows.Count
        Dim RowCnt As Long = 0
        For Each Row As Object In DT.Rows()
            Spd.Cells(RowCnt, 0).Text = Format(Val(Row("caso_yeonno")), "0000-000000") '년도 - 연번 6자리
            ' Chart numbers are padded to eight digits and the type to two digits; the capture
            ' date is shown as "0000-00-00".
            Spd.Cells(RowCnt, 1).Text = Format(Val(Row("caso_chart")), "00000000")  '차트번호
            Spd.Cells(RowCnt, 2).Text = Format(Val(Row("caso_yuhyung")), "00")  '유형
            Spd.Cells(RowCnt, 3).Text = Trim(Row("caso_suname") & "")  '수진자명
            Spd.Cells(RowCnt, 4).Text = Format(Val(DateofBirth(Trim(Row("caso_chart") & ""))), "0000년 00월 00일") '생년월일
            Spd.Cells(RowCnt, 5).Text = Format(Val(Row("caso_ymd")), "0000-00-00") '캡쳐일자
            RowCnt = RowCnt + 1
        Next
        Spd = Nothing
        DT.Dispose()
        DT = Nothing
    End Sub
    ''' <summary>
    ''' A right-click on a column header sorts the rows ascending by that column and opens the
    ''' shared search helper for the same column, using its header text.
    ''' </summary>
    Private Sub SprSo_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprSo.CellClick
        If e.Button = MouseButtons.Right = True Then
            If e.ColumnHeader = True Then
                With SprSo.ActiveSheet
                    .SortRows(e.Column, True, False)
                    SprSearchShow(SprSo, SprSo.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Asks to save only when there is finding text. This save runs directly, outside the
    ''' Transaction wrapper that the Save button uses.
    ''' </summary>
    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        If Trim(TxtSogyon.Text) <> "" Then
            Dim iAnswer As DialogResult '종료전 저장
            iAnswer = Msg("종료전에 해당 소견내용을 저장하시겠습니까?", MessageBoxButtons.YesNo)
            If iAnswer = DialogResult.Yes Then Call SogyonSave()
        End If
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' Save runs inside Transaction on myCon, so the serial re-check and REPLACE inside
        ' SogyonSave run within that call.
        Call Transaction(myCon, New Action(AddressOf Save))
    End Sub

    ''' <summary>
    ''' A blank finding or a blank serial aborts and clears the screen. After confirmation the
    ''' report is saved, the screen is cleared and the list is reloaded, whatever SogyonSave
    ''' returned.
    ''' </summary>
    Private Sub Save()
        Dim iAnswer As DialogResult '저장
        If Trim(TxtSogyon.Text) = "" OrElse Trim(TxtYeonNo.Text) = "" Then
            Call Msg("저장할 소견 내용이 없습니다.!!")
            Call SogyonClear()   '소견화면을 다시 클리어
            Exit Sub
        End If
        iAnswer = Msg("저장하시겠습니까?", MessageBoxButtons.YesNo)
        If iAnswer = DialogResult.No Then Exit Sub
        Call SogyonSave()
        Call SogyonClear()
        Call SoFind()
    End Sub

    ''' <summary>
    ''' Copies the edited controls into Sop first: print date, examiner code from the first two
    ''' characters of the combo, doctor, license, texts, institution number and name. It then
    ''' rejects a blank finding with False and otherwise writes the row and returns True.
    ''' </summary>
    Private Function SogyonSave() As Boolean
        Dim strSQL As String
        Sop.pYmd = Format(DtpYmd.Value, "yyyyMMdd")
        Sop.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)
        Sop.Doctor = Trim(TxtDoctor.Text)
        Sop.Myonheo = Trim(TxtMyonheo.Text)
        Sop.So = TxtSogyon.Text
        Sop.Bi = TxtBigo.Text
        Sop.Yoyangkiho = Trim(TxtYoyangno.Text)
        Sop.Hospital = Trim(TxtHospital.Text)
        If Trim(Sop.So) = "" Then
            Call Msg("저장할 소견 내용이 없습니다.!!")
            Return False
        End If
        SogyonSave = True
        ' A serial that no stored report of this chart, capture date and kind holds yet is taken
        ' again now, so a report another workstation saved meanwhile under it is not replaced.
        strSQL = " SELECT 1 FROM caso WHERE caso_yeonno = @Yeonno AND caso_chart = @Chart AND caso_ymd = @Ymd AND caso_etc = @CapEtc "
        If Not DpQueryFirst(Of Boolean)(myCon, strSQL, New With {.Yeonno = Sop.Yeonno, .Chart = Sop.Chart, .Ymd = Sop.Ymd, .CapEtc = Sop.CapEtc}, WSREC.DBDir) Then Sop.Yeonno = YeonMax(Microsoft.VisualBasic.Left(Sop.Ymd, 4))
        '캡쳐소견
        With Sop
            ' MySQL REPLACE removes any row that clashes on a primary or unique key and inserts
            ' this one, so saving a report loaded under an existing serial overwrites it in full.
            strSQL = " REPLACE INTO caso "
            strSQL &= " ( caso_yeonno, caso_chart, caso_yuhyung, caso_ymd, caso_suname, caso_jumin, caso_jinchal, caso_etc, caso_no1, caso_no2, caso_no3, caso_no4, caso_no5, caso_no6, caso_sogyon, caso_bigo, "
            strSQL &= " caso_balymd, caso_myonheo, caso_doctor, caso_yoyangno, caso_hospital, caso_dc, caso_indate, caso_update, caso_dcdate, caso_inuser, caso_upuser, caso_dcuser ) "
            strSQL &= " VALUES ( "
            ' caso_jumin is written empty, and the six capture numbers go in unquoted as numbers.
            ' The row is marked '0' in caso_dc, stamped with the server time formatted as year to
            ' seconds, and credited to CapR.ID.
            strSQL &= " '" & SqlText(.Yeonno) & "', '" & SqlText(.Chart) & "', '" & SqlText(.Yuhyung) & "', '" & SqlText(.Ymd) & "', '" & SqlText(.Name) & "', '', '" & SqlText(.Jinchal) & "', '" & SqlText(.CapEtc) & "', " & .CapNO(0) & ", "
            strSQL &= " " & .CapNO(1) & ", " & .CapNO(2) & ", " & .CapNO(3) & ", " & .CapNO(4) & ", " & .CapNO(5) & ", '" & SqlText(.So) & "', '" & SqlText(.Bi) & "', '" & SqlText(.pYmd) & "', '" & SqlText(.Myonheo) & "', '" & SqlText(.Doctor) & "', "
            strSQL &= " '" & SqlText(.Yoyangkiho) & "', '" & SqlText(.Hospital) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(CapR.ID) & "', '', '' ) "
            Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        End With
    End Function
    ''' <summary>
    ''' Needs both a serial in Sop and one on screen, then asks for confirmation. The delete is
    ''' keyed by serial alone, and the spread is emptied so a later SoFind rebuilds it from scratch.
    ''' </summary>
    Private Sub SogyonDelete()
        Dim strSQL As String
        Dim iAnswer As DialogResult
        If Trim(Sop.Yeonno) = "" Or TxtYeonNo.Text = "" Then
            Call Msg("선택된 소견서가 없습니다.")
            Exit Sub
        End If
        iAnswer = Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo)
        If iAnswer = DialogResult.No Then Exit Sub
        strSQL = " DELETE FROM caso "
        strSQL &= " WHERE caso_yeonno = '" & SqlText(Sop.Yeonno) & "' "
        Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)

        Dim Spd As FarPoint.Win.Spread.SheetView = SprSo.Sheets(0)
        Spd.ClearRange(0, 0, Spd.RowCount, Spd.ColumnCount, True)
        Spd = Nothing
    End Sub

    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        Call SogyonDelete()
        Call SogyonClear()
        Call SoFind()
    End Sub

    ''' <summary>
    ''' After printing the screen is cleared and the list is reloaded, even when the print was
    ''' cancelled or refused.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Call SogyonPrint()
        Call SogyonClear()
        Call SoFind()
    End Sub

    ''' <summary>
    ''' Prints the current report after saving it, since the save may assign a fresh serial.
    ''' TextLengthCheck fills Sop.Sogyon and Sop.Bigo with line arrays; pages are the line counts
    ''' divided by 25 and by 4, rounded up with a minimum of one, and the larger count wins. For
    ''' example, 60 finding lines give 2 pages plus a remainder, so 3 pages; 5 note lines give 2
    ''' pages; the total is 3.
    ''' </summary>
    Private Sub SogyonPrint()
        Dim SgLen As Integer
        Dim BgLen As Integer
        Dim SgPage As Integer
        Dim BgPage As Integer
        Dim PrtDocu As Printing.PrintDocument = New Printing.PrintDocument
        Dim PrtDialog As PrintPreviewDialog = New PrintPreviewDialog
        iPage = 1
        If Trim(Sop.Chart) = "" Or Trim(TxtYeonNo.Text) = "" Then
            Call Msg("선택된 소견서가 없습니다. 확인해주세요.")
            Exit Sub
        End If
        Dim iAnswer As DialogResult
        iAnswer = Msg("출력하시겠습니까?", MessageBoxButtons.YesNo)
        If iAnswer = DialogResult.No Then Exit Sub
        If SogyonSave() = False Then Exit Sub
        TextLengthCheck(TxtSogyon, Sop.Sogyon)
        TextLengthCheck(TxtBigo, Sop.Bigo)
        SgLen = UBound(Sop.Sogyon) + 1
        BgLen = UBound(Sop.Bigo) + 1
        SgPage = SgLen \ 25
        If SgPage < 1 Then
            SgPage = 1
        ElseIf SgLen Mod 25 > 0 Then
            SgPage = SgPage + 1
        End If
        BgPage = BgLen \ 4
        If BgPage < 1 Then
            BgPage = 1
        ElseIf BgLen Mod 4 > 0 Then
            BgPage = BgPage + 1
        End If
        If BgPage > SgPage Then
            SgPage = BgPage
        End If
        TotalPage = SgPage
        ' A new PrintDocument is created on each call, so PrtRoutin is attached only once. Print
        ' raises PrintPage repeatedly until PrtRoutin sets HasMorePages to False.
        AddHandler PrtDocu.PrintPage, AddressOf PrtRoutin
        PrtDialog.Document = PrtDocu
        PrtDocu.Print()

    End Sub

    ''' <summary>
    ''' Draws one page on the clsDrawPrint row and column grid set up by Set_Position. Every page
    ''' gets the title, the patient block, its slice of finding lines in rows 16–40, its slice of
    ''' note lines in rows 44–47 and the doctor footer. The capture date and images appear on page 1
    ''' only.
    ''' </summary>
    Private Sub PrtRoutin(sender As Object, e As Printing.PrintPageEventArgs)
        Dim cPrint As New cspDrawPrint.clsDrawPrint()
        Dim kIndex As Integer
        Dim PageIdx As Integer
        cPrint.Set_Position(e, 70, 80)
        With Sop
            cPrint.Font("돋움", 20, FontStyle.Underline Or FontStyle.Bold)
            cPrint.myCelText_ForVB(.CapEtc & " 소견서", 3, 5, 2, 69, "C")
            cPrint.Font("돋움", 11, FontStyle.Bold)
            cPrint.myCelText_ForVB("출력일자 : ", 6, 7, 2, 10)
            cPrint.myCelText_ForVB(Format(Val(.pYmd), "0000년 00월 00일"), 6, 7, 10, 30)
            cPrint.myCelText_ForVB("페이지번호 : ", 6, 7, 54, 63)
            cPrint.myCelText_ForVB(iPage, 6, 7, 63, 66, "R")
            cPrint.myDrawBox(2, 8, 69, 8)
            cPrint.myCelText_ForVB("차트번호 : ", 9, 10, 2, 10)
            cPrint.myCelText_ForVB(.Chart & "-" & .Yuhyung, 9, 10, 10, 20)
            cPrint.myCelText_ForVB("수진자명 : ", 9, 10, 21, 29)
            cPrint.myCelText_ForVB(.Name, 9, 10, 29, 41)
            cPrint.myCelText_ForVB("성    별 : ", 9, 10, 42, 50)
            cPrint.myCelText_ForVB(.Sex, 9, 10, 50, 53)
            cPrint.myCelText_ForVB("나    이 : ", 9, 10, 54, 62)
            cPrint.myCelText_ForVB(.Nai, 9, 10, 62, 70)
            cPrint.myCelText_ForVB("전화번호 : ", 10, 11, 2, 10)
            ' Sop.Tel and, below, Sop.Juso are never filled in this form, so they print whatever
            ' Sop already holds.
            cPrint.myCelText_ForVB(.Tel, 10, 11, 10, 20)
            cPrint.myCelText_ForVB("생년월일 : ", 10, 11, 21, 29)
            cPrint.myCelText_ForVB(.Jumin, 10, 11, 29, 40)
            cPrint.myCelText_ForVB("연  번  호 : ", 11, 12, 2, 10)
            cPrint.myCelText_ForVB(.Yeonno, 11, 12, 10, 20)
            cPrint.myCelText_ForVB("주      소 : ", 11, 12, 21, 29) '재필요
            cPrint.myCelText_ForVB(.Juso, 11, 12, 29, 69)
            cPrint.myDrawBox(2, 13, 69, 13)
            cPrint.Font("돋움", 12, FontStyle.Bold)
            cPrint.myCelText_ForVB("소 견 내 용", 14, 15, 2, 12)
            cPrint.myDrawBox(2, 15, 12, 15)
            cPrint.Font("돋움", 11, FontStyle.Bold)
            PageIdx = 15
            For k = 1 To 25
                PageIdx = PageIdx + 1
                kIndex = (iPage - 1) * 25 + k
                If kIndex > UBound(.Sogyon) + 1 Then Exit For '25가 넘어가면 출력 후 나가기
                cPrint.myCelText_ForVB(.Sogyon(kIndex - 1), PageIdx, PageIdx + 1, 7, 69)
            Next
            ' BIGO 출력
            cPrint.myDrawBox(2, 41, 69, 41)
            cPrint.Font("돋움", 12, FontStyle.Bold)
            cPrint.myCelText_ForVB("비     고", 42, 43, 2, 12)
            cPrint.myDrawBox(2, 43, 12, 43)
            cPrint.Font("돋움", 11, FontStyle.Bold)
            PageIdx = 43
            For k = 1 To 4
                PageIdx = PageIdx + 1
                kIndex = (iPage - 1) * 4 + k
                If kIndex > UBound(.Bigo) + 1 Then Exit For '4가 넘어가면 출력 후 나가기
                cPrint.myCelText_ForVB(.Bigo(kIndex - 1), PageIdx, PageIdx + 1, 7, 69)
            Next
            cPrint.myDrawBox(2, 48, 69, 48)

            cPrint.Font("돋움", 12, FontStyle.Bold)
            cPrint.myCelText_ForVB("Findings", 49, 50, 2, 12)
            ' Later pages leave the findings area blank, because the images and capture date are
            ' drawn only on the first page.
            If iPage = 1 Then
                cPrint.myCelText_ForVB("캡쳐일자 : ", 49, 50, 14, 22)
                cPrint.myCelText_ForVB(.Ymd, 49, 50, 22, 40)  '접수일자

                ' Only a blank path is skipped here. Unlike the screen display there is no
                ' file-existence check, so a missing file throws when it is read.
                If .ImgFile(0) <> "" Then
                    Dim bmp1 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(0))))
                        bmp1 = New Bitmap(bmpTemp)
                    End Using
                    ' Images are laid out three per row in two rows, with slots 0–2 on top and 3–5
                    ' below. Unlike the screen, each slot keeps its fixed position even when an
                    ' earlier slot is blank.
                    cPrint.myDrawPic(bmp1, 4, 51, 24, 63)
                End If
                If .ImgFile(1) <> "" Then
                    Dim bmp2 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(1))))
                        bmp2 = New Bitmap(bmpTemp)
                    End Using
                    cPrint.myDrawPic(bmp2, 26, 51, 46, 63)
                End If
                If .ImgFile(2) <> "" Then
                    Dim bmp3 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(2))))
                        bmp3 = New Bitmap(bmpTemp)
                    End Using
                    cPrint.myDrawPic(bmp3, 48, 51, 68, 63)
                End If
                If .ImgFile(3) <> "" Then
                    Dim bmp4 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(3))))
                        bmp4 = New Bitmap(bmpTemp)
                    End Using
                    cPrint.myDrawPic(bmp4, 4, 64, 24, 76)
                End If
                If .ImgFile(4) <> "" Then
                    Dim bmp5 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(4))))
                        bmp5 = New Bitmap(bmpTemp)
                    End Using
                    cPrint.myDrawPic(bmp5, 26, 64, 46, 76)
                End If
                If .ImgFile(5) <> "" Then
                    Dim bmp6 As Bitmap
                    Using bmpTemp = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(Sop.ImgFile(5))))
                        bmp6 = New Bitmap(bmpTemp)
                    End Using
                    cPrint.myDrawPic(bmp6, 48, 64, 68, 76)
                End If
            End If

            cPrint.Font("돋움", 11, FontStyle.Bold)
            cPrint.myDrawBox(2, 76, 69, 76)
            cPrint.myCelText_ForVB("담당의사 : ", 77, 78, 2, 12)
            cPrint.myCelText_ForVB(.Doctor, 77, 78, 12, 24)
            cPrint.myCelText_ForVB("면허번호 : ", 77, 78, 35, 45)
            cPrint.myCelText_ForVB(.Myonheo, 77, 78, 45, 57)
            cPrint.myCelText_ForVB("요양기호 : ", 78, 79, 2, 12)
            cPrint.myCelText_ForVB(.Yoyangkiho, 78, 79, 12, 24)
            cPrint.myCelText_ForVB("병원명칭 : ", 78, 79, 35, 45)
            cPrint.myCelText_ForVB(.Hospital, 78, 79, 45, 69)
        End With
        ' More pages follow while iPage is below TotalPage. iPage is advanced afterwards so the
        ' next PrintPage call draws the next slice.
        If TotalPage > iPage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
        iPage = iPage + 1

    End Sub
    ''' <summary>
    ''' Discards the edits on screen and reloads the list; Sop keeps its values.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Call SogyonClear()
        Call SoFind()
    End Sub
    ''' <summary>
    ''' Loads clsSeek from cspSeek.dll by reflection and calls it late-bound with kind "4". A blank
    ''' Param1 afterwards means nothing was chosen; any exception is only logged.
    ''' </summary>
    Private Sub CmdSogyonFind_Click(sender As Object, e As EventArgs) Handles CmdSogyonFind.Click '소견찾기
        Try
            Dim objSeek As Object = DllReflection("cspSeek.dll", "clsSeek")
            Dim Param1 As String = ""
            objSeek.Sosearch(WSREC, myCon, "4", Param1)
            If Trim(Param1) = "" Then Exit Sub
            Call SoSeek(Param1)

        Catch ex As Exception
            ErrLog2(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Drops the first two characters of the chosen code, so "XY123" becomes "123", then looks it
    ''' up among kind '4' entries. Its so_myung text is appended to the finding with no separator;
    ''' an unknown code changes nothing.
    ''' </summary>
    Private Sub SoSeek(Code As String)
        Dim DT As DataTable, strMyung As String
        Dim strSql, Memo As String
        Code = Mid(Code, 3)
        strSql = " SELECT * FROM so "
        strSql &= " WHERE so_code = '" & SqlText(Code) & "' "
        strSql &= " AND so_gubun = '4' "
        DT = My_SELECT(myCon, strSql, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            DT.Dispose()
            DT = Nothing
            Exit Sub
        End If
        strMyung = DT.Rows(0).Item("so_myung")
        DT.Dispose()
        DT = Nothing
        Memo = TxtSogyon.Text
        Memo = Memo & strMyung
        TxtSogyon.Text = Memo
    End Sub
    ''' <summary>
    ''' Same as choosing an examiner by clicking, but it reads the selected item rather than the
    ''' typed text, then reloads the doctor details.
    ''' </summary>
    Private Sub cmbJinchal_DropDownClosed(sender As Object, e As EventArgs) Handles cmbJinchal.DropDownClosed
        Sop.Jinchal = Microsoft.VisualBasic.Left(cmbJinchal.SelectedItem, 2)
        Call JinchalLoad()
    End Sub

    ''' <summary>
    ''' Removing the hyphen from the displayed serial gives back the stored ten-digit serial; a
    ''' blank or non-numeric cell is ignored. The report is then read, shown or cleared, and the
    ''' list is reloaded.
    ''' </summary>
    Private Sub SprSo_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprSo.CellDoubleClick
        Dim Spd As FarPoint.Win.Spread.SheetView = SprSo.Sheets(0)
        Dim strYeonno As String = Replace(Trim(Spd.Cells(Spd.ActiveRowIndex, 0).Text), "-", "") '연번
        If Trim(strYeonno) = "" Or Not IsNumeric(strYeonno) Then Exit Sub
        Call SoRead(strYeonno)
        ' A report deleted meanwhile leaves Sop cleared (serial "0"), so the screen is cleared too.
        If Val(Sop.Yeonno) = 0 Then Call SogyonClear() Else Call SogyonDisplay()
        Call SoFind()
        Spd = Nothing
    End Sub
    ''' <summary>
    ''' Loads a report by serial alone, using the same field mapping, image-path rule and sex and
    ''' age rules as SogyonCheck. When the serial no longer exists it shows a message and leaves Sop
    ''' in its cleared state, which the double-click handler then detects.
    ''' </summary>
    Private Sub SoRead(Yeonno As String)
        Dim strSQL As String, DT As DataTable
        Call SopClear(Sop)
        strSQL = " SELECT * FROM caso "
        strSQL &= " WHERE caso_yeonno = '" & SqlText(Yeonno) & "' "
        DT = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            MsgBox("소견서가 존재하지 않습니다.!!")
            DT.Dispose()
            DT = Nothing
            Exit Sub
        End If
        Dim Etc As String
        Dim Jumin As String
        Dim Sung As String
        With Sop
            .Yeonno = Trim(DT.Rows(0).Item("caso_yeonno"))
            .Chart = Trim(DT.Rows(0).Item("caso_chart"))
            .Yuhyung = Trim(DT.Rows(0).Item("caso_yuhyung"))
            .Jinchal = Trim(DT.Rows(0).Item("caso_jinchal"))  '진찰자
            .CapEtc = Trim(DT.Rows(0).Item("caso_etc"))  '기타구분
            .Name = Trim(DT.Rows(0).Item("caso_suname"))
            .Jumin = Format(Val(DateofBirth(.Chart)), "0000년 00월 00일") '생년월일
            Jumin = wjJuminSeek(.Chart, "")
            .Ymd = Trim(DT.Rows(0).Item("caso_ymd"))
            .pYmd = Trim(DT.Rows(0).Item("caso_balymd"))
            .Hospital = Trim(DT.Rows(0).Item("caso_hospital"))
            .Yoyangkiho = Trim(DT.Rows(0).Item("caso_yoyangno"))
            .Doctor = Trim(DT.Rows(0).Item("caso_doctor"))
            .Myonheo = Trim(DT.Rows(0).Item("caso_myonheo"))
            Etc = CapR.CapDir & .CapEtc & "\"
            .CapNO(0) = DT.Rows(0).Item("caso_no1")  '캡쳐번호1
            .CapNO(1) = DT.Rows(0).Item("caso_no2")  '캡쳐번호2
            .CapNO(2) = DT.Rows(0).Item("caso_no3")  '캡쳐번호3
            .CapNO(3) = DT.Rows(0).Item("caso_no4")  '캡쳐번호4
            .CapNO(4) = DT.Rows(0).Item("caso_no5")  '캡쳐번호5
            .CapNO(5) = DT.Rows(0).Item("caso_no6")  '캡쳐번호6
            .ImgFile(0) = ""  '캡쳐번호1
            Dim extName = FrmEMRCapture.EXTNAME
            If .CapNO(0) > 0 Then
                .ImgFile(0) = Etc & .Chart & .Ymd & Format(.CapNO(0), "000") & "." & extName
            End If
            .ImgFile(1) = ""  '캡쳐번호2
            If .CapNO(1) > 0 Then
                .ImgFile(1) = Etc & .Chart & .Ymd & Format(.CapNO(1), "000") & "." & extName
            End If
            .ImgFile(2) = ""  '캡쳐번호3
            If .CapNO(2) > 0 Then
                .ImgFile(2) = Etc & .Chart & .Ymd & Format(.CapNO(2), "000") & "." & extName
            End If
            .ImgFile(3) = ""  '캡쳐번호4
            If .CapNO(3) > 0 Then
                .ImgFile(3) = Etc & .Chart & .Ymd & Format(.CapNO(3), "000") & "." & extName
            End If
            .ImgFile(4) = ""  '캡쳐번호5
            If .CapNO(4) > 0 Then
                .ImgFile(4) = Etc & .Chart & .Ymd & Format(.CapNO(4), "000") & "." & extName
            End If
            .ImgFile(5) = ""  '캡쳐번호6
            If .CapNO(5) > 0 Then
                .ImgFile(5) = Etc & .Chart & .Ymd & Format(.CapNO(5), "000") & "." & extName
            End If
            .So = DT.Rows(0).Item("caso_sogyon")  '소견
            .Bi = DT.Rows(0).Item("caso_bigo")  '비고
            Sung = Mid(Jumin, 7, 1)
            If Trim(Sung) = "1" Or Trim(Sung) = "3" Or Trim(Sung) = "5" Or Trim(Sung) = "7" Or Trim(Sung) = "9" Then
                .Sex = "M"
            Else
                .Sex = "F"
            End If
        End With

        Dim Nai, Ey As String
        ' Age again uses the receipt date in CapR.Ymd; only a numeric leading three characters
        ' produces a value such as "45세 ".
        Nai = NaiGaesan(CapR.Ymd, Jumin)  '접수일자기준 '나이
        Ey = Microsoft.VisualBasic.Left(Nai, 3)
        Sung = Mid(Nai, 5, 2)
        Nai = ""
        If IsNumeric(Ey) Then Nai = CInt(Ey) & "세 "
        Sop.Nai = Nai

        DT.Dispose()
        DT = Nothing

    End Sub
    ''' <summary>
    ''' Loads clsKicho from cspKicho.dll by reflection and passes the current finding text with kind
    ''' 4 to its late-bound Soapp call; any exception is only logged.
    ''' </summary>
    Private Sub CmdQry_Click(sender As Object, e As EventArgs) Handles CmdQry.Click
        Try
            Dim objKicho As Object = DllReflection("cspKicho.dll", "clsKicho")
            Dim Code As String = Trim(TxtSogyon.Text)
            objKicho.Soapp(WSREC, myCon, Code, 4)
        Catch ex As Exception
            ErrLog2(ex.Message)
        End Try
    End Sub
End Class
