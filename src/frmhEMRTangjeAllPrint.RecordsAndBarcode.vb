' Prints one prescription as a label on a connected label printer and drives the prescription list
' grid on this form. apRecord holds a prescription header with its drug lines in aplR, and
' PrintOptionRecord carries the layout letter, printer name and error text into inPrintBC.
' inPrintBC sizes the label from the drug-line count, then connects, configures, draws the header,
' the drug table and the footer, prints and disconnects. The grid handlers clear rows when the
' chart number changes, toggle the check columns from a header click, and open a detail form for
' the row chosen through the right-click menu.
Imports cspModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType


Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' A prescription header; inPrintBC reads its drug lines from aplR index 1 up to UBound, so
    ''' element 0 is never printed.
    ''' </summary>
    Structure apRecord
        Dim Auto As Double
        Dim Saup As String
        Dim Weibgu As String '1:병실 0:외래
        Dim Chart As String
        Dim Yuhyung As String  '0:탕전 1:열지대
        Dim Jinchal As String
        Dim sebuGubun As String
        Dim Symd As String
        Dim Eymd As String
        Dim Chk As String
        Dim inTime As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Nai As String
        Dim bsCode As String
        Dim Post As String
        Dim Juso As String
        Dim SkCode As String  '진료의사코드
        Dim SkMyung As String  '진료의사명
        Dim JinMyung As String  '진료실명
        Dim Kwamok As String '처방과목
        Dim Kwamyung As String
        Dim USERNAME As String
        Dim gdAuto As Double '처방관리 오토 넘버
        Dim jrAuto As Double  '진료접수 오토 넘버
        Dim aplR() As aplRecord
        Dim Dc As String
    End Structure
    Structure aplRecord
        Dim apAuto As Double
        Dim Dup As Long '1=첫번째  2=두번째
        ''' <summary>
        ''' inPrintBC prints a change marker instead of the drug name for values "2" and "3", and
        ''' forces "1" on every line when PrtR.Chang is true.
        ''' </summary>
        Dim Gubun As String  '  1=조제전 변경  2=조제후 변경  3=조제완료 변경
        Dim Chart As String
        Dim Chk As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim Ilto As Single  '일투
        Dim Haesu As Integer  '회수
        Dim Chongto As Integer  '총투
        Dim Danga As Integer
        Dim Symd As String
        Dim Eymd As String
        Dim Yongbup As String
        Dim Chamgo As String
        Dim hCode As String
        Dim chAuto As Double  '처방코드 오토넘버
        Dim jyAuto As Double  '공급계약 오토넘버
        Dim tIlto As String
        Dim tHaesu As String
        Dim tChongto As String
        Dim thToyak As String
        Dim Dc As String
        Dim oIlto As Single
        Dim oHaesu As Integer
        Dim oYongbup As String  '설불반품 결품 체크
        Dim Joje As String '사전조제
        Dim Pickuped As String  '사전조제 CSP만
        Dim Auser As String     '병원사용자
        Dim Amp As String       '탕제관리 오토 넘버
        Dim Somo As Double
        Dim Geasan As String
        Dim aplUser As String
        Dim chEtc7 As String    '처방약품 1회 용량(탕전투약용량 차감)
        Dim jyEtc12 As String   '공급계약약품 약재 입춘 값
        Dim MCodegubun As String '약품코드 구분
    End Structure

    ''' <summary>
    ''' Options for one print run: inForm picks the label layout ("A" to "E"), inPrt names the
    ''' printer, and errorMessage receives the text of any runtime error raised in inPrintBC.
    ''' </summary>
    Structure PrintOptionRecord
        Dim apR() As apRecord
        Dim Inx As Integer
        Dim FileNo As Integer
        Dim inTrue As String '출력조건(1:전체,2:선택출력)
        Dim inForm As String
        Dim inPrt As String
        Dim inOdd As Boolean
        Dim Chang As String
        Dim MaxLine As Integer
        Dim errorMessage As String
        Dim inCnt As Integer
        Dim nPage As Integer
        Dim inPages As Integer
        Dim ChartPrint As Integer '1 : 차트출력 2:비출력
        Dim NewPrint As Boolean
        Dim nLine As Integer
        Dim Maesu As Integer
    End Structure

    Public Structure PrintGubunRecord
        Dim sYmd As String
        Dim eYmd As String
        Dim Chart As String
        Dim OneDay As Integer '조제일자별출력
        Dim InPrint As Integer '인쇄방법
        Dim AddChart As Integer 'Chart여러장처방자료추가할 것인지 여부
        Dim OneChart As Integer '한 chart 출력
        Dim Station As String  '입력된 병실명칭
        Dim inOrderDay As Boolean
        Dim InFinished As Boolean
        Dim InMaesu As Integer
        Dim ChartPrint As Integer '차트 출력 유무 1 : 차트출력, 2:차트비출력
        Dim Chang As Boolean
        Dim DC As Boolean
    End Structure

    ''' <summary>
    ''' Any edit to the chart number empties the list, so rows loaded for an earlier chart are not
    ''' shown against the new one.
    ''' </summary>
    Private Sub txtChart_TextChanged(sender As Object, e As EventArgs) Handles txtChart.TextChanged
        sprList.Sheets(0).RowCount = 0

    End Sub

    'modBixolon
    Friend Function inPrintBC(ByVal apR As apRecord, ByRef PrtR As PrintOptionRecord) As Boolean


        ' Returns False only when the printer cannot be connected; after a runtime error it stores
        ' the description in PrtR.errorMessage and still returns True.
        On Error GoTo ErrorPrint

        Dim aplCount As Long
        Dim MaxLine As Long

        ' The upper bound is used as the line count because lines start at index 1; an unallocated
        ' aplR raises an error here, before any printer is opened.
        aplCount = UBound(apR.aplR)

        ' Label height in dots, e.g. form "B" with 5 lines gives 300 + 5*40 = 500. The per-line
        ' step matches the row spacing used below (40 for B/D, 35 for C/E).
        Select Case PrtR.inForm
            Case "B"
                MaxLine = 300 + (aplCount * 40)
            Case "C"
                MaxLine = 300 + (aplCount * 35)
            Case "D"
                MaxLine = 160 + (aplCount * 40)
            Case "E"
                MaxLine = 160 + (aplCount * 35)
        End Select

        Dim aplR As aplRecord
        Dim nAplName As String
        Dim nAplDan As String
        Dim nAplIlto As String
        Dim nAplChong As String
        Dim nAplHaesu As String
        Dim nAmyung As String
        Dim j As Long

        Dim BunHo As String
        Dim NextLine As Long
        Dim bConnected As Boolean = False

        ' The number is formatted as 3/4/2 digit groups, e.g. 123456789 becomes "123/4567/89".
        BunHo = Format(Val(apR.bsCode), "000/0000/00")
        If Trim(BunHo) = "" Then BunHo = " "


        ChDir(modCommon.BasePath)
        '//// 프린트 연다
        If ConnectPrinter(PrtR.inPrt) = False Then
            Return False
        End If
        ' Set only after a successful connection, so the error path ends the label and disconnects
        ' only when a connection exists.
        bConnected = True

        '//// 시작
        StartLabel()

        '//// 프린터에 환경설정을 초기화한다. ##################################################################################################################################################
        '@param nDensity - 농도             (0~14)
        '@param nSpeed - 속도               (1=느림, 2=보통, 3=빠름)
        '@param nOrientation - 출력방향     (0=정방향, 1=역방향)
        '@param bSensor - 센서 유무         (true=갭 센서, false=마크 센서)
        '@param nSensorType - 센서 타입     (0=투과형, 1=반사형)
        '@param bTear - 끊어주기 기능       (true=사용, false=사용안함, SLP-D420은 반드시 사용함 으로 해줘야 함)
        SetConfigOfPrinter(3, 20, 1, True, 0, False)

        '//// 용지 판매정보 (항상 반드시 설정하여야 한다.) ####################################################################################################################################
        '@param nOffSet  - 용지 좌측 시작 위치 (0)
        '@param nGap     - 갭               (0=연속 용지, 0보다 크면 홈 간격)
        '@param nWidth   - 용지 폭          (200 이상 812 이하)
        '@param nHeight  - 용지 높이        (용지 폭 이상 1000 이하)
        '@param nSDist   - ?                (-)
        '@param nGDist   - ?                (-)
        '@param nAlign   - 인쇄 시작 방향   (0=가로방향 좌측, 1=가로방향 우측, 2=세로방향 상단, 3=세로 방향 하단)
        If PrtR.inForm = "A" Then
            ' Form "A" uses a fixed 270-dot height whatever the line count; the other forms use
            ' MaxLine.
            SetPaper(0, 0, 812, 270, 0, 0, 24)
        Else
            SetPaper(0, 0, 812, MaxLine, 0, 0, 24)
        End If

        '//// 버퍼를 클리어한다 ################################################################################################################################################################
        ClearBuffer()

        ' Three header rows are drawn at y = 0, 35 and 70 across the 812-dot paper width.
        PrintDeviceFont(20, 0, 100, 1, 1, 0, False, "차트번호 : ")
        PrintDeviceFont(160, 0, 100, 1, 1, 0, True, apR.Chart & "-" & apR.Yuhyung)
        PrintDeviceFont(330, 0, 100, 1, 1, 0, False, "수진자명 : ")
        PrintDeviceFont(470, 0, 100, 1, 1, 0, False, Trim(apR.Suname))
        PrintDeviceFont(580, 0, 100, 1, 1, 0, False, "성/나이 : ")
        PrintDeviceFont(710, 0, 100, 1, 1, 0, False, apR.Sex & "/" & apR.Nai)

        PrintDeviceFont(20, 35, 100, 1, 1, 0, False, "처방기간 : ")
        ' Eight-digit yyyymmdd values are shown with dashes as "0000-00-00".
        PrintDeviceFont(160, 35, 100, 1, 1, 0, False, Format(Val(apR.Symd), "0000-00-00") & " ~ " & Format(Val(apR.Eymd), "0000-00-00"))
        PrintDeviceFont(570, 35, 100, 1, 1, 0, False, "출력시간 : ")
        PrintDeviceFont(710, 35, 100, 1, 1, 0, False, Format(Date.Now, "HH:mm"))

        ' B/D labels show the department name and C/E labels show the treatment room; other forms
        ' leave this slot empty.
        Select Case PrtR.inForm
            Case "B", "D"
                PrintDeviceFont(20, 70, 100, 1, 1, 0, False, "진료과목 : ")
                PrintDeviceFont(160, 70, 100, 1, 1, 0, False, Trim(apR.Kwamyung))
            Case "C", "E"
                PrintDeviceFont(20, 70, 100, 1, 1, 0, False, "진료실 : ")
                PrintDeviceFont(160, 70, 100, 1, 1, 0, False, Trim(apR.JinMyung))
        End Select

        ' Weibgu "1" prints the ward label with the formatted number; any other value prints the
        ' outpatient text.
        If apR.Weibgu = "1" Then
            PrintDeviceFont(570, 70, 100, 1, 1, 0, False, "병실 : ")

            PrintDeviceFont(660, 70, 100, 1, 1, 0, False, BunHo)
        Else
            PrintDeviceFont(570, 70, 100, 1, 1, 0, False, "외/입 : 외 래")
        End If

        '//// 블록 출력 ####################################################################################################################################################################
        '@param x      - X 좌표
        '@param y      - Y 좌표
        '@param width  - 폭
        '@param height - 높이
        '@param nType  - 블록 타입    (0=얇은 두 줄, 3=배경 50% 그레이, 4=배경 20% 그레이)
        '@param nMode - 네거티브 여부 (0=사용안함, 1=사용)
        PrintBlock(18, 103, 798, 107, 0, 0)


        ' Column titles sit between the two rule blocks drawn at y 103 and y 148.
        PrintDeviceFont(20, 115, 100, 1, 1, 0, False, "DC")
        PrintDeviceFont(80, 115, 100, 1, 1, 0, False, "코드")
        PrintDeviceFont(270, 115, 100, 1, 1, 0, False, "약품명")
        PrintDeviceFont(480, 115, 100, 1, 1, 0, False, "일투")
        PrintDeviceFont(540, 115, 100, 1, 1, 0, False, "횟수")
        PrintDeviceFont(600, 115, 100, 1, 1, 0, False, "총투")
        PrintDeviceFont(720, 115, 100, 1, 1, 0, False, "용법")


        PrintBlock(18, 148, 798, 152, 0, 0)

        ' Drug rows start at y 160, just below the second rule.
        NextLine = 160
        For j = 1 To aplCount
            aplR = apR.aplR(j)

            ' Under the Chang option no line is printed with a change marker.
            If PrtR.Chang Then aplR.Gubun = "1"

            If aplR.Gubun = "2" Then
                nAmyung = modCommon.GetStr("조제전 변경 ＝＝＝＝＝⇒ ", 0)
            ElseIf aplR.Gubun = "3" Then
                nAmyung = modCommon.GetStr("조제후 변경 ＝＝＝＝＝⇒ ", 0)
            ElseIf Trim(apR.Symd) < Trim(aplR.Symd) Then
                nAmyung = "(" & Format(Val(Mid(aplR.Symd, 5, 4)), "00/00") & ")" & modCommon.HLeft(aplR.ysMyung, 24, False)
            Else
                nAmyung = modCommon.HLeft(aplR.ysMyung, 24, False)
            End If
            ' Only the first 8 characters of the drug code are printed.
            nAplName = Strings.Left(aplR.ysCode, 8)

            ' Trimmed to 24 again after the prefix is added, so any cut falls at the end of the
            ' drug name.
            nAmyung = modCommon.HLeft(nAmyung, 24, False)
            nAmyung = modCommon.GetStr(nAmyung, 0)

            ' Right-aligned into fixed widths (5, 2 and 1 characters) so the digits line up under
            ' their column titles.
            nAplIlto = RSet(aplR.Ilto, 5)
            nAplChong = RSet(aplR.Chongto, 2)
            nAplHaesu = RSet(aplR.Haesu, 1)
            ' The Chamgo text, not the unit price, fills the last column, right-aligned to 7
            ' characters.
            nAplDan = aplR.Chamgo
            nAplDan = RSet(modCommon.GetStr(nAplDan, 0), 7)
            '//// 라벨에 필기체로 출력한다. ################################################################################################################################################
            '@param x      - X 좌표
            '@param y      - Y 좌표
            '@param nSize  - 크기         (10~100)
            '@param nHSize - 가로배율     (1~8)
            '@param nVSize - 세로배율     (1~8)
            '@param nXSpc  - ?            (1)
            '@param bBold  - 굵게 출력    (True=사용, False=사용안함)

            PrintDeviceFont(50, NextLine, 100, 1, 1, 0, False, nAplName)
            PrintDeviceFont(170, NextLine, 100, 1, 1, 0, False, Trim(nAmyung))
            ' Lines whose code type is "M" (in either case) show only code and name, with no DC
            ' mark, amounts or Chamgo text.
            If UCase(aplR.MCodegubun) <> "M" Then

                PrintDeviceFont(15, NextLine, 100, 1, 1, 0, False, aplR.Dc)
                PrintDeviceFont(470, NextLine, 100, 1, 1, 0, False, nAplIlto)
                PrintDeviceFont(570, NextLine, 100, 1, 1, 0, False, nAplHaesu)
                PrintDeviceFont(610, NextLine, 100, 1, 1, 0, False, nAplChong)
                PrintDeviceFont(660, NextLine, 100, 1, 1, 0, False, Trim(nAplDan))
            End If

            ' Each row advances by the same step that was added per line to MaxLine, so the rows
            ' fit the computed paper height.
            Select Case PrtR.inForm
                Case "B", "D"
                    NextLine = NextLine + 40
                Case "C", "E"
                    NextLine = NextLine + 35
            End Select

        Next

        ' The footer goes 40 and 80 dots below the last row. For form "B" with 5 lines the rows
        ' end at 360, the footer sits at 400 and 440, and the label is 500 high.
        PrintDeviceFont(380, NextLine + 40, 100, 1, 1, 0, False, "약 사 :_________________ ( 인 )")
        ' The hospital name comes from the modCommon.WKSREC entry chosen by the record's Saup
        ' value.
        PrintDeviceFont(20, NextLine + 80, 102, 1, 1, 0, True, "병원명: " & modCommon.WKSREC(apR.Saup).SangHo)

        ' The buffered label is printed, then the label is closed before disconnecting, the same
        ' order the error path uses.
        Prints(1, 1)

        EndLabel()

        DisconnectPrinter()

        On Error GoTo 0
        Return True

