Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports cspCalculateStructure.clsBungie
Imports miteNo.modEMRGallevel
Imports cspModCommon
Imports cspModComSpread
Imports cspModels
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "■■■ 재고관리 (신규) ■■■"

    ''' <summary>
    ''' Sends the checked dispensing rows of sprJoje sheet 0 to stock. Rows are split into ordinary
    ''' and DC/감량 lists, and the phamsub tables for every year each record spans are stamped.
    ''' JegoInterface then gets the dispensing date plus the earliest and latest collected dates,
    ''' and JojeList reloads the grid.
    ''' </summary>
    Private Sub 재고전송_Click(sender As Object, e As EventArgs) Handles 재고전송.Click  '재고전송

        ' Returns before any table is created or updated when IsJojeSelected reports no checked
        ' row.
        If IsJojeSelected() = False Then
            modCommon.Msg("체크한 항목이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If modCommon.Msg("해당 기록을 재고로 전송하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        ' Filled during the row scan for both lists, keeping only 8-character SYmd/EYmd values.
        ' Its Min and Max bound the range passed to both JegoInterface calls, so ordinary and DC
        ' records share one range.
        Dim lstYmd As New List(Of String)

        Dim gmCode As String = GmComboBox.SelectedValue
        ' Mid from position 6 drops the first five characters of the combo text, e.g. "12345 name"
        ' becomes "name" after Trim.
        Dim gmMyung As String = Trim(Mid(GmComboBox.Text, 6))
        Dim jojeymd As String = Format(dtiJoje.Value, "yyyyMMdd")

        Dim strSQLi As String

        ' The year of dtiJoje names the tables that TableCreate prepares before any update, e.g.
        ' 2024 gives cj2024 and cp2024.
        Dim intYear As Integer = dtiJoje.Value.Year

        Dim strTable1 As String = "cj" & intYear
        modCommon.TableCreate(modCommon.myCon, "jego", modCommon.WSREC.DBDir, strTable1)

        Dim Pham_strTable As String = "cp" & intYear
        modCommon.TableCreate(modCommon.myCon, "jego", modCommon.WSREC.DBDir, Pham_strTable)

        Dim lstJegoChulgo As New List(Of PhamRecord)
        Dim lstPlDc As New List(Of PhamRecord)

        ' Becomes True once either list has entries. At the end it chooses between reloading
        ' JojeList and showing the "already sent or not sendable" message.
        Dim blBack As Boolean = False

        With sprJoje.Sheets(0)
            Dim PhamRec As PhamRecord
            For i As Integer = 0 To .RowCount - 1

                ' Column "C" holds the row check, read through its Text, so only the exact text
                ' "True" counts as checked.
                If .Cells(i, .Columns("C").Index).Text = "True" Then

                    If TypeOf .Cells(i, 0).Tag Is PhamRecord Then
                        PhamRec = CType(.Cells(i, 0).Tag, PhamRecord)

                        ' Records with JegoGubun "1" or Chk "1" are skipped entirely. They reach
                        ' neither list and add nothing to lstYmd.
                        If PhamRec.JegoGubun <> "1" AndAlso PhamRec.Chk <> "1" Then
                            If PhamRec.SYmd.Length = 8 Then lstYmd.Add(PhamRec.SYmd)
                            If PhamRec.EYmd.Length = 8 Then lstYmd.Add(PhamRec.EYmd)

                            Dim strDC As String = Trim(.Cells(i, .Columns("DC").Index).Value)

                            ' The trimmed DC column decides the route: "DC" and "감량" both go to
                            ' lstPlDc, and any other value, including empty, goes to
                            ' lstJegoChulgo.
                            If strDC = "DC" Then
                                lstPlDc.Add(PhamRec)
                            ElseIf strDC = "감량" Then
                                lstPlDc.Add(PhamRec)
                            Else
                                lstJegoChulgo.Add(PhamRec)
                            End If
                        End If

                    End If
                End If
            Next

            '일반처방 처리
            If lstJegoChulgo.Count > 0 Then
                blBack = True
                For i As Integer = 0 To lstJegoChulgo.Count - 1
                    Dim PhRec As PhamRecord = lstJegoChulgo(i)

                    ' The year comes from Val of the first four characters. A record running from
                    ' 20231215 to 20240110 loops j over 2023 and 2024, updating phamsub2023 and
                    ' phamsub2024.
                    Dim StartYear As Integer = Val(Microsoft.VisualBasic.Left(PhRec.SYmd, 4))
                    Dim EndYear As Integer = Val(Microsoft.VisualBasic.Left(PhRec.EYmd, 4))

                    Dim strTableJoje As String = "cj" & EndYear
                    ' The unit price is looked up once per record in the cj table of EndYear and
                    ' written into the rows of every year in the span.
                    Dim dblDanga As Double = DangaSearch(PhRec.ysCode, strTableJoje)

                    For j As Integer = StartYear To EndYear
                        Dim PhamSub_strTable As String = "phamsub" & j

                        ' Years with no phamsub table are skipped without any message.
                        If TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, PhamSub_strTable, False) Then
                            ' Matches on phamauto, the plAuto text placed as-is inside IN (so it
                            ' can carry several comma-separated ids), chart, pl_ymd year and
                            ' yscode. Rows whose pl_jegogubun is '1' are left alone.
                            strSQLi = String.Format("
UPDATE {0} SET
  pl_jegonum ='99999'  
, pl_gmcode = '{1}' 
, pl_gmmyung = '{2}' 
, pl_danga = {3} 
WHERE pl_phamauto = {4} 
AND pl_auto IN ({5}) 
AND pl_chart = '{6}' 
AND LEFT(pl_ymd, 4) = '{7}' 
AND pl_yscode = '{8}'
AND pl_jegogubun <> '1' ", PhamSub_strTable, gmCode, gmMyung, dblDanga, PhRec.PhAuto, PhRec.plAuto, PhRec.Chart, j, PhRec.ysCode)

                            modCommon.My_EXECUTE(modCommon.myCon, strSQLi, modCommon.WSREC.DBDir)
                        End If
                    Next

                Next

                ' Called once, after all ordinary records are updated, with job "0".
                JegoInterface(Format(dtiJoje.Value, "yyyyMMdd"), "0", lstYmd.Min(), lstYmd.Max())
            End If
            '일반처방 처리(끝)

            'DC 및 감량 처방 처리
            If lstPlDc.Count > 0 Then
                blBack = True
                ' The modal dialog exposes the chosen job. -1 skips every DC update, but blBack is
                ' already True, so the grid still reloads.
                Dim Msg As New FrmEMRYakgukMsg
                Msg.ShowDialog()

                Dim job As Integer = Msg.job
                If job <> -1 Then

                    For i As Integer = 0 To lstPlDc.Count - 1
                        Dim PhRec As PhamRecord = lstPlDc(i)

                        Dim StartYear As Integer = Val(Microsoft.VisualBasic.Left(PhRec.SYmd, 4))
                        Dim EndYear As Integer = Val(Microsoft.VisualBasic.Left(PhRec.EYmd, 4))

                        Dim strTableJoje As String = "cj" & EndYear
                        Dim dblDanga As Double = DangaSearch(PhRec.ysCode, strTableJoje)

                        For j As Integer = StartYear To EndYear
                            Dim PhamSub_strTable As String = "phamsub" & j
                            Dim intSomo As Integer = 0

                            If TableExist(modCommon.myCon, "", modCommon.WSREC.DBDir, PhamSub_strTable, False) Then
                                ' Only when OutAge is 2 is Get_OutSu computed. Otherwise intSomo
                                ' stays 0 and pl_somo is not written, because the SET clause adds
                                ' it only for values above 0.
                                If PhRec.OutAge = 2 Then
                                    intSomo = Get_OutSu(PhRec.Saup, PhRec.Chart, PhRec.Ymd, PhRec.Yuhyung, PhRec.Ilto, PhRec.Chongto,
                                                        PhRec.oIlto, PhRec.oChongto)
                                End If

                                strSQLi = " UPDATE  " & PhamSub_strTable
                                strSQLi &= "  SET pl_gmcode = '" & gmCode & "' "
                                strSQLi &= " , pl_gmmyung = '" & gmMyung & "' "
                                strSQLi &= " , pl_danga = " & dblDanga & " "

                                ' The chosen job goes into pl_gubun. DATE_FORMAT(now()) stamps
                                ' pl_dcdate with the database server's clock as yyyyMMddHHmmss.
                                strSQLi &= " , pl_gubun = '" & job & "' "
                                strSQLi &= " , pl_dcgubun = '2' "
                                strSQLi &= " , pl_dcuser = '" & yUsrR.ID & "' "
                                strSQLi &= " , pl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "

                                ' Job 4 sets pl_jegodcnum and the 'DC 반품' reason. Jobs 0 and 5 set
                                ' pl_jegogubun '1' and the 'DC 폐기' reason, which the ordinary
                                ' UPDATE's filter then excludes. Other job values add neither
                                ' clause.
                                Select Case job
                                    Case 4
                                        strSQLi &= " ,pl_jegodcnum ='99999'  "
                                        strSQLi &= " ,pl_dcsayu = 'DC 반품' "
                                    Case 0, 5
                                        strSQLi &= " ,pl_jegogubun = '1' "
                                        strSQLi &= " ,pl_dcsayu = 'DC 폐기' "
                                End Select

                                If intSomo > 0 Then
                                    strSQLi &= String.Format(" , pl_somo = {0} ", intSomo)
                                End If

                                strSQLi &= " ,pl_dcjojeymd = '" & jojeymd & "' "
                                ' Unlike the ordinary UPDATE, this WHERE clause has no
                                ' pl_jegogubun condition.
                                strSQLi &= " WHERE pl_phamauto = " & PhRec.PhAuto & " "

                                strSQLi &= " AND pl_auto IN (" & PhRec.plAuto & ") "
                                strSQLi &= " AND pl_chart = '" & PhRec.Chart & "' "
                                strSQLi &= " AND LEFT(pl_ymd, 4) = '" & j & "' "
                                strSQLi &= " AND pl_yscode = '" & PhRec.ysCode & "' "

                                modCommon.My_EXECUTE(modCommon.myCon, strSQLi, modCommon.WSREC.DBDir)
                            End If

                        Next 'year

                    Next 'PhamRecord

                    ' Job 0 only updates the tables. Positive jobs, e.g. 4 or 5, also call
                    ' JegoInterface with that job over the lstYmd range.
                    If job > 0 Then
                        JegoInterface(Format(dtiJoje.Value, "yyyyMMdd"), job, lstYmd.Min(), lstYmd.Max())
                    End If

                End If

            End If

            If blBack Then
                JojeList()
            Else
                modCommon.Msg("이미 재고로 전송된 데이터이거나 전송할 수 없는 데이터입니다.", MessageBoxButtons.OK, 1, "")
            End If

        End With

    End Sub

    ''' <summary>
    ''' Writes the check value only when cell 0 is a CheckBoxCellType, so rows with other cell types
    ''' keep their value.
    ''' </summary>
    Private Sub LineSelect(Row As Integer, Bool As Boolean)
        With sprJoje.Sheets(0)
            If TypeOf .Cells(Row, 0).CellType Is CheckBoxCellType Then
                .Cells(Row, 0).Value = Bool
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and the sender's name decides whether rows are checked or
    ''' unchecked. With a block selection (IsBlocked_Spread), each row selected in the active column
    ''' is set. Otherwise only the active row is set.
    ''' </summary>
    Private Sub 줄선택_Click(sender As Object, e As EventArgs) Handles 줄선택.Click, 줄선택취소.Click
        Dim bool As Boolean = IIf(sender.Name = 줄선택.Name, True, False)
        With sprJoje.Sheets(0)
            If modEMRGallevel.IsBlocked_Spread(sprJoje, 0) Then
                For i As Integer = 0 To .RowCount - 1
                    If .IsSelected(i, .ActiveColumnIndex) Then
                        LineSelect(i, bool)
                    End If
                Next
            Else
                LineSelect(.ActiveRowIndex, bool)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shared by three check boxes. blb is True only when chk관리대장 and at least one of chk향정/chk마약
    ''' are checked. pnlSetting is disabled whenever chk관리대장 is checked, whatever the other two
    ''' show.
    ''' </summary>
    Private Sub chk마약향정_CheckedChanged(sender As Object, e As EventArgs) Handles chk관리대장.CheckedChanged, chk향정.CheckedChanged, chk마약.CheckedChanged
        pnlSetting.Enabled = Not chk관리대장.Checked
        Dim blb As Boolean = (chk향정.Checked Or chk마약.Checked) And chk관리대장.Checked
        chk증감량포함조회.Visible = blb
        grp관리대장.Visible = blb
        grp재고.Visible = Not blb
        grp재고Order.Visible = Not blb

        If blb = False Then
            lb기타.Text = "체크박스(C)에 체크 후 우클릭하여 일괄 조제 취소가 가능합니다. 또한 체크 후 출력시 선택출력이 가능합니다."
        Else
            lb기타.Text = "☜ 마우스 커서를 올려보시면 해당 설명이 나타납니다."
        End If
    End Sub

    ''' <summary>
    ''' Loads clsSeek from cspSeek.dll at run time. The text box is replaced only when strYsCode is
    ''' non-blank after YsSearch returns.
    ''' </summary>
    Private Sub txtYsCode_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtYsCode.ButtonCustomClick
        Dim Seek = DllReflection("cspSeek.dll", "clsSeek")
        Dim strYsCode As String = Nothing
        Seek.YsSearch(Nothing, Nothing, "약가구분", "3", strYsCode)
        If Trim(strYsCode) <> "" Then
            txtYsCode.Text = strYsCode
        End If
    End Sub

    ''' <summary>
    ''' Only Enter with numeric text reformats through NumFormat. Non-numeric text stays as typed.
    ''' </summary>
    Private Sub txtYsCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtYsCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(txtYsCode.Text) Then
                txtYsCode.Text = modCommon.NumFormat(txtYsCode.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opened modeless, so this form stays usable while it is open.
    ''' </summary>
    Private Sub btn초기재고등록_Click(sender As Object, e As EventArgs) Handles btn초기재고등록.Click
        Dim f As New frm초기재고등록
        f.Show()
    End Sub

    Private Sub btn구입내역_Click(sender As Object, e As EventArgs) Handles btn구입내역.Click
        ' Passes the shared WSREC, myCon and yUsrR into DrugInList of clsKicho, loaded from
        ' cspKicho.dll.
        DllRef("cspKicho.dll", "clsKicho").DrugInList(WSREC, myCon, yUsrR)
    End Sub

    ''' <summary>
    ''' The sheet named "마약향정" gets a longer export title. Any other sheet is exported under its own
    ''' name.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim title As String
        Dim value As String = sprJoje.ActiveSheet.SheetName
        If (value = "마약향정") Then
            title = "마약향정관리대장"
        Else
            title = sprJoje.ActiveSheet.SheetName
        End If
        modComSpread.SaveExcel(title, sprJoje, True)
    End Sub

    ''' <summary>
    ''' Shows grp기타설명 only in chk관리대장 mode, then tints the hovered label and puts its explanation
    ''' into lb기타.
    ''' </summary>
    Private Sub Label_MouseHover(sender As Object, e As EventArgs) Handles lb감량.MouseHover, lb폐기.MouseHover, lb반품.MouseHover, lb증량.MouseHover

        grp기타설명.Visible = chk관리대장.Checked

        Select Case sender.Name
            Case lb반품.Name
                lb반품.BackColor = Color.FromArgb(179, 245, 179)
                lb기타.Text = "처방 중단(DC) 후 반품 시 처방 수량: 마이너스(-)로 표시됩니다. (기존 처방이 취소되었음을 의미) 실제 재고량: 플러스(+)로 처리됩니다."
            Case lb폐기.Name
                lb폐기.BackColor = Color.FromArgb(179, 245, 226)
                lb기타.Text = "처방 중단(DC) 후 폐기 시 처방 수량: 마이너스(-)로 표시됩니다. (기존 처방이 취소되었음을 의미) 실제 재고량: 변동이 없습니다. "
            Case lb감량.Name
                lb감량.BackColor = Color.FromArgb(255, 179, 179)
                lb기타.Text = "원처방에서 감량 시 처방 수량: 마이너스(-)로 표시됩니다. (기존 처방보다 양이 줄었음을 의미) 실제 재고량: 플러스(+)로 처리됩니다. "
            Case lb증량.Name
                lb증량.BackColor = Color.FromArgb(179, 179, 255)
                lb기타.Text = "원처방에서 증량 시 (예: 퇴원약) 처방 수량: 플러스(+)로 표시됩니다. (기존 처방보다 양이 늘었음을 의미) 실제 재고량: 마이너스(-)로 처리됩니다. "
            Case Else
                lb기타.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Restores the label's white background. For the four labels lb기타 keeps the last explanation,
    ''' and it is cleared only in the Case Else branch.
    ''' </summary>
    Private Sub lb감량_MouseLeave(sender As Object, e As EventArgs) Handles lb감량.MouseLeave, lb폐기.MouseLeave, lb반품.MouseLeave, lb증량.MouseLeave

        grp기타설명.Visible = chk관리대장.Checked

        Select Case sender.Name
            Case lb반품.Name
                lb반품.BackColor = Color.White
            Case lb폐기.Name
                lb폐기.BackColor = Color.White
            Case lb감량.Name
                lb감량.BackColor = Color.White
            Case lb증량.Name
                lb증량.BackColor = Color.White
            Case Else
                lb기타.Text = ""
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Bundles one Pham record with its PhamSub and Ys records from Cs2002.
    ''' </summary>
    Friend Class PhamPl
        Public Property Pham As Cs2002.Pham
        Public Property SubRecord As Cs2002.PhamSub
        Public Property YsRecord As Cs2002.Ys
    End Class

    Partial Public Class JegoCalculate
        ''' <summary>
        ''' The form whose controls SetVariables reads and whose GetHyList it calls.
        ''' </summary>
        Private ReadOnly parentForm As FrmEMRYakGukHistory
        Friend ysCodeList As New List(Of String)
        Friend hyList As New List(Of String)
        ''' <summary>
        ''' Tuples returned by GetHyList. Only their Item1 values are kept in ysCodes.
        ''' </summary>
        Friend hyTpList As New List(Of Tuple(Of String, String, String, String))
        Friend ysCodes As New List(Of String)
        ''' <summary>
        ''' Stays Nothing until SetBaseYmd finds a row, and keeps its previous value when the query
        ''' returns none.
        ''' </summary>
        Friend Property BaseYmd As String = Nothing

        Public Sub New(parentForm As FrmEMRYakGukHistory)
            Me.parentForm = parentForm
        End Sub

        Public Sub ClearVariables()
            ysCodeList.Clear()
            hyList.Clear()
            hyTpList.Clear()
            ysCodes.Clear()
        End Sub

        ''' <summary>
        ''' Clears first, so repeated calls never accumulate entries. Then it gathers code filters
        ''' from txtYsCode and cmb약수가Hy, plus category filters from the check boxes, and asks
        ''' GetHyList using today's date.
        ''' </summary>
        Public Sub SetVariables()
            ClearVariables()

            If Trim(parentForm.txtYsCode.Text) <> "" Then ysCodeList.Add(parentForm.txtYsCode.Text.Trim())
            If csCombo.SelectedValue(parentForm.cmb약수가Hy, 0) <> "" Then ysCodeList.Add(csCombo.SelectedValue(parentForm.cmb약수가Hy, 0))

            ' chk일반 adds both "0" and the empty string, so blank categories count as ordinary.
            If parentForm.chk일반.Checked Then hyList.AddRange(New String() {"0", ""})
            If parentForm.chk향정.Checked Then hyList.Add("1")
            If parentForm.chk마약.Checked Then hyList.Add("2")

            hyTpList = parentForm.GetHyList(Date.Now.ToString("yyyyMMdd"), ysCodeList, hyList)
            ysCodes = hyTpList.Select(
                Function(s) s.Item1
                ).ToList()
        End Sub

        ''' <summary>
        ''' Takes ij_ymd from whichever single initjego row LIMIT 1 returns, since the query has no
        ''' ORDER BY.
        ''' </summary>
        Private Sub SetBaseYmd()
            Dim strSQL As String
            Dim dtTemp As DataTable
            '기초재고 목록 조회
            strSQL = vbNewLine & "SELECT ij_ymd FROM initjego LIMIT 1"
            dtTemp = modCommon.My_SELECT(myCon, strSQL, WSREC.DBDir)

            If dtTemp.Rows.Count > 0 Then
                BaseYmd = dtTemp.Rows(0)("ij_ymd")
            End If

            dtTemp.Dispose()
        End Sub

    End Class

End Class
