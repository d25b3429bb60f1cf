' Runs the capture screen for one patient visit: it starts a camera preview, saves still frames to
' disk and records them in a MySQL database. CapRecRead fills the shared CapR record before the
' form loads. Load then builds folders and tables from CapR and fills the grids. A capture can
' come from the capture button or from a byte on the serial foot pedal. Either way
' SetCaptureValues names the next numbered file and asks the grabber to write it. The completion
' event then loads that file into the right-hand grid and stores a compressed copy through
' CaptureOneSave. Delete and the context-menu handler remove files and rows, then reload the
' grids.
Imports cspControls.clsControls
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports Newtonsoft.Json
Imports GrapeCity.Win.PluginInputMan
Imports DevExpress.Utils.Extensions

Imports miteNo.ModCapture
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.ComponentModel.DataAnnotations
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm


    Private Sub FrmEMRCapture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim chk1 As New CheckBoxCellType
        ' YYYY is the year part of the visit date, so every per-year table and folder in this form
        ' follows CapR.Ymd as it was when the form loaded.
        YYYY = Trim(Microsoft.VisualBasic.Left(CapR.Ymd, 4))
        ' Images live under the startup folder, in a per-year subfolder of CAPTURE; MakeDir below
        ' relies on this being set first.
        CapR.CapDir = Application.StartupPath & "\CAPTURE\" & Microsoft.VisualBasic.Left(CapR.Ymd, 4) & "\"

        '(2018.09.11) 소스정리 23차 [S]
        Call ComNameSeek()          '사용자이름찾기
        '(2018.09.11) 소스정리 23차 [E]

        SpreadSetCursor(Me)
        TableCreate(myCon, "cap", WSREC.DBDir, "ca")                                        '검사결과테이블
        ' The image table is split by year, with a name built as "cap" plus the four-digit year;
        ' CaptureOneSave and Delete use the same name.
        TableCreate(myCon, "cap", WSREC.DBDir, "cap" & YYYY)                                '검사결과라벨테이블
        TableCreate(myCon, "cap", WSREC.DBDir, "caso")                                      '감염관리요청서
        TableCreate(myCon, "cap", WSREC.DBDir, "caset")                                        '장비관리 등록
        TableCreate(myCon, "", WSREC.DBDir, "endo")                                         '엔도

        CapSetRead()

        ' Only even rows hold pictures and are made 80 tall; the odd row under each picture holds
        ' its three-digit capture number, as CaptureCompleted writes it.
        With SprCap1.Sheets(0)                          '오른쪽 사진(디폴트 4장, (1,2)셀에 사진출력후 (3,4)번째 셀에 사진출력...순으로 화면에 뿌려진다
            For i = 0 To .RowCount - 1
                If i Mod 2 = 0 Then .Rows(i).Height = 80
            Next
        End With

        With SprCap2.Sheets(0)                          '왼쪽인식 사진(4장)
            For i = 0 To .RowCount - 1
                For j = 0 To .ColumnCount - 1
                    ' Only cells at an even row and an even column get a tick box, so each picture
                    ' in this grid has one unlocked 20-wide selector column.
                    If i Mod 2 = 0 And j Mod 2 = 0 Then
                        .Cells(i, j).CellType = chk1
                        .Cells(i, j).Locked = False
                        .Rows(i).Height = 80
                        .Columns(j).Width = 20
                    End If
                Next
            Next
        End With
        ' Runs after CapR.CapDir is set above, because it creates that folder and its subfolders.
        MakeDir()
        CapCapture.LicenseString = "YOUR_VIDEOGRABBER_LICENSE_KEY"
        ' The eight-digit visit date is turned into yyyy-MM-dd form through Val and a digit mask
        ' so DateTime.Parse can read it; an empty date leaves the picker unchanged.
        If CapR.Ymd <> "" Then DtpYmd.Value = DateTime.Parse(Format(Val(CapR.Ymd), "0000-00-00"))   '캡쳐촬영일
        InjukDisplay(txtChartNum.Text, CapR.Yuhyung, txtSuname.Text, txtSex.Text, txtNai.Text, txtTel.Text, txtJuso.Text, txtJumin.Text, WJ, CapR)
        ' The combo is reset to hold only the current visit type, so the user cannot switch types
        ' here.
        With cmbYuhyung
            .Items.Clear()
            .Items.Add(CapR.Yuhyung)
            .SelectedItem = CapR.Yuhyung
        End With

        ' Loads today's saved captures into the right grid in mode 1; the history grid and notes
        ' box are filled from the same CapR keys.
        CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1, False)          ' 캡쳐그림 불러오기
        ChamgoRead(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, TxtChamgo)           '임상소견
        HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, "A", SprCap3)            ' 방문일자

        DoctorLoad(cmbJinchal, CapR)

        EndoCompleteGubun = True
        '왼쪽 콤보 재쿼리
        YkSearch()

        ' The viewer button is shown only when setup option 153 is "Y".
        btnViewer.Visible = WSREC.Setup153 = "Y"

        cusrR.plogAuto = LoginLogInsert(cusrR, "영상지원실")

    End Sub
    Private Sub FrmEMRCapture_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The preview is started once the form is on screen, not during Load.
        Connect()
    End Sub

    ''' <summary>
    ''' 판레코드 읽기
    ''' </summary>
    ''' <param name="Saup"></param>
    ''' <param name="Weibgu"></param>
    ''' <param name="Chart"></param>
    ''' <param name="Yuhyung"></param>
    ''' <param name="Jinchal"></param>
    ''' <param name="Ymd"></param>
    ''' <param name="ID"></param>
    Friend Sub CapRecRead(Saup As String, Weibgu As String, Chart As String, Yuhyung As String, Jinchal As String, Ymd As String, ID As String)
        ' Copies the caller's keys into CapR; this must run before the form loads, since Load
        ' reads CapR.Ymd, CapR.Chart and the rest.
        With CapR
            .Saup = Saup
            .Weibgu = Weibgu
            .Chart = Chart
            .Yuhyung = Yuhyung
            .Jinchal = Jinchal
            ' An empty date means today, stored as yyyyMMdd.
            If Ymd = "" Then
                .Ymd = Format(Now, "yyyyMMdd")
            Else
                .Ymd = Ymd
            End If
            .ID = ID
        End With
    End Sub


    ''' <summary>
    ''' 환자 체크
    ''' </summary>
    Private Function HwanjaCheck() As Boolean
        ' Blocks only when both the chart number and the name are empty; either one alone is
        ' enough to go on.
        HwanjaCheck = True
        If txtChartNum.Text = "" And txtSuname.Text = "" Then
            Msg("선택된 환자가 없습니다")
            Return False
        End If
    End Function

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' - 캡쳐 폴더 생성
    ''' </summary>
    Private Sub MakeDir()
        Dim CapDir As String                            'CAPTURE디렉토리 

        ' Builds the tree one level at a time (Capture, then the year folder, then its
        ' subfolders), so each parent exists before its child is made. Every level is checked
        ' first because MkDir raises an error for a folder that already exists.
        CapDir = Application.StartupPath & "\Capture"  'CAPTURE디렉토리 
        If Dir_Exist(CapDir) = False Then
            MkDir(CapDir)                               'CAPTURE디렉토리 없으면 만들기
        End If

        If Dir_Exist(CapR.CapDir) = False Then
            MkDir(CapR.CapDir)                                 'CaptureYYYY
        End If

        ' With a device group such as "X", both "X\" and a sibling "XLog\" are made; Delete moves
        ' removed images into the Log folder.
        If Microsoft.VisualBasic.Trim(CapR.CapEtc) <> "" Then
            If Dir_Exist(CapR.CapDir & CapR.CapEtc & "\") = False Then
                MkDir(CapR.CapDir & CapR.CapEtc)                   'CaptureYYYY\Etc\Etc \
            End If

            If Dir_Exist(CapR.CapDir & CapR.CapEtc & "Log\") = False Then
                MkDir(CapR.CapDir & CapR.CapEtc & "Log")           'CaptureYYYY\Etc\EtcLog\
            End If
        End If

        If Dir_Exist(CapR.CapDir & "movie") = False Then
            MkDir(CapR.CapDir & "movie")                       'CaptureYYYY\movie\
        End If
    End Sub

    Private Function Dir_Exist(Path As String) As Boolean
        If IO.Directory.Exists(Path) Then
            Dir_Exist = True
        Else
            Dir_Exist = False
        End If
    End Function

    Private Sub BtnConnect_Click(sender As Object, e As EventArgs) Handles BtnConnect.Click
        ' CmbEtc has no items until device settings are saved, so connecting is refused without
        ' them.
        If CmbEtc.Items.Count < 1 Then
            Msg("설정 → 장치설정에서 설정값을 지정해야 캡쳐장비 연결이 가능합니다.")
            Exit Sub
        End If

        ' Connect returns True once the preview starts, so the form stays open after this call.
        If Connect() = False Then
            Me.Close()
        End If

    End Sub

    Private Sub BtnDisconnect_Click(sender As Object, e As EventArgs) Handles BtnDisconnect.Click
        Call Disconnect()
    End Sub

    ''' <summary>
    ''' - 시리얼 포트 열기
    ''' </summary>
    Private Sub ComPortOpen()
        ' Opening an already open port would throw, so nothing is done while it is open. The port
        ' is also left closed when no COM port is chosen in the device settings form.
        If SerialPort1.IsOpen = False Then
            With SerialPort1
                ' Cross-thread checks are turned off. Foot pedal captures are passed to the UI
                ' thread before they touch form controls.
                CheckForIllegalCrossThreadCalls = False
                If frmCapDeviceSet.CmbComport.SelectedItem <> "" Then
                    .PortName = frmCapDeviceSet.CmbComport.SelectedItem
                    ' The pedal link is fixed at 9600 baud, 8 data bits, no parity, one stop bit,
                    ' with RTS and DTR raised.
                    .BaudRate = 9600
                    .Parity = Parity.None
                    .DataBits = 8
                    .StopBits = StopBits.One
                    .Handshake = Handshake.None
                    .RtsEnable = True
                    .DtrEnable = True
                    .Open()
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' - 카메라 연결
    ''' </summary>
    ''' <returns></returns>
    Private Function Connect(Optional oWd As Single = 0, Optional oHt As Single = 0) As Boolean
        With CapCapture
            .Visible = True
            ' Device and input come from the saved device settings in CSet.
            .VideoDevice = CSet.Devices
            .VideoInput = CSet.Sources
            .StartPreview()

            ' A serial failure is only logged, so the camera preview keeps running without the
            ' foot pedal.
            Try
                Call ComPortOpen()
            Catch e As Exception
                Call ErrLog2(e.Message, True)
            End Try

            Return True
        End With
    End Function

    ''' <summary>
    ''' - 카메라 연결 종료
    ''' </summary>
    ''' 
    Public Sub Disconnect()
        ' The camera is stopped and hidden first; the port is closed only if open, because Close
        ' on a closed port is not needed.
        CapCapture.Stop()
        CapCapture.Visible = False
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a serial worker thread. The pause after a press is CSet.Speeds tenths of a second,
    ''' with a floor of 1: Speeds 5 gives 0.5 s, and Speeds 0 is raised to 1 and gives 0.1 s.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim Temp1 As Single = CSet.Speeds
        If Temp1 < 1 Then Temp1 = 1
        Dim Temp2 As Single = Temp1 / 10
        ' Foot_Clicked drops any event that arrives while one press is still being handled.
        If Foot_Clicked = False Then
            Foot_Clicked = True
            Try
                With SerialPort1
                    If .IsOpen Then
                        If .BytesToRead > 0 Then
                            ' The capture is posted to the UI thread. Closing the port then throws
                            ' away the rest of the press's bytes, and the pause stops one long
                            ' press from firing several captures.
                            Me.BeginInvoke(New MethodInvoker(Sub() SetCaptureValues(CapCapture)))
                            .Close()
                            Call Pause(Temp2)
                            ' The port is reopened on the UI thread, and Invoke blocks until that
                            ' is done, so the flag is cleared only after reopening.
                            Me.Invoke(New MethodInvoker(AddressOf ComPortOpen))

                        End If
                    End If
                End With
            Catch ex As Exception
                Call ErrLog2(ex.Message, True)
            Finally
                ' The flag is always cleared, even if reopening the port fails.
                Foot_Clicked = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Waits in 100 ms steps until the elapsed time passes dwSecond seconds, and pumps messages
    ''' between steps. For 0.5 s the limit is 500 ms and the loop runs about five or six times.
    ''' Passing bflag True skips the wait entirely.
    ''' </summary>
    Private Sub Pause(dwSecond As Single, Optional bflag As Boolean = False)
        Dim stw As New Stopwatch()
        stw.Start()
        Dim cnryn As Long = CLng(dwSecond * 1000.0)
        Do While bflag = False
            System.Threading.Thread.Sleep(100)
            If stw.ElapsedMilliseconds > cnryn Then Exit Do
            Application.DoEvents()
        Loop
        stw.Stop()
    End Sub


    Private Sub BtnCapture_Click(sender As Object, e As EventArgs) Handles BtnCapture.Click
        If HwanjaCheck() = False Then Exit Sub

        If CmbEtc.Items.Count < 1 Then
            Msg("설정 → 장치설정에서 설정값을 지정해야 캡쳐가 가능합니다.")
            Exit Sub
        End If

        ' EXTNAME is the image file extension from the device settings; it is needed to build the
        ' file name.
        If EXTNAME = "" Then
            Msg("설정 → 장치설정에서 설정값을 지정한 후에 캡쳐를 실행해주세요.")
            Exit Sub
        End If

        SetCaptureValues(CapCapture)
    End Sub

    ''' <summary>
    ''' - 캡쳐 촬영하여 이미지 스프레드에 뿌려주고 DB에 저장
    ''' </summary>
    ''' <param name="objCap"></param>
    ''' <param name="oWd"></param>
    ''' <param name="oHt"></param>
    Private Sub SetCaptureValues(objCap As Object, Optional oWd As Single = 0, Optional oHt As Single = 0)

        Dim maxcapno As Integer '최대번호
        Dim SaveCapFile As String
        Dim CapNOs As Integer
        ' The chart number is part of the file name and of every database key, so capture stops
        ' without it.
        If Trim(CapR.Chart) = "" Then Msg("차트번호가 없습니다.!! 확인하세요.!!") : Exit Sub

        With SprCap1.Sheets(0)
            ' The grid counts as full when at least 20 rows are non-empty and its last cell also
            ' holds a value.
            If .NonEmptyRowCount >= 20 And .Cells(.RowCount - 1, .ColumnCount - 1).Value <> "" Then
                Msg("최대 이미지 갯수를 초과하여 추가할 수 없습니다.")
                Exit Sub
            End If
        End With

        Dim oa As String
        ' The next capture number is one more than the highest number already saved for this
        ' chart, date and device group. With highest 6, the file ends in "007." plus the
        ' extension.
        maxcapno = MaxCapture(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc)  '촬영전 최고 촬영번호
        CapNOs = maxcapno + 1
        SaveCapFile = CapR.CapDir + CapR.CapEtc + "\" + CapR.Chart + (CapR.Ymd) + Format(CapNOs, "000") + "." + EXTNAME
        With CapCapture
            ' Only an extension of "BMP" (any case) writes a bitmap; every other extension gets
            ' JPEG data under that extension.
            .BurstMode = False
            oa = UCase(EXTNAME)
            Select Case oa
                Case "BMP"
                    ' The file is written asynchronously; the grid and database are updated later
                    ' by OnFrameCaptureCompleted.
                    .CaptureFrameTo(VidGrab.TFrameCaptureDest.fc_BmpFile, SaveCapFile) '캡쳐 저장할경로
                Case Else
                    .CaptureFrameTo(VidGrab.TFrameCaptureDest.fc_JpegFile, SaveCapFile)
            End Select
        End With
    End Sub


    ''' <summary>
    ''' 캡쳐가 완료되면 그 파일명을 가져온다
    ''' </summary>
    Private Sub CapCapture_OnFrameCaptureCompleted(sender As System.Object, e As VidGrab.TOnFrameCaptureCompletedEventArgs) Handles CapCapture.OnFrameCaptureCompleted
        Call CaptureCompleted(e.FileName)
    End Sub

    ''' <summary>
    ''' 캡쳐 저장된 원본파일명 리턴
    ''' </summary>
    ''' <param name="SaveCapFile">저장된 원본 파일명</param>
    Private Sub CaptureCompleted(SaveCapFile As String)
        ' Called for each finished frame with the saved file path; it stores the image in the
        ' database and then shows it in the next free picture cell.
        Dim [cType] As New ImageCellType
        Dim myTextCell1 As New FarPoint.Win.Spread.CellType.TextCellType
        Dim NewImage As System.Drawing.Image
        Dim oBMP As Bitmap
        Dim CapNO As Integer
        Dim rows As Integer
        Dim Cols As Integer
        [cType].Style = RenderStyle.Stretch
        ' Reads the number from the file name: with a three-letter extension, the last seven
        ' characters are like "007.jpg", the first three give "007", and CInt gives 7. A name in
        ' another shape cannot be parsed this way.
        CapNO = CInt(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(SaveCapFile, 7), 3))
        NewImage = Image.FromFile(SaveCapFile)
        ' Mode 0 marks a live capture; the database copy is made before the image is shown.
        Call CaptureOneSave(CapNO, NewImage, 0)
        NewImage.Dispose()
        RowCol(CapNO, rows, Cols, 1, SprCap1)

        ' The grid gets a copy of the bitmap, and the one read from disk is disposed, so the file
        ' is not kept locked by the Bitmap that loaded it.
        Using oBMP2 = New Bitmap(SaveCapFile)
            oBMP = New Bitmap(oBMP2)
        End Using

        With SprCap1.Sheets(0)
            ' The picture goes in the even row and its number in the odd row just below, matching
            ' the grid layout set in Load.
            .Cells(rows, Cols).CellType = [cType]
            .Cells(rows, Cols).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            .Cells(rows, Cols).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
            .Cells(rows, Cols).Value = oBMP
            .SetActiveCell(rows, Cols)
            .Cells(rows + 1, Cols).CellType = myTextCell1
            .Cells(rows + 1, Cols).Text = Format(CapNO, "000")
        End With
    End Sub

    ''' <summary>
    ''' SQL 문자열 값 이스케이프
    ''' </summary>
    ''' <param name="Value"></param>
    ''' <returns></returns>
    Private Function SqlText(Value As String) As String
        ' Escapes quotes and backslashes for MySQL string literals; Nothing becomes an empty
        ' string.
        Return MySqlHelper.EscapeString(If(Value, ""))
    End Function

    ''' <summary>
    ''' 컴프레스한 이미지를 DB에 insert 한다
    ''' </summary>
    ''' <param name="CapNO">순번</param>
    ''' <param name="image">이미지</param>
    ''' <param name="ImageGubun"></param>
    Friend Sub CaptureOneSave(CapNO As Integer, image As Image, ImageGubun As Integer)
        Dim Comment As String = ""
        Dim Sql As String = ""
        Dim Dt As DataTable = Nothing

        Dim CaAuto As Integer
        Dim Now As String

        Dim binary As Boolean = False
        Now = Format(DateTime.Now, "yyyyMMddHHmmss")
        ' The clinical note box is saved with the visit header row.
        Comment = GetStr(Microsoft.VisualBasic.Trim(TxtChamgo.Text), Microsoft.VisualBasic.Len(TxtChamgo.Text))

        '(2017-08-29) jpeg 해상도 유지를 위해 수정
        Dim imgByte As Byte() = CompressByte(Image2Byte(image, Nothing))

        ' Only the first two characters of the visit type are used as the key, both here and in
        ' the duplicate check.
        Dim jYuhyung As String = Microsoft.VisualBasic.Left(CapR.Yuhyung, 2)
        ' Mode 2 saves against the history date shown in the label, with dashes removed to get
        ' eight digits; other modes use the current visit date.
        Dim jYmd As String = If(ImageGubun = 2, Replace(HistoryDateLabel.Text, "-", ""), CapR.Ymd)

        ' A visit header row in ca is written only when none exists for chart, type, date and
        ' device group.
        If CaDuplicateChk(CapR.Chart, jYuhyung, jYmd, CapR.CapEtc) = False Then               'ca 테이블 insert
            Sql = String.Format(" 
  REPLACE INTO ca(
   ca_chart, ca_yuhyung, ca_ymd, ca_gubun, ca_etc,
   ca_chamgo, ca_username, ca_dc, ca_indate, ca_update,
   ca_dcdate, ca_inuser, ca_upuser, ca_dcuser 
  ) VALUES ( 
  '{0}', '{1}', '{2}', 'A', '{3}', 
  '{4}', '{5}', '0', '{6}', '',
  '', '{7}', '', '' 
  ) ",
  SqlText(CapR.Chart), SqlText(jYuhyung), SqlText(jYmd), SqlText(CapR.CapEtc),
  SqlText(Comment), SqlText(CapR.ID), Now, SqlText(CapR.ID))

            My_EXECUTE(myCon, Sql, WSREC.DBDir)
        Else
            binary = True
        End If

        ' Finds the header id for the image row. After a fresh insert, the ca_indate filter with
        ' the same timestamp narrows the search to that row. For an existing header, the newest id
        ' is taken through the descending order.
        Sql = String.Format(" SELECT ca_auto FROM ca 
                    WHERE ca_chart = '{0}' 
                    AND ca_yuhyung = '{1}' 
                    AND ca_ymd = '{2}'
                    AND ca_etc = '{3}' ", SqlText(CapR.Chart), SqlText(jYuhyung), SqlText(jYmd), SqlText(CapR.CapEtc))

        If binary = False Then
            Sql &= String.Format("AND ca_indate = '{0}' ", Now)
        End If

        Sql &= " ORDER BY ca_auto DESC"

        Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        ' With no matching header, CaAuto keeps its default of 0.
        If Dt.Rows.Count <> 0 Then
            CaAuto = Dt.Rows(0).Item("ca_auto")
        End If

        ' jpath is escaped like the other values when it is put into the statement below.
        Dim jpath As String = String.Format("{0}{1}\{2}{3}{4}.{5}", CapR.CapDir, CapR.CapEtc, CapR.Chart, jYmd, Format(CapNO, "000"), EXTNAME)

        ' cap_yyyy 테이블 insert
        Sql = String.Format(" REPLACE INTO cap{0} ( cap_caauto, cap_chart, cap_yuhyung, cap_ymd, cap_gubun, cap_etc, cap_no, cap_path, cap_index, cap_image, 
          cap_dc, cap_indate, cap_update, cap_dcdate, cap_inuser, cap_upuser, cap_dcuser ) VALUES ( 
          '{1} ', '{2}', '{3}', '{4}', 'A', '{5}', '{6}', '{7}', '{8}', {9}, 
          '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '{10}', '', '' ) ",
   YYYY, CaAuto, SqlText(CapR.Chart), SqlText(Microsoft.VisualBasic.Left(CapR.Yuhyung, 2)), SqlText(jYmd), SqlText(CapR.CapEtc), CapNO, SqlText(jpath), ImageGubun, Blob_To_Str(imgByte), SqlText(CapR.ID))

        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        Dt.Dispose()
        Dt = Nothing
    End Sub

    ''' <summary>
    ''' 중복체크
    ''' </summary>
    ''' <param name="Chart"></param>
    ''' <param name="Yuhyung"></param>
    ''' <param name="Ymd"></param>
    ''' <param name="Etc"></param>
    ''' <returns></returns>
    Private Function CaDuplicateChk(Chart As String, Yuhyung As String, Ymd As String, Etc As String) As Boolean
        ' Returns True when at least one header row matches the four keys; the result decides
        ' between insert and reuse in CaptureOneSave.
        Dim Sql As String = String.Format(" SELECT ca_auto FROM ca 
                                 WHERE ca_chart = '{0}' 
                                 AND ca_yuhyung = '{1}' 
                                 AND ca_ymd = '{2}'
                                 AND ca_etc = '{3}' ", SqlText(Chart), SqlText(Yuhyung), SqlText(Ymd), SqlText(Etc))

        Dim Dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If Dt.Rows.Count <> 0 Then
            CaDuplicateChk = True '중복
        Else
            CaDuplicateChk = False '입력
        End If

        Dt.Dispose()
    End Function

    ''' <summary>
    ''' 사진 더블클릭으로 불러오기
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SprCap3_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprCap3.CellDoubleClick
        Dim Ymd As String = ""
        Dim HisEtc As String = ""
        With SprCap2.Sheets(0)
            ' The left grid is emptied first, so a row with no date leaves it blank.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        Dim I As Integer = SprCap3.Sheets(0).ActiveRowIndex 'SprCap3Spread 끝
        Dim J As Integer = 0 'SprCap3Column
        With SprCap3.Sheets(0) '2)방문일자 보여주기
            If Microsoft.VisualBasic.Trim(CapR.Chart) <> "" Then
                HisEtc = Microsoft.VisualBasic.Trim(CmbEtc.Text)
                HistoryDateLabel.Text = ""
                HistoryEtcLabel.Text = ""
                ' Column 0 of the history row holds the eight-digit date and column 1 the device
                ' group; an empty date cell loads nothing.
                If Microsoft.VisualBasic.Trim(.Cells(I, J).Text) <> "" Then
                    Ymd = Microsoft.VisualBasic.Trim(.Cells(I, 0).Text)
                    HistoryDateLabel.Text = Format(Val(Ymd), "0000-00-00")
                    HisEtc = Microsoft.VisualBasic.Trim(.Cells(I, 1).Text)
                    HistoryEtcLabel.Text = Microsoft.VisualBasic.Trim(HisEtc)
                    ' History images go to the left grid in mode 2, and the notes box now shows
                    ' that visit's note.
                    CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapR.CapDir, HisEtc, SprCap2, 2, False)
                    ChamgoRead(CapR.Chart, CapR.Yuhyung, Ymd, CapR.CapDir, HisEtc, TxtChamgo)
                End If
            End If
        End With
    End Sub

    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles BtnDel.Click
        If HwanjaCheck() = False Then Exit Sub
        ' The prompt shows the visit date in Korean year, month and day form, plus the device
        ' group.
        If Msg(Format(Val(CapR.Ymd), "0000년 00월 00일") & ", " & CapR.CapEtc & " 캡쳐자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Delete(CapR.Ymd, CapR.CapEtc, CapR.CapDir)
        End If
    End Sub

    Private Sub Delete(Ymd As String, jEtc As String, CapDir As String)
        Dim Sql As String
        Dim OneImage As String
        Dim LogImage As String

        'cap연도테이블 삭제(원본폴더 file_copy 및 file_kill 포함)
        Sql = " SELECT * FROM cap" & YYYY & " "
        Sql = Sql & " WHERE cap_chart = '" & SqlText(CapR.Chart) & "' "
        Sql = Sql & " AND cap_ymd = '" & SqlText(Ymd) & "' "
        Sql = Sql & " AND cap_etc = '" & SqlText(jEtc) & "' "
        Sql = Sql & " AND cap_gubun = 'A' "
        Dim Dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If Dt.Rows.Count <> 0 Then
            For Each taRo In Dt.Rows
                OneImage = CapDir + CapR.CapEtc + "\" + CapR.Chart + (CapR.Ymd) + Format(taRo("cap_no"), "000") + "." + EXTNAME
                LogImage = CapDir + CapR.CapEtc + "Log\" + CapR.Chart + (CapR.Ymd) + Format(taRo("cap_no"), "000") + "." + EXTNAME
                If Dir$(OneImage) <> "" Then
                    FileCopy(OneImage, LogImage)

                    ' An IO error on Kill is ignored, so the database rows below are removed even
                    ' if the file stays.
                    Try
                        Kill(OneImage)
                    Catch e1 As System.IO.IOException
                    End Try
                End If
            Next
        End If
        Dt.Dispose()
        Dt = Nothing

        'ca 테이블 삭제
        Sql = " DELETE FROM ca "
        Sql = Sql & " WHERE ca_chart = '" & SqlText(CapR.Chart) & "' "
        Sql = Sql & " AND ca_ymd = '" & SqlText(Ymd) & "' "
        Sql = Sql & " AND ca_etc = '" & SqlText(jEtc) & "' "
        Sql = Sql & " AND ca_gubun = 'A' "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)

        'cap 테이블 삭제
        Sql = " DELETE FROM cap" & YYYY & " "
        Sql = Sql & " WHERE cap_chart = '" & SqlText(CapR.Chart) & "' "
        Sql = Sql & " AND cap_ymd = '" & SqlText(Ymd) & "' "
        Sql = Sql & " AND cap_etc = '" & SqlText(jEtc) & "' "
        Sql = Sql & " AND cap_gubun = 'A' "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)


        ' After deleting, both picture grids are cleared and then reloaded together with the
        ' history list and note, so the screen matches what is left.
        With SprCap1.Sheets(0)              '캡쳐사진
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        With SprCap2.Sheets(0)              '캡쳐사진
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        Call HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapDir, CapR.CapEtc, "A", SprCap3)
        Call CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapDir, jEtc, SprCap1, 1, False)          ' 캡쳐그림 불러오기
        Call CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapDir, jEtc, SprCap2, 2, False)          ' 캡쳐그림 불러오기
        Call ChamgoRead(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapDir, CapR.CapEtc, TxtChamgo)      '임상소견
    End Sub

    Private Sub 그림지우기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 그림지우기ToolStripMenuItem.Click
        Dim capno As Integer
        Dim retval As DialogResult
        retval = Msg("해당 캡쳐 자료가 지워집니다. 그래도 계속하시겠습니까?", MessageBoxButtons.YesNo)
        If retval = DialogResult.No Then
            Exit Sub
        End If
        Dim ymd, hisEtc As String
        With SprCap1.Sheets(0)
            Dim i As Integer
            ' The user may right-click either the picture (even row) or its number (odd row). On
            ' row 3 the number is read there and rows 2 and 3 are cleared. On row 2 the number is
            ' read from row 3 and the same two rows are cleared.
            i = .ActiveRowIndex
            If .ActiveRowIndex Mod 2 = 1 Then
                ' A cell without a number means there is no capture at that spot, so nothing is
                ' deleted.
                If Not IsNumeric(.Cells(i, .ActiveColumnIndex).Text) Then
                    Exit Sub
                End If
                capno = .Cells(i, .ActiveColumnIndex).Text
                .ClearRange(i - 1, .ActiveColumnIndex, 2, 1, True)
            Else
                If Not IsNumeric(.Cells(i + 1, .ActiveColumnIndex).Text) Then
                    Exit Sub
                End If
                capno = .Cells(i + 1, .ActiveColumnIndex).Text
                .ClearRange(i, .ActiveColumnIndex, 2, 1, True)
            End If

            ymd = CapR.Ymd
            hisEtc = CapR.CapEtc

            ' The database rows and file for that number are removed in mode 1, the right-hand
            ' grid, for the current visit date and device group.
            Call OneDelete(capno, ymd, hisEtc, 1, CapR.CapDir, False)
        End With
    End Sub
End Class