ErrorPrint:
        PrtR.errorMessage = Err.Description
        ' Resume clears the active error before cleanup runs.
        Resume ErrorClose
ErrorClose:
        ' Errors during cleanup are ignored, so a failing disconnect cannot re-enter the handler.
        On Error Resume Next
        If bConnected Then
            EndLabel()
            DisconnectPrinter()
        End If

        On Error GoTo 0
        Return True
    End Function

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim spd As SheetView = sprList.Sheets(0)

        If spd.RowCount <> 0 Then
            ' A left click on a column header toggles the whole column. A right click moves the
            ' active cell first, so items in the context menu act on the clicked row.
            If e.ColumnHeader And e.Button = MouseButtons.Left Then
                AllChecking(e.Column)
            ElseIf e.Button = MouseButtons.Right Then
                spd.SetActiveCell(e.Row, e.Column)
                ctms.Show(Cursor.Position())
            End If
        End If


    End Sub

    ''' <summary>
    ''' Only columns C1 and C2 respond. The header cell's Tag remembers the state: "1" means the
    ''' column was last set to all checked.
    ''' </summary>
    Private Sub AllChecking(Col As Integer)
        Dim spd As SheetView

        spd = sprList.Sheets(0)
        With spd
            '통합 체크
            Select Case Col
                Case .Columns("C1").Index, .Columns("C2").Index
                    Dim tempTag As String = Trim(spd.ColumnHeader.Cells(0, Col).Tag)

                    ' The tag flips before the loop, but the loop still uses the old value, e.g.
                    ' tag "1" becomes "" and every row is set to False.
                    spd.ColumnHeader.Cells(0, Col).Tag = IIf(tempTag = "1", "", "1")

                    ' Runs from row 0 to the last row holding data; when that index is -1 the loop
                    ' does nothing.
                    For k As Integer = 0 To spd.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        spd.Cells(k, Col).Value = IIf(tempTag = "1", False, True)
                    Next
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Opens the prescription list for the active row's chart, passing its dosing period with
    ''' dashes removed and the finished-filter option. Nothing opens when the chart cell is blank.
    ''' </summary>
    Private Sub 탕약정보확인_Click(sender As Object, e As EventArgs) Handles 탕약정보확인.Click
        Dim spd As SheetView = sprList.Sheets(0)
        Dim CurRow As Integer = spd.ActiveRowIndex, Chart As String


        Chart = Trim(spd.Cells(CurRow, spd.Columns("Chart").Index).Value)

        If Chart <> "" Then
            Dim sYmd As String = Replace(spd.Cells(CurRow, spd.Columns("투약시작").Index).Value, "-", "")
            Dim eYmd As String = Replace(spd.Cells(CurRow, spd.Columns("투약종료").Index).Value, "-", "")
            Dim childForm As New frmhEMRCheopList

            childForm.FirstSetting(sYmd, eYmd, Chart, optInFinished1.Checked)
            childForm.Show()

        End If

    End Sub
End Class
