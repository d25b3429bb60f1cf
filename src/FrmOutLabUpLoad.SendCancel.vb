' Builds and exports the outside-lab upload grid, persists this screen's settings, and cancels
' sent lab orders for selected rows. SetSpreadSCL fills sprSCL from a SendLab list, and the column
' layout depends on the trimmed institution code it receives. SaveExcel writes that grid to a
' file. BlockSendCancel collects the selected rows of sprOutLab and calls oneSendCancel on each.
' It then awaits SelectedCancel, which builds SendLab records for those rows and resolves the
' chosen institution's codes. For two extCode1 values with kiho1 "4", it also sends the orders
' with mode "D" through a RestApi client. The checkbox handlers write settings back only while
' loadChk is True.
Imports cspModCommon.modCommon
Imports cspModCommon.BaseListData
Imports cspModels.modEnum
Imports cspModels.ModelForCRUD
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread

Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Security.Permissions

Imports cspRefInterface
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Data.SqlClient

''' <summary>
''' 위탁검사 > 파일로, 전송
''' </summary>
Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload


    Public Sub SetSpreadSCL(slList As List(Of SendLab), yoyangkiho As String, Optional juminAdd As String = "0") Implements IOutLabUpload.SetSpreadSCL
        Dim spd As SheetView = Me.sprSCL.ActiveSheet

        ' Shrinking the sheet to one row drops the old data rows, so the regrown rows start empty.
        ' Row 0 is kept and data fills rows 1 to slList.Count. For example, 3 items give RowCount
        ' 4.
        spd.RowCount = 1
        spd.RowCount = slList.Count + 1

        Dim idx As Integer = 0

        For Each sl As SendLab In slList
            idx += 1

            spd.Cells(idx, spd.Columns("처방일자").Index).Value = Trim(sl.Ymd)
            spd.Cells(idx, spd.Columns("순번").Index).Value = Trim(sl.chAuto)
            spd.Cells(idx, spd.Columns("등록번호").Index).Value = Trim(sl.Chart)
            spd.Cells(idx, spd.Columns("성명").Index).Value = Trim(sl.Suname)
            spd.Cells(idx, spd.Columns("나이").Index).Value = Trim(sl.Nai)
            spd.Cells(idx, spd.Columns("성").Index).Value = Trim(sl.Sex)
            spd.Cells(idx, spd.Columns("검사코드").Index).Value = Trim(sl.ysCode)
            spd.Cells(idx, spd.Columns("검사명").Index).Value = Trim(sl.LabMyung)
            spd.Cells(idx, spd.Columns("검체번호").Index).Value = Trim(sl.BarNO)

            ' Each listed code changes which identity value goes into which column. Codes not
            ' listed fall through to Case Else.
            Select Case Trim(yoyangkiho)
                Case "11366036", "41349890"
                    ' Dashes are removed and the first 7 characters are kept. For example,
                    ' "123456-7890123" becomes "1234567".
                    CellX(spd, idx, spd.Columns("주민번호").Index).Value = Strings.Left(Replace(sl.Jumin, "-", ""), 7)
                    ' Removing "-" and ":" from a "yyyy-MM-dd HH:mm" value and keeping 8
                    ' characters leaves yyyyMMdd. That value goes in the 의사명 column.
                    Dim bloodDay As String = Trim(sl.bloodDate).Replace("-", "").Replace(":", "")

                    CellX(spd, idx, spd.Columns("의사명").Index).Value = Strings.Left(bloodDay, 8)
                Case "12320871", "31379010", "41355709"
                    CellX(spd, idx, spd.Columns("주민번호").Index).Value = Replace(sl.Jumin, "-", "")

                Case "41303059", "36335347"
                    ' For these codes, the 나이 column is overwritten with the dashless 주민번호,
                    ' replacing the age set above.
                    spd.Cells(idx, spd.Columns("나이").Index).Value = Replace(sl.Jumin, "-", "")
                Case "11357541", "41341473", "34354301"
                    spd.Cells(idx, spd.Columns("주민번호").Index).Value = Trim(sl.Kwamok)
                    spd.Cells(idx, spd.Columns("의사명").Index).Value = Trim(sl.Doctor)
                    If Trim(juminAdd) = "1" Then
                        ' This writes to column index 11 by position, not by the column's name.
                        spd.Cells(idx, 11).Value = Replace(sl.Jumin, "-", "")
                    End If
                Case Else

                    ' The birthday setting is checked first, so when it is on it wins over
                    ' juminAdd for codes that pass Is씨젠.
                    If YKihoUtils.Is씨젠(yoyangkiho) AndAlso cspModCommon.BaseListData.검사실.OutlabSendBirthday Then
                        CellX(spd, idx, spd.Columns("주민번호").Index).Value = sl.birthDay
                    ElseIf YKihoUtils.Is씨젠(yoyangkiho) AndAlso juminAdd = "1" Then
                        CellX(spd, idx, spd.Columns("주민번호").Index).Value = Replace(sl.Jumin, "-", "")
                    ElseIf Trim(juminAdd) = "1" Then
                        '성별열 다음 열에 주민번호 삽입
                        If spd.ColumnCount > spd.Columns("주민번호").Index Then
                            ' The column Tag is filled only when it is blank, so an existing Tag
                            ' is kept.
                            If Trim(spd.Columns(spd.Columns("주민번호").Index).Tag & "") = "" Then
                                spd.Columns(spd.Columns("주민번호").Index).Tag = "주민번호"
                            End If
                            If (Trim(spd.Columns("주민번호").Index & "")) <> "" Then
                                spd.Cells(idx, spd.Columns("주민번호").Index).Value = Replace(sl.Jumin, "-", "")
                            End If
                        End If
                    End If


            End Select

        Next
    End Sub


    Public Sub SaveExcel(excelFilePath As String) Implements IOutLabUpload.SaveExcel
        Me.sprSCL.SaveExcel(excelFilePath)
    End Sub

    Private Sub LoadSettings()
        ' The combo is filled before SutakKiho is assigned from the saved default institution.
        FrmOutLab.DpComboSet(cmbSutakKiho)
        SutakKiho = SettingUtils.위탁검사_기본의뢰기관

        chkSearchDrawBlood.Checked = SettingUtils.위탁검사전송_채혈된항목만조회
        chkBirthday.Checked = cspModCommon.BaseListData.검사실.OutlabSendBirthday
    End Sub

    Private Sub btnSutakSetting_Click(sender As Object, e As EventArgs) Handles btnSutakSetting.Click
        SettingUtils.위탁검사_기본의뢰기관 = Me.SutakKiho
    End Sub
    Private Sub chkSearchDrawBlood_CheckedChanged(sender As Object, e As EventArgs) Handles chkSearchDrawBlood.CheckedChanged
        ' loadChk stops the programmatic Checked change in LoadSettings from writing the setting
        ' back.
        If loadChk = True Then
            SettingUtils.위탁검사전송_채혈된항목만조회 = chkSearchDrawBlood.Checked
        End If
    End Sub
    Private Sub chkBirthday_CheckedChanged(sender As Object, e As EventArgs) Handles chkBirthday.CheckedChanged
        If loadChk = True Then
            cspModCommon.BaseListData.검사실.OutlabSendBirthday = chkBirthday.Checked
        End If
    End Sub

    Private Async Function BlockSendCancel() As Task
        Dim spd = Me.sprOutLab.ActiveSheet
        Dim idx = 0
        Dim col = 0
        Dim iList As New List(Of Integer)

        idx = spd.ActiveRowIndex
        col = spd.ActiveColumnIndex

        ' With a selection, every row selected in the active column is cancelled. Rows selected
        ' only in other columns are skipped. Without a selection, only the active row is
        ' cancelled.
        If Not spd.GetSelection(0) Is Nothing Then
            For i = 0 To spd.RowCount - 1
                idx = i
                If spd.IsSelected(i, col) Then
                    oneSendCancel(i)
                    iList.Add(i)
                End If
            Next
        Else
            oneSendCancel(idx)
            iList.Add(idx)
        End If

        ' The per-row cancels run first, and the remote cancel for all rows then runs as one
        ' awaited step.
        Await SelectedCancel(iList)

        spd.ClearSelection()
        spd = Nothing
    End Function

    Private Async Function SelectedCancel(cellList As List(Of Integer)) As Task
        ' An empty list returns before any lookup or message.
        If cellList.Count = 0 Then Exit Function

        Dim slList As List(Of SendLab) = GetSelectedSendLabList(cellList, True, False)

        ' The first 8 characters of the combo text are used as the institution code.
        Dim SutakKiho = Trim(Strings.Left(cmbSutakKiho.Text, 8))

        If Trim(SutakKiho) = "" Then
            cspModCommon.modCommon.Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Function
        End If

        Dim spd = sprOutLab.ActiveSheet

        Dim extCode1 As String = ""
        Dim extCode2 As String = ""
        Dim macCode As String = ""
        Dim instKiho As String = ""
        Dim yakugyo As String = ""
        Dim yakugyo2 As String = ""
        Dim kiho1 As String = ""
        Dim sendGbn As String = "0"

        ' The locals passed here hold the values that the check below reads.
        SutakKihoSeek(SutakKiho, extCode1, extCode2, macCode, instKiho, yakugyo, yakugyo2, kiho1, sendGbn)

        ' The remote cancel runs only when both conditions hold. In every other case the method
        ' ends without a remote call.
        If (extCode1 = "41303059" OrElse extCode1 = "36335347") AndAlso kiho1 = "4" Then
            Dim gc As New RestApi.GCLabs녹십자(extCode2, macCode)

            ' All rows are sent in one call, with "D" as the order mode.
            Await gc.SendOrders(slList, "D")
        End If
    End Function

End Class
