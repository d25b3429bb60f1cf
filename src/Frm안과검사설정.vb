' Lets the user lay out eye exam codes on a grid where each code's row and column are its stored
' position. ListLoad resets the first sheet to 50 rows and places each stored code at its row and
' column index. Saving reads every non-blank cell back and rejects the whole save if any code
' repeats ignoring case; otherwise it calls Delete, then Save per code, then reloads. The Insert
' and Delete keys add or remove grid rows.
Imports cspModCommon
Imports cspVarSetup.clsVarSetup

Public Class Frm안과검사설정
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return spr.Sheets(0)
        End Get
    End Property

    Private ReadOnly mUsrR As userRecord

    Sub New(mUsrR As userRecord)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call ListLoad()

        Me.mUsrR = mUsrR

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub


    Private Sub ListLoad()

        Dim list = EyeExamCodeData.GetList("eec_code, eec_rowindex, eec_colindex", "ORDER BY eec_rowindex, eec_colindex")

        Sv.RowCount = 0
        Sv.RowCount = 50

        For Each i In list
            ' Grows the grid when a stored position lies past its last row: for example, rowindex
            ' 50 gives 53 rows.
            If i.rowindex >= Sv.RowCount Then Sv.RowCount = i.rowindex + 3
            Sv.Cells(i.rowindex, i.colindex).Value = i.code
        Next

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim overLabCodeList As List(Of String) = New List(Of String)()
        Dim eecList = GetEecList(overLabCodeList)
        If overLabCodeList.Count > 0 Then
            modCommon.Msg(String.Format("다음 코드가 중복되었습니다. 확인해주세요!!" & vbNewLine & "-----------------------------------------" & vbNewLine & "{0}",
                                        Join(overLabCodeList.Select(Function(x) $" ▶ {x}").ToArray(), vbNewLine)), MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Reached only after the duplicate check passes, so a rejected save leaves the stored
        ' codes untouched.
        Call EyeExamCodeData.Delete(mUsrR)

        If eecList.Count > 0 Then
            For Each i In eecList
                Call EyeExamCodeData.Save(i, mUsrR)
            Next
        End If

        modCommon.Msg("저장되었습니다.!!", MessageBoxButtons.OK, 1, "")

        Call ListLoad()
    End Sub


    Private Function GetEecList(ByRef overLabCodeList As List(Of String)) As List(Of EyeExamCodeModel)
        Dim totalList = New List(Of EyeExamCodeModel)
        For row = 0 To Sv.RowCount - 1
            For col = 0 To Sv.ColumnCount - 1
                Dim lab = Trim(Sv.Cells(row, col).Value)
                If lab <> "" Then
                    Dim m = New EyeExamCodeModel
                    m.code = lab
                    m.rowindex = row
                    m.colindex = col
                    ' Matching ignores case, but the report list is checked with case: for cells
                    ' "A1", "a1", "A1", both "a1" and "A1" are reported.
                    If totalList.FindAll(Function(x) x.code?.ToLower() = lab?.ToLower()).Count > 0 Then
                        If overLabCodeList.Contains(lab) = False Then
                            overLabCodeList.Add(lab)
                        End If
                    End If
                    ' Duplicates are kept in the result, but the caller stops before saving when
                    ' any were found.
                    totalList.Add(m)
                End If
            Next
        Next
        Return totalList
    End Function


    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call ListLoad()
    End Sub

    Private Sub spr_KeyDown(sender As Object, e As KeyEventArgs) Handles spr.KeyDown
        Dim r = Sv.ActiveRowIndex
        Select Case e.KeyCode
            Case Keys.Insert
                ' With no active row (index below 0), the new row goes in at the top.
                Sv.AddRows(If(r < 0, 0, r), 1)
            Case Keys.Delete
                If Sv.RowCount = 0 OrElse r < 0 Then Exit Sub
                Sv.RemoveRows(r, 1)
        End Select
    End Sub
End Class
