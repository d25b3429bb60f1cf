' Saves an optometry exam for one chart and date, then writes a status code to the optometry
' record and, on a completing save, updates the latest matching jd row. The constructor fixes the
' record keys, and OptometrySave works in order: it creates a missing optometry record if the user
' agrees, saves the input tab, derives the status from those saves, asks for confirmation where
' needed, and writes the status. JujungSave separately stores a rich text box when a setting
' enables it.
Imports System.Linq
Imports cspModCommon

Public Class OptoSave
    ''' <summary>
    ''' Not ReadOnly because Add_OpData_IfNotExists replaces it with the key OptometryData.Save
    ''' returns, which OptometrySave then updates.
    ''' </summary>
    Private opAuto As Long
    Private ReadOnly saup As String
    Private ReadOnly chart As String
    Private ReadOnly suname As String
    Private ReadOnly ymd As String
    Private ReadOnly yuhyung As String
    Private ReadOnly jinchal As String
    Private ReadOnly weibgu As String
    Private ReadOnly inputTab As cspControls.UserInputWithTab
    ''' <summary>
    ''' 생성자
    ''' </summary>
    Public Sub New(ByVal opAuto As Long, ByVal saup As String, ByVal chart As String, ByVal ymd As String, ByVal yuhyung As String, ByVal jinchal As String, ByVal weibgu As String, ByVal inputTab As cspControls.UserInputWithTab)
        Me.opAuto = opAuto
        Me.saup = saup
        Me.chart = chart
        Me.suname = modCommon.wjSunameSeek(chart)
        Me.ymd = ymd
        Me.yuhyung = yuhyung
        Me.jinchal = jinchal
        Me.weibgu = weibgu
        Me.inputTab = inputTab
    End Sub

    ''' <summary>
    ''' Returns False only for an empty chart and True otherwise, even when the user declines;
    ''' OptometrySave ignores the result.
    ''' </summary>
    Private Function Add_OpData_IfNotExists() As Boolean
        If chart = "" Then Return False

        ' Any record found for this chart and ymd means nothing is created and opAuto is kept.
        Dim fList = OptometryData.GetList(Nothing, chart, ymd, Nothing, Nothing, "0", Nothing, "*")
        If fList.Count > 0 Then Return True

        If modCommon.Msg("접수된 환자정보가 없습니다. 접수정보를 추가하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return True

        ' Each configured item value serves as both key and display text in the choice list.
        Dim source = modCommon.BaseListR.검안실.항목.Values.ToList()
        Dim kind = myDialog.ShowList(
            source.ToDictionary(Function(x) x, Function(x) x),
            "검사 종류를 선택하세요.")

        opAuto = OptometryData.Save(saup, chart, suname, ymd, weibgu, yuhyung, jinchal, kind, "0", modEMRGallevel.mUsrR.ID, 0L, "0", "0")
        Return True
    End Function

    ''' <summary>
    ''' 검안검사 저장
    ''' </summary>
    Friend Function OptometrySave(Optional bo As String = "0") As Boolean
        If chart = "" Then Return False

        If Not inputTab.IsPossibleSave Then Return False

        Add_OpData_IfNotExists()


        Dim chk As String
        ' All three saves run before the status is chosen, since their results decide chk.
        Dim jukSaved = inputTab.Save()
        Dim susulSaved = inputTab.SaveSusul()
        Dim artoffSaved = inputTab.SaveARK()

        Dim autoCheck As String = ""

        ' A SaveSusul result of 1 wins, giving "3"; otherwise jukSaved 1 gives "1", 2 gives "2",
        ' anything else "0".
        If susulSaved = 1 Then
            chk = "3" ' 수술실 환자
        Else
            Select Case jukSaved
                Case 1 : chk = "1" ' 완료
                Case 2 : chk = "2" ' 대기
                Case Else ' 0 미입력
                    chk = "0"

                    If bo = "0" Then
                        If modCommon.Msg("기초검사가 입력되지 않았습니다. `완료`처리 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                            chk = "1"
                            autoCheck = "1"
                        End If
                    End If
            End Select
        End If

        ' String comparison: "1", "2" and "3" all exceed "0", so jukSaved 2 gives chk "2" and
        ' autoCheck "1".
        If autoCheck <> "1" Then autoCheck = If(chk > "0", "1", "0")

        ' 안과검사 연동이면 바로 검사완료 처리 하지 않는다.
        If Not modCommon.BaseListR.검안실.안과검사환자연동 Then
            ' With linking off and bo "1", confirming writes autoCheck "0" and returns early, so
            ' the jd update never runs.
            If OptometryData.Exists(opAuto) AndAlso bo = "1" Then
                If modCommon.Msg("`대기`처리 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    OptometryData.Update(opAuto, modEMRGallevel.mUsrR.ID, chk, bo, "0")
                    Return True
                End If
            End If

            GoTo Pass_검안실모든검사완료
        End If

        ' 안과검사, 검안검사 모두 완료인 경우 대기가 아니고 완료 클릭인 경우
        If modCommon.BaseListR.검안실.안과검사환자연동 AndAlso bo <> "1" AndAlso autoCheck = "1" Then
            ' A null ymd becomes empty before escaping.
            Dim eyeAutoChk = EyeExamData.GetModel("ee_auto, ee_chk", $"AND ee_chart = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(chart)}' AND ee_ymd = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(ymd, ""))}'")
            ' Asks only when an eye exam record exists and its chk is not "1"; answering No clears
            ' autoCheck but leaves chk unchanged.
            If eyeAutoChk.auto > 0 AndAlso Not eyeAutoChk.chk = "1" Then
                If modCommon.Msg("안과검사가 모두 완료되지 않았습니다.!! 그래도 `완료`처리 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then
                    autoCheck = "0"
                End If
            End If
        End If

Pass_검안실모든검사완료:

        ' A hold save (bo "1") always writes an empty autoCheck.
        If bo = "1" Then autoCheck = ""
        OptometryData.Update(opAuto, modEMRGallevel.mUsrR.ID, chk, bo, autoCheck)

        ' 진찰실 체크, auto 에 보냄
        If bo = "0" AndAlso chk > "0" Then
            ' Only the newest row by jd_time with jd_check below '4' is updated, matched by its
            ' ymd, time, chart and jinchal.
            Dim ldx = JdData.GetList("jd_ymd, jd_time, jd_chart, jd_jinchal", saup, chart, ymd, yuhyung, jinchal,
                                     "AND jd_check < '4' ORDER BY jd_time DESC LIMIT 1")
            If ldx.Count > 0 Then
                Dim x = ldx(0)
                JdData.Update(saup, ymd, chart, yuhyung, jinchal, "jd_check = '0', jd_boryu = '0' ",
                              $"
                    AND jd_ymd = '{x.ymd}' 
                    AND jd_time = '{x.time}' 
                    AND jd_chart = '{x.chart}' 
                    AND jd_jinchal = '{x.jinchal}' 
                    AND jd_check < '4'")
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' 주요사항저장
    ''' </summary>
    Friend Sub JujungSave(ByVal chart As String, ByVal txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx)
        ' The chart parameter shadows the field; the trimmed text and the RTF are both stored.
        If modCommon.BaseListR.검안실.주요과목저장 Then
            SjcData.Insert(New SjcModel With {
                .index = "0",
                .chart = chart,
                .jc = modCommon.GetStr(RTrim(txtJujung.Text), 0),
                .rtf = modCommon.SqlStr(txtJujung.Rtf, 0)
            }, False)
        End If
    End Sub

End Class
