' Adds record structures, Excel export and printing of the list grid sprList to this form, along
' with buttons that clear the code grid and save or reset the form layout. Export and both print
' buttons first apply the same print-permission check. They then build a title from Grid.Gubun,
' whose department names depend on UseYangBang, and from whichever list or aggregate option is
' checked. cmdPrint and cmdPrinter both go through PrintSeek to SpreadPrint and differ only in
' whether the printer dialog is shown.
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Structure rechRecord
        Dim Saup As String
        Dim WeibGu As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Chart As String
        Dim SuName As String
        Dim Yuhyung As String
        Dim PRN As String
        Dim YsCode As String
        Dim Dup As Integer
        Dim BsCode As String
        Dim Myung As String
        Dim Chk As String
        Dim ilto As Double
        Dim Chongto As Double
        Dim hCode As String
        Dim Yongbup As String
        Dim Chamgo As String
        Dim DC As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Somo As Double
    End Structure

    Public Structure JogunRecord
        Dim Gubun As String
        Dim Saup As String
        Dim Weibgu As String
        Dim Symd As String
        Dim Eymd As String
        Dim SBs As String
        Dim EBs As String
        Dim Prn As String
        Dim Jogun As String
        Dim Jinchal As String
        Dim Process As String
        Dim Orderdays As Boolean
        Dim Jincheck As Boolean
    End Structure


#Region " 엑셀파일로 저장 : cmdExcel_Click "
    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        Dim strTitle As String = ""
        ' Blocks only when WSREC.PassYn is true and the user's aPrint flag is anything other than
        ' "1"; when PassYn is false, everyone may export.
        If WSREC.PassYn AndAlso Not CurrentUser.aPrint = "1" Then
            Msg("해당 사용자(" + CurrentUser.ID + ")는 ` 인쇄 권한이 없습니다." + vbCr + "관리자에게 문의하십시오.", , 1)
            Exit Sub
        End If

        ' A Gubun code not listed here leaves strTitle empty, so the file name starts with just
        ' the view suffix, or is empty.
        If UseYangBang Then
            Select Case Grid.Gubun
                Case "01" : strTitle = "약국"
                Case "02" : strTitle = "주사실"
                Case "03" : strTitle = "검사실"
                Case "04" : strTitle = "물리치료실"
                Case "05" : strTitle = "방사선실"
            End Select
        Else
            Select Case Grid.Gubun
                Case "01" : strTitle = "탕제실"
                Case "02" : strTitle = "한방물리치료실"
                Case "03" : strTitle = "한방검사실"
            End Select
        End If

        ' A suffix is added only when the checked option matches the sheet that is showing. For
        ' example, chkTong checked on sheet 0 gives "_환자별집계", but chkTong checked on sheet 2 adds
        ' nothing. The non-short-circuit And evaluates every condition.
        If chkList.Visible And chkList.Checked And sprList.Visible Then
            strTitle = strTitle & "_환자별리스트"

        ElseIf chkJoje.Checked And sprList.ActiveSheetIndex = 4 Then
            strTitle = strTitle & "_조제기록별"

        ElseIf chkTong.Checked And sprList.ActiveSheetIndex = 0 Then
            strTitle = strTitle & "_환자별집계"

        ElseIf optGan0.Checked And sprList.ActiveSheetIndex = 1 Then
            strTitle = strTitle & "_기간별집계"

        ElseIf optGan1.Checked And sprList.ActiveSheetIndex = 2 Then
            strTitle = strTitle & "_일자별집계"

        ElseIf optGan2.Checked And sprList.ActiveSheetIndex = 3 Then
            strTitle = strTitle & "_월별집계"

        End If
        SaveExcel(strTitle, sprList, True)
    End Sub
#End Region

