' Saves whichever code tab is selected on the form back to the database: checked subcodes,
' equipment value rows, equipment return rows, interface rows, one equipment formula, code colours
' or TAT values. cmdSave_Click checks the user's insert right, then picks one save routine by tab
' index. Most grid-based routines first delete every stored row for the chosen equipment (and
' interface kind), then write each qualifying grid row back with REPLACE INTO, building SQL text
' whose string values pass through SqlEsc. Each routine reads the equipment number from the first
' two characters of its combo box, and most clear or reload their tab after a successful write.
Imports cspModels
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " 제어판 이벤트 "

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Only a user whose aInsert flag trims to exactly "1" may save. Anyone else sees the
        ' message and nothing is written.
        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' Tab order decides the routine: 0 subcodes, 1 equipment values, 2 return values, 3
        ' interface rows, 4 equipment formula, 5 code colours, 6 TAT values.
        Select Case sTabCode.SelectedTabIndex
            Case 0
                ' Tabs 0 to 3 and 5 run inside Transaction on myCon. Their row-level failures are
                ' logged and rethrown, so the error reaches Transaction.
                Transaction(myCon, AddressOf GsSave)
            Case 1
                Transaction(myCon, AddressOf EqSave)
            Case 2
                Transaction(myCon, AddressOf ErSave)
            Case 3
                Transaction(myCon, AddressOf IFSave)
            Case 4
                ' The formula save and the TAT save are called directly, not through Transaction.
                EqFormulaSave()
            Case 5

                ' The colour control's Save is wrapped in a lambda so it can be passed to
                ' Transaction like the other save routines.
                Transaction(myCon, Sub() User코드색상등록1.Save())
            Case 6
                TATSave()
        End Select
    End Sub

#End Region

#Region " 전자인터페이스 서브코드 관련 "

    ''' <summary>
    ''' Collects every grid row that carries a Kgs record, copies the TAT cell into it, sends the
    ''' whole list to KgsRepository in one Update, and then reloads the grid.
    ''' </summary>
    Private Sub TATSave()
        Dim sp = sprTatList.ActiveSheet

        Dim listKgs As New List(Of Cs2002.Kgs)
        ' GetLastNonEmptyRow returns -1 for an empty sheet. In that case the loop does not run,
        ' and Update receives an empty list.
        For row = 0 To sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' The record object sits in the Tag of the 검사코드 cell. Rows whose Tag is Nothing, such
            ' as blank rows, are left out of the update.
            Dim vKgs As Cs2002.Kgs = CellX(sp, row, sp.Columns("검사코드").Index).Tag
            If vKgs IsNot Nothing Then

                ' Val reads leading digits and ignores the rest, then the result is stored as an
                ' Integer. For example, "48h" gives 48 and a blank cell gives 0.
                Dim vTat As Integer = Val(CellX(sp, row, sp.Columns("TAT").Index).Value)
                vKgs.Tat = vTat

                listKgs.Add(vKgs)
            End If

        Next

        ' The list is reloaded after the update so the grid shows the values as stored.
        KgsRepository.Update(listKgs)
        TATListLoad()

    End Sub

#End Region

