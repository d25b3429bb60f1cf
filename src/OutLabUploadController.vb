' Coordinates the outside-lab upload between a view and the browser automations. The constructor
' registers itself with the view. OutLabSendSCL has the view fill and save a spreadsheet for one
' date and institution code. NavigateChromeBrowser then picks a ChromeBrowserBase subclass by that
' code and has it upload the saved file.
Imports System.Collections.Generic
Imports CefSharp.WinForms

Public Class OutLabUploadController
    Private ReadOnly _view As IOutLabUpload

    Sub New(view As IOutLabUpload)
        _view = view
        _view.SetController(Me)
    End Sub

    ''' <summary>
    ''' excelFilePath is ByRef, so the caller receives the generated path even when no rows are
    ''' found and the method returns False. The path stays unchanged only when the view reports no
    ''' data.
    ''' </summary>
    Friend Function OutLabSendSCL(ByRef excelFilePath As String, ymd As String, yoyangkiho As String, Optional juminAdd As String = "0") As Boolean
        If Not _view.OutLabDataExists Then Return False

        excelFilePath = OutLabUploadLib.GetExelFilePath(ymd, yoyangkiho, _view.DIsplayYoyangKihoInExcelFile)

        _view.SetSpreadHeaderSCL(yoyangkiho, juminAdd)

        Dim sls As List(Of SendLab) = _view.GetSendLabsFromSCL()
        If sls.Count <= 0 Then Return False

        _view.SetSpreadSCL(sls, yoyangkiho, juminAdd)

        _view.SaveExcel(excelFilePath)

        Return True
    End Function

    Friend Sub UpdateDurNumber(sl As SendLab)
        ' The repository is named "ch" plus the first six characters of the record's Ymd.
        Dim chRep = New ChRepository("ch" & Left(sl.Ymd, 6))
        chRep.UpdateDurNumber(sl.chAuto, sl.BarNO)
    End Sub

    Friend Async Function NavigateChromeBrowser(browser As ChromiumWebBrowser, id As String, pwd As String, yoyangkiho As String, excelFilePath As String) As Task(Of Boolean)
        Dim chromeBrowser As ChromeBrowserBase = Nothing

        If YKihoUtils.Is씨젠(yoyangkiho) Then chromeBrowser = New ChromeBrowser씨젠(browser, id, pwd)

        ' The Select runs after the Is씨젠 check, so a code listed in a Case replaces that choice. A
        ' code that matches nothing leaves chromeBrowser as Nothing, and the method returns False
        ' without navigating.
        Select Case yoyangkiho
            Case "41303059", "36335347" : chromeBrowser = New ChromeBrowser녹십자(browser, id, pwd) ' 녹십자
            Case "12320871", "31379010", "41355709" : chromeBrowser = New ChromeBrowser랩지노믹스(browser, id, pwd) ' 랩제노믹스
        End Select

        If chromeBrowser Is Nothing Then Return False

        Return Await chromeBrowser.Navigate_Upload(excelFilePath)
    End Function


End Class