#Region " Form Load"
    ''' <summary>
    ''' Prints the active sheet of sprObj with a header built from the department, the DataGubun
    ''' label, today's date, the date range and the ward filter. The empty-sheet check and the
    ''' confirmation prompt run only when no print dialog is requested.
    ''' </summary>
    Private Sub SpreadPrint(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal DataGubun As String, Optional ByVal ShowPrintDialog As Boolean = False)
        Dim GaJs As String = ""
        Dim Bf As String = ""
        Dim Ef As String = ""
        Dim sBs As String = ""
        Dim eBs As String = ""
        Dim Weibgu As String = ""
        Dim menuGubun As String = ""

        If Not ShowPrintDialog Then
            With sprObj.Sheets(sprObj.ActiveSheetIndex)
                ' GetLastNonEmptyRow returns -1 when the sheet has no data cells, so nothing is
                ' printed.
                If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                    Msg("출력할자료가 없습니다.!!!", , 1)
                    Exit Sub
                End If
            End With
            If Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1) = DialogResult.Cancel Then Exit Sub
        End If

        Bf = Format(StartDatePicker.Value, "yyyy-MM-dd")
        Ef = Format(EndDatePicker.Value, "yyyy-MM-dd")
        sBs = StartWardCombo.Text
        eBs = EndWardCombo.Text
        ' Val reads only the first character: "1…" becomes "1" and "2…" becomes "2". A non-digit
        ' becomes "0" and falls through to the all-patients label.
        Weibgu = Val(Strings.Left(WardTypeCombo.Text, 1))
        If Weibgu = "1" Then
            GaJs = "  *병실: " + sBs + "~" + eBs
        ElseIf Weibgu = "2" Then
            GaJs = "     *외  래"
        Else
            GaJs = "     *전  체"
        End If
        If UseYangBang Then
            Select Case Grid.Gubun
                Case "01" : menuGubun = "약  국"
                Case "02" : menuGubun = "주  사  실"
                Case "03" : menuGubun = "검  사  실"
                Case "04" : menuGubun = "물  리  치  료  실"
                Case "05" : menuGubun = "방  사  선  실"
            End Select
        Else
            Select Case Grid.Gubun
                Case "01" : menuGubun = "탕  제  실"
                Case "02" : menuGubun = "물  리  치  료  실"
                Case "03" : menuGubun = "검  사  실"
            End Select
        End If

        Dim Yname As String = Format(DateTime.Now, "yyyy-MM-dd")
        With sprObj.Sheets(sprObj.ActiveSheetIndex).PrintInfo
            ' Uses Spread header codes: /c centres, /l left-aligns, /r right-aligns, /n starts a
            ' new line, /fn and /fz set the font name and size, and /p inserts the page number.
            .Header = "/c/fn""돋움""/fz""20""" + menuGubun + " (" + DataGubun + ") /l/fz""30"" /n/fn""돋움""/fz""12""/l*출력일: " + Yname + "/fn""돋움""/fz""12""  *일자: " + Bf + "~" + Ef + GaJs + "/fn""/r#Page :/p/l/fz""15"" /n"
            Dim rules As New SmartPrintRulesCollection
            ' Smart print first tries landscape, then scales from 1.0 down to 0.6 in steps of 0.1
            ' to fit the sheet one page wide. Up to 1000 pages tall are allowed.
            Dim scaleRule As New ScaleRule(ResetOption.Current, 1.0F, 0.6F, 0.1F)
            rules.Add(New LandscapeRule(ResetOption.None))
            rules.Add(scaleRule)
            .SmartPrintRules = rules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            .UseSmartPrint = True
            .UseMax = True
            .Centering = Centering.Horizontal
            .PrintType = PrintType.All
            .Margin.Left = 3
            .Margin.Right = 3
            .Margin.Top = 30
            .Margin.Bottom = 10
            .ShowPrintDialog = ShowPrintDialog
        End With

        ' A printing failure is logged instead of being passed to the caller.
        Try
            sprObj.PrintSheet(sprObj.ActiveSheetIndex)
        Catch ex As Exception
            ErrLog2(ex.ToString, True)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the first checked option in this fixed order; if none is checked, nothing prints.
    ''' Unlike the Excel export, it does not compare the option with the active sheet index.
    ''' </summary>
    Private Sub PrintSeek(Optional ByVal ShowPrintDialog As Boolean = False)
        If WSREC.PassYn AndAlso Not CurrentUser.aPrint = "1" Then
            Msg("해당 사용자(" + CurrentUser.ID + ")는 ` 인쇄 권한이 없습니다." + vbCr + "관리자에게 문의하십시오.", , 1)
            Exit Sub
        End If

        If chkList.Visible And chkList.Checked Then
            SpreadPrint(sprList, "환자별리스트", ShowPrintDialog)
        ElseIf chkJoje.Checked Then
            SpreadPrint(sprList, "조제기록별", ShowPrintDialog)
        ElseIf chkTong.Checked Then
            SpreadPrint(sprList, "환자별집계", ShowPrintDialog)
        ElseIf optGan0.Checked Then
            SpreadPrint(sprList, "기간별집계", ShowPrintDialog)
        ElseIf optGan1.Checked Then
            SpreadPrint(sprList, "일자별집계", ShowPrintDialog)
        ElseIf optGan2.Checked Then
            SpreadPrint(sprList, "월별집계", ShowPrintDialog)
        End If
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        PrintSeek(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        PrintSeek(True)
    End Sub

    ''' <summary>
    ''' Spreads the grid's usable width over columns by percentage, with PerArr(i) applying to
    ''' column i. For example, a width of 800, row headers of 40 and the default scroll bar of 17
    ''' leave 743, so 25 gives 185.75. An entry of 0 hides its column.
    ''' </summary>
    Private Sub SprColWidth(ByVal SprObj As FpSpread, ByVal nSheet As Integer, ByVal ParamArray PerArr() As Double)
        Dim UsableWidth, i, Vsize As Integer
        Dim o As SheetView = SprObj.Sheets(nSheet)

        ' A scroll bar width of -1 is treated as 17 pixels.
        Vsize = If(SprObj.VerticalScrollBarWidth = -1, 17, SprObj.VerticalScrollBarWidth)
        Dim RowColWidth As Integer
        For Each c As Column In o.RowHeader.Columns
            RowColWidth += c.Width
        Next
        UsableWidth = SprObj.Width - RowColWidth - Vsize

        For i = 0 To UBound(PerArr)
            If PerArr(i) = 0.0 Then o.Columns(i).Visible = False Else o.Columns(i).Visible = True
            o.Columns(i).Width = UsableWidth * (PerArr(i) / 100)
        Next

    End Sub

#End Region

    Private Sub 전체조회_Click(sender As Object, e As EventArgs) Handles 전체조회.Click
        With CodeGrid.Sheets(0)
            ' Passing False for dataOnly clears formatting as well as data from every cell of the
            ' first sheet. Per the message, a query with no codes entered then covers all codes.
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
        End With
        Msg("이제 코드를 추가하지 않고 조회시 전체조회가 됩니다." + vbCrLf + "이 알림 혼동방지를 위해 임시적으로 보여지며 추후 사라질 예정입니다.", MessageBoxButtons.OK, 1)
    End Sub

#Region "화면 레이아웃 초기화, 저장"
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Saves the current layout under LAYOUT_KEY; the reset button below clears it under the
        ' same key.
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

#End Region

End Class
