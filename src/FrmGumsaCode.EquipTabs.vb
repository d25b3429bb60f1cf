' Backs the equipment tabs of the code registration form. It loads the equipment number from the
' first two characters of each equipment combo and reloads that tab's data whenever a combo
' changes. It also builds a calculation formula in txtFormula one token at a time. Each token
' comes from sprList, is checked against the previous token with FormulaSelect and
' FormulaValidate, and is stored followed by a Chr(5) separator, which btnBackSpace and
' lastFormulaSeek rely on when splitting the text. The Delete button removes rows from the table
' that matches the selected tab.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports DevExpressLib.ComboBoxEditL.Extensions

Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reads the selected value of cmbTATKind through the GetValue extension imported from
    ''' DevExpressLib.ComboBoxEditL.Extensions.
    ''' </summary>
    Private ReadOnly Property TATmidcode As String
        Get
            Return cmbTATKind.GetValue()
        End Get
    End Property
    Private Sub FrmGumsaCode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tables are created before any combo or list is loaded, so the loading steps below
        ' run against tables that are in place.
        Call TableCreate(myCon, "", WSREC.DBDir, "equipment")
        Call TableCreate(myCon, "", WSREC.DBDir, "eqvalue")

        Call SpreadSetCursor(Me)

        Call MidCodeLoad()
        Call ComboboxKinds(cmbTATKind, True)
        sTabLab.SelectedTabIndex = 0
        sTabCode.SelectedTabIndex = 0 '코드등록 Tab

        Call ComboSet()
        Me.Text = "검사코드등록【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"
        Call SeekMidLoad(0)

        ' The flag is set only after every loading step above has finished.
        FormLoadChk = True
    End Sub
    Private Sub evCodeComboSet(ByVal equipNO As Integer)
        Dim rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim lvalue As String
        ' The typed text is saved before Items.Clear and written back afterwards, so the user's
        ' current entry survives the reload.
        Dim oldTxt As String = Me.cmbCode.Text
        Me.cmbCode.Items.Clear()
        Me.cmbCode.Text = oldTxt

        Try
            SQL = " SELECT * FROM eqvalue "
            SQL = SQL & " WHERE ev_equipno = " & equipNO & " "
            SQL = SQL & " ORDER BY ev_link ASC "
            ' If the query fails, the error is logged and the combo is left empty.
            rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL, True)

            Exit Sub
        End Try

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If
        For Each r1 As DataRow In rs.Rows
            lvalue = r1!ev_link
            ' LSet pads or cuts ev_link to a fixed 10 characters, so ev_link 12 with ev_etc1 "ABC"
            ' becomes "12" plus eight spaces, a space, then "ABC". cmbCode_SelectedIndexChanged
            ' depends on this width when it reads the first 10 characters back.
            Me.cmbCode.Items.Add(LSet(lvalue, 10) & " " & Trim(r1!ev_etc1 & ""))
        Next
        rs = Nothing
    End Sub

    Private Sub cmbCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCode.SelectedIndexChanged
        Dim equipNO As Integer
        Dim lvalue As Integer
        Dim vEquip As String
        Dim vCode As String

        ' The equipment number is taken from the first two characters, so "03 ..." gives 3. Text
        ' that is empty or not numeric stops the handler.
        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip3.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        vCode = Microsoft.VisualBasic.Left(Me.cmbCode.Text, 10)
        ' Val ignores the padding, so "12        " gives 12. A result below 1, such as non-numeric
        ' text giving 0, loads nothing.
        If Val(vCode) < 1 Then Exit Sub
        lvalue = CInt(Val(vCode))

        eqFormulaLoad(equipNO, lvalue)
    End Sub
    ''' <summary>
    ''' Puts ev_formula from the first row matching the equipment and link into txtFormula. If no
    ''' row matches or the query fails, txtFormula keeps its current text.
    ''' </summary>
    Private Sub eqFormulaLoad(ByVal equipNO As Integer, ByVal evLink As Integer)
        Dim rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim eqFormula As String

        Try
            SQL = " SELECT * FROM eqvalue "
            SQL = SQL & " WHERE ev_equipno = " & equipNO & " "
            SQL = SQL & " AND ev_link = " & evLink & " "

            rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(SQL, True)

            Exit Sub
        End Try

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Exit Sub
        End If
        ' Appending "" turns a DBNull field into an empty string before Trim.
        eqFormula = Trim(rs.Rows(0)("ev_formula") & "")
        rs = Nothing

        Me.txtFormula.Text = eqFormula
    End Sub
    ''' <summary>
    ''' The list is rebuilt each time it opens, so it always reflects the equipment currently shown
    ''' in cmbEquip3.
    ''' </summary>
    Private Sub cmbCode_DropDown(sender As Object, e As EventArgs) Handles cmbCode.DropDown
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip3.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Call evCodeComboSet(equipNO)
    End Sub

    Private Sub cmbEquip_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEquip.SelectedIndexChanged
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Call EquipSubLoad(equipNO)
    End Sub
    Private Sub cmbEquip1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEquip1.SelectedIndexChanged
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip1.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Call EquipRtnLoad(equipNO)
    End Sub
    Private Sub cmbEquip2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEquip2.SelectedIndexChanged
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip2.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        ' The interface code is only checked for being blank, not for being numeric. This handler
        ' and cmbIntfCode_SelectedIndexChanged both reload once both combos hold a value.
        Dim vInfCode As String
        vInfCode = Microsoft.VisualBasic.Left(Me.cmbIntfCode.Text, 2)
        If Trim(vInfCode) = "" Then Exit Sub
        Call EquipInftLoad(equipNO, vInfCode)
    End Sub

    Private Sub cmbEquip3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEquip3.SelectedIndexChanged
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip3.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Call evCodeLoad(equipNO)
    End Sub

    Private Sub cmbIntfCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIntfCode.SelectedIndexChanged
        Dim equipNO As Integer
        Dim vEquip As String

        ' The equipment number comes from cmbEquip2, the same combo that
        ' cmbEquip2_SelectedIndexChanged reads.
        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip2.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Dim vInfCode As String
        vInfCode = Microsoft.VisualBasic.Left(Me.cmbIntfCode.Text, 2)
        If Trim(vInfCode) = "" Then Exit Sub
        Call EquipInftLoad(equipNO, vInfCode)
    End Sub


    Private Sub cmbMidCode_GotFocus(sender As Object, e As EventArgs) Handles cmbMidCode.GotFocus
        Me.cmbMidCode.SelectionStart = 0
        ' Selects all the text on focus, so typing replaces the whole code.
        Me.cmbMidCode.SelectionLength = Len(Me.cmbMidCode.Text)
    End Sub

    Private Sub cmbMidCode_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMidCode.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter and Down move focus forward; in SendKeys the "+" prefix adds Shift, so Up
            ' moves focus back.
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.Send("+{TAB}")
        ElseIf e.KeyCode = Keys.Down Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnBackSpace_Click(sender As Object, e As EventArgs) Handles btnBackSpace.Click
        Dim arrayF() As String
        Dim lb As Long
        Dim ub As Long

        ' Each token ends with Chr(5), so Split returns one trailing empty element. For example,
        ' "(" Chr(5) "A" Chr(5) splits into {"(", "A", ""} with ub = 2.
        arrayF = Split(Me.txtFormula.Text, Chr(5))
        ub = UBound(arrayF)
        ' When ub is 0 (empty text) nothing changes. When ub is 1 (one token) the box is cleared.
        If UBound(arrayF) >= 1 Then
            If ub = 1 Then
                Me.txtFormula.Text = ""
            Else
                ' Cutting to ub - 2 drops both the last token and the trailing empty element. In
                ' the example this keeps {"("}, and the join restores "(" followed by Chr(5).
                ReDim Preserve arrayF(ub - 2)
                Me.txtFormula.Text = Join(arrayF, Chr(5)) & Chr(5)
            End If
        End If
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim equipNO As Integer
        Dim vEquip As String

        vEquip = Microsoft.VisualBasic.Left(Me.cmbEquip.Text, 2)
        If Trim(vEquip) = "" Or Not IsNumeric(vEquip) Then Exit Sub
        equipNO = CInt(vEquip)

        Call EquipSubLoadFromCode(equipNO)
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        Dim nFormula As String
        Dim oFormula As String

        ' A negative row index skips clicks that are not on a data row.
        If e.Row < 0 Then Exit Sub

        ' Column 1 of the clicked row holds the token to append. It is added, followed by Chr(5),
        ' only if FormulaValidate accepts it after the current last token.
        nFormula = Trim(Me.sprList.ActiveSheet.GetText(e.Row, 1))
        oFormula = lastFormulaSeek()
        If FormulaValidate(oFormula, nFormula) Then
            Me.txtFormula.Text = Trim(Me.txtFormula.Text) & nFormula & Chr(5)
        End If

    End Sub
    Private Sub cmdBase_Click(ByVal Index As Integer)

    End Sub

    ''' <summary>
    ''' Returns the last token of txtFormula, which is the element just before the trailing empty
    ''' element. Empty text splits into {""} with ub = 0, so the result is "" and FormulaSelect
    ''' treats it as the start of the formula.
    ''' </summary>
    Private Function lastFormulaSeek() As String
        Dim arrayF() As String
        Dim lFormula As String
        Dim ub As Long

        arrayF = Split(Me.txtFormula.Text, Chr(5))
        If UBound(arrayF) < 1 Then
            lFormula = ""
        Else
            ub = UBound(arrayF)
            lFormula = arrayF(ub - 1)
        End If
        lastFormulaSeek = lFormula
    End Function
    ''' <summary>
    ''' Classifies the previous and the new token with FormulaSelect and rejects any pairing listed
    ''' under the previous token's case. A rejection shows the matching message and returns False.
    ''' For example, previous "(" (1) followed by new "+" (3) is refused. Previous "7" (4) followed
    ''' by new "3" (4) is allowed, so digits can be chained.
    ''' </summary>
    Private Function FormulaValidate(ByVal oFormula As String, ByVal nFormula As String) As Boolean
        Dim stpOld As Integer
        Dim stpNew As Integer

        stpOld = FormulaSelect(oFormula)
        stpNew = FormulaSelect(nFormula)
        ' An empty new token, category 0, is refused without any message.
        If stpNew = 0 Then
            FormulaValidate = False
            Exit Function
        End If
        Select Case stpOld
            Case 0
                If stpNew = 2 Or stpNew = 3 Then
                    Msg(" 첫글자는 `(`, `검사항목`, '숫자`만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
            Case 1
                If stpNew = 2 Or stpNew = 3 Then
                    Msg(" `(` 다음에는 `(`, `검사항목`, '숫자', 만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
            Case 2
                If stpNew = 1 Or stpNew = 4 Or stpNew = 5 Then
                    Msg(" `)` 다음에는 `)`, `+`, `-`, `*`, `/`만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
            Case 3
                If stpNew = 2 Or stpNew = 3 Then
                    Msg(" `+`, `-`, `*`, `/` 다음에는 `(`, `검사항목`, `숫자`만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
            Case 4
                If stpNew = 1 Or stpNew = 5 Then
                    Msg(" `숫자` 다음에는 `)`, `+`, `-`, `*`, `/`, `숫자`만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
            Case 5
                If stpNew = 1 Or stpNew = 4 Or stpNew = 5 Then
                    Msg(" `검사항목` 다음에는 `)`, `+`, `-`, `*`, `/`만 추가 될수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    FormulaValidate = False
                    Exit Function
                End If
        End Select
        ' Any pairing not rejected above is accepted, including every case where the previous
        ' category is not 0 to 5.
        FormulaValidate = True
    End Function
    ''' <summary>
    ''' Compares the whole token, so only single characters match the digit and operator cases. A
    ''' longer token such as "12" falls to Case Else and counts as 5.
    ''' </summary>
    Private Function FormulaSelect(ByVal tFormula As String) As Integer
        Select Case UCase(tFormula)
            Case ""         '첫글자 0 
                FormulaSelect = 0
            Case "("        '`(`, 1
                FormulaSelect = 1
            Case ")"        '`)`, 2
                FormulaSelect = 2
            Case "+"        '`+`, 3
                FormulaSelect = 3
            Case "-"        '`-`, 3
                FormulaSelect = 3
            Case "*"        '`*`, 3
                FormulaSelect = 3
            Case "/"        '`/`, 3
                FormulaSelect = 3
            Case "0"        '`숫자` 4
                FormulaSelect = 4
            Case "1"        '`숫자` 4
                FormulaSelect = 4
            Case "2"        '`숫자` 4
                FormulaSelect = 4
            Case "3"        '`숫자` 4
                FormulaSelect = 4
            Case "4"        '`숫자` 4
                FormulaSelect = 4
            Case "5"        '`숫자` 4
                FormulaSelect = 4
            Case "6"        '`숫자` 4
                FormulaSelect = 4
            Case "7"        '`숫자` 4
                FormulaSelect = 4
            Case "8"        '`숫자` 4
                FormulaSelect = 4
            Case "9"        '`숫자` 4
                FormulaSelect = 4
            Case Else       '`검사항목`, 5
                FormulaSelect = 5
        End Select
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Only tab 0 and tab 6 react; Cancel does nothing on the other tabs.
        If Me.sTabCode.SelectedTabIndex = 0 Then
            Call Clear()
            Me.txtCode.Focus()
        End If
        If Me.sTabCode.SelectedTabIndex = 6 Then Call TATListLoad()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim SQL As String
        Dim eq_no As Integer
        Dim eq_intfcode As String
        ' Deleting requires aDelete to be exactly "1" after trimming.
        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Answering No refocuses txtCode only on tab 0. On other tabs it simply falls through.
        If Msg("삭제하시겠습니까", MessageBoxButtons.YesNo, 1, "") = vbNo Then
            If Me.sTabCode.SelectedTabIndex = 0 Then  '코드등록
                Me.txtCode.Focus()
                Exit Sub
            End If
        Else
            Select Case Me.sTabCode.SelectedTabIndex
                Case 0  '코드등록
                    Dim iCode As String
                    iCode = Trim(Me.txtCode.Text)
                    If Trim(iCode) = "" Then
                        Msg("삭제할 코드를 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
                        Me.txtCode.Focus()
                        Exit Sub
                    End If
                    ' The code is passed to KgsRepository.Delete, and the form is then cleared and
                    ' refocused.
                    KgsRepository.Delete(iCode)
                    Call Clear()
                    Me.txtCode.Focus()
                Case 1    '검사기
                    ' On tabs 1 to 3, if the equipment text does not start with a numeric pair,
                    ' nothing is deleted and no message is shown.
                    If IsNumeric(microsoft.VisualBasic.Left(Me.cmbEquip.Text, 2)) Then
                        eq_no = CInt(microsoft.VisualBasic.Left(Me.cmbEquip.Text, 2))

                        SQL = " DELETE FROM eqvalue "
                        ' Removes every eqvalue row for this equipment number, not only the link
                        ' selected in cmbCode.
                        SQL = SQL & " WHERE ev_equipno = " & eq_no & " "

                        Try
                            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            Call ErrLog2(SQL, True)

                            ' On failure the error is logged and the tab is not cleared, so the
                            ' form keeps showing the data it had.
                            Exit Sub
                        End Try

                        Call EqClear()
                        Exit Sub
                    End If
                Case 2
                    If IsNumeric(microsoft.VisualBasic.Left(Me.cmbEquip1.Text, 2)) Then
                        eq_no = CInt(microsoft.VisualBasic.Left(Me.cmbEquip1.Text, 2))

                        SQL = " DELETE FROM eqreturn "
                        SQL = SQL & " WHERE er_equipno = " & eq_no & " "

                        Try
                            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            Call ErrLog2(SQL, True)

                            Exit Sub
                        End Try

                        Call RvClear()
                        Exit Sub
                    End If
                Case 3
                    If IsNumeric(microsoft.VisualBasic.Left(Me.cmbEquip2.Text, 2)) Then
                        eq_no = CInt(microsoft.VisualBasic.Left(Me.cmbEquip2.Text, 2))
                        eq_intfcode = microsoft.VisualBasic.Left(Me.cmbIntfCode.Text, 2)

                        SQL = " DELETE FROM eqintf "
                        SQL = SQL & " WHERE eif_equipno = " & eq_no & " "
                        ' Single quotes in the interface code are doubled before it is placed
                        ' inside the quoted SQL literal.
                        SQL = SQL & " AND eif_intfcode = '" & Replace(eq_intfcode, "'", "''") & "' "

                        Try
                            Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            Call ErrLog2(SQL, True)

                            Exit Sub
                        End Try

                        Call IFClear()
                        Exit Sub
                    End If
            End Select
        End If

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub
End Class
