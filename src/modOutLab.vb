Option Explicit On
Imports MySql.Data.MySqlClient

Imports System.Data.Odbc
Imports System.IO
Imports cspModCommon
Imports cspModComRecord

Module modOutLab
    ''' <summary>
    ''' Imported from urlmon; DownloadToFile calls it to save the content at szURL directly into the
    ''' local file szFileName.
    ''' </summary>
    Public Declare Function URLDownloadToFile Lib "urlmon" Alias "URLDownloadToFileA" ( _
    ByVal pCaller As Long, _
    ByVal szURL As String, _
    ByVal szFileName As String, _
    ByVal dwReserved As Long, _
    ByVal lpfnCB As Long _
) As Long

    ''' <summary>
    ''' The wininet imports below are used together in DownloadToFile: an internet session is opened
    ''' first, a URL handle is opened inside it, and both handles are closed again with
    ''' InternetCloseHandle.
    ''' </summary>
    Private Declare Function InternetOpen Lib "wininet" Alias _
    "InternetOpenA" (ByVal sAgent As String, ByVal lAccessType As _
    Long, ByVal sProxyName As String, ByVal sProxyBypass As String, _
    ByVal lFlags As Long) As Long

    Private Declare Function InternetCloseHandle Lib "wininet" _
    (ByVal hInet As Long) As Integer

    Private Declare Function InternetReadFile Lib "wininet" ( _
    ByVal hFile As Long, _
    ByVal sBuffer As String, _
    ByVal lNumBytesToRead As Long, _
    ByVal lNumberOfBytesRead As Long) As Integer

    Private Declare Function InternetOpenUrl Lib "wininet" Alias _
    "InternetOpenUrlA" (ByVal hInternetSession As Long, _
    ByVal lpszUrl As String, ByVal lpszHeaders As String, _
    ByVal dwHeadersLength As Long, ByVal dwFlags As Long, ByVal _
    dwContext As Long) As Long

    Private Const scUserAgent As String = "API-Guide test program"
    Private Const INTERNET_OPEN_TYPE_DIRECT = 1
    Private Const INTERNET_OPEN_TYPE_PROXY = 3
    ''' <summary>
    ''' A wininet flag that makes InternetOpenUrl fetch the resource from the server instead of from
    ''' the local cache.
    ''' </summary>
    Private Const INTERNET_FLAG_RELOAD = &H80000000

    ''' <summary>
    ''' One lab result row as it moves between the downloaded result sheets, the test.outlab table
    ''' and callers. Values1 and Values are written to the database as one concatenated ol_values
    ''' string by TestOutLabSave and come back as a single Values in outLabReadFromRS. Dup numbers
    ''' repeated rows that share date, chart, chAuto and code.
    ''' </summary>
    Public Structure outLabRecord
        Dim gdAuto As Double
        Dim chAuto As Double
        Dim Ymd As String
        Dim Chart As String
        Dim Suname As String
        Dim Jumin As String
        Dim JupYmd As String
        Dim ysCode As String
        Dim Dup As Long
        Dim ysMyung As String
        Dim Values As String
        Dim Values1 As String
        Dim Endymd As String
        Dim sutakKiho As String
        Dim Method As String
        Dim Row As Integer
        Dim subIndex As String
        Dim notSubCode As Boolean
        Dim laAuto As Double
        Dim outValue As String
        Dim LaKey As String
        Dim subCode As String
        Dim subMyung As String

        Dim Danwi As String
        Dim Jungsang As String

        Dim maleHigh As String
        Dim maleLow As String
        Dim femaleHigh As String
        Dim femaleLow As String
        Dim childHigh As String
        Dim childLow As String

        Dim sampleType As String
        Dim Labs As String
        Dim BarType As String
        Dim StatCode As String
        Dim equipNO As Integer
        Dim EquipLink As Integer
        Dim EquipComputer As String
        Dim midCode As String
        Dim normalRange As String
        Dim sugaCode As String

        Dim keyName As String
        Dim key1 As String
        Dim key2 As String
        Dim key3 As String
        Dim key4 As String
        Dim key5 As String
        Dim key6 As String

        Dim laChk As String
        Dim sendState As String
        Dim abNormal As String
        Dim labRegDate As String

        Dim labRegNo As Integer

        Dim labTestCode As String


        ''' <summary>
        ''' Maps a VR010103 result to an outLabRecord. Only the date, chart, name, code, item name,
        ''' receipt number, result, unit, reference range and finish time are filled; the other
        ''' fields keep the defaults set by outLabRecordClear.
        ''' </summary>
        Public Shared Function ConvertVR010103ToOutLabRecord(vrResult As VR010103) As outLabRecord
            Dim R As outLabRecord

            R = New outLabRecord

            outLabRecordClear(R)

            '날짜
            R.Ymd = If(vrResult.SampDate = "", vrResult.ReqDate, vrResult.SampDate)
            R.JupYmd = R.Ymd

            '챠트번호
            R.Chart = NumFormat(vrResult.ChartNo)

            '성명
            R.Suname = GetStr(vrResult.PatName, 0)

            '코드
            R.ysCode = GetStr(vrResult.CustItemCode, 0)

            '내역
            R.ysMyung = GetStr(vrResult.CustItemName, 0)

            '번호
            R.chAuto = Val(vrResult.JubsuNo1)

            '결과
            R.Values = GetStr(vrResult.Result, 0)

            '전산단위
            R.Danwi = vrResult.Unit

            '참고치
            R.Jungsang = GetStr(vrResult.ItemRef, 0)

            '검사 완료시간
            R.Endymd = GetStr(vrResult.ResultDate, 0)

            Return R
        End Function
    End Structure



    ''' <summary>
    ''' One row of the labsitestatus table that labSiteStatusSend writes: the hospital, the external
    ''' lab site it talks to, the interface type and the computer name.
    ''' </summary>
    Public Structure labSiteStatusRecord
        Dim Saup As String
        Dim yoyangKiho As String
        Dim hosName As String
        Dim siteKiho As String
        Dim siteName As String
        Dim intfType As String
        Dim siteNo As String
        Dim Computer As String
    End Structure

    ''' <summary>
    ''' Walks the data rows of the active sheet, turns each into an outLabRecord and stores it with
    ''' TestOutLabSave. The loop starts at row 1, so sheet row 0 is never read as data, and it ends
    ''' at the last row that has data.
    ''' </summary>
    Public Sub BaseFileReadFromSpread(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal sutakKiho As String, Optional uMethod As String = "", Optional sYoyangkiho As String = "")
        Dim R As outLabRecord
        Dim i As Integer

        R = New outLabRecord

        For i = 1 To sprObj.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' Has no lasting effect on R, because the chosen BaseSpreadToType function builds and
            ' clears its own record and R is then replaced by it.
            outLabRecordClear(R)

            ' Two specific sYoyangkiho values use the second column layout (BaseSpreadToType2).
            ' Any other value, including the empty default, uses the first layout.
            Select Case Trim(sYoyangkiho)
                Case "41303059"
                    R = BaseSpreadToType2(sprObj, i, sutakKiho, uMethod)
                Case "36335347"
                    R = BaseSpreadToType2(sprObj, i, sutakKiho, uMethod)
                Case Else
                    R = BaseSpreadToType(sprObj, i, sutakKiho, uMethod)
            End Select

            ' Rows without a date or chart, and rows whose code cell holds the marker text for a
            ' missing test code, are skipped and never saved.
            If Trim(R.Ymd) <> "" And Trim(R.Chart) <> "" And Trim(R.ysCode) <> "검사코드누락" Then
                TestOutLabSave(R, uMethod)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads one sheet row in the first column layout: date in 0, number in 1, chart in 2, name in
    ''' 3, code in 6, item name in 7, results in 9 and 10, reference range in 12 and finish time in
    ''' 13. Columns 4, 5, 8 and 11 are not read.
    ''' </summary>
    Private Function BaseSpreadToType(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, Optional ByVal sutakKiho As String = "", Optional ByVal uMethod As String = "") As outLabRecord
        Dim dR As outLabRecord
        Dim sprSheet As FarPoint.Win.Spread.SheetView

        dR = New outLabRecord

        outLabRecordClear(dR)
        sprSheet = sprObj.ActiveSheet

        With dR
            '날짜
            .Ymd = GetStr(sprSheet.GetText(Row, 0), 0)
            .JupYmd = Trim(.Ymd)

            '번호
            .chAuto = 0
            ' chAuto is left at 0 unless column 1 is numeric, so a blank or text number cell does
            ' not raise a conversion error.
            If IsNumeric(GetStr(sprSheet.GetText(Row, 1), 0)) = True Then
                .chAuto = GetStr(sprSheet.GetText(Row, 1), 0)
            End If

            '챠트번호
            .Chart = GetStr(sprSheet.GetText(Row, 2), 0)
            ' Only purely numeric chart numbers are passed through vbFormat with the eight-zero
            ' pattern. Chart values that contain letters are stored as typed.
            If IsNumeric(.Chart) = True Then .Chart = vbFormat(.Chart, "00000000")

            '성명
            .Suname = GetStr(sprSheet.GetText(Row, 3), 0)

            '코드
            .ysCode = GetStr(sprSheet.GetText(Row, 6), 0)

            '내역
            .ysMyung = GetStr(sprSheet.GetText(Row, 7), 0)

            '결과
            .Values1 = GetStr(sprSheet.GetText(Row, 9), 0)

            ' Column 10 goes to Values and column 9 to Values1. TestOutLabSave writes Values1
            ' followed by Values into the single ol_values column.
            .Values = GetStr(sprSheet.GetText(Row, 10), 0)

            '참고치
            .Jungsang = GetStr(sprSheet.GetText(Row, 12), 0)

            '검사 완료시간
            .Endymd = GetStr(sprSheet.GetText(Row, 13), 0)

            '기관기호(보건기관)
            .sutakKiho = Trim(sutakKiho)
        End With

        sprSheet = Nothing
        BaseSpreadToType = dR
    End Function
    ''' <summary>
    ''' Reads one sheet row in the second column layout. It is the same as BaseSpreadToType up to
    ''' the name; after that it reads code from 5, item name from 6, result from 8, reference range
    ''' from 10 and finish time from 11. Only Values1 is filled here, so Values stays empty and
    ''' ol_values holds the column 8 text alone.
    ''' </summary>
    Private Function BaseSpreadToType2(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, Optional ByVal sutakKiho As String = "", Optional ByVal uMethod As String = "") As outLabRecord
        Dim dR As outLabRecord
        Dim sprSheet As FarPoint.Win.Spread.SheetView

        dR = New outLabRecord

        outLabRecordClear(dR)
        sprSheet = sprObj.ActiveSheet

        With dR
            '날짜
            .Ymd = GetStr(sprSheet.GetText(Row, 0), 0)
            .JupYmd = Trim(.Ymd)

            '번호
            .chAuto = 0
            If IsNumeric(GetStr(sprSheet.GetText(Row, 1), 0)) = True Then
                .chAuto = GetStr(sprSheet.GetText(Row, 1), 0)
            End If

            '챠트번호
            .Chart = GetStr(sprSheet.GetText(Row, 2), 0)
            If IsNumeric(.Chart) = True Then .Chart = vbFormat(.Chart, "00000000")

            '성명
            .Suname = GetStr(sprSheet.GetText(Row, 3), 0)

            '코드
            .ysCode = GetStr(sprSheet.GetText(Row, 5), 0)

            '내역
            .ysMyung = GetStr(sprSheet.GetText(Row, 6), 0)

            '결과
            .Values1 = GetStr(sprSheet.GetText(Row, 8), 0)

            .Jungsang = GetStr(sprSheet.GetText(Row, 10), 0)

            '검사 완료시간
            .Endymd = GetStr(sprSheet.GetText(Row, 11), 0)

            '기관기호(보건기관)
            .sutakKiho = Trim(sutakKiho)
        End With

        sprSheet = Nothing
        BaseSpreadToType2 = dR
    End Function

    ''' <summary>
    ''' Logs in on a lab web page inside the given WebBrowser. It fills the ID and password inputs,
    ''' clicks the element whose id is btnLogin, and waits until the page that follows finishes
    ''' loading. tInfo is late-bound, so any object with a Text property can act as the status
    ''' display.
    ''' </summary>
    Public Sub BML(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal uPassword As String, ByVal Ymd As String, ByVal sutakKiho As String)
        Dim Frame As HtmlElementCollection
        Dim Button As HtmlElement
        Frame = Nothing

        With webObj
            .Navigate("http://bmlab.labcenter.kr/webclient/memberlogin.aspx")
            ' Waits for the page by pumping Windows messages until the control reports Complete
            ' and is no longer busy. The status text is rewritten on each pass, and a Do ... Loop
            ' While body always runs at least once.
            Do
                Application.DoEvents()
                tInfo.Text = " BML 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document
                Frame = webObj.Document.All
                mySleep(2)
                Dim el As HtmlElement = .GetElementById("txtMemberID_I")
                Dim el1 As HtmlElement = .GetElementById("txtMemberPassword_I")

                el.SetAttribute("value", uID)
                el1.SetAttribute("value", uPassword)

                ' The login button is found by scanning every element and comparing its id
                ' attribute, not by GetElementById. Every element with that id is clicked.
                For Each el2 As HtmlElement In Frame

                    If el2.GetAttribute("id") = "btnLogin" Then
                        el2.InvokeMember("Click")
                    End If
                Next
            End With

            Do
                Application.DoEvents()
                tInfo.Text = " BML 홈페이지에 로그인중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
        End With

        Button = Nothing
        Frame = Nothing

        webObj = Nothing
    End Sub

    ''' <summary>
    ''' Opens the result-download page, puts Ymd (formatted with the 0000-00-00 pattern) into both
    ''' the start and end date inputs, and clicks the download button. It returns right after the
    ''' click and does not wait for the download to finish.
    ''' </summary>
    Public Sub BMLDownLoad(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String, Optional ByVal uMethod As String = "", Optional ByVal uSite As String = "")
        Dim fromYMD As HtmlElement
        Dim toYMD As HtmlElement
        Dim Button As HtmlElement
        Dim Frame As HtmlElementCollection

        With webObj
            .Navigate("http://bmlab.labcenter.kr/webclient/LabRegDownload.aspx")
            Do
                Application.DoEvents()
                tInfo.Text = " BML 결과조회화면으로 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document
                Frame = webObj.Document.All
                fromYMD = .GetElementById("findBeginDate_I")
                toYMD = .GetElementById("findEndDate_I")
                Button = .GetElementById("btnDown")

                fromYMD.SetAttribute("value", vbFormat(Ymd, "0000-00-00"))
                toYMD.SetAttribute("value", vbFormat(Ymd, "0000-00-00"))

                ' Raising onchange lets the page's own scripts notice the new date values. Setting
                ' the value attribute alone would not trigger them.
                fromYMD.RaiseEvent("onchange")
                toYMD.RaiseEvent("onchange")

                Application.DoEvents()

                Button.InvokeMember("Click")
            End With

            fromYMD = Nothing
            toYMD = Nothing
            Button = Nothing
            Frame = Nothing
        End With

        webObj = Nothing
    End Sub

    ''' <summary>
    ''' Opens the order-upload page, clicks the upload control and waits until the browser is idle
    ''' again. The return value is always True.
    ''' </summary>
    Public Function BMLUpLoad(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal UpLoadFile As String) As Boolean
        Dim Frame As HtmlElementCollection
        Dim Button As HtmlElement

        Frame = Nothing
        With webObj
            .Navigate("http://bmlab.labcenter.kr/webclient/LabRegUpload.aspx")
            Do
                Application.DoEvents()
                tInfo.Text = " BML 의뢰업로드 화면으로 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document
                Frame = webObj.Document.All
                Button = .GetElementById("uploadControl1")
                Button.InvokeMember("Click")
            End With

            Do
                Application.DoEvents()
                tInfo.Text = " 엑셀파일 로드중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
        End With

        webObj = Nothing
        Frame = Nothing
        Button = Nothing

        BMLUpLoad = True
    End Function
    ''' <summary>
    ''' Resets the fields of a chRecord to zero or empty strings. The record is passed ByRef so the
    ''' caller's copy is changed.
    ''' </summary>
    Public Sub chRecordClear(ByRef chR As modComRecord.chRecord)
        '초기화...
        chR.Auto = 0
        chR.gdAuto = 0
        chR.jrAuto = 0
        chR.jyAuto = 0
        chR.Saup = ""
        chR.Weibgu = ""
        chR.Chart = ""
        chR.Yuhyung = ""
        chR.Jinchal = ""
        chR.Ymd = ""
        chR.Gubun = ""
        chR.SebuGubun = ""
        chR.JupYmd = ""
        chR.Dup1 = 0
        chR.Dup = 0
        chR.ysCode = ""
        chR.Chk = ""
        chR.Myung = ""
        chR.Ilto = 0
        chR.Chongto = 0
        chR.Haesu = 0
        chR.Gumymd = ""
        chR.subCode = ""
        chR.subMyung = ""
        chR.sutakChk = ""
        chR.Jungsang = ""
        chR.Values = ""
        chR.mCodeGubun = ""
        chR.SaveChk = ""
        chR.Yongbup = ""
        chR.Chamgo = ""
        chR.Username = ""
        chR.DC = ""
        chR.orderDay = ""
        chR.orderChongto = 0
        chR.oIlto = 0
        chR.oHaesu = 0
        chR.oChongto = 0
        chR.oYongbup = ""
        chR.oSutak = ""
        chR.Progress = ""
        chR.ProgressRtf = ""
        chR.inDate = ""
        chR.acDate = ""
        chR.opDate = ""
        chR.acUser = ""
        chR.opUser = ""
        chR.acSign = 0
        chR.opSign = 0
        chR.acCert = ""
        chR.opCert = ""
        chR.Etc1 = ""
        chR.Etc2 = ""
        chR.Etc3 = ""
        chR.Etc4 = ""
        chR.Etc5 = ""
        chR.Etc6 = ""
        chR.Etc7 = ""
        chR.Etc8 = ""
        chR.Etc9 = ""
        chR.Etc10 = ""
    End Sub
    ''' <summary>
    ''' Fetches sURL into the local file sFile. For two specific sYoyangkiho values it then loads
    ''' that file as an Excel sheet into sprExcel and sends the rows to BaseFileReadFromSpread. For
    ''' any other value the file is downloaded and nothing more is done.
    ''' </summary>
    Private Sub DownloadToFile(ByVal sURL As String, ByVal sFile As String, ByVal sName As String, ByVal sutakKiho As String, ByVal Finishymd As String, ByVal sYoyangkiho As String, ByVal sprExcel As FarPoint.Win.Spread.FpSpread, Optional ByVal uMethod As String = "")

        Dim lInetSession As Long
        Dim lFileHandle As Long
        Dim lAccessType As Long
        Dim sBuffer As String

        Dim sProxyName As String
        Dim sBypassList As String

        sBuffer = scUserAgent
        lAccessType = INTERNET_OPEN_TYPE_DIRECT
        sProxyName = vbNullString
        sBypassList = vbNullString

        lInetSession = InternetOpen(sBuffer, lAccessType, sProxyName, sBypassList, 0)
        lFileHandle = InternetOpenUrl(lInetSession, sURL, vbNullString, 0, INTERNET_FLAG_RELOAD, 0)

        ' The content is written to disk by URLDownloadToFile. It is given the URL again and does
        ' not use the wininet handles opened just above.
        URLDownloadToFile(0, sURL, sFile, 0, 0)

        InternetCloseHandle(lFileHandle)
        InternetCloseHandle(lInetSession)

        Select Case Trim(sYoyangkiho)
            Case "41303059"
                With sprExcel.ActiveSheet
                    .OpenExcel(sFile, 0)
                    ' Shrinks the sheet to the used area: the last non-empty index plus one,
                    ' because the indexes start at zero.
                    .ColumnCount = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    ' A last data row of 0 means only row 0 holds data. BaseFileReadFromSpread
                    ' starts at row 1, so in that case there is nothing to import and it is not
                    ' called.
                    If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) > 0 Then
                        BaseFileReadFromSpread(sprExcel, sutakKiho, uMethod, sYoyangkiho)
                    End If
                End With

            Case "36335347"
                With sprExcel.ActiveSheet
                    .OpenExcel(sFile, 0)
                    .ColumnCount = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) > 0 Then
                        BaseFileReadFromSpread(sprExcel, sutakKiho, uMethod, sYoyangkiho)
                    End If
                End With

            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Logs in on another lab web page by filling the ID and password inputs and clicking the login
    ''' button, then waits for the next page. Any runtime error between the On Error statements
    ''' jumps to Err_, which shows the error number and description in a message box.
    ''' </summary>
    Public Sub EOne(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal uPassword As String, ByVal Ymd As String, ByVal sutakKiho As String)
        Dim el As HtmlElement
        Dim el1 As HtmlElement
        Dim Button As HtmlElement

        With webObj
            .Navigate("http://new.eonelab.co.kr/")

            ' This wait uses Do While, so the condition is checked first. If the page is already
            ' complete, the loop body never runs.
            Do While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                Application.DoEvents()
                tInfo.Text = " 이원의료재단 홈페이지에 접속중..."
            Loop

            On Error GoTo Err_

            Dim myDoc As HtmlDocument = .Document

            ' A Nothing document means the page could not be loaded. The user gets a message and
            ' the method returns before it touches any element.
            If myDoc Is Nothing Then
                myDoc = Nothing
                Msg("이원의료재단에 접속할수 없습니다.")
                Exit Sub
            End If

            Dim myAll As HtmlElementCollection = .Document.All

            el = myDoc.GetElementById("txtInputId")
            el1 = myDoc.GetElementById("txtInputPassWord")
            Button = myDoc.GetElementById("btnLoginCertified")

            el.SetAttribute("value", uID)
            el1.SetAttribute("value", uPassword)
            Button.InvokeMember("Click")

            myDoc = Nothing

            Do While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                Application.DoEvents()
                tInfo.Text = " 이원의료재단 홈페이지에 로그인중..."
            Loop
            On Error GoTo 0
        End With
        Exit Sub

Err_:
        MsgBox(Err.Number & " : " & Err.Description)
        webObj = Nothing
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Puts Ymd into the search date field, clicks the file field and then the read button. It
    ''' returns True only when the file field has a non-empty value after the click, that is, when a
    ''' file was chosen. Any exception is logged through ErrLog2 and gives False.
    ''' </summary>
    Public Function EOneUpload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal UpLoadFile As String, ByVal Ymd As String) As Boolean
        EOneUpload = False
        With webObj
            .Navigate("http://new.eonelab.co.kr/Result/Trans_Order.aspx")
            Do
                Application.DoEvents()
                tInfo.Text = " 처방메뉴클릭..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Try
                With .Document
                    ' Val turns the yyyymmdd string into a number, and Format with 0000-00-00
                    ' inserts the dashes, giving yyyy-mm-dd.
                    .GetElementById("ctl00$ContentPlaceHolder1$dtpSearch_Ymd").SetAttribute("value", Format(Val(Ymd), "0000-00-00"))
                    Dim btn1 As HtmlElement = .GetElementById("ctl00$ContentPlaceHolder1$txtSearch_File")
                    btn1.InvokeMember("Click")
                    EOneUpload = True
                    If Trim(btn1.GetAttribute("Value")) = "" Then EOneUpload = False
                    .GetElementById("ctl00_ContentPlaceHolder1_btnSearch_Read").InvokeMember("Click")
                End With
            Catch ex As Exception
                ErrLog2(ex.Message, True)
                EOneUpload = False
            End Try
        End With
        webObj = Nothing
    End Function
    ''' <summary>
    ''' Opens the result-interface page for the hospital code uID, fills the start and end year,
    ''' month and day from Ymd, and runs the search. It then sends the same form to the
    ''' result-download page.
    ''' </summary>
    Public Sub EOneDownload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal Ymd As String, ByVal sutakKiho As String)
        Dim Frame As HtmlElementCollection
        Dim Button As HtmlElement
        Dim Order As HtmlElement
        Dim fromYMD As HtmlElement
        Dim toYMD As HtmlElement
        Dim Sendfiles As String

        ' Any earlier download file for this date under BasePath\outlab\download is deleted first,
        ' so a file found there later belongs to this run.
        Sendfiles = BasePath & "\outlab\download\" & Ymd & ".xls"
        If File.Exists(Sendfiles) = True Then
            File.Delete(Sendfiles)
        End If

        With webObj
            .AllowNavigation = True
            .Document.Forms.GetElementsByName("fo")
            .Navigate("https://www.eonelab.co.kr/onlineservice/interface/InterfaceMain.asp?csHospcd=" & uID)
            Do
                Application.DoEvents()
                tInfo.Text = " 결과다운로드 화면 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document.Forms("fo").Document
                Order = .GetElementById("fo")
                fromYMD = .GetElementById("sYear")
                Dim fromMM As HtmlElement = .GetElementById("sMonth")
                Dim fromDD As HtmlElement = .GetElementById("sDay")

                ' Ymd must be in yyyymmdd form: the first four characters give the year, Mid(5,2)
                ' the month and Mid(7,2) the day. The same split fills the end-date fields, so the
                ' search covers a single day.
                fromYMD.SetAttribute("value", Left(Ymd, 4))
                fromMM.SetAttribute("value", Mid(Ymd, 5, 2))
                fromDD.SetAttribute("value", Mid(Ymd, 7, 2))

                fromMM = Nothing
                fromYMD = Nothing


                toYMD = .GetElementById("eYear")
                Dim toMM As HtmlElement = .GetElementById("eMonth")
                Dim toDD As HtmlElement = .GetElementById("eDay")


                toYMD.SetAttribute("value", Left(Ymd, 4))
                toMM.SetAttribute("value", Mid(Ymd, 5, 2))
                toDD.SetAttribute("value", Mid(Ymd, 7, 2))

                toMM = Nothing
                toYMD = Nothing
            End With

            Dim lnks As HtmlDocument = .Document
            Dim lnks1 As HtmlElementCollection = .Document.All
            Dim el1 As HtmlElement

            For Each el1 In lnks1
                ' The search control is found by its alt text. Every element with that alt text is
                ' clicked.
                If el1.GetAttribute("alt") = "조회" Then
                    el1.InvokeMember("Click")

                End If
            Next el1

            Do
                Application.DoEvents()
                tInfo.Text = " 검사결과 조회중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            ' After the search page has loaded, the form's action is switched to the
            ' result-download page and the form is submitted. The date fields filled above are
            ' posted to the download handler instead of the search.
            Order.SetAttribute("action", "resultdownload_new.asp")

            Order.InvokeMember("submit")

            Order = Nothing
            Button = Nothing
            Frame = Nothing
        End With

        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Waits for the page, then clicks the first link in the frame named top1 whose inner text
    ''' exactly equals Gubun. If no link matches, nothing is clicked.
    ''' </summary>
    Public Sub GCRLPageMove(ByVal Gubun As String, ByVal webObj As WebBrowser, ByVal tInfo As Object)
        Dim obj As Object
        obj = webObj.Document

        Dim obj2 As HtmlElementCollection
        obj2 = webObj.Document.All

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 녹십자 결과조회화면으로 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document
                Dim els As HtmlElementCollection
                Dim el As HtmlElement

                els = webObj.Document.All

                Dim els1 As HtmlElementCollection = .Window.Frames("top1").Document.GetElementsByTagName("a")

                For Each el In els1
                    If el.InnerText.Equals(Gubun) Then
                        el.InvokeMember("click")
                        Exit For
                    End If
                Next

            End With
        End With

        webObj = Nothing
    End Sub

    ''' <summary>
    ''' Waits for the page, then goes through the inputs in the frame named erp_main. The two date
    ''' inputs get Ymd exactly as passed, with onchange raised, and the inputs named lab, pat and
    ''' cyt are checked. The search itself is not started here.
    ''' </summary>
    Public Sub GCRLDownLoad2(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String, ByVal sprExcel As FarPoint.Win.Spread.FpSpread, Optional ByVal uMethod As String = "", Optional ByVal uSite As String = "")
        Dim el As HtmlElement

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 녹십자 결과조회화면으로 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            With .Document
                Dim i As HtmlElementCollection = webObj.Document.All

                For Each el In i
                    If el.TagName.Equals("IMG") Then
                        If el.GetAttribute("src").ToString() = "https://www.gcrl.co.kr/lab_new/images/send.gif".ToString() Then
                        End If
                    End If
                Next

                Dim el2 As HtmlElementCollection = webObj.Document.Window.Frames("erp_main").Document.GetElementsByTagName("input")

                For Each el1 As HtmlElement In el2
                    Select Case el1.Name
                        Case "inpdte" '의뢰일자
                            el1.SetAttribute("value", Ymd)
                            el1.RaiseEvent("onchange")
                        Case "inpdte2"
                            el1.SetAttribute("value", Ymd)
                            el1.RaiseEvent("onchange")
                        Case "lab", "pat", "cyt" '검사체크
                            el1.SetAttribute("checked", True)
                    End Select
                Next
            End With
        End With

        webObj = Nothing
    End Sub

    Public Function GCRLUpLoad(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal UpLoadFile As String) As Boolean

        GCRLUpLoad = False
    End Function
    ''' <summary>
    ''' Opens the lab's start page and waits until it has loaded. It does not log in.
    ''' </summary>
    Public Sub Neodin(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal uPassword As String, ByVal Ymd As String, ByVal sutakKiho As String)
        With webObj
            .Navigate("https://www.seegenemedical.com/index.jsp")

            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠의료재단 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
        End With

        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Clicks a menu entry by its visible text. When Gubun is "1" it looks for the result-receive
    ''' entry, otherwise for the order-receipt entry. Whitespace at the ends and CRLFs are removed
    ''' before the comparison, and each element's text is also written through ErrLog2 with the
    ''' False flag as a trace.
    ''' </summary>
    Public Sub NeodinPageMove(ByVal Gubun As String, ByRef webObj As WebBrowser, ByVal tInfo As Object)
        Dim lnks2 As HtmlElement
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠의료재단 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection = myDoc.Body.All

            If Gubun = "1" Then
                Application.DoEvents()
                ' Body.All lists elements in document order, so an outer element whose whole text
                ' equals the label is found before its inner children. Exit For makes sure only
                ' that first match is clicked.
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing Then
                        ErrLog2("1111===" & Replace(lnks2.InnerText.ToString.Trim, vbCrLf, ""), False)
                    End If
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "검사결과 받기" Then
                        lnks2.InvokeMember("click")
                        Exit For
                    End If
                Next lnks2
            Else
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing Then
                        ErrLog2("333===" & Replace(lnks2.InnerText.ToString.Trim, vbCrLf, ""), False)
                    End If
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "검사의뢰 접수" Then
                        lnks2.InvokeMember("click")
                        Exit For
                    End If
                Next lnks2
            End If

            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 홈페이지에 결과조회 화면 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
        End With
        webObj = Nothing
    End Sub

    ''' <summary>
    ''' Works like NeodinPageMove: it waits, then clicks the first element whose cleaned text
    ''' matches the label chosen by Gubun. The only difference is that both branches log with the
    ''' same prefix.
    ''' </summary>
    Public Sub NeodinPageMove1(ByVal Gubun As String, ByRef webObj As WebBrowser, ByVal tInfo As Object)
        Dim lnks2 As HtmlElement
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠의료재단 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection = myDoc.Body.All

            If Gubun = "1" Then
                Application.DoEvents()
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing Then
                        ErrLog2("333===" & Replace(lnks2.InnerText.ToString.Trim, vbCrLf, ""), False)
                    End If
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "검사결과 받기" Then
                        lnks2.InvokeMember("click")
                        Exit For
                    End If
                Next lnks2
            Else
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing Then
                        ErrLog2("333===" & Replace(lnks2.InnerText.ToString.Trim, vbCrLf, ""), False)
                    End If
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "검사의뢰 접수" Then
                        lnks2.InvokeMember("click")
                        Exit For
                    End If
                Next lnks2
            End If

            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 홈페이지에 결과조회 화면 이동중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
        End With
        myDoc = Nothing
        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Chooses one of two OCS labels by Gubun. There is no Exit For, so every element whose cleaned
    ''' text matches is clicked, including nested elements that carry the same text.
    ''' </summary>
    Public Sub NeodinPageMove2(ByVal Gubun As String, ByRef webObj As WebBrowser, ByVal tInfo As Object)
        Dim myDoc As HtmlDocument = webObj.Document

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠의료재단 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection = myDoc.Body.All
            Dim lnks2 As HtmlElement

            If Gubun = "1" Then
                Application.DoEvents()
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "OCS 결과 받기" Then
                        lnks2.InvokeMember("click")
                    End If
                Next lnks2
            Else
                Application.DoEvents()
                For Each lnks2 In lnks
                    If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "의뢰내역 접수 (OCS)" Then
                        lnks2.InvokeMember("click")
                    End If
                Next lnks2
            End If
        End With
        myDoc = Nothing
        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Waits for the frame named RECVRST to expose a forms collection. It then clicks every strong
    ''' element in the top document whose cleaned text is the OCS result label, logging each
    ''' element's text as a trace.
    ''' </summary>
    Public Sub NeodinDownload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String, Optional ByVal uMethod As String = "")
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All
        Dim Sendfiles As String

        Sendfiles = BasePath & "\outlab\download\" & Ymd & ".xls"
        If File.Exists(Sendfiles) = True Then
            File.Delete(Sendfiles)
        End If

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 검사오더 결과화면에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection = myDoc.Window.Frames("RECVRST").Document.Forms

            ' When the frame's forms are not available yet, the page is polled in a loop. Each
            ' pass pumps messages and reads the collection again until it is no longer Nothing.
            If lnks Is Nothing Then
                Do While lnks Is Nothing
                    Do
                        Application.DoEvents()
                        tInfo.Text = " 씨젠 검사오더 결과화면에 접속중..."
                        lnks = myDoc.Window.Frames("RECVRST").Document.Forms
                    Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                Loop
            End If
            Dim lnks1 As HtmlElementCollection = myDoc.GetElementsByTagName("strong")
            Dim lnks2 As HtmlElement

            For Each lnks2 In lnks1
                If Not lnks2.InnerText Is Nothing Then
                    ErrLog2("4444===" & Replace(lnks2.InnerText.ToString.Trim, vbCrLf, ""), False)
                End If
                If Not lnks2.InnerText Is Nothing AndAlso Replace(lnks2.InnerText.ToString.Trim, vbCrLf, "") = "OCS 결과 받기" Then
                    lnks2.InvokeMember("click")
                End If
            Next lnks2
        End With

        myDoc = Nothing
        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Waits for the RECVRST frame the same way as NeodinDownload. It then puts the yyyy-mm-dd form
    ''' of Ymd into the inputs with ids I_FDT and I_TDT of that frame's first form and clicks the
    ''' first button in that form.
    ''' </summary>
    Public Sub NeodinDownload1(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String, Optional ByVal uMethod As String = "")
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All
        Dim Sendfiles As String

        Sendfiles = BasePath & "\outlab\download\" & Ymd & ".xls"
        If File.Exists(Sendfiles) = True Then
            File.Delete(Sendfiles)
        End If

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 검사오더 결과화면에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection = myDoc.Window.Frames("RECVRST").Document.Forms

            If lnks Is Nothing Then
                Do While lnks Is Nothing
                    Do
                        Application.DoEvents()
                        tInfo.Text = " 씨젠 검사오더 결과화면에 접속중..."
                        lnks = myDoc.Window.Frames("RECVRST").Document.Forms
                    Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                Loop
            End If

            For Each lnks2 As HtmlElement In myDoc.Window.Frames("RECVRST").Document.Forms.Item(0).GetElementsByTagName("input")
                If lnks2.GetAttribute("id").ToString().Equals("I_FDT") Then
                    lnks2.SetAttribute("value", Format(Val(Ymd), "0000-00-00"))
                ElseIf lnks2.GetAttribute("id").ToString().Equals("I_TDT") Then
                    lnks2.SetAttribute("value", Format(Val(Ymd), "0000-00-00"))
                End If
            Next lnks2
            myDoc.Window.Frames("RECVRST").Document.Forms.Item(0).GetElementsByTagName("button")(0).InvokeMember("click")
        End With

        myDoc = Nothing
        webObj = Nothing

    End Sub
    ''' <summary>
    ''' Waits for the page, then clicks the first button of the first form in the RECVRST frame
    ''' without changing any field.
    ''' </summary>
    Public Sub NeodinDownload2(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String, Optional ByVal uMethod As String = "")
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All
        Dim Sendfiles As String

        Sendfiles = BasePath & "\outlab\download\" & Ymd & ".xls"
        If File.Exists(Sendfiles) = True Then
            File.Delete(Sendfiles)
        End If

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 검사오더 결과화면에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            mySleep(5)
            Application.DoEvents()
            myDoc.Window.Frames("RECVRST").Document.Forms.Item(0).GetElementsByTagName("button")(0).InvokeMember("click")
            Application.DoEvents()
        End With

        myDoc = Nothing
        webObj = Nothing

    End Sub
    ''' <summary>
    ''' Waits for the order-send page, then clicks every div whose inner text is exactly the upload
    ''' label. The return value is always True.
    ''' </summary>
    Public Function NeodinUpload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal UpLoadFile As String, ByVal Ymd As String) As Boolean
        Dim myDoc As HtmlDocument = webObj.Document
        Dim myAll As HtmlElementCollection = webObj.Document.All

        With webObj
            Do
                Application.DoEvents()
                tInfo.Text = " 씨젠 검사오더 전송화면에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            Dim lnks As HtmlElementCollection
            Dim lnks2 As HtmlElement

            lnks = myDoc.GetElementsByTagName("div")
            For Each lnks2 In lnks
                If Not lnks2.InnerText Is Nothing AndAlso lnks2.InnerText.ToString.Equals("업로드") Then
                    lnks2.InvokeMember("click")
                End If
            Next lnks2

            lnks = Nothing
        End With

        myDoc = Nothing
        webObj = Nothing

        NeodinUpload = True
    End Function

    ''' <summary>
    ''' Returns la_auto for the first matching row of laTbl, or 0 when none is found. In the ByRef
    ''' laChk it also returns that row's la_chk text, or "0". Rows with la_dc = '1' are never
    ''' matched.
    ''' </summary>
    Public Function LaAutoSavedSeek(ByVal laTbl As String, ByVal gdAuto As Double, ByVal chAuto As Double,
                                    ByVal LaKey As String, ByVal notSubCode As Boolean,
                                    Optional ByVal subCode As String = "", Optional ByRef laChk As String = "0") As Double

        Dim sqlExe As String
        Dim rsExe As DataTable

        sqlExe = String.Format(vbCrLf +
                               "SELECT la_auto, la_chk FROM {0} " + vbCrLf +
                               "WHERE la_gdauto = {1} " + vbCrLf +
                               "AND la_chauto = {2} " + vbCrLf +
                               "AND la_key = '{3}' " + vbCrLf +
                               "AND la_dc <> '1' ", laTbl, gdAuto, chAuto, LaKey)

        ' With notSubCode False and a non-blank subCode, a row matches when its la_subcode equals
        ' subCode or equals its own la_yscode. With notSubCode True, only the row or rows with the
        ' smallest la_dup for the same keys match.
        If notSubCode = False Then
            If Trim(subCode) <> "" Then
                sqlExe &= " AND la_subcode IN ('" & subCode & "', la_yscode) "
            End If
        Else
            sqlExe &= String.Format(" " + vbCrLf +
                                    "AND la_dup = (" + vbCrLf +
                                    "SELECT MIN(la_dup) FROM {0}" + vbCrLf +
                                    "WHERE la_gdauto = {1} " + vbCrLf +
                                    "AND la_chauto = {2} " + vbCrLf +
                                    "AND la_key = '{3}' " + vbCrLf +
                                    "AND la_dc <> '1'" + vbCrLf +
                                    "LIMIT 1" + vbCrLf +
                                    ")", laTbl, gdAuto, chAuto, LaKey)

        End If

        rsExe = My_SELECT(myCon, sqlExe, WSREC.DBDir)

        If rsExe.Rows.Count = 0 Then
            laChk = "0"
            LaAutoSavedSeek = 0
        Else
            LaAutoSavedSeek = rsExe.Rows(0).Item("la_auto")
            laChk = Trim(rsExe.Rows(0).Item("la_chk") & "")
        End If

        rsExe.Dispose()
    End Function

    ''' <summary>
    ''' Creates the outlab folder and its upload and download subfolders under modCommon.BasePath
    ''' when they are missing. The parent is created first because MkDir does not create
    ''' intermediate folders. The local BasePath only holds each path in turn and hides the
    ''' module-level name.
    ''' </summary>
    Sub MakeDirectory()
        Dim BasePath As String

        BasePath = modCommon.BasePath & "\outlab"
        If Dir(BasePath, FileAttribute.Directory) = "" Then
            MkDir(BasePath)
        End If

        BasePath = modCommon.BasePath & "\outlab\upload"
        If Dir(BasePath, FileAttribute.Directory) = "" Then
            MkDir(BasePath)
        End If

        BasePath = modCommon.BasePath & "\outlab\download"
        If Dir(BasePath, FileAttribute.Directory) = "" Then
            MkDir(BasePath)
        End If
    End Sub

    ''' <summary>
    ''' Opens tCon as an ODBC connection to a SQL Server database built from the server, database,
    ''' user and password arguments. It returns True once Open succeeds. On any error tCon is set to
    ''' Nothing, the error is shown in a message box and False is returned.
    ''' </summary>
    Function msConLoad(ByRef tCon As OdbcConnection, ByVal serverName As String, ByVal dataBase As String, ByVal ID As String, ByVal Password As String) As Boolean
        Dim tStr As String

        On Error GoTo E1

        tCon = New OdbcConnection

        ' Connection String 설정
        tStr = "Driver={SQL Server};"

        tStr &= "Server=" & serverName & ";"
        tStr &= "Database=" & dataBase & ";"
        tStr &= "Uid=" & ID & ";"
        tStr &= "Pwd=" & Password & ";"

        tCon.ConnectionString = tStr

        'Connection Open
        tCon.Open()

        msConLoad = True

        On Error GoTo 0
        Exit Function

