' Prints a user-defined layout for each record and manages this form's print settings. A layout
' row stored under bl_gubun 'CustomYakBongTuPrint' holds template lines. Each line is parsed into
' text, x, y and font size, and its brace tokens are filled either from a gdPrtRecord or from that
' record's chPrtRecord rows. The filled items go into the shared CustomNpList and CustomRotate
' fields, which must be set before PrintDocument.Print runs CustomYakBongTu_PrintPage, because
' that handler draws only from them. Other handlers toggle options, save or clear the screen
' layout, and write print settings back as comma-separated client setup strings.
Imports System.Drawing.Printing
Imports cspControls
Imports cspModCommon
Imports cspModComRecord
Imports cspModels
Imports cspRefInterface
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Key passed to both SaveLayout and ClearLayout, so the save and reset buttons act on the same
    ''' stored layout.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "FrmEMRYakGukLayoutKey20240702"
    ''' <summary>
    ''' Rotation text taken from the layout's etc2; CustomPrint sets it before printing and the
    ''' PrintPage handler reads it for DrawRotateUtil and DrawString.
    ''' </summary>
    Private CustomRotate As String

    Private Sub chkYakBongTuUse_CheckedChanged(sender As Object, e As EventArgs) Handles chkYakBongTuUse.CheckedChanged
        ' Changes raised before FormLoadChk is set are ignored, so restoring the checkbox during
        ' load leaves the dependent controls as they are.
        If FormLoadChk = False Then Exit Sub
        chkYBTInPrint.Enabled = chkYakBongTuUse.Checked
        chkYBTHyangjung.Enabled = chkYakBongTuUse.Checked
        chkYBTDrug.Enabled = chkYakBongTuUse.Checked
        txtYakBongTuPrint.Enabled = chkYakBongTuUse.Checked
        ' The print-only bar button exists only while this option is checked.
        bBtn약봉투만출력.Visibility = If(chkYakBongTuUse.Checked, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
    End Sub

    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        ' Qpis is called only when exactly one row is loaded; with two or more rows the click does
        ' nothing.
        If ListGdData.Count = 0 Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        ElseIf ListGdData.Count = 1 Then
            With ListGdData(0)
                If .Chart = "" Then
                    Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                ' The admission date for this row's chart and date is looked up and passed to Qpis
                ' together with the text built from sprSk.
                Dim Ibwon = CodeUtility.GetIbwonData(.Chart, .Ymd, "it_ibymd, it_teymd")
                Dim gLstr = GetJooSkMyung(sprSk.Sheets(0))
                MediTongNavi.Create(LUsrR).Qpis(.Chart, .Suname, .Ymd, .birthDay, .Sex, .Jinchal, Ibwon.ibYmd, gLstr)
            End With

        End If
    End Sub

    Private Function YakBongTu_CustomPrint(prtR() As PrintOptionRecord, InPrint As Boolean, HyPrint As Boolean, DrPrint As Boolean, OnlyYakBongTuPrint As Boolean) As Boolean
        Dim chboxInPrint As Boolean = chkYBTInPrint.Checked
        Dim chboxHyangjung As Boolean = chkYBTHyangjung.Checked
        Dim chboxDrug As Boolean = chkYBTDrug.Checked
        ' The single layout row: etc1 holds the template lines, etc2 the rotation and etc5 the
        ' line limit.
        Dim m = BaseListData.GetModel("bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5", $"AND bl_gubun = 'CustomYakBongTuPrint'")
        ' VB Trim turns a Nothing etc1 into "", so a missing layout also returns False here.
        If Trim(m.etc1) = "" Then
            Return False
        Else
            ' 첫줄
            Dim line01 As String = m.etc1?.Trim()
            ' 두번째줄
            Dim line02 As String = m.etc2?.Trim()
            ' 다섯번째줄
            Dim line05 As String = m.etc5?.Trim()

            ' etc1 holds one layout item per CRLF-separated line, etc2 the rotation, and etc5
            ' the maximum drug line count. A blank or non-numeric etc5 counts as 0, which prints
            ' all lines.
            Dim ts As New List(Of CustomNamePrintModel)
            If line01 <> "" Then
                ts = GetAttrCode_FromStr(line01)
            End If

            ' False means no layout was usable; True is returned once a layout parses, whether or
            ' not any page was actually printed.
            If ts.Count = 0 Then
                Return False
            Else
                For i = 0 To 2
                    If prtR(i).gdpR IsNot Nothing Then
                        ' And binds tighter than Or, so this reads (InPrint And chboxInPrint) Or
                        ' OnlyYakBongTuPrint; the print-only button prints even when the checkbox
                        ' is off. Only prtR(0) is ever printed.
                        If i = 0 And (InPrint And chboxInPrint Or OnlyYakBongTuPrint) Then
                            If prtR(0).gdpR.Length > 0 Then
                                For ii = 0 To prtR(0).gdpR.Length - 1
                                    ' Each gdPrtRecord becomes its own print job. Val gives 3 for
                                    ' "3" and 0 for text that is not numeric.
                                    CustomPrint(prtR(0).gdpR(ii), ts, line02, CInt(Val(line05)), prtR(0))
                                Next
                            End If
                        End If
                    End If
                Next
                Return True
            End If
        End If
    End Function

    Private Function CustomPrint(gdpR As gdPrtRecord, npList As List(Of CustomNamePrintModel), rotate As String, lineCnt As Integer, prtR As PrintOptionRecord) As Boolean
        ' CustomNpList is shared across calls and must be emptied, or items from the previous
        ' record would be drawn on this page too.
        CustomNpList.Clear()
        CustomRotate = rotate
        For Each itme In npList
            '2024-09-3 인쇄 속성이 유형속성인지 확인 즉 "이름:{수진자명}" 
            Dim attrYuhyung = GetAttrYuhyung(itme.text)
            Dim nameP = GetAttrTextFromRecord(gdpR, itme, attrYuhyung, lineCnt, prtR)
            ' Only the text is replaced; position, font size and hasEdit are copied from the
            ' template.
            Dim ns As New CustomNamePrintModel With {
                .text = nameP,
                .hasEdit = itme.hasEdit,
                .xValue = itme.xValue,
                .yValue = itme.yValue,
                .fontSize = itme.fontSize
            }
            CustomNpList.Add(ns)
        Next
        ' Print runs the PrintPage handler before it returns, so CustomNpList and CustomRotate are
        ' already set; the handler is detached right after the job.
        Dim prtDoc As PrintDocument = PrintDocumentSetting("약봉투", prtR)
        AddHandler prtDoc.PrintPage, AddressOf CustomYakBongTu_PrintPage
        prtDoc.Print()
        RemoveHandler prtDoc.PrintPage, AddressOf CustomYakBongTu_PrintPage
        Return True
    End Function

    Private Sub CustomYakBongTu_PrintPage(sender As Object, e As PrintPageEventArgs)

        ' HasMorePages is never set, so each job is a single page.
        If CustomNpList.Count = 0 Then
            Exit Sub
        End If

        Dim drawR As New DrawRotateUtil(e, CustomRotate)
        With drawR
            For Each itme In CustomNpList
                ' A template line with fewer than four comma fields keeps font size 0 and is not
                ' drawn. Blank template lines are skipped this way as well.
                If itme.fontSize <= 0 Then Continue For
                .SetFont(New Font("굴림", itme.fontSize))
                ' GetAttrTextFromRecord writes "약사서명" followed by the user id. Removing the marker
                ' leaves the id, whose image is looked up with DocSignReadID first and then
                ' EMRSignReadID.
                If itme.text.Contains("약사서명") Then
                    Dim empid = Replace(itme.text, "약사서명", "")
                    If empid <> "" Then
                        Dim empSignImg As Image = GallevelRepository.DocSignReadID(empid)
                        If empSignImg Is Nothing Then
                            empSignImg = GallevelRepository.EMRSignReadID(empid)
                        End If
                        If empSignImg IsNot Nothing Then
                            .DrawImage(empSignImg, itme.xValue, itme.yValue, -1.0F, -1.0F)
                        End If
                    End If
                Else
                    .DrawString(itme.text, itme.xValue, itme.yValue, CustomRotate, itme.fontSize)
                End If

            Next
        End With
    End Sub

    ''' <summary>
    ''' String Text 을 분리 하여 List로 담는다
    ''' </summary>
    ''' <param name="input"></param>
    ''' <returns></returns>
    Public Function ExtractParts(ByVal input As String) As List(Of String)
        ' Collects each {…} segment with its braces and drops the text between them. For example,
        ' "이름:{수진자명} {나이}" gives "{수진자명}" and "{나이}". An unclosed brace ends the scan.
        Dim parts As New List(Of String)()
        Dim index As Integer = 0

        While index < input.Length
            If input(index) = "{"c Then
                Dim endIndex As Integer = input.IndexOf("}"c, index)
                If endIndex = -1 Then
                    ' Closing brace not found
                    Exit While
                End If
                parts.Add(input.Substring(index, endIndex - index + 1))
                index = endIndex + 1
            Else
                index += 1
            End If
        End While

        Return parts
    End Function

    ''' <summary>
    ''' text에 유형속성이 있으면 true 없으면 false
    ''' </summary>
    ''' <param name="text"></param>
    ''' <returns></returns>
    Private Function GetAttrYuhyung(text As String) As Boolean
        ' Only the first token that matches decides the result, and the gdInfo check runs before
        ' chRInfo. For example, "{약수가명칭:10} {일투}" returns False at its first token. Text with no
        ' tokens, or with no matching token, returns True.
        Dim parts As List(Of String) = ExtractParts(text)
        ' "병실" and "출력년" are matched as substrings because their tokens may carry an option, as in
        ' {병실:2}.
        Dim CheckisGdInfo = Function(txt As String) (txt.Contains("병실") Or txt.Contains("출력년")) OrElse gdInfo.Contains(txt)
        Dim CheckisChRInfo = Function(txt As String) txt.Contains("약수가명칭") OrElse chRInfo.Contains(txt)

        For Each item In parts
            If CheckisGdInfo(item) Then Return True
            If CheckisChRInfo(item) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' 문자열 파싱 후 리스트로 반환
    ''' </summary>
    ''' <param name="attrStr"></param>
    ''' <returns></returns>
    Private Function GetAttrCode_FromStr(attrStr As String) As List(Of CustomNamePrintModel)
        ' Split keeps empty entries, so a blank line still becomes a model; its font size stays 0
        ' and it is skipped at print time.
        Dim linesList As List(Of String) = SplitLinesToList(attrStr)
        Dim resultSet = New List(Of CustomNamePrintModel)
        If linesList.Count > 0 Then
            For Each lineItme In linesList
                Dim ns As New CustomNamePrintModel()
                ns = SetAttrCode(lineItme)
                resultSet.Add(ns)
            Next
        End If
        Return resultSet
    End Function

    ''' <summary>
    ''' 문제열을 리스트로 변환
    ''' </summary>
    ''' <param name="input"></param>
    ''' <returns></returns>
    Public Shared Function SplitLinesToList(ByVal input As String) As List(Of String)
        ' Splitting the string by newline characters and converting it to a List
        Return input.Split(New String() {Environment.NewLine}, StringSplitOptions.None).ToList()
    End Function

    ''' <summary>
    ''' 문자열을 파싱하여 모델로 변환 return
    ''' </summary>
    ''' <param name="AttrStr"></param>
    ''' <returns></returns>
    Private Function SetAttrCode(AttrStr As String) As CustomNamePrintModel
        ' Each line has the form text,x,y,size. The text is everything before the first comma, so
        ' it cannot contain a comma, and fields after the fourth are ignored. A non-numeric x, y
        ' or size makes CType throw.
        Dim rtr As New CustomNamePrintModel
        Dim exsr = AttrStr.Split(","c)
        For i = 0 To exsr.Length - 1
            If i = 0 Then
                rtr.text = exsr(i)
            ElseIf i = 1 Then
                rtr.xValue = CType(exsr(i), Single)
            ElseIf i = 2 Then
                rtr.yValue = CType(exsr(i), Single)
            ElseIf i = 3 Then
                rtr.fontSize = CType(exsr(i), Integer)
            End If
            ' Split always returns at least one element, so hasEdit always ends up True.
            rtr.hasEdit = True
        Next
        Return rtr
    End Function

    ''' <summary>
    ''' 문제열 파싱후 List로 변환
    ''' </summary>
    ''' <param name="input"></param>
    ''' <returns></returns>
    Private Function ParseSelectedFields(input As String) As List(Of String)
        ' 중괄호로 묶인 문자열 추출
        Dim matches As List(Of String) = New List(Of String)
        ' Works like ExtractParts but drops the braces, so "{약수가명칭:8}" gives "약수가명칭:8".
        Dim startIndex As Integer = 0

        While startIndex < input.Length
            If input(startIndex) = "{"c Then
                Dim closeBraceIndex As Integer = input.IndexOf("}"c, startIndex)
                If closeBraceIndex = -1 Then
                    Exit While
                End If

                Dim selectedField As String = input.Substring(startIndex + 1, closeBraceIndex - startIndex - 1)
                matches.Add(selectedField)

                startIndex = closeBraceIndex + 1
            Else
                startIndex += 1
            End If
        End While

        Return matches
    End Function

    ''' <summary>
    ''' 약품 기본정보 구조체 병합하여 라인별 텍스트로 변환 후 반환
    ''' </summary>
    ''' <param name="chR"></param>
    ''' <param name="fields"></param>
    ''' <returns></returns>
    Private Function ExtractSelectedFields(chR As chPrtRecord, fields As List(Of String)) As String
        ' Builds one drug line. Values are added in field order, blank values and unknown names
        ' are skipped, and the rest are joined with ", ".
        Dim returnVal As New List(Of String)
        For Each field As String In fields
            ' The text after the first colon is the field's option. Only 약수가명칭 uses it.
            Dim estr As String() = Split(field, ":", 2)
            Dim nameSpl = estr(0)
            Select Case nameSpl
                Case "약수가코드"
                    If Trim(chR.ysCode) <> "" Then
                        returnVal.Add(chR.ysCode)
                    End If
                Case "약수가명칭"
                    Dim ysmyung = Trim(chR.ysMyung)
                    If ysmyung <> "" Then
                        ' "[Pulv]" is shortened before truncation, so the saved characters count
                        ' toward the length limit.
                        ysmyung = Replace(ysmyung, "[Pulv]", "[P]")
                        Dim num As String = If(estr.Length > 1, estr(1), "")
                        ' Names are cut to 12 characters by default. With "약수가명칭:8", Strings.Left
                        ' keeps the first 8.
                        Dim maxlen As Integer = 12
                        If IsNumeric(num) Then
                            maxlen = Val(num)
                        End If
                        returnVal.Add(Strings.Left(ysmyung, maxlen))
                    End If
                Case "일투"
                    If Trim(chR.Ilto) <> "" Then
                        returnVal.Add(chR.Ilto)
                    End If
                Case "D"
                    If Trim(chR.Haesu) <> "" Then
                        returnVal.Add(chR.Haesu)
                    End If
                Case "용법"
                    If Trim(chR.Yongbup) <> "" Then
                        returnVal.Add(chR.Yongbup)
                    End If
                Case "총투"
                    If Trim(chR.Chongto) <> "" Then
                        returnVal.Add(chR.Chongto)
                    End If
            End Select
        Next
        Return String.Join(", ", returnVal)
    End Function

    ''' <summary>
    ''' 레코드에서 속성값 추출후 텍스트로 변환
    ''' </summary>
    ''' <param name="prtR"></param>
    ''' <param name="np"></param>
    ''' <param name="attrYuhyung"></param>
    ''' <returns></returns>
    Private Function GetAttrTextFromRecord(prtR As gdPrtRecord, np As CustomNamePrintModel, attrYuhyung As Boolean, lineCnt As Integer, prtR2 As PrintOptionRecord) As String
        ' ExtractParts drops any text outside the braces. A template "이름:{수진자명}" therefore prints
        ' only the name, and tokens are joined with single spaces by bog.
        Dim parts As List(Of String) = ExtractParts(np.text)
        Dim returnVal As String = ""
        Dim TongRecordArray() As chPrtRecord
        ' Drug rows come from chp03R when it is set; otherwise chp04R is used.
        If prtR.chp03R IsNot Nothing Then
            TongRecordArray = prtR.chp03R
        Else
            TongRecordArray = prtR.chp04R
        End If
        Dim bog = Function(str As String, value As String)
                      If value = "" Then
                          value = str
                      Else
                          value += " " & str
                      End If
                      Return value
                  End Function
        If attrYuhyung Then
            For i = 0 To parts.Count - 1
                If Trim(parts(i)) <> "" Then
                    Dim estr As String() = Split(parts(i), ":", 2)
                    Dim nameSpl = estr(0)
                    ' A token's option follows a colon, as in {병실:2}.
                    Dim subValu As String = If(estr.Length > 1, Replace(estr(1), "}", ""), "")
                    Dim tempValue As String = ""
                    ' The token is matched by Contains in this order, and the first branch that
                    ' matches wins.
                    If parts(i).Contains("차트번호") Then
                        returnVal = bog(prtR.Chart, returnVal)
                    ElseIf parts(i).Contains("수진자명") Then
                        returnVal = bog(prtR.Suname, returnVal)
                    ElseIf parts(i).Contains("성별") Then
                        returnVal = bog(prtR.Sex, returnVal)
                    ElseIf parts(i).Contains("나이") Then
                        returnVal = bog(prtR.Nai, returnVal)
                    ElseIf parts(i).Contains("생년월일") Then
                        returnVal = bog(prtR.Birthday, returnVal)
                    ElseIf parts(i).Contains("입원일자") Then
                        Dim Ibwon = CodeUtility.GetIbwonData(prtR.Chart, prtR.Ymd, "it_ibymd, it_teymd")
                        returnVal = bog(Ibwon.ibYmd, returnVal)
                    ElseIf parts(i).Contains("병실") Then
                        ' VB compares a Nothing string as equal to "", so a missing Bscode is
                        ' skipped along with a blank one.
                        If prtR.Bscode?.Trim() <> "" Then
                            ' The first three characters are the 동 number and characters 4–7 the 호
                            ' number. For "0120305", Gddong is 12 and Gdho is 305. Option 1 gives
                            ' "12/0305", option 2 gives "12병동 305호", option 3 gives "305호", and
                            ' any other option uses GetBsCodeStr.
                            Dim Gddong = Val(Strings.Left(prtR.Bscode, 3))
                            Dim Gdho = Val(Mid(prtR.Bscode, 4, 4))
                            Select Case subValu
                                Case "1"
                                    tempValue = $"{Gddong}/{Gdho:0000}"
                                Case "2"
                                    tempValue = $"{Gddong}병동 {Gdho}호"
                                Case "3"
                                    tempValue = $"{Gdho}호"
                                Case Else
                                    tempValue = CodeUtility.GetBsCodeStr(prtR.Bscode)
                            End Select
                            returnVal = bog(tempValue, returnVal)
                        End If
                    ElseIf parts(i).Contains("주치의") Then
                        returnVal = bog(prtR.Jinchal, returnVal)
                    ElseIf parts(i).Contains("진료실명칭") Then
                        Dim gd As String = prtR.Jinchal, gl As String = Format(Date.Now, "yyyyMMdd"),
                            gtxt As String = ""
                        returnVal = bog(jinchalMyungSeek(gd, gl, gtxt), returnVal)
                    ElseIf parts(i).Contains("출력년") Then
                        Dim tempYear As String = Date.Now.Year.ToString
                        tempValue = ""
                        ' For a four-digit year, option 1 keeps digits 3–4 and option 2 keeps
                        ' digit 4 only. Option 0, or no option, keeps all four digits.
                        Select Case subValu
                            Case "0"
                                tempValue = tempYear
                            Case "1"
                                tempValue = Mid(tempYear, 3, 2)
                            Case "2"
                                tempValue = Mid(tempYear, 4, 1)
                            Case Else
                                tempValue = tempYear
                        End Select
                        returnVal = bog(tempValue, returnVal)
                    ElseIf parts(i).Contains("출력월") Then
                        Dim tempValue2 As String = Date.Now.Month.ToString
                        returnVal = bog(tempValue2, returnVal)
                    ElseIf parts(i).Contains("출력일") Then
                        Dim tempValue3 As String = Date.Now.Day.ToString
                        returnVal = bog(tempValue3, returnVal)
                    ElseIf parts(i).Contains("처방시작년") Then
                        ' sYmd is read as eight characters: year in 1–4, month in 5–6, day in 7–8.
                        ' For the year token, an option other than 0–2 prints the whole sYmd.
                        If prtR.sYmd?.Trim() <> "" Then
                            tempValue = ""
                            Select Case subValu
                                Case "0"
                                    tempValue = Strings.Left(prtR.sYmd, 4)
                                Case "1"
                                    tempValue = Mid(prtR.sYmd, 3, 2)
                                Case "2"
                                    tempValue = Mid(prtR.sYmd, 4, 1)
                                Case Else
                                    tempValue = prtR.sYmd
                            End Select
                            returnVal = bog(tempValue, returnVal)
                        End If
                    ElseIf parts(i).Contains("처방시작월") Then
                        If prtR.sYmd?.Trim() <> "" Then
                            tempValue = Mid(prtR.sYmd, 5, 2)
                            returnVal = bog(tempValue, returnVal)
                        End If
                    ElseIf parts(i).Contains("처방시작일") Then
                        If prtR.sYmd?.Trim() <> "" Then
                            tempValue = Mid(prtR.sYmd, 7, 2)
                            returnVal = bog(tempValue, returnVal)
                        End If
                    ElseIf parts(i).Contains("일수") Then
                        Dim Maxchongto As Integer = GetMaxChongto(TongRecordArray)
                        returnVal = bog(Maxchongto, returnVal)
                    ElseIf parts(i).Contains("약사타이틀") Then
                        returnVal = bog("약사 : ", returnVal)
                    ElseIf parts(i).Contains("약사이름") Then
                        If prtR2.YaksaName?.Trim() <> "" Then
                            returnVal = bog(prtR2.YaksaName, returnVal)
                        End If
                    ElseIf parts(i).Contains("약사서명") Then
                        ' The "약사서명" marker plus the user id is decoded by the PrintPage handler
                        ' into a signature image. A YaksaUser that contains "약사선택" adds nothing.
                        If prtR2.YaksaUser?.Trim <> "" AndAlso Not prtR2.YaksaUser.Contains("약사선택") Then
                            returnVal = bog("약사서명" & prtR2.YaksaUser, returnVal)
                        End If
                    End If
                End If
            Next
        Else
            ' One line is printed per drug row, each ending in vbCrLf. With lineCnt 3 and five
            ' rows, only the first three are printed.
            Dim selectedFields As List(Of String) = ParseSelectedFields(np.text)
            Dim cnt As Integer = 0
            If TongRecordArray IsNot Nothing Then
                For Each chR As chPrtRecord In TongRecordArray
                    Dim result As String = ExtractSelectedFields(chR, selectedFields)
                    returnVal += result & vbCrLf
                    cnt += 1
                    If lineCnt = cnt Then
                        Exit For
                    End If
                Next
            End If

        End If
        Return returnVal
    End Function

    Private Sub bBtn약봉투만출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn약봉투만출력.ItemClick
        ' Only users whose aPrint is "1" may print.
        If Trim(yUsrR.aPrint) <> "1" Then
            Msg($"{yUsrR.Name}님은 `인쇄`권한이 없습니다.!!{vbCrLf & vbCrLf}권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Printing stops with no message when _dataCheck.IsChanged returns True.
        If (_dataCheck.IsChanged()) Then
            Return
        End If
        ' The buttons are disabled for the length of the InAllPrint run.
        ButtonEnabled(False)
        YaksaComboSet()
        InAllPrint(False, False, False, True, False)
        ButtonEnabled(True)
    End Sub

    Private Sub bbtn화면저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtn화면저장.ItemClick
        SaveLayout(Me, LAYOUT_KEY)
    End Sub
    Private Sub bbtn화면초기화_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtn화면초기화.ItemClick
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnPrintSave_Click(sender As Object, e As EventArgs) Handles btnPrintSave.Click
        SettingClientSetupSave()
    End Sub

    ''' <summary>
    ''' Each of the three settings strings is read from WSREC, fields are overwritten by position
    ''' and saved under its own code, then written back to WSREC so later reads see the saved value.
    ''' </summary>
    Private Sub SettingClientSetupSave()
        ''약국설정 탭
        Dim Setup012 As String = WSREC.YakukPrt
        Dim Setup012inMaesu = Val(cmbMaesu.Text)
        Dim Setup012inPrintWeibgu = Val(cmbPrintWeibgu.Text)
        Dim Setup012inWonnae = Trim(cmbWonnae.Text)
        Dim ret As String = ""
        ' YakukPrt needs at least four comma fields or the assignments below throw; fields past
        ' the fourth are kept unchanged.
        Dim tempStr = Setup012.Split(",")
        tempStr(0) = If(chkInPrint.Checked, "Y", "")
        tempStr(1) = WSREC.YakukPrint_InForm
        tempStr(2) = Setup012inWonnae
        tempStr(3) = Setup012inPrintWeibgu
        ret = String.Join(",", tempStr)
        clientSetupSave("0002", "41", ret)
        WSREC.YakukPrt = ret
        Dim Setup012M As String = WSREC.Setup109
        Dim spl As String() = Setup012M.Split(",")
        ' Only the first field of Setup109 is replaced with the count from cmbMaesu; Val turns
        ' text that is not numeric into 0.
        spl(0) = Setup012inMaesu
        ret = String.Join(",", spl)
        clientSetupSave("0002", "40", ret)
        WSREC.Setup109 = ret

        '향정설정 탭
        Dim Setup014 As String = WSREC.Setup165
        Dim Setup014IsChack = If(chkHyangjung.Checked, "Y", "")
        Dim Setup014inMaesu = Val(cmbPMaesu.Text)
        Dim Setup014inHangJeong = Trim(cmbHangJeong.Text)
        Dim Setup014inPrintWeibgu = Val(cmbPPrintWeibgu.Text)
        ' The 향정 and 마약 tabs store their values in the same five-field layout through
        ' GetClientSetup.
        ret = GetClientSetup(Setup014, Setup014IsChack, WSREC.HyPrint_InForm, Setup014inMaesu, Setup014inHangJeong, Setup014inPrintWeibgu)
        clientSetupSave("0002", "39", ret)
        WSREC.Setup165 = ret

        '마약설정 탭
        Dim Setup0013 As String = WSREC.Setup233
        Dim Setup0014IsChack = If(chkDrug.Checked, "Y", "")
        Dim Setup0014inMaesu = Val(cmbDMaesu.Text)
        Dim Setup0014inMayag = Trim(cmbMayag.Text)
        Dim Setup0014inPrintWeibgu = Val(cmbDPrintWeibgu.Text)
        ret = GetClientSetup(Setup0013, Setup0014IsChack, WSREC.DrugPrint_InForm, Setup0014inMaesu, Setup0014inMayag, Setup0014inPrintWeibgu)
        clientSetupSave("0002", "122", ret)

        WSREC.Setup233 = ret

        ' The toast confirms that all three settings were saved.
        ToastNotification.Show(pnlPrintOption, "출력 설정이 저장되었습니다.", eToastPosition.MiddleCenter)
    End Sub

    Private Function GetClientSetup(value As String, chk As String, inForm As String, maesu As String, printName As String, weibgu As String) As String
        ' The first five fields are replaced in order and any later fields are kept. The input
        ' needs at least five fields, or the index assignments throw.
        Dim tempStr = value.Split(","c)
        tempStr(0) = chk
        tempStr(1) = inForm
        tempStr(2) = maesu
        tempStr(3) = printName
        tempStr(4) = weibgu
        Return String.Join(",", tempStr)
    End Function

End Class
