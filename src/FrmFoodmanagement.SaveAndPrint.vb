' Moves meal-list records between the besiklist table and the first sheet of sprList, saves edited
' check, memo, guardian and user values back, and prints the sheet. rsRead turns a query row into
' a foodListRecord and spreadInsert lays it out in one grid row, also copying the loaded values
' into the 이전 columns and bl_auto into blAuto. manageSave walks the grid and relies on
' spreadToType to rebuild each row's record and compare its current cells with those stored
' originals; only rows it accepts become UPDATE statements. memoComboSet and oneChecked adjust
' single cells, and spreadToPrint sets page layout and prints the active sheet.
Imports Newtonsoft.Json
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports cspControls.ctlSpread
Imports cspModels.CloudEMRService
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread

Partial Public Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "<< private method >>"

    ''' <summary>
    ''' Returns True when at least one row was updated, and False when the user lacks the insert
    ''' flag, the sheet is empty, no row qualified, or an update threw; this method issues no
    ''' rollback for rows already updated before a failure.
    ''' </summary>
    Private Function manageSave() As Boolean
        Dim FR As New foodListRecord

        Dim I As Integer, R As Int64
        Dim tmpSTR As String = ""

        ' The permission check runs before the progress bar is reset, so a refused save leaves the
        ' bar untouched.
        If Trim(eUsrR.aInsert) <> "1" Then
            Msg(eUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Bar.Value = 0

        With sprList.Sheets(0)
            If .RowCount <= 0 Then
                Msg("자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If

            Dim bChanged As Boolean = False
            ' Only rows up to the last one holding data are scanned, so trailing blank rows cost
            ' nothing.
            Dim lr = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For I = 0 To lr
                ' spreadToType fills FR and also sets FR.yUser to the current login ID and
                ' FR.yChanged to 1, 2 or 3.
                If spreadToType(I, FR) = True Then
                    Try
                        tmpSTR = " UPDATE besiklist SET "
                        tmpSTR = tmpSTR & " bl_ycheck = '" & FR.yCheck & "', "
                        tmpSTR = tmpSTR & " bl_ymemo = '" & MySqlHelper.EscapeString(FR.yMemo & "") & "', "
                        tmpSTR = tmpSTR & " bl_etc9 = '" & MySqlHelper.EscapeString(FR.yBohoja & "") & "', "

                        ' 1 means the row had no stored user, so yuser and ydate are stamped; 3
                        ' means the check was switched off, so both are blanked; anything else (2)
                        ' keeps the original stamp and records the editor in bl_yupuser and
                        ' bl_yupdate.
                        Select Case FR.yChanged
                            Case 1
                                tmpSTR = tmpSTR & " bl_yuser = '" & MySqlHelper.EscapeString(FR.yUser & "") & "', "
                                ' DATE_FORMAT with this pattern yields a 14-digit yyyyMMddHHmmss
                                ' string, matching the text form the column is read back as.
                                tmpSTR = tmpSTR & " bl_ydate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                            Case 3
                                tmpSTR = tmpSTR & " bl_yuser = '', "
                                tmpSTR = tmpSTR & " bl_ydate = '' "
                            Case Else
                                tmpSTR = tmpSTR & " bl_yupuser = '" & MySqlHelper.EscapeString(eUsrR.ID & "") & "', "
                                tmpSTR = tmpSTR & " bl_yupdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                        End Select

                        ' bl_auto is written unquoted as a number; spreadToType has already
                        ' rejected rows where it is 0.
                        tmpSTR = tmpSTR & " WHERE bl_auto = " & FR.Auto & " "
                        DpExecute(myCon, tmpSTR, Nothing, "cs2002")
                        ' The log entry is keyed by the same bl_auto condition as the UPDATE, and
                        ' is written only after the statement returned without throwing.
                        CsLog.Save(WSREC.DBDir, "besiklist", SaveLogKind.Update, eUsrR.ID, $"AND bl_auto = {FR.Auto}")
                    Catch ex As Exception
                        ' The failing SQL text is logged and the loop stops at once, so later rows
                        ' are not saved and the bar stays at its last value.
                        ErrLog2(tmpSTR, True)
                        Return False
                    End Try
                    bChanged = True
                End If

                ' Percentage of rows scanned so far: with lr = 9 and I = 4, Int(5 / 10 * 100)
                ' gives 50; the last pass always gives 100.
                R = Int((I + 1) / (lr + 1) * 100)
                Bar.Value = R
                Bar.Text = R & "%"
            Next

            Return bChanged
        End With
    End Function

    ''' <summary>
    ''' Replaces the cell's type with an editable combo listing br_myung from br rows whose br_code
    ''' starts with "21", sorted by name; editable means the user may still type text not in the
    ''' list.
    ''' </summary>
    Private Sub memoComboSet(ByVal Row As Integer, ByVal Col As Integer)
        Dim mR As DataTable = Nothing
        Dim tmpSTR As String = ""

        Dim I As Long, rStr As String
        Dim cmbCtype As New ComboBoxCellType

        ktTableAdd()

        I = 0
        Try
            tmpSTR = " SELECT br_myung FROM br "
            tmpSTR = tmpSTR & " WHERE LEFT(br_code, 2) = '21' "
            tmpSTR = tmpSTR & " ORDER BY br_myung ASC "
            mR = My_SELECT(myCon, tmpSTR, WSREC.DBDir)

            ' SL starts with one empty slot, so with no matching rows the combo gets a single
            ' Nothing item rather than an empty list.
            Dim SL() As String = Nothing : ReDim Preserve SL(0)

            With sprList.Sheets(0)
                If mR.Rows.Count > 0 Then
                    For Each r1 As DataRow In mR.Rows
                        rStr = Trim(r1("br_myung") & "")
                        ' The array grows by one slot per row: three rows end as SL(0) to SL(2).
                        ReDim Preserve SL(I)
                        SL(I) = rStr
                        I = I + 1
                    Next
                End If
            End With
            mR = Nothing

            cmbCtype.Editable = True
            cmbCtype.Items = SL
            sprList.Sheets(0).Cells(Row, Col).CellType = cmbCtype
        Catch ex As Exception
            ' Errors are only logged; if the query fails the cell keeps whatever cell type it had.
            ErrLog2(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets or clears the 치료식C checkbox of one row.
    ''' </summary>
    Private Sub oneChecked(ByVal Row As Integer, ByVal nChecked As Boolean)
        With sprList.Sheets(0)
            If nChecked = True Then
                .Cells(Row, .Columns("치료식C").Index).Value = True
            Else
                .Cells(Row, .Columns("치료식C").Index).Value = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds a record from a joined query row, which must carry the bl_ columns read here plus a
    ''' Jinchal column.
    ''' </summary>
    Private Function rsRead(ByVal dR As DataRow, ByVal Saup As String) As foodListRecord
        Dim rSTR As String
        Dim fR As New foodListRecord

        Call flRecordClear(fR)

        fR.Auto = dR.Item("bl_auto")
        fR.Saup = Saup
        fR.Chart = Trim(dR.Item("bl_chart") & "")
        fR.Ymd = Trim(dR.Item("bl_ymd") & "")
        fR.Yuhyung = yuhyungSeek(fR.Chart, fR.Ymd, fR.YuhyungName)

        fR.Suname = Trim(dR.Item("bl_suname") & "")
        fR.bsCode = Trim(dR.Item("bl_bscode") & "")
        ' The first seven characters of bsCode are read as a number and split by the format, so
        ' "1010203" becomes "101동 0203호".
        fR.bsCodeName = Format(Val(Strings.Left(fR.bsCode, 7)), "000동 0000호")

        fR.Sex = Trim(dR.Item("bl_sex") & "")
        fR.Age = Trim(dR.Item("bl_nai") & "")

        fR.yCheck = Trim(dR.Item("bl_ycheck") & "")
        fR.yUser = Trim(dR.Item("bl_yuser") & "")
        fR.yDate = Trim(dR.Item("bl_ydate") & "")

        fR.yMemo = Trim(dR.Item("bl_ymemo") & "")
        fR.yBohoja = Trim(dR.Item("bl_etc9") & "")
        fR.Jinchal = Trim(dR.Item("Jinchal") & "")

        ' fcR is rebuilt with indexes 0 to 4; slot 0 stays unused and 1 to 4 hold the four meals
        ' in the same order as scaU in spreadInsert.
        fR.fcR = Nothing
        ReDim Preserve fR.fcR(4)

        ' A meal whose cancel flag is "1" keeps its default slot, so spreadInsert shows it
        ' unchecked with an empty name.
        If Trim(dR.Item("bl_b_cancel") & "") <> "1" Then
            fR.fcR(1).Chk = Trim(dR.Item("bl_b_chk") & "")
            fR.fcR(1).Gubun = Trim(dR.Item("bl_b_gubun") & "")
            fR.fcR(1).bName = Trim(dR.Item("bl_b_name") & "")
            fR.fcR(1).bGubun = Trim(dR.Item("bl_b_bgubun") & "")
            fR.fcR(1).bbName = Trim(dR.Item("bl_b_bname") & "")
        End If

        If Trim(dR.Item("bl_l_cancel") & "") <> "1" Then
            fR.fcR(2).Chk = Trim(dR.Item("bl_l_chk") & "")
            fR.fcR(2).Gubun = Trim(dR.Item("bl_l_gubun") & "")
            fR.fcR(2).bName = Trim(dR.Item("bl_l_name") & "")
            fR.fcR(2).bGubun = Trim(dR.Item("bl_l_bgubun") & "")
            fR.fcR(2).bbName = Trim(dR.Item("bl_l_bname") & "")
        End If

        If Trim(dR.Item("bl_d_cancel") & "") <> "1" Then
            fR.fcR(3).Chk = Trim(dR.Item("bl_d_chk") & "")
            fR.fcR(3).Gubun = Trim(dR.Item("bl_d_gubun") & "")
            fR.fcR(3).bName = Trim(dR.Item("bl_d_name") & "")
            fR.fcR(3).bGubun = Trim(dR.Item("bl_d_bgubun") & "")
            fR.fcR(3).bbName = Trim(dR.Item("bl_d_bname") & "")
        End If

        If Trim(dR.Item("bl_K_cancel") & "") <> "1" Then
            fR.fcR(4).Chk = Trim(dR.Item("bl_k_chk") & "")
            fR.fcR(4).Gubun = Trim(dR.Item("bl_k_gubun") & "")
            fR.fcR(4).bName = Trim(dR.Item("bl_k_name") & "")
            fR.fcR(4).bGubun = Trim(dR.Item("bl_k_bgubun") & "")
            fR.fcR(4).bbName = Trim(dR.Item("bl_k_bname") & "")
        End If

        Return fR
    End Function

    ''' <summary>
    ''' Writes one record into grid row Row; RowCount is set to Row + 1, so rows must be added in
    ''' ascending order from 0 or later rows are cut off.
    ''' </summary>
    Private Sub spreadInsert(ByVal Row As Integer, ByVal flR As foodListRecord)
        Dim scaU As String()
        Dim sCell As Cell

        With sprList.Sheets(0)
            .RowCount = Row + 1

            .Cells(Row, .Columns("날짜").Index).Value = Format(Val(flR.Ymd), "0000-00-00")
            .Cells(Row, .Columns("병실").Index).Value = ""
            If flR.bsCode <> "" Then
                .Cells(Row, .Columns("병실").Index).Value = flR.bsCodeName
            End If
            ' The raw bed code is kept in the cell Tag because spreadToType reads it back from
            ' there, not from the displayed text.
            .Cells(Row, .Columns("병실").Index).Tag = flR.bsCode
            .Cells(Row, .Columns("차트번호").Index).Value = flR.Chart
            .Cells(Row, .Columns("유형").Index).Value = flR.Yuhyung
            .Cells(Row, .Columns("수진자명").Index).Value = flR.Suname
            .Cells(Row, .Columns("성").Index).Value = flR.Sex
            .Cells(Row, .Columns("나이").Index).Value = flR.Age

            sCell = CellX(sprList.Sheets(0), Row, "주치의")
            sCell.Value = cspModCommon.modCommon.jinchalMyungSeek(flR.Jinchal, flR.Ymd, "")

            ' Element 0 is Nothing so scaU(I) lines up with fcR(I); each name plus "C" or "식이"
            ' gives a column key.
            scaU = New String() {Nothing, "아침", "점심", "저녁", "기타"}

            For I = 1 To 4
                ' Unchecked meals are left alone, relying on the row being freshly created.
                If Trim(flR.fcR(I).Chk) = "1" Then
                    .Cells(Row, .Columns(scaU(I) & "C").Index).Value = True
                End If
                .Cells(Row, .Columns(scaU(I) & "식이").Index).Value = Trim(flR.fcR(I).bName)
            Next

            If Trim(flR.yCheck) = "1" Then
                .Cells(Row, .Columns("치료식C").Index).Value = True
            End If

            .Cells(Row, .Columns("치료식내용").Index).Value = flR.yMemo
            .Cells(Row, .Columns("치료식보호자").Index).Value = flR.yBohoja
            .Cells(Row, .Columns("치료식사용자").Index).Value = flR.yUser

            ' blAuto and the 이전 columns keep the values as loaded; spreadToType compares the
            ' edited cells against them to decide whether a row is saved.
            .Cells(Row, .Columns("blAuto").Index).Value = flR.Auto
            .Cells(Row, .Columns("이전C").Index).Value = flR.yCheck
            .Cells(Row, .Columns("이전내용").Index).Value = flR.yMemo
            .Cells(Row, .Columns("이전보호자").Index).Value = flR.yBohoja
            .Cells(Row, .Columns("이전사용자").Index).Value = flR.yUser

            .Cells(Row, .Columns("MMSE").Index).Value = DementiaResultListRepository.GetMmse(flR.Chart, flR.Ymd)
        End With
    End Sub


    ''' <summary>
    ''' Prints the active sheet in landscape, fitted to one page wide, after checking the user's
    ''' print flag; an empty sheet returns silently.
    ''' </summary>
    Private Sub spreadToPrint(Optional ByVal prtDialog As Boolean = False)
        Dim nDate As String, sDate As String, eDate As String, sJusu As String
        Dim PSTR1 As String, PSTR2 As String
        Dim r As Integer

        With sprList.ActiveSheet
            If Trim(eUsrR.aPrint) <> "1" Then
                Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If .RowCount <= 0 Then Exit Sub

            nDate = Format(Date.Now, "yyyyMMdd")
            sDate = Format(StartDatePicker.Value, "yyyy년 MM월 dd일")
            eDate = Format(EndDatePicker.Value, "yyyy년 MM월 dd일")
            sJusu = "치료식 영양관리 대장"

            With .PrintInfo
                .Orientation = PrintOrientation.Landscape
                .ShowBorder = True
                .ShowGrid = True
                .ShowShadows = False
                .UseMax = True
                .ShowColor = SettingsBool.영양실_치료식출력컬러

                '인쇄시 행열 다름 방지
                Dim smRules As New SmartPrintRulesCollection
                ' Lets smart print shrink the sheet from 100% down to 30% in 1% steps until it
                ' fits.
                smRules.Add(New ScaleRule(ResetOption.None, 1.0F, 0.3F, 0.01F))
                .SmartPrintRules = smRules
                .SmartPrintRules = smRules
                .SmartPrintPagesWide = 1
                ' One page wide and up to 1000 pages tall, so every column fits across while rows
                ' flow onto as many pages as needed.
                .SmartPrintPagesTall = 1000


                ' FarPoint header codes: /fn font name, /fz size, /fb bold, /fu underline; in the
                ' header /l, /c and /r align, /n breaks a line, /p is the page number and /pc the
                ' page count.
                PSTR1 = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
                PSTR2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

                .Header = "/f1/c" & PSTR1 & sJusu & "/n /n" & PSTR2 & "/f2/l출력일자 : " & nDate & "/c 기간 : " & sDate & " ~ " & eDate & " /rPage: /p///pc/n"

                .UseSmartPrint = True
                .PrintType = PrintType.All
                .ShowPrintDialog = prtDialog

                ' The copy count comes from settings, with 0 treated as one copy; each copy is a
                ' separate PrintSheet call.
                For i = 1 To If(SettingsInt.영양실_치료식출력매수 = 0, 1, SettingsInt.영양실_치료식출력매수)
                    sprList.PrintSheet(sprList.ActiveSheetIndex)
                Next
            End With
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds a record from grid row Row and returns True only when that row should be written by
    ''' manageSave.
    ''' </summary>
    Private Function spreadToType(Row As Integer, ByRef flR As foodListRecord) As Boolean
        Dim nTemp As Double
        With sprList.Sheets(0)
            ' Rows carrying any Tag are skipped entirely.
            If .Rows(Row).Tag <> "" Then Return False

            flR.bsCode = Trim(.Cells(Row, .Columns("병실").Index).Tag)
            flR.Chart = Trim(.Cells(Row, .Columns("차트번호").Index).Value)
            flR.Suname = Trim(.Cells(Row, .Columns("수진자명").Index).Value)
            flR.Sex = Trim(.Cells(Row, .Columns("성").Index).Value)
            flR.Age = Trim(.Cells(Row, .Columns("나이").Index).Value)

            flR.yCheck = "0"
            If .Cells(Row, .Columns("치료식C").Index).Value = True Then
                flR.yCheck = "1"
            End If

            flR.yMemo = GetStr(Trim(.Cells(Row, .Columns("치료식내용").Index).Value), 0)
            flR.yBohoja = Trim(.Cells(Row, .Columns("치료식보호자").Index).Value)
            flR.yUser = Trim(.Cells(Row, .Columns("치료식사용자").Index).Value)

            ' A blAuto cell that is not numeric leaves Auto at 0, which the check below rejects.
            flR.Auto = 0
            If IsNumeric(.Cells(Row, .Columns("blAuto").Index).Value) Then
                flR.Auto = CDec(.Cells(Row, .Columns("blAuto").Index).Value)
            End If

            flR.oyCheck = Trim(.Cells(Row, .Columns("이전C").Index).Value)
            ' The stored check is normalised to "0" or "1" so it compares cleanly with yCheck.
            If Trim(flR.oyCheck) <> "1" Then flR.oyCheck = "0"

            flR.oyMemo = GetStr(Trim(.Cells(Row, .Columns("이전내용").Index).Value), 0)
            flR.oyBohoja = Trim(.Cells(Row, .Columns("이전보호자").Index).Value)
            flR.oyUser = Trim(.Cells(Row, .Columns("이전사용자").Index).Value)

        End With

        If Trim(flR.Chart) = "" Then Return False
        If flR.Auto = 0 Then Return False

        ' A row that was and still is unchecked never needs saving.
        If Trim(flR.oyCheck) = "0" And Trim(flR.yCheck) = "0" Then
            Return False
        End If

        flR.yChanged = 0

        ' No stored user means first entry (1); otherwise any case-insensitive difference in
        ' check, memo, user or guardian gives 2, and switching the check from "1" to "0" overrides
        ' that with 3.
        If Trim(flR.yUser) <> "" Then
            If (UCase(flR.yCheck) = UCase(flR.oyCheck) And UCase(flR.yMemo) = UCase(flR.oyMemo) And UCase(flR.yUser) = UCase(flR.oyUser) And UCase(flR.yBohoja) = UCase(flR.oyBohoja)) = False Then
                flR.yChanged = 2
            End If

            If Trim(flR.oyCheck) = "1" And Trim(flR.yCheck) = "0" Then
                flR.yChanged = 3
            End If
        Else
            flR.yChanged = 1
        End If

        If flR.yChanged = 0 Then Return False

        ' The record now names the current login as its user, which the case 1 UPDATE writes to
        ' bl_yuser.
        flR.yUser = Trim(eUsrR.ID)

        Return True
    End Function

#End Region

End Class