E1:
        On Error GoTo 0
        tCon = Nothing
        msConLoad = False
        MsgBox(Err.Number & " : " & Err.Description)
        Exit Function
    End Function

    ''' <summary>
    ''' Opens tCon as an ODBC connection through the MySQL Unicode ODBC driver using the given host,
    ''' port and credentials, with the euckr character set. The database name is upper-cased before
    ''' use. Failure sets tCon to Nothing, shows the error and returns False.
    ''' </summary>
    Function myConLoad(ByRef tCon As OdbcConnection, ByVal serverName As String, ByVal serverPort As String, ByVal dataBase As String, ByVal uID As String, ByVal uPass As String) As Boolean
        Dim tStr As String

        On Error GoTo E1

        tCon = New OdbcConnection

        ' Connection String 설정
        tStr = "PROVIDER=MSDASQL;DRIVER={MySQL ODBC 5.3 Unicode Driver};"

        tStr &= "SERVER=" & serverName & ";"
        tStr &= "PORT=" & serverPort & ";"
        tStr = tStr & "UID=" & uID & ";"

        tStr = tStr & "PWD=" & uPass & ";"

        tStr = tStr & "DATABASE=" & UCase(dataBase) & ";"

        tStr = tStr & "charset=euckr;"

        tStr = tStr & "OPTION=16427"

        tCon.ConnectionString = tStr

        'Connection Open
        tCon.Open()

        myConLoad = True

        On Error GoTo 0

        Exit Function

E1:
        tCon = Nothing
        myConLoad = False
        MsgBox(Err.Number & " : " & Err.Description)

        On Error GoTo 0
        Exit Function
    End Function

    Public Sub mySleep(Term As Single)
    End Sub

    ''' <summary>
    ''' Opens tCon through the Oracle ODBC driver with the given server and credentials. On an
    ''' exception the message is shown, any connection object is closed and disposed, tCon becomes
    ''' Nothing and False is returned.
    ''' </summary>
    Function obConLoad(ByRef tCon As OdbcConnection, ByVal serverName As String, ByVal ID As String, ByVal Password As String) As Boolean
        Dim tStr As String

        Try
            tCon = New OdbcConnection

            tStr = "Driver={Microsoft ODBC for Oracle};"
            tStr = tStr & "Server=" & serverName & ";"

            tStr = tStr & "Uid=" & ID & ";"
            tStr = tStr & "Pwd=" & Password & ";"

            tCon.ConnectionString = tStr

            'Connection Open
            tCon.Open()

            obConLoad = True
        Catch ex As Exception
            MsgBox(ex.ToString)

            If Not tCon Is Nothing Then
                tCon.Close()
                tCon.Dispose()
            End If

            tCon = Nothing
            obConLoad = False
        End Try
    End Function

    ''' <summary>
    ''' Builds an outLabRecord from one test.outlab row. Text columns are concatenated with "" so a
    ''' DBNull becomes an empty string before Trim. ol_chauto, ol_laauto, ol_dup and ol_row are
    ''' assigned directly, so those columns must hold values.
    ''' </summary>
    Public Function outLabReadFromRS(ByVal dR As DataRow) As outLabRecord

        outLabReadFromRS = New outLabRecord

        outLabRecordClear(outLabReadFromRS)
        With outLabReadFromRS
            .chAuto = dR("ol_chauto")
            .laAuto = dR("ol_laauto")
            .Ymd = Trim(dR("ol_ymd") & "")
            .Chart = Trim(dR("ol_chart") & "")
            .Suname = Trim(dR("ol_suname") & "")
            .JupYmd = Trim(dR("ol_jupymd") & "")
            .ysCode = Trim(dR("ol_yscode") & "")
            .subCode = Trim(dR("ol_subcode") & "")
            .Dup = dR("ol_dup")
            .ysMyung = GetStr(Trim(dR("ol_ysmyung") & ""), 0)
            .subMyung = GetStr(Trim(dR("ol_submyung") & ""), 0)
            .Values = GetStr(Trim(dR("ol_values") & ""), 0)
            .sutakKiho = Trim(dR("ol_sutakkiho") & "")
            .Danwi = GetStr(Trim(dR("ol_danwi") & ""), 0)
            .Jungsang = GetStr(Trim(dR("ol_jungsang") & ""), 0)
            .Endymd = Trim(dR("ol_finishymd") & "")
            .Method = Trim(dR("ol_method") & "")
            .Row = dR("ol_row")
            .subIndex = Trim(dR("ol_subindex") & "")
            .keyName = Trim(dR("ol_keyname") & "")
            .key1 = Trim(dR("ol_key1") & "")
            .key2 = Trim(dR("ol_key2") & "")
            .key3 = Trim(dR("ol_key3") & "")
            .key4 = Trim(dR("ol_key4") & "")
            .key5 = Trim(dR("ol_key5") & "")
            .key6 = Trim(dR("ol_key6") & "")
        End With
    End Function
    ''' <summary>
    ''' Replaces the record with a fresh one, so every field goes back to its default (empty or
    ''' zero). Method and subIndex are then set to "0", the same values TestOutLabSave writes for
    ''' ol_subindex.
    ''' </summary>
    Public Sub outLabRecordClear(ByRef olR As outLabRecord)

        olR = New outLabRecord

        olR.Method = "0"
        olR.subIndex = "0"
    End Sub
    ''' <summary>
    ''' Opens the lab's start page and waits until it has loaded. No login fields are filled.
    ''' </summary>
    Public Sub SCL(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal uPassword As String, ByVal Ymd As String, ByVal sutakKiho As String)

        With webObj
            .Navigate("http://www.scllab.co.kr/new_jsp/index/index.jsp")
            Do While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                Application.DoEvents()
                tInfo.Text = " SCL 홈페이지에 접속중..."
            Loop
        End With

        webObj = Nothing
        On Error GoTo 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns the trimmed su_value of the first setup row that matches Kwamok and No. It returns
    ''' an empty string when no row matches. If the query throws, the SQL text is logged and an
    ''' empty string is returned.
    ''' </summary>
    Public Function setupRead(ByVal Kwamok As String, ByVal No As String) As String
        Dim sqlExe As String
        Dim rsExe As DataTable = Nothing

        sqlExe = ""

        Try
            sqlExe = " SELECT * FROM setup "
            sqlExe &= " WHERE su_kwamok = '" & Kwamok & "' "
            sqlExe &= " AND su_no = '" & No & "' "

            rsExe = My_SELECT(myCon, sqlExe, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sqlExe, True)
            setupRead = ""
            Exit Function
        End Try

        If rsExe.Rows.Count = 0 Then
            setupRead = ""
        Else
            setupRead = Trim(rsExe.Rows(0).Item("su_value") & "")
        End If

        rsExe = Nothing
    End Function

    ''' <summary>
    ''' Logs in by filling the inputs awcucd and awpass and clicking btnLogin, then waits for the
    ''' next page. If the document is Nothing after the first wait, a message is shown and no field
    ''' is touched.
    ''' </summary>
    Public Sub SMLAB(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal uPassword As String, ByVal Ymd As String, ByVal sutakKiho As String)

        With webObj
            .Navigate("https://lab.smlab.co.kr/smllab/login")
            Do
                Application.DoEvents()
                tInfo.Text = " 삼광의료재단 홈페이지에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            If .Document Is Nothing Then
                Msg("삼광의료재단에 접속할수 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            .Document.GetElementById("awcucd").SetAttribute("value", uID)
            .Document.GetElementById("awpass").SetAttribute("value", uPassword)
            .Document.GetElementById("btnLogin").InvokeMember("Click")

            Do
                Application.DoEvents()
                tInfo.Text = " 삼광의료재단 홈페이지에 로그인중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

        End With

        webObj = Nothing
        Exit Sub

    End Sub
    ''' <summary>
    ''' Opens the result-download list and puts the dash-formatted Ymd into the period start field
    ''' only. Nothing is clicked.
    ''' </summary>
    Public Sub SMLABDownload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal uID As String, ByVal Ymd As String, ByVal sutakKiho As String, ByVal sYoyangkiho As String)
        With webObj
            .Navigate("https://lab.smlab.co.kr/smllab/webDown/webDownList")
            Do
                Application.DoEvents()
                tInfo.Text = " 삼광의료재단 검사오더 결과화면에 접속중..."
            Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)

            .Document.GetElementById("periodStaDt").SetAttribute("value", vbFormat(Ymd, "0000-00-00"))
        End With

        webObj = Nothing
    End Sub
    ''' <summary>
    ''' Drives the order-upload screen in steps. It clicks the register-file button, clicks
    ''' uploadbtn, reads the listed file names and, only if that list has text, clicks the send
    ''' button. waitPage runs between the steps so each step acts on a settled page.
    ''' </summary>
    Public Function SMLABUpload(ByVal webObj As WebBrowser, ByVal tInfo As Object, ByVal UpLoadFile As String, ByVal Ymd As String) As Boolean
        With webObj
            .Navigate("https://lab.smlab.co.kr/smllab/register/registerList")

            ' waitPage sleeps 100 ms first, which gives the browser time to become busy after a
            ' click, and then pumps messages until the page is complete and idle.
            Dim waitPage As Callback = Sub()
                                           Threading.Thread.Sleep(100)
                                           Do
                                               Application.DoEvents()
                                               tInfo.Text = " 삼광의료재단 검사오더 전송화면에 접속중..."
                                           Loop While Not (.ReadyState = WebBrowserReadyState.Complete And Not .IsBusy)
                                       End Sub

            waitPage.Invoke()

            For Each btn As HtmlElement In ElementsByClass(.Document, "ck-btn btn_search")
                If btn.InnerText = "접수파일 등록" Then
                    btn.InvokeMember("onclick")
                End If
            Next

            waitPage.Invoke()

            Dim wtm = 0
            ' Clicking uploadbtn is retried after a wait when it throws, because the button may
            ' not exist yet. wtm counts the retries 1, 2 and 3; a fourth exception is logged and
            ' the function returns False.
            Do
                Try
                    .Document.GetElementById("uploadbtn").InvokeMember("click")
                Catch ex As Exception
                    If wtm < 3 Then
                        wtm += 1
                        waitPage.Invoke()
                        Continue Do
                    End If
                    ErrLog2(ex.Message, True)
                    SMLABUpload = False
                    Exit Function
                End Try
                Exit Do
            Loop

            waitPage.Invoke()

            Dim strLst As String = Nothing
            Dim itm As HtmlElement
            ' If several elements carry the file_list class, only the text of the last one is kept
            ' in strLst.
            For Each itm In ElementsByClass(.Document, "file_list")
                strLst = itm.InnerText
            Next

            waitPage.Invoke()

            If strLst <> "" Then
                For Each btn As HtmlElement In ElementsByClass(.Document, "ck-btn")
                    If btn.InnerText = "전송하기" Then
                        btn.RaiseEvent("onclick")
                    End If
                Next
            End If
        End With

        SMLABUpload = True

    End Function
    ''' <summary>
    ''' Collects the elements whose className attribute equals classname, ignoring case. The whole
    ''' attribute must match, so an element with classes "ck-btn btn_search" is found by that exact
    ''' string but not by "ck-btn" alone. The result is a VB Collection that callers walk with For
    ''' Each.
    ''' </summary>
    Public Function ElementsByClass(ByVal document As HtmlDocument, ByVal classname As String) As Object
        Dim cllHtmlByClass As New Collection

        For Each element As HtmlElement In document.All
            If element.GetAttribute("className").ToLower = classname.ToLower Then
                cllHtmlByClass.Add(element)
            End If
        Next element

        ElementsByClass = cllHtmlByClass
    End Function
    ''' <summary>
    ''' Looks up the dp row of type '01' for sutakKiho whose dp_autoseek is 1 to 4. From its first
    ''' row it fills the ByRef outputs: care-institution code, login ID, password, home page, site,
    ''' method, autoseek index and the dp_etc4 flag. Returns False with the outputs unchanged when
    ''' no such row exists.
    ''' </summary>
    Function SutakKihoSeek(ByVal sutakKiho As String, ByRef sYoyangkiho As String, Optional ByRef uID As String = "", Optional ByRef uPassword As String = "", Optional ByRef uURL As String = "", Optional ByRef uSite As String = "", Optional ByRef uMethod As String = "", Optional ByRef uIndex As String = "", Optional ByRef juminAdd As String = "0") As Boolean

        Dim sqlExe As String
        Dim rsExe As DataTable = Nothing

        sqlExe = ""

        sqlExe = " SELECT * FROM dp "
        sqlExe &= " WHERE dp_gubun = '01' "
        sqlExe &= " AND dp_code = '" & sutakKiho & "' "

        sqlExe &= " AND dp_autoseek IN ( '1', '2', '3', '4' ) "
        rsExe = My_SELECT(myCon, sqlExe, WSREC.DBDir)

        If rsExe.Rows.Count = 0 Then
            SutakKihoSeek = False
        Else
            SutakKihoSeek = True
            sYoyangkiho = Trim(rsExe.Rows(0).Item("dp_yoyangkiho") & "")

            uID = Trim(rsExe.Rows(0).Item("dp_id") & "")
            uPassword = Trim(rsExe.Rows(0).Item("dp_password") & "")
            uURL = Trim(rsExe.Rows(0).Item("dp_homepage") & "")
            uSite = Trim(rsExe.Rows(0).Item("dp_etc1") & "")
            uMethod = Trim(rsExe.Rows(0).Item("dp_etc2") & "")
            uIndex = Trim(rsExe.Rows(0).Item("dp_autoseek") & "")
            juminAdd = Trim(rsExe.Rows(0).Item("dp_etc4") & "")
        End If

        rsExe = Nothing

    End Function

    ''' <summary>
    ''' Records which lab site this hospital's computer uses. The hospital code and name come from
    ''' server setup keys 001 and 005. An existing row for the hospital and site is updated;
    ''' otherwise a new row is written with both lss_date and lss_firstdate set to the current time
    ''' as a yyyymmddhhmmss string. An empty Saup returns at once.
    ''' </summary>
    Sub labSiteStatusSend(ByVal Saup As String, ByVal siteKiho As String, ByVal siteName As String, ByVal intfType As String, ByVal siteNO As String)
        Dim R As labSiteStatusRecord
        Dim svCon As MySqlConnection = Nothing
        Dim strExe As String

        If Saup = "" Then Exit Sub

        R = New labSiteStatusRecord

        R.Saup = Saup
        R.yoyangKiho = ServerSetupRead(Saup, "001")
        R.hosName = ServerSetupRead(Saup, "005")

        R.siteKiho = siteKiho
        R.siteName = siteName
        R.intfType = intfType
        R.siteNo = siteNO

        R.Computer = COMNAME

        On Error GoTo Err_

        ' When the server connection does not report "Y", the method returns without writing
        ' anything.
        If ServerConnectMariaDB(svCon) <> "Y" Then Exit Sub

        If labSiteExist(svCon, R.yoyangKiho, R.siteKiho) = True Then
            strExe = String.Format(vbCrLf +
                                   "UPDATE labsitestatus SET" + vbCrLf +
                                   "lss_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), " + vbCrLf +
                                   "lss_hosname = '{0}', " + vbCrLf +
                                   "lss_intftype = '{1}', " + vbCrLf +
                                   "lss_siteno = '{2}', " + vbCrLf +
                                   "lss_computer = '{3}' " + vbCrLf +
                                   "WHERE lss_yoyangkiho = '{4}' " + vbCrLf +
                                   "AND lss_sitekiho = '{5}' ",
                                      R.hosName, R.intfType, R.siteNo, R.Computer, R.yoyangKiho, R.siteKiho)

            My_EXECUTE(svCon, strExe)

        Else

            strExe = String.Format(vbCrLf +
                                   "REPLACE INTO labsitestatus " + vbCrLf +
                                   "( lss_yoyangkiho, lss_date, lss_hosname, lss_saup, lss_sitekiho, lss_sitename, lss_intftype, lss_siteno, lss_firstdate, lss_computer )" + vbCrLf +
                                   "VALUES ( " + vbCrLf +
                                   "'{0}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{1}', '{2}', '{3}', '{4}', '{5}', " + vbCrLf +
                                   "'{6}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{7}') ",
                                          R.yoyangKiho, R.hosName, R.Saup, R.siteKiho, R.siteName, R.intfType, R.siteNo, COMNAME)

            My_EXECUTE(svCon, strExe)

        End If

        If Not svCon Is Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If

        On Error GoTo 0
        Exit Sub

