' Handles the form that imports outside-lab test results. The find button checks the selected
' requesting lab, rebuilds the temporary table and lets the user pick a spreadsheet. Depending on
' the lab's uID, the file goes to NTL_Excel or through OpenExcelFile into the sprExcel grid and
' BaseFileReadFromSpread, and outLabDisplay then refreshes the screen. Two database imports read
' remote result rows for a date and lab code, map each row into an outLabRecord and save it with
' TestOutLabSave; the CLICK import also marks each saved row back on the server. Two browser
' DocumentCompleted handlers drive result web pages, pumping messages until the page is idle.
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports System.Data.SqlClient
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Threading.WaitHandle
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports ComPublic.POSIGNLib
Imports cspControls.frmGif
Imports cspModCommon.modCommon

Imports Newtonsoft.Json
Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "공통 사용 변수"


#End Region

#Region "로컬 함수"

    ''' <summary>
    ''' Checks run in a fixed order and each failure returns focus to the combo. The first eight
    ''' characters of the combo text are the business number, and the rest from character 9 is the
    ''' display name. The checks after SutakKihoSeek read uID, uSite and uPassword, so that call has
    ''' to fill them, along with uMethod and isAuto, for the lab's business number.
    ''' </summary>
    Private Sub btnFind_Click(sender As Object, e As System.EventArgs) Handles btnFind.Click
        Dim sutaksaupnumber As String
        Dim uID As String = ""
        Dim uSite As String = ""
        Dim uPassword As String = ""
        Dim Ymd As String
        Dim fName As String
        Dim uMethod As String = ""
        Dim isAuto As String = ""


        Dim xlsFile As New OpenFileDialog()
        Dim sutaksaupname As String
        lblFileName.Text = ""
        sutaksaupnumber = Trim(Strings.Left(cmbSutakKiho.Text, 8))
        If Trim(sutaksaupnumber) = "" Then
            Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus() : Exit Sub
        End If

        sutaksaupname = Mid(cmbSutakKiho.Text, 9)
        '사업자번호로 의뢰기관정보 가져온다.
        If SutakKihoSeek(sutaksaupnumber, uID, uSite, uPassword, "", "", uMethod, isAuto, "0") = False Then
            Msg(sutaksaupnumber & "-" & sutaksaupname & "은 등록되어있지 않습니다.!!" & vbNewLine &
                   "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus() : Exit Sub
        End If
        If Trim(uID) = "" Then
            Msg(sutaksaupnumber & "-" & sutaksaupname & "은(는) 의뢰기관기호가 등록되어있지 않습니다.!!" & vbNewLine &
                   "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus() : Exit Sub
        End If
        If Trim(uSite) = "" Then
            Msg(sutaksaupnumber & "-" & sutaksaupname & "은(는) 아이디가 등록되어있지 않습니다.!!" & vbNewLine &
                   "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus() : Exit Sub
        End If
        If Trim(uPassword) = "" Then
            Msg(sutaksaupnumber & "-" & sutaksaupname & "은(는) 패스워드가 등록되어있지 않습니다.!!" & vbNewLine &
                   "기초자료 => 의뢰기관등록에서 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus() : Exit Sub
        End If
        Ymd = Format(dtpsYmd.Value, "yyyyMMdd")


        ' Runs before the file dialog, so the temporary table is recreated even when the user then
        ' cancels.
        tmpTableCreate()


        ' This handler covers only the dialog block; On Error GoTo 0 below turns it off, so later
        ' errors go to the caller instead of to ErrLine.
        On Error GoTo ErrLine
        xlsFile.InitialDirectory = BasePath & "\outlab\download\"
        With xlsFile
            .ShowDialog()
            fName = .FileName
            Replace(.Title, ".xls", "") : lblFileName.Text = fName

        End With

        On Error GoTo 0
        '선택한 파일이 있으면 파일을 연다.
        If File.Exists(fName) = False Then Exit Sub


        ' This test is separate from the Select Case below and applies only when the lab is
        ' flagged for automatic import (isAuto = "1").
        If YKihoUtils.Is씨젠(uID) AndAlso isAuto = "1" Then
            '대한병리 씨젠토탈에서 사용
            OpenExcelFile(fName, sutaksaupnumber, uMethod)
        End If

        ' Each branch picks a loader by the trimmed uID. One code is saved through NTL_Excel. Two
        ' groups always load the sheet. The other listed groups load it only when isAuto is "1",
        ' and only the "41303059"/"36335347" branch passes uID on as sYoyangkiho. "35320222" and
        ' any unlisted uID load nothing here.
        Select Case Trim(uID)
            Case "41338995"
                Dim exutil As New NTL_Excel(sprExcel, fName)
                exutil.Save_OutLab(uMethod)
            Case "11366036", "41349890"
                OpenExcelFile(fName, sutaksaupnumber, uMethod)
            Case "11357541", "41341473", "34354301"
                OpenExcelFile(fName, sutaksaupnumber, uMethod)
            Case "41303059", "36335347"
                If Trim(isAuto) = "1" Then
                    OpenExcelFile(fName, sutaksaupnumber, uMethod, uID)
                End If
            Case "11365200", "34354255"
                If Trim(isAuto) = "1" Then
                    OpenExcelFile(fName, sutaksaupnumber, uMethod)
                End If
            Case "34343628", "34330330"
                If Trim(isAuto) = "1" Then
                    OpenExcelFile(fName, sutaksaupnumber, uMethod)
                End If
            Case "12320871", "31379010", "41355709"
                If Trim(isAuto) = "1" Then
                    OpenExcelFile(fName, sutaksaupnumber, uMethod)
                End If
            Case "35320222"
        End Select
        ' Runs for every uID once a file exists, whether or not a branch loaded anything.
        outLabDisplay()
        Exit Sub

ErrLine:
        Msg(Err.Description, MessageBoxButtons.OK, 1, "")
        On Error GoTo 0
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Loads sheet 0 of the workbook into the grid's active sheet, trims it to its data and hands
    ''' it to BaseFileReadFromSpread. If the last data column index is 5, ColumnCount becomes 6. An
    ''' empty sheet gives -1 + 1 = 0 rows, so both loops are skipped and the reader is not called.
    ''' </summary>
    Private Sub OpenExcelFile(xlsFile As String, SutakKiho As String, uMethod As String, Optional sYoyangkiho As String = "")
        Dim sp As SheetView
        sp = sprExcel.ActiveSheet
        sp.OpenExcel(xlsFile, 0)
        '빈열과 빈행 잘라내기
        sp.ColumnCount = sp.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
        sp.RowCount = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        For Row As Integer = 0 To sp.RowCount - 1
            For Col As Integer = 0 To sp.ColumnCount - 1
                Dim cell = sp.Cells(Row, Col)
                ' A new TextCellType is built for each cell, with word wrap and multiline on, so
                ' long result text is shown over several lines in the grid.
                Dim cTypeTT As New FarPoint.Win.Spread.CellType.TextCellType
                cTypeTT.WordWrap = True
                cTypeTT.Multiline = True
                cell.CellType = cTypeTT
            Next
        Next
        ' Rechecked after trimming so that a sheet with no data never reaches
        ' BaseFileReadFromSpread.
        If sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then

            BaseFileReadFromSpread(sprExcel, SutakKiho, uMethod, sYoyangkiho)
        End If
        sp = Nothing
    End Sub

    Private Sub cmbSutakKiho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSutakKiho.SelectedIndexChanged
        ' Guarded by loadChk, so optionShow runs only when loadChk is True, not on every selection
        ' change.
        If loadChk = True Then
            optionShow()
        End If
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' The print and setup buttons share outLabPrint and differ only in this flag: False here,
        ' True for the setup button.
        outLabPrint(False)
    End Sub

    Private Sub cmdSetup_Click(sender As Object, e As EventArgs) Handles cmdSetup.Click
        outLabPrint(True)
    End Sub

    ''' <summary>
    ''' Skips the site's main page. On any other page whose URL does not contain the selected date
    ''' with its dashes removed, it runs the check_form script in the erp_main frame and creates the
    ''' outlab and download folders. CreateDirectory does nothing if a folder already exists. It
    ''' then pumps messages until the browser is complete and not busy.
    ''' </summary>
    Private Sub GCRLDocumentComplete(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        If WebOutLab.Url.ToString <> "http://www.gclabs.co.kr/main".ToString Then
            Dim ymdText As String = Replace(dtpsYmd.Text, "-", "")
            If InStr(WebOutLab.Url.ToString, ymdText, CompareMethod.Text) <= 0 Then
                WebOutLab.Document.Window.Frames("erp_main").Document.InvokeScript("check_form")
                Dim outLabPath As String = BasePath & "\outlab\"
                Directory.CreateDirectory(outLabPath)
                Directory.CreateDirectory(outLabPath & "download\")
                Do
                    Application.DoEvents()
                Loop Until WebOutLab.ReadyState = WebBrowserReadyState.Complete And WebOutLab.IsBusy = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ignores about:blank and the site's index page. For other pages, it deletes any earlier
    ''' download for the selected date so that a stale file is not read, waits for the page, then
    ''' writes that same date into both the I_FDT and I_TDT inputs of the first form in the RECVRST
    ''' frame.
    ''' </summary>
    Public Sub NeodinDocumentComplete(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        Dim doc As HtmlDocument
        Dim downloadFile As String
        Dim ymd As String
        Dim browser As WebBrowser

        If WebOutLab.Url.ToString <> "about:blank".ToString AndAlso WebOutLab.Url.ToString <> "https://www.seegenemedical.com/index.jsp".ToString Then
            doc = WebOutLab.Document
            ymd = Format(dtpsYmd.Value, "yyyyMMdd")
            downloadFile = BasePath & "\outlab\download\" & ymd & ".xls"
            If File.Exists(downloadFile) Then
                File.Delete(downloadFile)
            End If
            browser = WebOutLab
            Do
                Application.DoEvents()
                lblInfo.Text = " 네오딘 검사오더 결과화면에 접속중..."
            Loop Until browser.ReadyState = WebBrowserReadyState.Complete And browser.IsBusy = False

            If doc.Window.Frames("RECVRST").Document.Forms.Count <> 0 Then
                For Each element As HtmlElement In doc.Window.Frames("RECVRST").Document.Forms(0).GetElementsByTagName("input")
                    If element.GetAttribute("id").ToString.Equals("I_FDT") Then
                        ' Val drops nothing from an eight-digit date, and the format mask inserts
                        ' dashes, so 12345678 becomes "1234-56-78".
                        element.SetAttribute("value", Format(Val(ymd), "0000-00-00"))
                    ElseIf element.GetAttribute("id").ToString.Equals("I_TDT") Then
                        element.SetAttribute("value", Format(Val(ymd), "0000-00-00"))
                    End If
                Next
                Dim searchButton As HtmlElement = doc.Window.Frames("RECVRST").Document.Forms(0).GetElementsByTagName("button")(0)
                doc = Nothing
                browser = Nothing
            End If
        End If
    End Sub

    Private Sub SeeGeneDownload(ByVal Ymd As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String, ByVal sutakKiho As String, Optional ByVal uMethod As String = "")
        Dim sqlConn As SqlConnection = Nothing
        Dim dt As New DataTable
        Dim sSQL As String = ""
        Dim rec As modOutLab.outLabRecord
        Dim updateSQL As String = ""
        Dim cucd As String = ""

        If MSSQLConnection(sqlConn, My.Settings.Gumsa_SeegeneServer, "CLICK", "1433", "<SEEGENE_DB_USER>", "<SEEGENE_DB_PASSWORD>") = False Then
            Msg("씨젠 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Try
            sSQL = " SELECT * FROM CLICK "
            sSQL = sSQL & " WHERE CUCD = @CUCD "
            sSQL = sSQL & " AND JSDT = @JSDT "
            sSQL = sSQL & " AND ISOK = 'Y' "
            Using cmd As New SqlCommand(sSQL, sqlConn)
                cmd.Parameters.AddWithValue("@CUCD", If(uSite, ""))
                cmd.Parameters.AddWithValue("@JSDT", If(Ymd, ""))
                dt = New DataTable
                Using adapter As New SqlDataAdapter(cmd)
                    adapter.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            ErrLog2(sSQL, True)
            sqlConn.Close()
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                outLabRecordClear(rec)
                ' Taken from the row itself rather than from uSite, so the update below keys on
                ' the exact stored CUCD value.
                cucd = GetStr(Trim(row("CUCD") & ""), 0)
                rec.Ymd = GetStr(Trim(row("JSDT") & ""), 0)
                rec.JupYmd = Trim(rec.Ymd)
                rec.Chart = GetStr(Trim(row("CHNO") & ""), 0)
                ' Only numeric chart numbers are reformatted with the eight-zero pattern; text
                ' chart numbers are kept as they are.
                If IsNumeric(rec.Chart) Then
                    rec.Chart = vbFormat(rec.Chart, "00000000")
                End If
                rec.Suname = GetStr(Trim(row("PTNM") & ""), 0)
                rec.ysCode = GetStr(Trim(row("HGCD") & ""), 0)
                rec.ysMyung = GetStr(Trim(row("HGNM") & ""), 0)
                ' Val turns a blank or non-numeric value into 0. The update converts these numbers
                ' back to text to match FIL3 and FIL4.
                rec.chAuto = Val(GetStr(Trim(row("FIL3") & ""), 0))
                rec.laAuto = Val(GetStr(Trim(row("FIL4") & ""), 0))
                rec.Values1 = GetStr(Trim(row("CHRT") & ""), 0)
                rec.Values = GetStr(Trim(row("RMKK") & ""), 0)
                rec.Danwi = ""
                rec.Jungsang = GetStr(Trim(row("FIL5") & ""), 0)
                rec.Endymd = GetStr(Trim(row("REDT") & ""), 0)
                rec.sutakKiho = Trim(sutakKiho)
                ' A row needs a date and a chart number, and its test code must not be the
                ' missing-code marker. Skipped rows are neither saved nor marked, so they stay
                ' unprocessed on the server.
                If Trim(rec.Ymd) <> "" And Trim(rec.Chart) <> "" And Trim(rec.ysCode) <> "검사코드누락" Then
                    TestOutLabSave(rec, uMethod, "", "", "", "", "", "", "")
                    Try
                        updateSQL = " UPDATE CLICK SET "
                        updateSQL = updateSQL & " ISCR = 'Y', "
                        updateSQL = updateSQL & " CDAT = @CDAT, "
                        updateSQL = updateSQL & " CTIM = @CTIM, "
                        updateSQL = updateSQL & " CSAB = 'CLICK' "
                        updateSQL = updateSQL & " WHERE CUCD = @CUCD "
                        updateSQL = updateSQL & " AND JSDT = @JSDT "
                        updateSQL = updateSQL & " AND HGCD = @HGCD "
                        updateSQL = updateSQL & " AND FIL3 = @FIL3 "
                        updateSQL = updateSQL & " AND FIL4 = @FIL4 "
                        updateSQL = updateSQL & " AND CHNO = @CHNO "
                        updateSQL = updateSQL & " AND ISOK = 'Y' "
                        Using cmd As New SqlCommand(updateSQL, sqlConn)
                            cmd.Parameters.AddWithValue("@CDAT", Format(Now, "yyyyMMdd"))
                            cmd.Parameters.AddWithValue("@CTIM", Format(Now, "HHmmss"))
                            cmd.Parameters.AddWithValue("@CUCD", If(cucd, ""))
                            cmd.Parameters.AddWithValue("@JSDT", If(rec.Ymd, ""))
                            cmd.Parameters.AddWithValue("@HGCD", If(rec.ysCode, ""))
                            cmd.Parameters.AddWithValue("@FIL3", rec.chAuto.ToString())
                            cmd.Parameters.AddWithValue("@FIL4", rec.laAuto.ToString())
                            cmd.Parameters.AddWithValue("@CHNO", If(rec.Chart, ""))
                            cmd.ExecuteNonQuery()
                        End Using
                    Catch ex As Exception
                        ErrLog2(updateSQL, True)
                        sqlConn.Close()
                        Exit Sub
                    End Try
                End If
            Next
        End If
        dt = Nothing
        If sqlConn.State = ConnectionState.Open Then
            sqlConn.Close()
        End If
        sqlConn = Nothing
    End Sub

    ''' <summary>
    ''' Reads SML_Result rows with cucd = uSite and wdat = Ymd over a server address that carries
    ''' port 1486 after the comma, then maps and saves them the same way as the CLICK import.
    ''' Nothing is written back to the server. Unlike the CLICK import, a failed query closes the
    ''' connection and rethrows the error to the caller.
    ''' </summary>
    Private Sub SMLDBDownload(ByVal Ymd As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String, ByVal sutakKiho As String, Optional ByVal uMethod As String = "")
        Dim sqlConn As SqlConnection = Nothing
        Dim dt As DataTable
        Dim sSQL As String
        Dim rec As modOutLab.outLabRecord

        If MSSQLConnection2(sqlConn, My.Settings.Gumsa_SmlResultServer & ",1486", "ocs", "ocs", "<SML_DB_PASSWORD>") = False Then
            MsgBox("삼광의료재단 서버에 연결할 수 없습니다.!!", MsgBoxStyle.Information, "샘플정보기술 (주)")
            Exit Sub
        End If

        sSQL = " SELECT * FROM SML_Result "
        sSQL = sSQL & " WHERE cucd = @cucd "
        sSQL = sSQL & " AND wdat = @wdat "
        dt = New DataTable
        Try
        Using cmd As New SqlCommand(sSQL, sqlConn)
            cmd.Parameters.AddWithValue("@cucd", If(uSite, ""))
            cmd.Parameters.AddWithValue("@wdat", If(Ymd, ""))
            Using adapter As New SqlDataAdapter(cmd)
                adapter.Fill(dt)
            End Using
        End Using
        Catch
            sqlConn.Close()
            Throw
        End Try

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                outLabRecordClear(rec)
                rec.Ymd = GetStr(Trim(row("wdat") & ""), 0)
                rec.JupYmd = Trim(rec.Ymd)
                rec.Chart = GetStr(Trim(row("chno") & ""), 0)
                ' Val then the eight-zero format pads numeric chart numbers, so "1234" becomes
                ' "00001234".
                If IsNumeric(rec.Chart) Then
                    rec.Chart = Format(Val(rec.Chart), "00000000")
                End If
                rec.Suname = GetStr(Trim(row("ptnm") & ""), 0)
                rec.ysCode = GetStr(Trim(row("hgcd") & ""), 0)
                rec.chAuto = 0
                ' For a numeric sample number, chAuto is taken from character 7 onward, so
                ' "1234567890" gives Mid "7890" and chAuto 7890. Otherwise chAuto stays 0.
                If IsNumeric(GetStr(Trim(row("sbno") & ""), 0)) Then
                    rec.chAuto = Val(Mid(GetStr(Trim(row("sbno") & ""), 0), 7))
                End If
                rec.Values1 = GetStr(Trim(row("chrt") & ""), 0)
                rec.Values = GetStr(Trim(row("rmkk") & ""), 0)
                rec.Danwi = ""
                rec.Jungsang = GetStr(Trim(row("cham") & ""), 0)
                rec.Endymd = GetStr(Trim(row("redt") & ""), 0)
                rec.sutakKiho = Trim(sutakKiho)
                If Trim(rec.Ymd) <> "" And Trim(rec.Chart) <> "" And Trim(rec.ysCode) <> "검사코드누락" Then
                    TestOutLabSave(rec, uMethod, "", "", "", "", "", "", "")
                End If
            Next
        End If
        dt = Nothing
        If sqlConn.State = ConnectionState.Open Then
            sqlConn.Close()
        End If
        sqlConn = Nothing
    End Sub

    ''' <summary>
    ''' Only tests whether the server can be reached and shows a message on failure. No Handles
    ''' clause ties it to a control in this file.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs)
        Dim sqlConn As SqlConnection = Nothing
        If MSSQLConnection(sqlConn, My.Settings.Gumsa_SmlResultServer, "OCS", "1486", "OCS", "<SML_DB_PASSWORD>") = False Then
            MsgBox("삼광의료재단 서버에 연결할 수 없습니다.!!", MsgBoxStyle.Information, "샘플정보기술 (주)")
        End If
    End Sub

    Private Sub btnSutakSetting_Click(sender As Object, e As EventArgs) Handles btnSutakSetting.Click
        ' Stores the form's current SutakKiho value as the default requesting lab in the shared
        ' settings.
        SettingUtils.위탁검사_기본의뢰기관 = SutakKiho
    End Sub

#End Region
End Class
