' Loads the besik records for the picked date and fills the active sheet of sprFood with one sheet
' row per record. BesikLoad builds the query from three inputs: the date from DatePicker, the
' wards chosen in WardComboBox and the meal tab in tabFood. The active sheet index picks both the
' sort order and the column layout. On sheets 2 to 5 a blRecord built from each row is kept in the
' Tag of that row's first cell, next to the values shown. Sheet 2 also colors rows in alternating
' bands by the first seven characters of the room code.
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Imports cspModComSpread.modComSpread
Imports cspModCommon.modCommon
Imports miteNo.modEMRGallevel
Imports miteNo.영양실.Model
Imports miteNo.영양실.Controller
Imports FarPoint.Win.Spread.CellType
Imports Newtonsoft.Json
Imports ConvenientLib
Imports ConvenientLib.WControls
Imports ConvenientLib.WUtils
Imports System.Data.SqlClient

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' The active sheet index is read once and drives both the ORDER BY and the column layout, so
    ''' the sort order always matches the sheet being filled.
    ''' </summary>
    Private Sub BesikLoad()
        Dim strSql As String = ""
        Dim TTable As DataTable = Nothing
        Dim strYmd As String = ""
        Dim nRow As Integer
        Dim strYsCode As String
        ' SetKaisoName holds the seven-character room-code prefix of the previous row; starting
        ' empty makes the first row count as a new group.
        Dim SetKaisoName As String = ""

        ' Starting on the green shade means the first group flips it to white, so bands run white,
        ' green, white and so on.
        Dim BackColor As Color = Color.FromArgb(222, 253, 206)

        ' cIdx holds the tab index as text, "0" to "3" for the four meal tabs; any other tab adds
        ' no meal filter and leaves column 0 unset.
        Dim cIdx As String = tabFood.SelectedTabIndex
        ' The selected wards, later compared against the first three characters of fd_bscode.
        Dim TempArray() = WardComboBox.SelectedValue(0, False)


        ' A border with one double-line side and none on the others; on sheet 2 it marks the first
        ' row of each room-code group except the first.
        Dim gbb As New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.None),
                                                  New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine),
                                                  New ComplexBorderSide(ComplexBorderSideStyle.None),
                                                  New ComplexBorderSide(ComplexBorderSideStyle.None),
                                                  New ComplexBorderSide(ComplexBorderSideStyle.None),
                                                  False,
                                                  False)

        Dim nSheetIndex As Integer = sprFood.ActiveSheetIndex
        _besikController.ClearSpreadSheet()
        ' After JupYmd, strYmd is the value matched against fd_ymd in the WHERE clause.
        JupYmd(DatePicker, strYmd)

        TempTableCreate()

        Try
            strSql = " SELECT * FROM besik "
            strSql = strSql & " WHERE fd_ymd = '" & strYmd & "' "
            ' A missing or empty ward selection adds no ward filter, so every ward for the date
            ' loads. Backslashes and single quotes are doubled before quoting; for example, values
            ' 101 and 102 give AND LEFT(fd_bscode, 3) IN ('101','102').
            If TempArray IsNot Nothing AndAlso TempArray.Count > 0 Then
                Dim bsCodes(TempArray.Count - 1) As String
                For n As Integer = 0 To TempArray.Count - 1
                    bsCodes(n) = Replace(Replace(CStr(TempArray(n)), "\", "\\"), "'", "''")
                Next
                strSql = strSql & " AND LEFT(fd_bscode, 3) IN ('" & Join(bsCodes, "','") & "')"
            End If

            ' fd_brcode says which meals a record covers and is stored with or without a leading
            ' zero, so both spellings are listed. Code 4 is shared by breakfast and lunch, 5 by
            ' lunch and dinner, 6 by breakfast and dinner, and 7 by all three.
            If cIdx = "0" Then  '조식
                strSql = strSql & " AND ( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' )) "

                ' On sheet 5, only records whose flag for this meal is not '1' load; SQL treats a
                ' comparison with NULL as unknown, so rows with a NULL flag are left out too.
                If nSheetIndex = 5 Then
                    strSql = strSql & " AND fd_bchk <> '1' "
                End If

            ElseIf cIdx = "1" Then   '중식
                strSql = strSql & " AND ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' )) "
                If nSheetIndex = 5 Then
                    strSql = strSql & " AND fd_lchk <> '1' "
                End If

            ElseIf cIdx = "2" Then    '석식
                strSql = strSql & " AND ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07')) "
                If nSheetIndex = 5 Then
                    strSql = strSql & " AND fd_dchk <> '1' "
                End If

            ElseIf cIdx = "3" Then   '간식
                ' The snack tab rejects every meal code from 1 to 7 in both spellings, so any
                ' other code passes, while a NULL fd_brcode fails every <> test and is dropped.
                strSql = strSql & " AND ( fd_brcode <> '1' AND fd_brcode <> '2' AND fd_brcode <> '3' AND fd_brcode <> '4' "
                strSql = strSql & " AND fd_brcode <> '5' AND fd_brcode <> '6' AND fd_brcode <> '7' AND fd_brcode <> '01' "
                strSql = strSql & " AND fd_brcode <> '02' AND fd_brcode <> '03' AND fd_brcode <> '04' AND fd_brcode <> '05' "
                strSql = strSql & " AND fd_brcode <> '06' AND fd_brcode <> '07' ) "

                If nSheetIndex = 5 Then
                    strSql = strSql & " AND fd_kchk <> '1' "
                End If
            End If


            If cIdx = "0" Then      '조식
                strSql = strSql & " AND ( fd_brcode IN ( '1', '01', '4', '04', '6', '06', '7', '07' )) "
            ElseIf cIdx = "1" Then    '중식
                strSql = strSql & " AND ( fd_brcode IN ( '2', '02', '4', '04', '5', '05', '7', '07' )) "
            ElseIf cIdx = "2" Then    '석식
                strSql = strSql & " AND ( fd_brcode IN ( '3', '03', '5', '05', '6', '06', '7', '07')) "
            ElseIf cIdx = "3" Then   '간식
                strSql = strSql & " AND ( fd_brcode <> '1' AND fd_brcode <> '2' AND fd_brcode <> '3' AND fd_brcode <> '4' "
                strSql = strSql & " AND fd_brcode <> '5' AND fd_brcode <> '6' AND fd_brcode <> '7' AND fd_brcode <> '01' "
                strSql = strSql & " AND fd_brcode <> '02' AND fd_brcode <> '03' AND fd_brcode <> '04' AND fd_brcode <> '05' "
                strSql = strSql & " AND fd_brcode <> '06' AND fd_brcode <> '07' ) "
            End If


            ' Sheet 2 sorts by room code, sheet 3 by yscode, sheet 4 by chart only and sheet 5 by
            ' room code then chart. Banding depends on this order, because a group is noticed only
            ' when the prefix changes between consecutive rows. Other sheet indices get no ORDER
            ' BY.
            If nSheetIndex = 2 Then '병동별
                strSql = strSql & " ORDER BY fd_bscode, fd_yscode, fd_chart"
            ElseIf nSheetIndex = 3 Then      '영양실별
                strSql = strSql & " ORDER BY fd_yscode, fd_bscode, fd_chart"

            ElseIf nSheetIndex = 4 Then '차트별
                strSql = strSql & " ORDER BY fd_chart"

            ElseIf nSheetIndex = 5 Then '영양실별

                strSql = strSql & " ORDER BY fd_bscode, fd_chart"
            End If

            ' Any exception while building or running the query logs the SQL through ErrLog2 and
            ' leaves the method before any sheet row is written.
            TTable = My_SELECT(myCon, strSql, "test")

        Catch ex As Exception
            ErrLog2(strSql, True)
            Return
        End Try

        With TTable
            ' With no rows, RowCount is not touched here, so the sheet keeps whatever state the
            ' earlier ClearSpreadSheet call left.
            If .Rows.Count > 0 Then
                nRow = 0

                ' RowCount is set to the full result size up front; nRow then advances once per
                ' record, so sheet row i always holds table row i.
                sprFood.Sheets(nSheetIndex).RowCount = .Rows.Count

                For Each arow As DataRow In .Rows
                    Dim sData As New blRecord

                    ' Appending "" turns a DBNull into an empty string before Trim, so missing
                    ' text columns show as blanks.
                    sData.BsCode = Trim(arow("fd_bscode") & "")
                    sData.Chart = Trim(arow("fd_chart") & "")
                    sData.Suname = Trim(arow("fd_suname") & "")
                    sData.Sex = Trim(arow("fd_sex") & "")
                    sData.Nai = Trim(arow("fd_age") & "")
                    sData.Memo = Trim(arow("fd_etc1") & "")
                    sData.Name = Trim(arow("fd_etc2") & "")

                    With sprFood.Sheets(nSheetIndex)

                        Select Case nSheetIndex
                            Case 2
                                ' A new band starts when the first seven characters of the room
                                ' code change. For example, 101020301 and 101020302 share 1010203
                                ' and stay in one band, while 101030101 starts a new band with the
                                ' other color.
                                If Trim(SetKaisoName) <> Strings.Left(sData.BsCode, 7) Then

                                    If BackColor = Color.FromArgb(255, 255, 255) Then
                                        BackColor = Color.FromArgb(222, 253, 206)
                                    Else
                                        BackColor = Color.FromArgb(255, 255, 255)
                                    End If

                                    ' The first group gets no border because SetKaisoName is still
                                    ' empty when it starts.
                                    If Trim(SetKaisoName) <> "" Then
                                        .Cells(nRow, 0, nRow, .ColumnCount - 1).Border = gbb
                                    End If

                                    SetKaisoName = Strings.Left(sData.BsCode, 7)

                                End If

                                .Cells(nRow, 0).Tag = sData

                                ' Column 0 shows the flag for the current meal tab, taken from
                                ' fd_bchk, fd_lchk, fd_dchk or fd_Kchk and turned into a Boolean
                                ' by ReturnBoolean.
                                If cIdx = "0" Then  '조식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_bchk") & ""))
                                ElseIf cIdx = "1" Then   '중식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_lchk") & ""))
                                ElseIf cIdx = "2" Then    '석식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_dchk") & ""))
                                ElseIf cIdx = "3" Then   '간식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_Kchk") & ""))
                                End If

                                ' Only nine-character room codes are reformatted and shown. Val
                                ' reads the digits and the mask pads and splits them, so 012345678
                                ' becomes 12345678 and then 012-3456-78. Codes of any other length
                                ' leave the room cell unwritten.
                                If Len(sData.BsCode) = 9 Then
                                    sData.BsCode = Format(Val(sData.BsCode), "000-0000-00")
                                    CellX(sprFood.Sheets(nSheetIndex), nRow, "병실").Value = sData.BsCode
                                End If
                                .Cells(nRow, 2).Value = Trim(arow("fd_yscode") & "")
                                ' strYsCode keeps the code just written so that the name fallback
                                ' below can use it.
                                strYsCode = .Cells(nRow, 2).Value

                                .Cells(nRow, 3).Value = sData.Name

                                ' When fd_etc2 holds no name, the name is looked up from the
                                ' yscode through YsMyung.
                                If Trim(.Cells(nRow, 3).Value) = "" Then
                                    .Cells(nRow, 3).Value = YsMyung(strYsCode)
                                End If

                                .Cells(nRow, 4).Value = sData.Chart
                                .Cells(nRow, 5).Value = sData.Suname
                                .Cells(nRow, 6).Value = sData.Sex
                                .Cells(nRow, 7).Value = sData.Nai

                                .Cells(nRow, 8).Value = sData.Memo
                                Dim wYmd As String = Trim(arow("fd_ymd") & "")

                                ' fd_ymd is shown only when it has eight characters, turned from
                                ' yyyyMMdd into yyyy-MM-dd through Val and the mask; other lengths
                                ' leave column 9 empty.
                                If Len(wYmd) = 8 Then
                                    wYmd = Format(Val(wYmd), "0000-00-00")
                                    .Cells(nRow, 9).Value = wYmd
                                End If

                                .Cells(nRow, 10).Value = Trim(arow("fd_saup") & "")
                                .Cells(nRow, 11).Value = Trim(arow("fd_dup"))
                                .Cells(nRow, 12).Value = Trim(arow("fd_user") & "")
                                .Cells(nRow, 13).Value = Trim(arow("fd_auto"))
                                .Cells(nRow, 14).Value = Trim(arow("fd_jrauto"))
                                .Cells(nRow, 15).Value = Trim(arow("fd_jyauto"))

                                ' Paints the whole row in the current band color, so all rows of
                                ' one room-code group share a color.
                                .Cells(nRow, 0, nRow, .ColumnCount - 1).BackColor = BackColor

                                .Rows.Get(nRow).Height = 25
                            ' Sheet 3 puts the yscode and its name first, then the room code; it
                            ' has no banding or border.
                            Case 3
                                .Cells(nRow, 0).Tag = sData

                                If cIdx = "0" Then  '조식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_bchk") & ""))
                                ElseIf cIdx = "1" Then   '중식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_lchk") & ""))
                                ElseIf cIdx = "2" Then    '석식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_dchk") & ""))
                                ElseIf cIdx = "3" Then   '간식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_Kchk") & ""))
                                End If


                                .Cells(nRow, 1).Value = Trim(arow("fd_yscode") & "")
                                strYsCode = .Cells(nRow, 1).Value

                                .Cells(nRow, 2).Value = sData.Name

                                If Trim(.Cells(nRow, 2).Value) = "" Then
                                    .Cells(nRow, 2).Value = YsMyung(strYsCode)
                                End If

                                If Len(sData.BsCode) = 9 Then
                                    sData.BsCode = Format(Val(sData.BsCode), "000-0000-00")
                                    .Cells(nRow, 3).Value = sData.BsCode
                                End If

                                .Cells(nRow, 4).Value = sData.Chart
                                .Cells(nRow, 5).Value = sData.Suname
                                .Cells(nRow, 6).Value = sData.Sex
                                .Cells(nRow, 7).Value = sData.Nai

                                .Cells(nRow, 8).Value = sData.Memo
                                Dim wYmd As String = Trim(arow("fd_ymd") & "")

                                If Len(wYmd) = 8 Then
                                    wYmd = Format(Val(wYmd), "0000-00-00")
                                    .Cells(nRow, 9).Value = wYmd
                                End If

                                .Cells(nRow, 10).Value = Trim(arow("fd_saup") & "")
                                .Cells(nRow, 11).Value = Trim(arow("fd_dup"))
                                .Cells(nRow, 12).Value = Trim(arow("fd_user") & "")
                                .Cells(nRow, 13).Value = Trim(arow("fd_auto"))
                                .Cells(nRow, 14).Value = Trim(arow("fd_jrauto"))
                                .Cells(nRow, 15).Value = Trim(arow("fd_jyauto"))
                                .Rows.Get(nRow).Height = 25
                            ' Sheet 4 leads with the chart number and patient name, then room, sex
                            ' and age, with the yscode and its name in columns 6 and 7.
                            Case 4

                                .Cells(nRow, 0).Tag = sData

                                If cIdx = "0" Then  '조식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_bchk") & ""))
                                ElseIf cIdx = "1" Then   '중식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_lchk") & ""))
                                ElseIf cIdx = "2" Then    '석식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_dchk") & ""))
                                ElseIf cIdx = "3" Then   '간식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_Kchk") & ""))
                                End If

                                .Cells(nRow, 1).Value = sData.Chart
                                .Cells(nRow, 2).Value = sData.Suname

                                If Len(sData.BsCode) = 9 Then
                                    sData.BsCode = Format(Val(sData.BsCode), "000-0000-00")
                                    .Cells(nRow, 3).Value = sData.BsCode
                                End If

                                .Cells(nRow, 4).Value = sData.Sex
                                .Cells(nRow, 5).Value = sData.Nai

                                .Cells(nRow, 6).Value = Trim(arow("fd_yscode") & "")
                                strYsCode = .Cells(nRow, 6).Value

                                .Cells(nRow, 7).Value = sData.Name
                                If Trim(.Cells(nRow, 7).Value) = "" Then
                                    .Cells(nRow, 7).Value = YsMyung(strYsCode)
                                End If


                                .Cells(nRow, 8).Value = sData.Memo

                                Dim wYmd As String = Trim(arow("fd_ymd") & "")

                                If Len(wYmd) = 8 Then
                                    wYmd = Format(Val(wYmd), "0000-00-00")
                                    .Cells(nRow, 9).Value = wYmd
                                End If


                                .Cells(nRow, 10).Value = Trim(arow("fd_saup") & "")
                                .Cells(nRow, 11).Value = Trim(arow("fd_dup"))
                                .Cells(nRow, 12).Value = Trim(arow("fd_user") & "")
                                .Cells(nRow, 13).Value = Trim(arow("fd_auto"))
                                .Cells(nRow, 14).Value = Trim(arow("fd_jrauto"))
                                .Cells(nRow, 15).Value = Trim(arow("fd_jyauto"))
                                .Rows.Get(nRow).Height = 25

                            ' Sheet 5 shows the room code in column 1. Its rows hold only records
                            ' not yet flagged for this meal, because of the filter added to the
                            ' query.
                            Case 5 '영양실별
                                .Cells(nRow, 0).Tag = sData

                                If Trim(SetKaisoName) <> Strings.Left(sData.BsCode, 7) Then

                                    If BackColor = Color.FromArgb(255, 255, 255) Then
                                        BackColor = Color.FromArgb(222, 250, 184)
                                    Else
                                        BackColor = Color.FromArgb(255, 255, 255)
                                    End If


                                    SetKaisoName = Strings.Left(sData.BsCode, 7)

                                End If


                                If cIdx = "0" Then  '조식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_bchk") & ""))
                                ElseIf cIdx = "1" Then   '중식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_lchk") & ""))
                                ElseIf cIdx = "2" Then    '석식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_dchk") & ""))
                                ElseIf cIdx = "3" Then   '간식
                                    .Cells(nRow, 0).Value = ReturnBoolean(Trim(arow("fd_Kchk") & ""))
                                End If

                                If Len(sData.BsCode) = 9 Then
                                    sData.BsCode = Format(Val(sData.BsCode), "000-0000-00")
                                    .Cells(nRow, 1).Value = sData.BsCode
                                End If

                                .Cells(nRow, 2).Value = sData.Chart
                                .Cells(nRow, 3).Value = sData.Suname
                                .Cells(nRow, 4).Value = sData.Sex
                                .Cells(nRow, 5).Value = sData.Nai
                                .Cells(nRow, 6).Value = Trim(arow("fd_yscode") & "")
                                strYsCode = .Cells(nRow, 6).Value

                                .Cells(nRow, 7).Value = sData.Name
                                If Trim(.Cells(nRow, 7).Value) = "" Then
                                    .Cells(nRow, 7).Value = YsMyung(strYsCode)
                                End If

                                .Cells(nRow, 8).Value = sData.Memo
                                Dim wYmd As String = Trim(arow("fd_ymd") & "")

                                If Len(wYmd) = 8 Then
                                    wYmd = Format(Val(wYmd), "0000-00-00")
                                    .Cells(nRow, 9).Value = wYmd
                                End If

                                .Cells(nRow, 10).Value = Trim(arow("fd_saup") & "")
                                .Cells(nRow, 11).Value = Trim(arow("fd_dup") & "")
                                .Cells(nRow, 12).Value = Trim(arow("fd_user") & "")
                                .Cells(nRow, 13).Value = Trim(arow("fd_auto"))
                                .Cells(nRow, 14).Value = Trim(arow("fd_jrauto"))
                                .Cells(nRow, 15).Value = Trim(arow("fd_jyauto"))
                                .Rows.Get(nRow).Height = 25

                        End Select

                        ' Advances for every record, even when the sheet index matches no case,
                        ' which keeps sheet rows aligned with result rows.
                        nRow = nRow + 1

                    End With
                Next
            End If
        End With

        TTable = Nothing

    End Sub

End Class