Err_:
        ErrLog2(Err.Description, True)
        If Not svCon Is Nothing Then
            svCon.Close()
            svCon.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when labsitestatus already has a row for the hospital code and site code, and
    ''' False otherwise.
    ''' </summary>
    Function labSiteExist(ByVal svCon As MySqlConnection, ByVal yoyangKiho As String, ByVal siteKiho As String) As Boolean
        Dim strExe As String
        Dim rsExe As DataTable

        strExe = String.Format(vbCrLf +
                               "SELECT * FROM labsitestatus " + vbCrLf +
                               "WHERE lss_yoyangkiho = '{0}' " + vbCrLf +
                               "AND lss_sitekiho = '{1}' ", yoyangKiho, siteKiho)

        rsExe = My_SELECT(svCon, strExe, "cpm")

        If rsExe.Rows.Count > 0 Then
            labSiteExist = True
        Else
            labSiteExist = False
        End If

        rsExe.Dispose()
    End Function

    ''' <summary>
    ''' Adds the automatic-lookup columns (autoseek, homepage, id, password and three etc fields) to
    ''' dp. Any error from the ALTER is swallowed, so a later run where the columns already exist
    ''' still goes on to the TableCreate call.
    ''' </summary>
    Public Sub TableConv()
        Dim sqlExe As String

        sqlExe = ""

        Try
            sqlExe = " ALTER TABLE dp "
            sqlExe &= " ADD dp_autoseek CHAR(1) DEFAULT '0', "
            sqlExe &= " ADD dp_homepage VARCHAR(255) DEFAULT ' ', "
            sqlExe &= " ADD dp_id VARCHAR(30) DEFAULT ' ', "
            sqlExe &= " ADD dp_password VARCHAR(30) DEFAULT ' ', "
            sqlExe &= " ADD dp_etc1 VARCHAR(255) DEFAULT ' ', "
            sqlExe &= " ADD dp_etc2 VARCHAR(255) DEFAULT ' ', "
            sqlExe &= " ADD dp_etc3 VARCHAR(255) DEFAULT ' ' "

            My_EXECUTE(myCon, sqlExe, WSREC.DBDir)
        Catch ex As Exception

        End Try

        TableCreate(myCon, "", WSREC.DBDir, "outlablist")

    End Sub

    ''' <summary>
    ''' Stores one result row in test.outlab, numbering repeats. A row with the same date, chart,
    ''' chAuto and code as earlier rows gets Dup one higher than their highest ol_dup, and all rows
    ''' in that group are then marked with ol_subindex '1'. Method is always taken from uMethod, and
    ''' ol_row and ol_subindex are written as 0 and '0'.
    ''' </summary>
    Public Sub TestOutLabSave(ByVal olR As outLabRecord, ByVal uMethod As String, Optional ByVal keyName As String = "",
                              Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "",
                              Optional ByVal key4 As String = "", Optional ByVal key5 As String = "", Optional ByVal key6 As String = "")
        Dim myOutLab As DataTable = Nothing
        Dim sqlExe As String = ""
        Dim Dup As Long

        sqlExe = ""

        '중복검색
        '검사일, 번호, 코드, 차트가 같은 건은 중복번호를 올려서 저장
        sqlExe = " SELECT ol_dup FROM test.outlab "
        sqlExe &= " WHERE ol_ymd = '" & SqlStr(olR.Ymd, 0) & "' "
        sqlExe &= " AND ol_chart = '" & SqlStr(olR.Chart, 0) & "' "
        sqlExe &= " AND ol_chauto = " & olR.chAuto & " "
        sqlExe &= " AND ol_yscode = '" & SqlStr(olR.ysCode, 0) & "' "
        sqlExe &= " ORDER BY ol_dup DESC "
        sqlExe &= " LIMIT 1 "

        myOutLab = My_SELECT(myCon, sqlExe, "test")

        ' First row for the group gives Dup 1. If rows with ol_dup 1 and 2 already exist, the DESC
        ' ... LIMIT 1 query returns 2 and the new row gets Dup 3.
        If myOutLab.Rows.Count = 0 Then
            Dup = 1
        Else
            Dup = myOutLab.Rows(0).Item("ol_dup") + 1
        End If

        myOutLab.Dispose()

        olR.Method = uMethod

        ' REPLACE INTO overwrites any existing row with the same unique key. Placeholders {11}{12}
        ' sit inside one quoted value, so Values1 and Values are joined with nothing between them
        ' in ol_values.
        sqlExe = String.Format(" " + vbCrLf +
                               "REPLACE INTO test.outlab(" + vbCrLf +
                               "ol_ymd, ol_chauto, ol_laauto, ol_chart, ol_yscode, ol_subcode," + vbCrLf +
                               "ol_dup, ol_jupymd, ol_suname, ol_ysmyung, ol_submyung, " + vbCrLf +
                               "ol_values, ol_danwi, ol_jungsang, ol_sutakkiho, ol_method, " + vbCrLf +
                               "ol_finishymd, ol_row, ol_subindex, ol_keyname, ol_key1, ol_key2, ol_key3," + vbCrLf +
                               "ol_key4, ol_key5, ol_key6" + vbCrLf +
                               ") VALUES (" + vbCrLf +
                               "'{0}', {1}, {2}, '{3}', '{4}', '{5}'," + vbCrLf +
                               "{6}, '{7}', '{8}', '{9}', '{10}', " + vbCrLf +
                               "'{11}{12}', '{13}', '{14}', '{15}', '{16}'," + vbCrLf +
                               "'{17}', 0, '0', '{18}', '{19}', '{20}', '{21}'," + vbCrLf +
                               "'{22}', '{23}', '{24}'" + vbCrLf +
                               ") ",
                               SqlStr(olR.Ymd, 0), olR.chAuto, olR.laAuto, SqlStr(olR.Chart, 0), SqlStr(olR.ysCode, 0), SqlStr(olR.subCode, 0),
                               Dup, SqlStr(olR.JupYmd, 0), SqlStr(olR.Suname, 0), SqlStr(olR.ysMyung, 0), SqlStr(olR.subMyung, 0),
                               SqlStr(olR.Values1, 0), SqlStr(olR.Values, 0), SqlStr(olR.Danwi, 0), SqlStr(olR.Jungsang, 0), SqlStr(olR.sutakKiho, 0), SqlStr(olR.Method, 0),
                               SqlStr(olR.Endymd, 0), SqlStr(keyName, 0), SqlStr(key1, 0), SqlStr(key2, 0), SqlStr(key3, 0), SqlStr(key4, 0), SqlStr(key5, 0), SqlStr(key6, 0))

        My_EXECUTE(myCon, sqlExe, "test")

        ' Runs only for a repeat. Because it sets the flag on every row of the group, the first
        ' row (Dup 1) is also marked once a second row arrives.
        If Dup > 1 Then
            sqlExe = " UPDATE test.outlab SET "
            sqlExe &= " ol_subindex = '1' "
            sqlExe &= " WHERE ol_ymd = '" & SqlStr(olR.Ymd, 0) & "' "
            sqlExe &= " AND ol_chart = '" & SqlStr(olR.Chart, 0) & "' "
            sqlExe &= " AND ol_chauto = " & olR.chAuto & " "
            sqlExe &= " AND ol_yscode = '" & SqlStr(olR.ysCode, 0) & "' "

            My_EXECUTE(myCon, sqlExe, "test")
        End If
    End Sub

    ''' <summary>
    ''' Creates BasePath\outlab and its download subfolder. CreateDirectory also builds missing
    ''' parents and does nothing for folders that already exist. The upload folder is not created
    ''' here.
    ''' </summary>
    Public Sub OutLabMakeDir()
        Dim p As String

        p = BasePath & "\outlab\"

        System.IO.Directory.CreateDirectory(p)
        System.IO.Directory.CreateDirectory(p & "download\")
    End Sub

    ''' <summary>
    ''' Returns the trimmed jk_kormyung of the first yj row whose ys_code matches. It returns an
    ''' empty string when nothing matches, or when the query throws, in which case the SQL is
    ''' logged.
    ''' </summary>
    Function ysNameSeek(ByVal ysCode As String) As String
        Dim rsExe As DataTable = Nothing
        Dim sqlExe As String = ""

        Try
            sqlExe = " SELECT jk_kormyung FROM yj "
            sqlExe &= " WHERE ys_code = '" & ysCode & "' "

            rsExe = My_SELECT(myCon, sqlExe, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sqlExe, True)
            ysNameSeek = ""
            Exit Function
        End Try

        If rsExe.Rows.Count = 0 Then
            ysNameSeek = ""
        Else
            ysNameSeek = Trim(rsExe.Rows(0).Item("jk_kormyung") & "")
        End If

        rsExe = Nothing
    End Function

    ''' <summary>
    ''' Builds an eight-character yyyymmdd birth date from a numeric resident number and writes it
    ''' to BirthDay. Digits 1-2 give the year within the century and digits 3-6 the month and day.
    ''' The seventh digit picks the century: 0 or 9 gives 18, 3, 4, 7 or 8 gives 20, anything else
    ''' gives 19. A non-numeric Jumin, such as one containing a dash, leaves BirthDay unchanged.
    ''' </summary>
    Sub BirthSeek(ByVal Jumin As String, ByRef BirthDay As String)
        Dim BirthY As String

        Dim jY As String '확인주민등록번호년도

        '출생년월
        If IsNumeric(Jumin) Then
            jY = Mid(Jumin, 3, 4)
            BirthY = Left(Jumin, 2)
            If Mid(Jumin, 7, 1) = "0" Or Mid(Jumin, 7, 1) = "9" Then
                BirthY = "18" & BirthY
            ElseIf Mid(Jumin, 7, 1) = "3" Or Mid(Jumin, 7, 1) = "4" Then
                BirthY = "20" & BirthY
            ElseIf Mid(Jumin, 7, 1) = "7" Or Mid(Jumin, 7, 1) = "8" Then
                BirthY = "20" & BirthY
            Else
                BirthY = "19" & BirthY
            End If

            If BirthY = "" Then BirthY = "0"
            If Trim(jY) = "" Then jY = "0"

            BirthDay = BirthY & jY
        End If
    End Sub

End Module
