' Loads code-to-color rules from one fixed base-list group and colors chart entries by the code on
' their ch rows for day ymd. A constructor fills the rule list. SetCodeColorChList queries the
' month tables for ymd. GetColorFromChart finds a row by chart and yuhyung and maps its yscode to
' a color through GetColorFromCode. Each list is set only while still Nothing, so a later load
' never replaces it.
Imports cspModCommon
Imports cspModCommon.JkData
Imports cspModCommon.BaseListData
Imports cspModCommon.modCommon
Imports cspModCommon.ChData
''' <summary>
''' BaseList - 코드색상(검사실전용)
''' </summary>
Public Class CodeColorData
    Public Const gubun As String = "코드색상등록_검사실"
    Private ReadOnly ymd As String
    Private _chList As List(Of ChModel)
    Private _cdcList As List(Of CodeColorModel)
    Private Property ChList As List(Of ChModel)
        Set(value As List(Of ChModel))
            If _chList Is Nothing Then
                _chList = value
            End If
        End Set
        Get
            Return _chList
        End Get
    End Property
    Private Property cdcList As List(Of CodeColorModel)
        Set(value As List(Of CodeColorModel))
            If _cdcList Is Nothing Then
                _cdcList = value
            End If
        End Set
        Get
            Return _cdcList
        End Get
    End Property
    ''' <summary>
    ''' Doubles backslashes and single quotes for embedding in quoted SQL text; Nothing passes
    ''' through unchanged.
    ''' </summary>
    Private Shared Function SqlEscape(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    Public Shared Function GetList() As List(Of CodeColorModel)
        Dim CodeColorModels = New List(Of CodeColorModel)
        Dim bls = BaseListData.GetList("bl_code, bl_myung, bl_etc1", $"AND bl_gubun = '{gubun}' ORDER BY bl_etc1 ")
        If bls.Count = 0 Then Return CodeColorModels
        For Each bl In bls
            Dim cc As New CodeColorModel(bl)
            Call CodeColorModels.Add(cc)
        Next
        Return CodeColorModels
    End Function
    Public Shared Function GetJkKormyung(ysCode As String) As String
        ' Picks the newest jk row whose jk_ymd is not after today, compared as yyyyMMdd text.
        Return JkData.GetModel("jk_kormyung", $"AND jk_code = '{SqlEscape(ysCode)}' AND jk_ymd <= '{Now:yyyyMMdd}' ORDER BY jk_ymd DESC", False).kormyung
    End Function

    Sub New()
        cdcList = GetList()
    End Sub
    Sub New(ymd As String)
        Me.ymd = ymd
        cdcList = GetList()
    End Sub
    Public Function SetCodeColorChList(bloodDrawState As BloodDrawState) As Boolean
        ' With no color codes there is nothing to match, so the query is skipped and False tells
        ' the caller.
        If cdcList.Count = 0 Then
            Return False
        End If

        ' Table names come from the month of ymd: its first six characters appended to ch and la.
        Dim ch20ymd = $"ch{Left(ymd, 6)}"
        Dim la20ymd = $"la{Left(ymd, 6)}"
        Dim lastWhere As String = ""
        ' 미완료 keeps rows with no la row flagged la_etc4 '1' for the same ch_gdauto and ch_auto,
        ' and 완료 keeps rows that have one. Any other state adds no filter.
        Select Case bloodDrawState
            Case BloodDrawState.미완료
                lastWhere = $"AND EXISTS(SELECT 1 FROM {la20ymd} WHERE la_gdauto = ch_gdauto AND la_chauto = ch_auto AND la_etc4 = '1') <> 1"
            Case BloodDrawState.완료
                lastWhere = $"AND EXISTS(SELECT 1 FROM {la20ymd} WHERE la_gdauto = ch_gdauto AND la_chauto = ch_auto AND la_etc4 = '1') = 1"
        End Select

        Dim ysCodes As String() = cdcList.Select(Function(s) s.code).ToArray
        ChList = ChData.GetList(ch20ymd, "ch_gdauto, ch_chart, ch_yuhyung, ch_jinchal, ch_yscode",
$"
            {lastWhere}
            AND ch_gubun = '03'
            AND ch_ymd = '{SqlEscape(ymd)}'
            AND ch_yscode IN ('{Join(ysCodes.Select(Function(code) SqlEscape(code)).ToArray, "','")}')
            AND ch_dc <> '1' ")
        Return True

    End Function
    Public Function GetColorFromChart(chart As String, yuhyung As String, Optional bloodDrawState As BloodDrawState = BloodDrawState.완료) As Color
        If ChList Is Nothing Then
            ' Rows load lazily on first use, so the bloodDrawState of that first call decides the
            ' filter for every later call.
            SetCodeColorChList(bloodDrawState)
        End If
        If cdcList.Count = 0 Then Return Nothing
        If ChList Is Nothing OrElse ChList.Count = 0 Then Return Nothing
        Dim ch = ChList.Find(Function(x) x.chart = chart AndAlso x.yuhyung = yuhyung)
        If ch.yscode = "" Then Return Nothing
        Return GetColorFromCode(ch.yscode)
    End Function
    Public Function GetColorFromCode(ysCode As String) As Color
        ' CodeColorModel is a structure, so an unmatched code gives a default model whose color is
        ' empty.
        Return cdcList.Find(Function(x) x.code = ysCode).color
    End Function
End Class
Public Structure CodeColorModel
    Public code As String
    Public color As Color
    Public dup As Integer
    Sub New(bl As BaseListModel)
        code = bl.code
        color = ColorFromArgb_Str(bl.myung)
        ' Val reads the leading number of bl_etc1, so "3" gives 3 and text with no leading digits
        ' gives 0.
        dup = Val(bl.etc1)
    End Sub
End Structure
