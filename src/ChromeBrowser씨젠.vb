' Drives a CefSharp browser through a lab results portal: it logs in with the stored id and
' password, then opens either the results page for one date or the upload page. Each public entry
' point calls Login before its navigation step. Every step waits on IsLoadingEnded before the next
' script runs.
Imports CefSharp.WinForms
Imports miteNo.ChromeBrowserBase
Imports cspModCommon.modCommon
Imports Newtonsoft.Json

Public Class ChromeBrowser씨젠
	Inherits ChromeBrowserBase

	Public Sub New(cWeb As ChromiumWebBrowser, id As String, pwd As String)
		MyBase.New(cWeb, id, pwd)
	End Sub

	Private Async Function Login() As Task
		Await CWeb.LoadUrlAsync("https://trms.seegenemedical.com/")
		Await IsLoadingEnded()

		' JsonConvert.ToString turns the id and password into quoted, escaped JavaScript strings,
		' so a quote inside them cannot break the script.
		Await Frame?.EvaluateScriptAsync($"document.querySelector('#headerId').value = {JsonConvert.ToString(Id)};" & vbCrLf &
		$"document.querySelector('#pwd').value = {JsonConvert.ToString(Pwd)};" & vbCrLf &
		"document.querySelector('#btnLogin').click();")

		Await IsLoadingEnded(2000)

	End Function

	Private Async Function NavigateToDownaload(ymd As String) As Task
		Dim calFrom As String = sFormat(ymd, "0000-00-00")

		Await Frame?.EvaluateScriptAsync("goPage('RECVRST','OCS 결과받기(A)','recvRst.do');")

		Await IsLoadingEnded(1000)

		' The same date goes into both the from and to fields, so the search covers exactly one
		' day.
		Await Frame?.EvaluateScriptAsync($"document.querySelector('#RECVRST').contentWindow.document.querySelector('#I_FDT').value = '{calFrom}';
  document.querySelector('#RECVRST').contentWindow.document.querySelector('#I_TDT').value = '{calFrom}';")

		Await IsLoadingEnded(300)

		Await Frame?.EvaluateScriptAsync("document.querySelector('#RECVRST').contentWindow.document.querySelector('.btn_srch').click();")

	End Function

	Private Async Function NavigateToUpload() As Task


		Await Frame?.EvaluateScriptAsync("goPage('OCSUPLOAD','의뢰내역 접수 (OCS)','ocsUpload.do');")

		Await IsLoadingEnded(1000)

		Await Frame?.EvaluateScriptAsync("document.querySelector('#OCSUPLOAD').contentWindow.document.querySelector('.btn-default').click();")
		Await IsLoadingEnded(1000)

		'일단 좌표 계산해서 클릭하는 방식 
		Dim iframeRect = Await Frame?.EvaluateScriptAsync("document.querySelector('#pageiframe').getBoundingClientRect();")
		Dim elRect = Await Frame?.EvaluateScriptAsync("document.querySelector('#pageiframe').contentWindow.document.querySelector('[name=addBtn]').getBoundingClientRect();")

		Dim iframeLoc As Point = CWeb.PointToScreen(New Point())
		Dim iframeRectObj = iframeRect.Result
		Dim elRectObj = elRect.Result

		Dim prePos As Point = Cursor.Position

		' Adding the iframe's rect to the button's rect gives the button's centre inside the
		' browser control. Adding the control's screen origin makes it a screen point: iframe x
		' 200, button x 50 and width 80, control at screen x 100 gives 390.
		Cursor.Position = New Point(CInt(iframeRectObj.x + elRectObj.x + (elRectObj.width / 2)) + iframeLoc.X, CInt(iframeRectObj.y + elRectObj.y + (elRectObj.height / 2)) + iframeLoc.Y)

		mouse_event(MOUSEEVENTF_LEFTDOWN, 0, 0, 0, 0)
		mouse_event(MOUSEEVENTF_LEFTUP, 0, 0, 0, 0)

		' The user's pointer is put back after the synthetic click.
		Cursor.Position = prePos

	End Function

	Public Overrides Async Function Navigate_Download(ymd As String) As Task
		' Any failure is passed on to the caller.
		Await Login()
		Await NavigateToDownaload(ymd)
	End Function

	Public Overrides Async Function Navigate_Upload(excelFilePath As String) As Task(Of Boolean)
		Try

			Await Login()
			Await NavigateToUpload()

		Catch ex As Exception
			' Any exception from login or navigation becomes False here, while Navigate_Download
			' lets it reach the caller.
			Return False
		End Try
		Return True
	End Function
End Class
