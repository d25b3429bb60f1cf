' Prints a grid of exam records and fills it from list records, with database lookups that flag
' abnormal lab values, count patient list entries and find reading dates. The print button checks
' the user's print permission and that the grid has data before calling GdPrint(False).
' spreadSetting lays out the columns for one exam type and empties the grid. After that,
' spreadInsertFromGd adds rows through a row counter that the caller holds. The D and 총투 widths
' are captured in two form fields on the first setup and restored on each later call.
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.Model
Imports System.Text.RegularExpressions
Imports cspHerbs.modHerbs
Imports FarPoint.Win.Spread
Imports cspDrawPrint.DrawPrint
Imports cspRefInterface.clsTypeCollection
Imports cspRefInterface.modUtil
Imports cspChPrint.ChartPrint
Imports MySql.Data.MySqlClient

Partial Public Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Original widths of the D and 총투 columns. A value of -1 means not yet captured, so
    ''' spreadSetting records them once and can later undo the wider widths that type "03" sets.
    ''' </summary>
    Private colDWidth As Single = -1
    Private colChongWidth As Single = -1


    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        ' Only an aPrint value of "1" allows printing. Any other value, blank included, shows the
        ' message and stops.
        If Trim(tUsrR.aPrint) <> "1" Then
            Msg(tUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprShow.ActiveSheet
            ' GetLastNonEmptyRow returns -1 when no cell holds data, so an empty grid is never
            ' printed.
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
                Exit Sub
            Else
                GdPrint(False)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Every optional column is hidden first, so each exam type shows only its own columns. The D/총투
    ''' headers and widths are restored first and the other headers are set in every branch, because
    ''' "03" renames the shared 명칭/일투/D/총투 columns for lab codes, names, results and ranges.
    ''' </summary>
    Private Sub spreadSetting(ByVal Gubun As String)
        With sprShow.ActiveSheet

            .Columns("요양기호").Visible = False
            .Columns("의뢰기관명칭").Visible = False
            .Columns("향정").Visible = False
            .Columns("위탁").Visible = False
            .Columns("접수시간").Visible = False
            .Columns("보고시간").Visible = False
            .Columns("소요시간").Visible = False
            .Columns("판독시간").Visible = False
            .Columns("판독소요시간").Visible = False

            ' Widths are read only on the first call, before any branch changes them. Later calls
            ' therefore restore the defaults after a "03" layout has widened the columns.
            If colDWidth < 0 Then colDWidth = .Columns("D").Width
            If colChongWidth < 0 Then colChongWidth = .Columns("총투").Width
            .Columns("D").Width = colDWidth
            .Columns("총투").Width = colChongWidth
            .ColumnHeader.Cells(0, .Columns("D").Index).Value = "D"
            .ColumnHeader.Cells(0, .Columns("총투").Index).Value = "총투"

            Select Case Trim(Gubun)
                Case "01"
                    .ColumnHeader.Cells(0, .Columns("명칭").Index).Value = "명칭"
                    .ColumnHeader.Cells(0, .Columns("일투").Index).Value = "일투"
                    .ColumnHeader.Cells(0, .Columns("보고시간").Index).Value = "보고시간"
                    .Columns("향정").Visible = True
                Case "03"
                    .Columns("D").Width = 90.0
                    .Columns("총투").Width = 150.0

                    .ColumnHeader.Cells(0, .Columns("명칭").Index).Value = "검사코드"
                    .ColumnHeader.Cells(0, .Columns("일투").Index).Value = "검사명칭"
                    .ColumnHeader.Cells(0, .Columns("D").Index).Value = "결과치"
                    .ColumnHeader.Cells(0, .Columns("총투").Index).Value = "정상범위"
                    .ColumnHeader.Cells(0, .Columns("보고시간").Index).Value = "보고시간"

                    .Columns("위탁").Visible = True
                    .Columns("접수시간").Visible = True
                    .Columns("보고시간").Visible = True
                    .Columns("소요시간").Visible = True

                Case "05"
                    .ColumnHeader.Cells(0, .Columns("명칭").Index).Value = "명칭"
                    .ColumnHeader.Cells(0, .Columns("일투").Index).Value = "일투"
                    .ColumnHeader.Cells(0, .Columns("보고시간").Index).Value = "촬영시간"
                    .Columns("접수시간").Visible = True
                    .Columns("보고시간").Visible = True
                    .Columns("소요시간").Visible = True
                    .Columns("판독시간").Visible = True
                    .Columns("판독소요시간").Visible = True
                Case Else
                    .ColumnHeader.Cells(0, .Columns("명칭").Index).Value = "명칭"
                    .ColumnHeader.Cells(0, .Columns("일투").Index).Value = "일투"
                    .ColumnHeader.Cells(0, .Columns("보고시간").Index).Value = "보고시간"
            End Select

            ' Clearing the rows leaves the sheet empty for spreadInsertFromGd. A counter of -1
            ' puts the first inserted row at index 0.
            .RowCount = 0
        End With
    End Sub


    ''' <summary>
    ''' Writes one record's common columns into a row. Unless notAddRow is set, Row is advanced and
    ''' RowCount grows to Row + 1, so the caller's counter ends on the last filled row. With
    ''' notAddRow the row at the current counter is overwritten instead.
    ''' </summary>
    Private Sub spreadInsertFromGd(jlR As GallevelListRecord, ByRef Row As Integer, Optional notAddRow As Boolean = False)

        With sprShow.ActiveSheet
            If Not notAddRow Then
                Row = Row + 1
                .RowCount = Row + 1
            End If


            .Cells(Row, .Columns("검사일자").Index).Value = ""
            If jlR.Ymd <> "" Then
                ' Val drops any non-digits after the leading number, and the pattern splits the
                ' digits, so "12345678" becomes "1234-56-78".
                .Cells(Row, .Columns("검사일자").Index).Value = Format(Val(jlR.Ymd), "0000-00-00")
            End If

            .Cells(Row, .Columns("진").Index).Value = jlR.Jinchal
            .Cells(Row, .Columns("과목").Index).Value = jlR.kwamokName
            .Cells(Row, .Columns("차트번호").Index).Value = jlR.Chart
            .Cells(Row, .Columns("수진자").Index).Value = jlR.Suname


            .Cells(Row, .Columns("병실").Index).Value = ""
            If jlR.bsCode <> "" Then
                ' Only the first seven characters are used. "1020305" formats as "102동 0305호",
                ' with the last four digits as the room.
                .Cells(Row, .Columns("병실").Index).Value = Format(Val(Strings.Left(jlR.bsCode, 7)), "000동 0000호")
            End If

            .Cells(Row, .Columns("성").Index).Value = jlR.Sex
            .Cells(Row, .Columns("나이").Index).Value = jlR.Age
        End With
    End Sub


    ''' <summary>
    ''' Returns "1" when Values lies outside the reference range of the kgs row for ysCode and
    ''' subCode, and "0" otherwise. Ages below 8 use the child bounds. Otherwise sex "F", in any
    ''' case, uses the female bounds and every other value uses the male bounds. Values is passed
    ''' ByVal, so the arrow it receives never reaches the caller.
    ''' </summary>
    Private Function abnormalCheck(ysCode As String, subCode As String, Values As String, Sex As String, Age As String) As String
        Dim result As String
        Dim rsRef As DataTable = Nothing
        Dim strSQL As String = ""

        strSQL = " SELECT * FROM kgs "
        strSQL = strSQL & " WHERE gs_code = '" & MySqlHelper.EscapeString(ysCode & "") & "' "
        strSQL = strSQL & " AND gs_subcode = '" & MySqlHelper.EscapeString(subCode & "") & "' "
        rsRef = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' No reference row for the code pair counts as normal.
        If rsRef.Rows.Count = 0 Then
            rsRef = Nothing
            result = "0"
        Else
            With rsRef.Rows(0)

                Dim Hi As String
                Dim lo As String
                If Val(Age) < 8 Then
                    Hi = Trim(.Item("gs_childhigh") & "")
                    lo = Trim(.Item("gs_childlow") & "")
                ElseIf UCase(Sex) = "F" Then
                    Hi = Trim(.Item("gs_femalehigh") & "")
                    lo = Trim(.Item("gs_femalelow") & "")
                Else
                    Hi = Trim(.Item("gs_malehigh") & "")
                    lo = Trim(.Item("gs_malelow") & "")
                End If

                rsRef = Nothing
                ' A blank or non-numeric bound cannot be compared, so the result is normal. With
                ' bounds 3.5 and 5.0, a value of "2.8" is below lo and returns "1".
                If Not IsNumeric(Hi) Or Not IsNumeric(lo) Then
                    result = "0"
                ElseIf Val(lo) > Val(Values) Then
                    Values = Values & "(↓)"
                    result = "1"
                ElseIf Val(Hi) < Val(Values) Then
                    Values = Values & "(↑)"
                    result = "1"
                Else
                    result = "0"
                End If

            End With
        End If

        Return result

    End Function

    ''' <summary>
    ''' Counts ptlist rows for a chart key and date, leaving out rows with pl_dc '1'. InProcess "1"
    ''' keeps only pl_chk '1', and "2" keeps pl_chk '2' or '0'. Any other value counts every status.
    ''' </summary>
    Private Function ptListSeek(chAuto As Double, Ymd As String, InProcess As String) As Long
        Dim RtnVal As Long
        Dim rsRef As DataTable = Nothing
        Dim strSQL As String = ""

        Try
            strSQL = " SELECT COUNT(pl_chk) AS pl_haesu FROM ptlist "
            strSQL = strSQL & " WHERE pl_chauto = '" & chAuto & "' "
            strSQL = strSQL & " AND pl_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' "

            strSQL = strSQL & " AND pl_dc <> '1'  "

            If InProcess = "1" Then                                                '접수
                strSQL = strSQL & " AND pl_chk = '1'  "
            ElseIf InProcess = "2" Then                                            '미접수
                strSQL = strSQL & " AND ( pl_chk ='2' OR pl_chk ='0') "
            End If

            ' Grouping by the single filtered key gives one row or none, so reading the first row
            ' is enough.
            strSQL = strSQL & " GROUP BY pl_chauto "
            rsRef = My_SELECT(myCon, strSQL, WSREC.DBDir)
        Catch ex As Exception
            ' A failed query is logged with its SQL and reported as a count of 0, the same as no
            ' match.
            ErrLog2(strSQL, True)
            Return 0
        End Try

        If rsRef.Rows.Count = 0 Then
            RtnVal = 0
        Else
            ' The count text is converted implicitly to Long.
            RtnVal = Trim(rsRef.Rows(0).Item("pl_haesu") & "")
        End If

        rsRef = Nothing

        Return RtnVal
    End Function

    ''' <summary>
    ''' Finds the first breport row, other than those with bre_dc '1', for the record's chart and
    ''' date and the code record's jrAuto and jyAuto. Its bre_auto is stored in jclR, which is
    ''' passed ByRef, and its reading date is returned.
    ''' </summary>
    Private Function readingDateSeek(jlR As GallevelListRecord, ByRef jclR As GallevelCodeListRecord) As String
        Dim result As String
        Dim rsRef As DataTable = Nothing
        Dim strSQL As String = ""
        Dim rdDate As String

        Try
            strSQL = " SELECT bre_auto, bre_etc2, bre_etc3, bre_opdate FROM breport "
            ' jrAuto and jyAuto are inserted unquoted, so they are compared as numbers.
            strSQL = strSQL & " WHERE bre_jrauto = " & jclR.jrAuto & " "
            strSQL = strSQL & " AND bre_jyauto = " & jclR.jyAuto & " "
            strSQL = strSQL & " AND bre_chart = '" & MySqlHelper.EscapeString(jlR.Chart & "") & "' "
            strSQL = strSQL & " AND bre_ymd = '" & MySqlHelper.EscapeString(jlR.Ymd & "") & "' "
            strSQL = strSQL & " AND bre_dc <> '1'  "

            rsRef = My_SELECT(myCon, strSQL, WSREC.DBDir)

        Catch ex As Exception
            ' A failed query is logged and returns an empty string, and bre_auto is left
            ' untouched.
            ErrLog2(strSQL, True)
            result = ""
            Return result
        End Try

        ' No matching report also returns an empty string without setting bReportAuto.
        If rsRef.Rows.Count = 0 Then
            result = ""
        Else
            With rsRef.Rows(0)

                jclR.bReportAuto = CInt(.Item("bre_auto"))

                ' etc2 "1234" and etc3 "56" are joined and then given "01", making "12345601".
                ' When both are blank, bre_opdate is used as it is stored.
                rdDate = Trim(.Item("bre_etc2") & "") & Trim(.Item("bre_etc3") & "")
                If Trim(rdDate) <> "" Then rdDate = rdDate & "01"
                If Trim(rdDate) = "" Then rdDate = Trim(.Item("bre_opdate") & "")

                result = rdDate
            End With
        End If
        rsRef = Nothing

        Return result

    End Function


End Class
