' Saves the checked state of order rows from the order grid into monthly record tables and a
' summary row, and keeps the preferred list tab in user settings. Order.Save collects the ChModel
' objects tagged on the grid rows and stops if the status check returns a message. For each record
' it has JyUpdater write the flag into the jy table (and sometimes the ji table), then updates the
' ch table, and finally derives a pair of summary flags for gd22. Setting writes and restores the
' selected list tab.
Imports cspModCommon
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports MySql.Data.MySqlClient

Partial Public Class frmSocialWork
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 처방전달
    ''' </summary>
    Partial Private Class Order

        Public Enum OrderKind As Integer
            Base = 0
            History = 1
            DC = 2
        End Enum

        Public Function Save() As Boolean

            Dim sheet = sprOrder.Sheets(0)
            Dim Upds As New List(Of ChModel)
            Dim ch As ChModel

            With sheet
                For i As Integer = 0 To .RowCount - 1
                    ' Only rows whose first-column tag is a ChModel are collected, and all other
                    ' rows are ignored.
                    Dim tag = .Cells(i, 0).Tag
                    If TypeOf tag Is ChModel Then
                        ch = CType(tag, ChModel)
                        ' The C checkbox is written onto the tagged model itself as "1" or "0", so
                        ' the grid's objects change even if the save stops later.
                        ch.chk = IIf(CBool(.Cells(i, .Columns("C").Index).Value) = True, "1", "0")
                        Upds.Add(ch)
                    End If
                Next
            End With

            ' With no tagged rows nothing is written and False is returned.
            If Upds.Count = 0 Then Return False
            ' The status check uses only the first record's keys for the whole batch, and any
            ' non-empty message cancels the save before any update.
            If PStatusData.ShowCheckMsg(frmParent._currentUser, Upds(0).saup, Upds(0).chart, Upds(0).weibgu, Upds(0).ymd) <> "" Then
                Return False
            End If

            For Each tmp In Upds
                Dim jy As New JyUpdater(tmp.saup, tmp.chart, tmp.ymd, tmp.weibgu, tmp.yuhyung, tmp.jinchal)
                jy.SetGsChk(tmp.chk, tmp.jyauto)
                ' The ch table name comes from the first six characters of ymd, so ymd "YYYYMMDD…"
                ' targets chYYYYMM; the row is matched by its auto number.
                ChData.Update($"ch{Strings.Left(tmp.ymd, 6)}", $"ch_chk = '{ tmp.chk }', ch_opuser = '{MySqlHelper.EscapeString($"{frmParent._currentUser.ID}")}', ch_opdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')", $"AND ch_auto = {tmp.auto}")
            Next

            Dim jups As Boolean = Upds.Where(Function(s) s.chk = "1").Count() > 0
            Dim jdowns As Boolean = Upds.Where(Function(s) s.chk = "0").Count() > 0

            Dim jchk As String = "0"
            Dim jokchk As String = "0"

            ' Summary flags: mixed checks give gd_chk 0 and gd_okchk 1, all checked give 1 and 2,
            ' and none checked leave both at 0.
            If jups AndAlso jdowns Then
                jokchk = "1"
            ElseIf jups AndAlso Not jdowns Then
                jchk = "1"
                jokchk = "2"
            End If

            ' Only the first record's gdauto is updated, for all rows in the batch.
            GdData.Update("gd22", $"gd_chk = '{jchk}', gd_okchk = '{jokchk}'", $"AND gd_auto = {Upds(0).gdauto}")

            Return True
        End Function

    End Class

    Private Class Setting

        Private ReadOnly mySet As New My.MySettings
        Private ReadOnly parentForm As frmSocialWork

        Public Sub New(ByVal parentForm As frmSocialWork)
            Me.parentForm = parentForm
        End Sub

        Public Sub Save()
            Dim lfComp = {
                parentForm.optSet_ibList.Checked,
                parentForm.optSet_orderList.Checked
                }

            ' Stores 0 when ibList is checked, 1 for orderList, and -1 if neither is checked; Load
            ' shows the first tab for any value other than 1.
            mySet.SocialWork_ListTabIndex = Array.IndexOf(lfComp, True)
            mySet.Save()
        End Sub

        Public Sub Load()
            Select Case mySet.SocialWork_ListTabIndex
                Case 1
                    parentForm.optSet_orderList.Checked = True
                    parentForm.tabList.SelectedTabIndex = 1
                Case Else
                    parentForm.optSet_ibList.Checked = True
                    parentForm.tabList.SelectedTabIndex = 0
            End Select
        End Sub

    End Class

    Private Structure CounselRecord
        Dim Auto As Integer                 ' Auto number
        Dim Ymd As String                   ' 일자/시간 (YYYYMMDDHHMMSS)
        Dim Neayong As String               ' 내용
        Dim Username As String              ' 작성자
        Dim Dup As Integer                  ' Duplicated record check flag
    End Structure

    Private Structure infoRecord
        Dim Saup As String              ' 사업자번호
        Dim Chart As String                ' Chart number
        Dim Yuhyung As String           ' 입원외래
        Dim Suname As String            ' 수진자명
        Dim Birthday As String          ' 생년월일
        Dim Sex As String               ' 성별
        Dim Nai As String               ' 나이
        Dim ibYmd As String               ' 입원일자
        Dim teYmd As String               ' 퇴원일자
        Dim bsCode As String               ' 상병코드
        Dim Jinchal As String       ' 진료과
        Dim Chamgo As String            ' 참고사항
        Dim ibwonGubun As String        ' 입원종료 구분(20241121)
        Dim Tel As String               '전화번호
        Dim hpTel As String             '핸드폰번호
        Dim Juso As String              '주소
    End Structure
End Class

''' <summary>
''' Writes a check flag into jy_gschk for one record, matched on every key column passed to the
''' constructor.
''' </summary>
Public Class JyUpdater

    Public ReadOnly Property Saup As String
    Public ReadOnly Property Chart As String
    Public ReadOnly Property Ymd As String
    Public ReadOnly Property Weibgu As String
    Public ReadOnly Property Yuhyung As String
    Public ReadOnly Property Jinchal As String
    Public ReadOnly Property Hanbang As String
    Public ReadOnly Property DbName As String

    Public Sub New(ByVal saup As String, ByVal chart As String, ByVal ymd As String, ByVal weibgu As String, ByVal yuhyung As String, ByVal jinchal As String, Optional hanbang As Boolean = False)
        _Saup = saup
        _Chart = chart
        _Ymd = ymd
        _Weibgu = weibgu
        _Yuhyung = yuhyung
        _Jinchal = jinchal
        _Hanbang = hanbang
        ' The database name is the MisDir prefix when hanbang is set, otherwise JinryoDir,
        ' followed by saup.
        _DbName = $"{(If(hanbang, modCommon.WSREC.MisDir, modCommon.WSREC.JinryoDir))}{saup}"
    End Sub


    Public Sub SetGsChk(ByVal GsChk As String, ByVal jyAuto As Integer)

        ' Only "1" is mapped to "Y", and every other value is written unchanged.
        If GsChk = "1" Then
            GsChk = "Y"
        End If

        Dim dateYYYYMM As String = Left(Ymd, 6)
        Dim q = Function(v As String) MySqlHelper.EscapeString(If(v, ""))

        For index As Integer = 0 To 1
            Dim jyTable As String = $"{IIf(index = 0, "jy", "ji")}{dateYYYYMM}"
            Dim autoKeyName As String = If(index = 0, "jy_auto", "jy_oauto")

            ' The second pass, over the ji table keyed by jy_oauto, runs only when Setup204 is "Y"
            ' in any case and Weibgu is "1".
            If index = 1 AndAlso Not (UCase(modCommon.WSREC.Setup204) = "Y" And Weibgu = "1") Then Exit For

            ' Rows with jy_dc '1' are never changed.
            Dim sSql As String =
            $"
Update {jyTable} SET 
  jy_gschk     = '{q(GsChk)}' 
WHERE {autoKeyName} = {jyAuto} 
AND jy_saup    = '{q(Saup)}' 
AND jy_weibgu  = '{q(Weibgu)}' 
AND jy_chart   = '{q(Chart)}' 
AND jy_yuhyung = '{q(Yuhyung)}' 
AND jy_jinchal = '{q(Jinchal)}' 
AND jy_ymd     = '{q(Ymd)}' 
AND jy_dc <> '1' "
            modCommon.My_EXECUTE(modCommon.myCon, sSql, DbName)

        Next

    End Sub

End Class