#Region " 장비 계산식 처리"

    ''' <summary>
    ''' Validates the equipment, code and formula inputs in that order, stops at the first one
    ''' missing with a message, and then marks one eqvalue row as having a formula.
    ''' </summary>
    Private Sub EqFormulaSave()
        Dim EqId As Integer            '장비일련번호
        Dim EvLink As Integer      '일련번호
        Dim vFormula As String     '계산식
        Dim Sqls As String = ""

        ' The combo text must start with a two-digit number. For example, "07 Analyzer" gives EqId
        ' 7.
        If IsNumeric(Strings.Left(cmbEquip3.Text, 2)) = False Then
            Msg("검사장비를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        Else
            EqId = Strings.Left(cmbEquip3.Text, 2)
        End If

        ' The code combo must start with ten numeric characters, which become the ev_link value.
        If IsNumeric(Strings.Left(cmbCode.Text, 10)) = False Then
            Msg("검사코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        Else
            EvLink = Strings.Left(cmbCode.Text, 10)
        End If

        vFormula = Trim(txtFormula.Text)
        If Trim(vFormula) = "" Then
            Msg("계산식을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Sets ev_fcheck to '1' together with the formula text. If no row matches the equipment
        ' and link, nothing is updated and no message is shown.
        Try
            Sqls = " UPDATE eqvalue SET "
            Sqls &= " ev_fcheck = '1', "
            Sqls &= " ev_formula = '" & SqlEsc(vFormula) & "' "
            Sqls &= " WHERE ev_equipno = " & EqId & " "
            Sqls &= " AND ev_link = " & EvLink & " "
            My_EXECUTE(myCon, Sqls, WSREC.DBDir)
        Catch ex As Exception
            ' On failure the SQL is logged and the routine returns before EFClear, so the inputs
            ' stay on screen.
            ErrLog2(Sqls, True)
            Exit Sub
        End Try

        EFClear()
    End Sub

#End Region

#Region " 장비/서브코드 수정/저장 처리"

    ''' <summary>
    ''' Rewrites the whole eqvalue set of one equipment from the sprEqSub grid. It writes one
    ''' REPLACE per row that has a positive link number. When a row names a subcode and a dup, it
    ''' also points the matching kgs row back to that link.
    ''' </summary>
    Private Sub EqSave()

        Dim sP As FarPoint.Win.Spread.SheetView
        Dim nLastRow As Integer         '라스트로우번수
        Dim Row As Integer              '로우번수


        Dim Sqls As String = ""
        Dim EqId As Integer

        ' A combo text without a numeric two-character prefix ends the save silently, before
        ' anything is deleted.
        If IsNumeric(Strings.Left(cmbEquip.Text, 2)) = True Then
            EqId = Strings.Left(cmbEquip.Text, 2)
        Else
            Exit Sub
        End If

        sP = sprEqSub.ActiveSheet
        '라스트로우 구하기
        nLastRow = sP.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        '전번호저장
        Try
            ' Every eqvalue row of this equipment is removed before the grid is written back. An
            ' empty grid leaves the equipment with no rows. The save runs in one transaction, so a
            ' failing row rolls the delete back and every stored row stays.
            Sqls = " DELETE FROM eqvalue "
            Sqls &= " WHERE ev_equipno = " & EqId & " "
            My_EXECUTE(myCon, Sqls, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sqls, True)
            Exit Sub
        End Try

        ' This check comes after the delete, so an empty grid still clears the stored rows.
        If nLastRow = -1 Then
            Exit Sub
        End If

        Dim EvLink As Integer           '연동코드
        Dim SubCode As String                '서브코드
        Dim Dup As Integer              '중복방지
        Dim SubMyung As String               '서브코드명(영문명포함)
        Dim SubMyung1 As String = ""           '서브코드명(한글명)
        Dim vFormat As String                '형식(K:Key:NOA,N:숫자,S:문자)
        Dim Sval As String = ""                 '데이타
        Dim C1 As String              '코드정의
        Dim C2 As String              '경고상한치
        Dim C3 As String              '경고하한치
        Dim C5 As String              '조회여부
        Dim SinterFace As String        'Interface명
        Dim vDigit As Integer           '소숫점자릿수
        ' Sunit is only set by the comma form; a row without commas gets an empty unit.
        Dim Sunit As String = ""           '단위

        For Row = 0 To nLastRow
            ' EvLink is not reset per row. A row whose first cell is not numeric is saved under
            ' the link of the last numeric row above it. Rows before the first numeric one keep 0
            ' and are skipped.
            If IsNumeric(sP.GetText(Row, 0)) Then
                EvLink = sP.GetText(Row, 0)
            End If

            If EvLink > 0 Then
                SubMyung = Trim(sP.GetText(Row, 1))       '영문명
                ' These values are reset for each row so that a row without the comma form does
                ' not inherit the name, unit, subcode or dup of the previous row.
                SubMyung1 = ""
                Sunit = ""
                SubCode = ""
                Dup = 0

                If Trim(SubMyung) <> "" Then
                    ' The comma form is "English name, second name, subcode, dup, unit", e.g.
                    ' "WBC, White cells, WB01, 1, 10^3/uL" gives SubCode "WB01", Dup 1 and unit
                    ' "10^3/uL". Once a comma is present, missing trailing parts are left empty.
                    Dim aryX() As String = Split(SubMyung, ",")
                    ' With no comma, the whole cell becomes the English name and SubCode stays
                    ' empty, so no interface name lookup can match and no kgs link is written.
                    If UBound(aryX) > 0 Then
                        SubMyung = Trim(aryX(0))
                        SubMyung1 = Trim(aryX(1))
                        SubCode = If(UBound(aryX) >= 2, Trim(aryX(2)), "")
                        If UBound(aryX) >= 3 AndAlso IsNumeric(Trim(aryX(3))) Then
                            Dup = Trim(aryX(3))
                        End If

                        Sunit = If(UBound(aryX) >= 4, Trim(aryX(4)), "")
                    Else
                        SubMyung = Trim(SubMyung)
                    End If
                End If


                Sval = GetStr(Trim(sP.GetText(Row, 2)), 0)
                ' Only the first character of the format cell is stored. A blank cell is stored as
                ' "0".
                vFormat = Strings.Left(sP.GetText(Row, 4), 1)       ' G:Group,K:Key,N:숫자,S:문자)

                If Trim(vFormat) = "" Then
                    vFormat = "0"
                End If

                vDigit = 0
                ' A non-numeric digit count is stored as 0.
                If IsNumeric(sP.GetText(Row, 5)) Then
                    vDigit = CInt(sP.GetText(Row, 5))
                End If

                C1 = Trim(sP.GetText(Row, 6))
                C2 = Trim(sP.GetText(Row, 7))
                C3 = Trim(sP.GetText(Row, 8))

                C5 = CStr(0)
                ' A ticked checkbox stores "1". Any other cell value stores "0". The same rule
                ' applies to column 10 below.
                If sP.Cells(Row, 9).Value = True Then
                    C5 = "1"
                End If
                Dim C7 As String = CStr(0)
                If sP.Cells(Row, 10).Value = True Then
                    C7 = "1"
                End If

                Dim C8 As String
                C8 = Trim(sP.GetText(Row, 11))
                ' The interface name comes from gs_etc1 of the kgs row with this subcode and dup.
                ' When none is found, the English name is used instead.
                SinterFace = intfNameSeek(SubCode, Dup)
                If Trim(SinterFace) = "" Then SinterFace = Trim(SubMyung)

                Try
                    ' Columns map by position: SubCode goes to ev_code, the second name to
                    ' ev_subcode, the unit to ev_sampletype, C1 to C3 to the limit, positive and
                    ' negative columns, the interface name to ev_etc1, cell 2 to ev_etc2, and
                    ' column 11 text to ev_formula.
                    Sqls = " REPLACE INTO eqvalue "
                    Sqls &= " ( ev_equipno, ev_link, ev_code, ev_subcode, ev_dup, ev_submyung, ev_format, ev_digit, ev_sampletype, ev_limitvalue, ev_posvalue, ev_negvalue, "
                    Sqls &= " ev_etc1, ev_etc2, ev_etc3, ev_check, ev_fcheck, ev_formula, ev_etc4, ev_etc5 ) "
                    Sqls &= " VALUES ( "

                    Sqls &= " " & EqId & ", " & EvLink & ", '" & SqlEsc(SubCode) & "', '" & SqlEsc(SubMyung1) & "', " & Dup & ", '" & SqlEsc(SubMyung) & "', '" & SqlEsc(vFormat) & "', " & vDigit & ", "

                    Sqls &= " '" & SqlEsc(Sunit) & "', '" & SqlEsc(C1) & "', '" & SqlEsc(C2) & "', '" & SqlEsc(C3) & "', '" & SqlEsc(SinterFace) & "', '" & SqlEsc(Sval) & "', '', "
                    Sqls &= " '" & C5 & "', '" & C7 & "', '" & SqlEsc(C8) & "', '', '' ) "
                    My_EXECUTE(myCon, Sqls, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(Sqls, True)
                    ' Rethrowing ends the loop, so later rows are not written. The caller's
                    ' Transaction receives the exception.
                    Throw
                End Try

                ' The kgs link is written only when the comma form supplied both a subcode and a
                ' positive dup. For example, "WB01" with dup 1 sets gs_link of that kgs row to the
                ' current EvLink.
                If Trim(SubCode) <> "" And Dup > 0 Then
                    Try
                        Sqls = " UPDATE kgs SET "
                        Sqls &= " gs_link = " & EvLink & " "
                        Sqls &= " WHERE gs_code = '" & SqlEsc(SubCode) & "' "
                        Sqls &= " AND gs_dup = " & Dup & " "
                        My_EXECUTE(myCon, Sqls, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(Sqls, True)
                        Throw
                    End Try
                End If
            End If

        Next Row

        sP = Nothing
        EqClear()
    End Sub

    ''' <summary>
    ''' Returns the trimmed gs_etc1 of the first kgs row that matches the code and dup. It returns
    ''' an empty string when no row matches or when the query fails (after logging the query).
    ''' </summary>
    Private Function intfNameSeek(ysCode As String, Dup As Integer) As String
        Dim Rs As DataTable = Nothing
        Dim Sin As String = ""

        Try
            Sin = " SELECT gs_etc1 FROM kgs "
            Sin &= " WHERE gs_code = '" & SqlEsc(ysCode) & "' "
            Sin &= " AND gs_dup = " & Dup & " "
            Rs = My_SELECT(myCon, Sin, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sin, True)
            Return ""
        End Try

        If Rs.Rows.Count = 0 Then
            intfNameSeek = ""
        Else
            ' Appending "" turns a database null into an empty string before Trim.
            intfNameSeek = Trim(Rs.Rows(0)("gs_etc1") & "")
        End If

        Rs = Nothing
    End Function

    ''' <summary>
    ''' A null value becomes an empty string. Anything else is escaped by MySqlHelper so that quotes
    ''' and backslashes can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function SqlEsc(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

#End Region

#Region " 반환 서브코드"

    ''' <summary>
    ''' Rewrites the eqreturn rows of one equipment from the sprReturn grid. It deletes them all,
    ''' then writes one positional REPLACE per row with a positive link. Any non-numeric cell is
    ''' stored as 0.
    ''' </summary>
    Private Sub ErSave()
        If IsNumeric(Strings.Left(cmbEquip1.Text, 2)) = False Then
            Exit Sub
        End If

        Dim EqId As Integer
        Dim Row As Integer              '로우번수
        Dim nLastRow As Integer         '라스트로우번수
        Dim Sqls As String = ""
        Dim Spread As FarPoint.Win.Spread.SheetView

        ' The combo prefix becomes the equipment number. For example, "12 Analyzer" gives 12.
        EqId = Strings.Left(cmbEquip1.Text, 2)

        Dim EvLink As Integer
        Dim Dup As Integer
        Dim SubCode As String
        Dim vcheck As Integer
        Dim Min As Integer
        Dim Max As Integer
        Dim Norm1 As Integer
        Dim Norm2 As Integer
        Dim Pmin As Integer
        Dim Pthre As Integer
        Dim Pval As Integer
        Dim Pcmp As Integer
        Dim Crct As Integer
        Dim Pstr As Integer
        Dim Pstp As Integer

        Spread = sprReturn.ActiveSheet
        nLastRow = Spread.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        Sqls = " DELETE FROM eqreturn "
        Sqls &= " WHERE er_equipno = " & EqId & " "

        '전번호저장
        Try
            My_EXECUTE(myCon, Sqls, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sqls, True)
            Exit Sub
        End Try

        If nLastRow = -1 Then
            Exit Sub
        End If


        For Row = 0 To nLastRow
            ' Unlike EqSave, EvLink is reset to 0 here, so rows without a numeric link are skipped
            ' rather than inheriting the previous link.
            If IsNumeric(Spread.GetText(Row, 0)) Then
                EvLink = Spread.GetText(Row, 0)
            Else
                EvLink = 0
            End If

            If EvLink > 0 Then
                If IsNumeric(Spread.GetText(Row, 1)) Then
                    Dup = Spread.GetText(Row, 1)
                Else
                    Dup = 0
                End If

                ' Only the first character of the trimmed subcode cell is kept.
                SubCode = Strings.Left(Strings.Trim(Spread.GetText(Row, 2)), 1)

                ' Numeric text is converted to Integer by rounding. For example, "3.7" is stored
                ' as 4. The same conversion applies to every numeric column below.
                If IsNumeric(Spread.GetText(Row, 3)) Then
                    Min = Spread.GetText(Row, 3)
                Else
                    Min = 0
                End If

                If IsNumeric(Spread.GetText(Row, 4)) Then
                    Max = Spread.GetText(Row, 4)
                Else
                    Max = 0
                End If

                If IsNumeric(Spread.GetText(Row, 5)) Then
                    Norm1 = Spread.GetText(Row, 5)
                Else
                    Norm1 = 0
                End If

                If IsNumeric(Spread.GetText(Row, 6)) Then
                    Norm2 = Spread.GetText(Row, 6)
                Else
                    Norm2 = 0
                End If

                If IsNumeric(Spread.GetText(Row, 7)) Then
                    Pmin = Spread.GetText(Row, 7)
                Else
                    Pmin = 0
                End If

                If IsNumeric(Spread.GetText(Row, 8)) Then
                    Pthre = Spread.GetText(Row, 8)
                Else
                    Pthre = 0
                End If

                If IsNumeric(Spread.GetText(Row, 9)) Then
                    Pval = Spread.GetText(Row, 9)
                Else
                    Pval = 0
                End If

                If IsNumeric(Spread.GetText(Row, 10)) Then
                    Pcmp = Spread.GetText(Row, 10)
                Else
                    Pcmp = 0
                End If

                If IsNumeric(Spread.GetText(Row, 11)) Then
                    Crct = Spread.GetText(Row, 11)
                Else
                    Crct = 0
                End If

                If IsNumeric(Spread.GetText(Row, 12)) Then
                    vcheck = Spread.GetText(Row, 12)
                Else
                    vcheck = 0
                End If

                If IsNumeric(Spread.GetText(Row, 13)) Then
                    Pstr = Spread.GetText(Row, 13)
                Else
                    Pstr = 0
                End If

                If IsNumeric(Spread.GetText(Row, 14)) Then
                    Pstp = Spread.GetText(Row, 14)
                Else
                    Pstp = 0
                End If

                Try
                    ' No column list is given, so the value order must match the eqreturn table
                    ' order. Grid column 12 (vcheck) is written after Crct, and the two trailing
                    ' columns get a single space each.
                    Sqls = " REPLACE INTO eqreturn VALUES ( "
                    Sqls &= " " & EqId & ", " & EvLink & ", " & Dup & ", '" & SqlEsc(SubCode) & "', "
                    Sqls &= " " & Min & ", " & Max & ", " & Norm1 & ", "
                    Sqls &= " " & Norm2 & ", " & Pmin & ", " & Pthre & ", "
                    Sqls &= " " & Pval & ", " & Pcmp & ", " & Crct & ", "
                    Sqls &= " " & vcheck & ", " & Pstr & ", " & Pstp & ", ' ', ' ' ) "
                    My_EXECUTE(myCon, Sqls, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(Sqls, True)
                    Throw
                End Try
            End If
        Next Row
        Spread = Nothing
        RvClear()
    End Sub

#End Region

#Region " 인터 페이스 관련 "

    ''' <summary>
    ''' Replaces the rows of one equipment and one interface kind in eqintf with the sprInterface
    ''' grid rows whose first cell holds a positive number.
    ''' </summary>
    Private Sub IFSave()
        Dim EqId As Integer                    '장비코드
        Dim sP As FarPoint.Win.Spread.SheetView
        Dim nLastRow As Integer         '라스트로우번수
        Dim Row As Integer              '로우번수
        Dim Sqls As String = ""
        Dim iCode As String                 '인터페이스코드
        Dim Irow As Integer
        Dim iType As String
        Dim iName As String
        Dim iSave As String
        Dim iSample As String

        If IsNumeric(Strings.Left(cmbEquip2.Text, 2)) = False Then
            Msg("장비선택이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        EqId = Strings.Left(cmbEquip2.Text, 2)

        '인터페이스 종류
        iCode = Strings.Left(cmbIntfCode.Text, 2)

        ' The interface kind is the first two characters of the interface combo. A blank prefix
        ' stops the save with a message before anything is deleted.
        If Trim(iCode) = "" Then
            Msg("인터페이스 종류를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sP = sprInterface.ActiveSheet
        '라스트로우 구하기
        nLastRow = sP.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        '전번호저장
        Try
            ' The delete is limited to this equipment and interface kind, so other interface kinds
            ' of the same equipment keep their rows.
            Sqls = " DELETE FROM eqintf "
            Sqls &= " WHERE eif_equipno = " & EqId & " "
            Sqls &= " AND eif_intfcode = '" & SqlEsc(iCode) & "' "
            My_EXECUTE(myCon, Sqls, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(Sqls, True)
            Exit Sub
        End Try

        If nLastRow = -1 Then
            Exit Sub
        End If

        For Row = 0 To nLastRow

            If IsNumeric(sP.GetText(Row, 0)) Then
                Irow = sP.GetText(Row, 0)
            Else
                Irow = 0
            End If
            ' Rows whose first cell is not a positive number are skipped.
            If Irow > 0 Then
                ' The name column is always written as an empty string.
                iName = ""
                ' Only the first character of the trimmed type cell is stored.
                iType = Strings.Left(Strings.Trim(sP.GetText(Row, 1)), 1)
                iSave = SqlStr(Strings.RTrim(sP.GetText(Row, 2)), 0)
                ' A ticked sample checkbox stores "1". Anything else stores "0".
                If sP.Cells(Row, 3).Value = True Then
                    iSample = "1"
                Else
                    iSample = "0"
                End If
                Try
                    ' This is a positional insert like eqreturn, so the value order must match the
                    ' eqintf table order. The last two columns get a single space each.
                    Sqls = " REPLACE INTO eqintf VALUES ( "
                    Sqls &= " " & EqId & ", '" & SqlEsc(iCode) & "', " & Irow & ", '" & SqlEsc(iType) & "', "
                    Sqls &= " '" & iName & "', '" & iSave & "', '" & iSample & "', ' ', ' ' ) "
                    My_EXECUTE(myCon, Sqls, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(Sqls, True)
                    Throw
                End Try
            End If
        Next Row
        sP = Nothing
        IFClear()
    End Sub

#End Region

#Region "서브코드 수정/저장 처리"
    ''' <summary>
    ''' Validates the code and middle category, builds the Kgs models for the code, replaces every
    ''' stored Kgs row of that code with them, and then clears the form.
    ''' </summary>
    Private Sub GsSave()
        Dim ysCode As String = Trim(txtCode.Text)
        Dim MidCode As String = Strings.Left(cmbMidCode.Text, 3)

        If ValidGsSave(ysCode, MidCode) Then

            ' Non-numeric codes are uppercased before use, so "ab12" is saved as "AB12". Numeric
            ' codes are kept as typed.
            If IsNumeric(ysCode) = False Then
                ysCode = UCase(ysCode)
            End If

            Dim listKgsModel = GetKgsModels(ysCode, MidCode)

            ' The empty-list check comes before the delete, so the stored rows survive when the
            ' grid yields no models.
            If listKgsModel.Count = 0 Then
                Msg("서브코드를 입력해야합니다. !!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' All rows of the code are deleted first, so subcodes removed from the grid are also
            ' removed from the table.
            KgsRepository.Delete(ysCode)
            For Each kgsModel In listKgsModel
                KgsRepository.Save(kgsModel)
            Next

            Clear()
            txtCode.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Checks the code first and then the middle category. The message and the focus go to the
    ''' first field that is empty.
    ''' </summary>
    Private Function ValidGsSave(ysCode As String, midCode As String) As Boolean
        If ysCode = "" Then
            Msg("저장할 코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Return False
        End If

        If midCode = "" Then
            Msg("중분류 코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbMidCode.Focus()
            Return False
        End If

        Return True
    End Function

#End Region

End Class
