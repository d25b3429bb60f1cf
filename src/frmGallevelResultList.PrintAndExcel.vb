' Handles printing and Excel export for the grid on the currently selected result tab, plus the
' form's button and tab events. Printing and export both check that the user's print flag is "1",
' ask for confirmation, and pick one of four spreadsheet controls by tab index before passing it
' to GdPrint or spreadToExcel. GdPrint builds a header from the date pickers and the clinic and
' ward combo boxes, looking up display names through modCommon and ByungDongSeek. It then applies
' fit-to-width print settings. The model classes at the end only hold lists of chart, lab and
' visit records.
#Region " import "

Imports cspModCommon

#End Region

Partial Public Class frmGallevelResultList
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " GLOBAL 변수 & PROPERTY "

#End Region

#Region " PRIVATE METHOD "
    ''' <summary>
    ''' Resizes every row of a sheet to fit its text for printing, and keeps the old heights so they
    ''' can be put back afterwards.
    ''' </summary>
    Public Class PrintSpreadRowHeight

        Private ReadOnly sv As FarPoint.Win.Spread.SheetView
        ''' <summary>
        ''' Maps each row index to that row's height as it was when the object was constructed.
        ''' </summary>
        Private ReadOnly dicRowH As Dictionary(Of Integer, Integer)

        Public Sub New(sv As FarPoint.Win.Spread.SheetView)

            dicRowH = New Dictionary(Of Integer, Integer)

            Me.sv = sv
            ' The heights must be saved before SetPreferredRowHeight overwrites them, or
            ' HeightRollBack would restore the enlarged values.
            RememberRowsHeight()
            SetPreferredRowHeight()

        End Sub
        Private Sub RememberRowsHeight()

            For i = 0 To sv.RowCount - 1
                dicRowH.Add(i, sv.Rows(i).Height) 'Original RowHeight
            Next

        End Sub
        Private Sub SetPreferredRowHeight()

            For i = 0 To sv.RowCount - 1

                Const notOnlyVisibleRows As Boolean = True  'Count for all rows
                Const findBiggestPreferred As Boolean = True 'When it's TextWarp we want the maxHight

                ' Adds 20% to the tallest preferred height across all rows, so a preferred height
                ' of 20 becomes 24.
                sv.Rows(i).Height = sv.GetPreferredRowHeight(i, notOnlyVisibleRows, findBiggestPreferred) * 1.2 'Heights gets bigger to show all multi-rows-text.
            Next

        End Sub
        ''' <summary>
        ''' Puts back only the rows saved at construction, so rows added later keep their current
        ''' height.
        ''' </summary>
        Friend Sub HeightRollBack()

            For Each key As Integer In dicRowH.Keys
                sv.Rows(key).Height = dicRowH(key)
            Next

        End Sub

    End Class
    Private Sub printList()
        ' The print flag is trimmed and must equal "1" exactly; any other value shows the message
        ' and stops.
        If Trim(mUsrR.aPrint) <> "1" Then
            MsgBox(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information, "한 결 시 스 템 (주)")
            Exit Sub
        End If

        If MsgBox("출력하시겠습니까?", MsgBoxStyle.YesNo, "한 결 시 스 템 (주)") = MsgBoxResult.No Then Exit Sub

        ' Tab indexes 0 to 3 map to the exam, radiology, reading and blood-issue grids; any other
        ' index prints nothing.
        Select Case tab_main.SelectedTabIndex
            Case 0
                Call GdPrint(spr_GamsaResult, "【  검  사  결  과 리 스 트 】")

            Case 1
                Call GdPrint(spr_BangsaResult, "【  방 사 선 결 과 리 스 트 】")

            Case 2
                Call GdPrint(spr_PanDokResult, "【  판 독 결 과 리 스 트 】")

            Case 3
                Call GdPrint(spr_BloodResult, "【  혈 액 출 고 리 스 트 】")

            Case Else
                Exit Sub

        End Select

    End Sub
    Private Sub GdPrint(ByVal sprPrt As Object, ByVal Title As String)

        Dim prtinfo As FarPoint.Win.Spread.PrintInfo = New FarPoint.Win.Spread.PrintInfo
        Dim margin As FarPoint.Win.Spread.PrintMargin = New FarPoint.Win.Spread.PrintMargin

        Dim syymmdd As String = Format(Date.Now, "yyyyMMdd")
        Dim Symd As String = Format(dt_Symd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dt_Eymd.Value, "yyyyMMdd")
        ' The first two characters of each combo text act as a code, so "03 ..." gives "03" and a
        ' name lookup, while non-numeric text such as a "전체" entry gives the all-rooms or
        ' all-wards label.
        Dim jinchal As String = Strings.Left(cmbJinchal.Text, 2)
        Dim byungdong As String = Strings.Left(cmbByungDong.Text, 2)

        Dim jinchalNm As String
        If IsNumeric(jinchal) = False Then
            jinchalNm = "진료실전체"
        Else
            jinchalNm = cspModCommon.modCommon.jinchalMyungSeek(jinchal, Symd, "")
        End If

        Dim byungdongNm As String
        If IsNumeric(byungdong) = False Then
            byungdongNm = "병동전체"
        Else
            byungdongNm = ByungDongSeek(byungdong)
        End If

        ' Print header codes set font name, size, bold and underline; the title uses 16pt
        ' underlined text and the info line uses 10pt.
        Dim fontsize_1 = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
        Dim fontsize_2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

        ' /c centres the title, and the two /n codes add blank lines below it.
        Title = String.Format("/c{0}{1}/n /n ", fontsize_1, Title)
        Dim footer = String.Format("/l{0}출력일자 : {1}    진료실 : {2}    병동 : {3}",
                             fontsize_2, cspModCommon.modCommon.sFormat(syymmdd, "0000년 00월 00일"), jinchalNm, byungdongNm)
        footer += String.Format("    기간 : {0}", cspModCommon.modCommon.sFormat(Symd, "0000년 00월 00일") & " ~" & cspModCommon.modCommon.sFormat(Eymd, "0000년 00월 00일"))
        ' /r right-aligns the page text, where /p is the page number, // is a literal slash and
        ' /pc is the page count.
        footer += "/rPage: /p///pc/n"

        ' UCase makes the colour setting case-insensitive, so "y" also turns on colour printing.
        If UCase(cspModCommon.modCommon.WSREC.Setup108) = "Y" Then
            prtinfo.ShowColor = True
        Else
            prtinfo.ShowColor = False
        End If

        prtinfo.PrintType = FarPoint.Win.Spread.PrintType.All
        prtinfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
        prtinfo.ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Show
        prtinfo.UseSmartPrint = True
        prtinfo.ShowGrid = True
        prtinfo.ShowShadows = False
        prtinfo.Header = Title & footer
        prtinfo.Margin = New FarPoint.Win.Spread.PrintMargin(20, 20, 10, 20, 0, 0)

        ' One page wide with up to 1000 pages tall keeps every column on one page width and lets
        ' rows run over many pages.
        prtinfo.SmartPrintPagesWide = 1
        prtinfo.SmartPrintPagesTall = 1000
        prtinfo.SmartPrintRules = New FarPoint.Win.Spread.SmartPrintRulesCollection()
        ' The scale rule tries factors from 1.0 down to 0.1 in steps of 0.001 until the sheet fits
        ' the one-page width.
        prtinfo.SmartPrintRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.1F, 0.001F))
        prtinfo.UseSmartPrint = True

        ' Cancelling the printer dialog drops the prepared settings without touching the sheet.
        If PrintDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        prtinfo.Printer = PrintDialog1.PrinterSettings.PrinterName
        ' sprPrt is typed Object, so Sheets and PrintSheet are late-bound calls on the spreadsheet
        ' passed in.
        sprPrt.Sheets(0).PrintInfo = prtinfo
        sprPrt.PrintSheet(0)

    End Sub
    ''' <summary>
    ''' Returns the name of the first kt row whose kt_kita starts with "11", whose kt_code is not
    ''' "00" and whose fourth kt_code character matches Station. Returns an empty string when no row
    ''' matches.
    ''' </summary>
    Public Function ByungDongSeek(Station As String) As String
        Dim mySql As String
        Dim dt As New DataTable

        mySql = ""
        mySql += vbLf & "SELECT kt_myung"
        mySql += vbLf & "FROM kt "
        mySql += vbLf & "WHERE LEFT(kt_kita, 2) = '11' "
        mySql += vbLf & "  AND kt_code <> '00' "
        ' Single quotes in Station are doubled before being placed in the SQL literal, so O'B
        ' becomes O''B; & "" turns a Nothing argument into an empty string.
        mySql += vbLf & "  AND MID(kt_code, 4, 1) = '" & Replace(Station & "", "'", "''") & "' "

        dt = modCommon.My_SELECT(modCommon.myCon, mySql, modCommon.WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            ByungDongSeek = ""
        Else
            ByungDongSeek = Trim(dt.Rows(0).Item("kt_myung") & "")
        End If

        dt = Nothing
    End Function

    Private Sub excelSave()

        ' Excel export uses the same print permission flag and the same tab-to-grid mapping as
        ' printing.
        If Trim(mUsrR.aPrint) <> "1" Then
            MsgBox(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information, "한 결 시 스 템 (주)")
            Exit Sub
        End If

        If MsgBox("엑셀파일로 저장하시겠습니까?", MsgBoxStyle.YesNo, "한 결 시 스 템 (주)") = MsgBoxResult.No Then Exit Sub

        Select Case tab_main.SelectedTabIndex
            Case 0
                Call spreadToExcel(spr_GamsaResult, "검사결과리스트")
            Case 1
                Call spreadToExcel(spr_BangsaResult, "방사선결과리스트")
            Case 2
                Call spreadToExcel(spr_PanDokResult, "판독결과리스트")
            Case 3
                Call spreadToExcel(spr_BloodResult, "혈액출고리스트")
            Case Else
                Exit Sub
        End Select

    End Sub
    Private Sub spreadToExcel(ByVal sprObj As Object, ByVal sheetName As String)

        Dim r_file As String = ""


        'xls Save
        SaveFileDialog1.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        SaveFileDialog1.FileName = ".xls"


        SaveFileDialog1.Title = sheetName & "저장"
        ' Any result other than OK, including closing the dialog, ends the export without writing
        ' a file.
        If Not SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Exit Sub
        End If
        r_file = SaveFileDialog1.FileName
        ' Protection is switched off before saving and restored to its previous state afterward.
        Dim wasProtected = sprObj.Sheets(0).Protect
        sprObj.Sheets(0).Protect = False
        ' The flags save cell values instead of formulas, save cells as they are displayed, and
        ' include custom and bound column headers.
        sprObj.SaveExcel(r_file, FarPoint.Excel.ExcelSaveFlags.NoFormulas Or FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders Or FarPoint.Excel.ExcelSaveFlags.SaveAsViewed Or FarPoint.Excel.ExcelSaveFlags.SaveBoundColumnHeaders)
        sprObj.Sheets(0).Protect = wasProtected

    End Sub

#End Region

#Region " EVENT "
    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        ResultList()
    End Sub
    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        Call printList()
    End Sub
    Private Sub btn_mExcel_Click(sender As Object, e As EventArgs) Handles btn_mExcel.Click
        Call excelSave()
    End Sub
    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub
    Private Sub tab_main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab_main.SelectedTabChanged
        ' formLoadChk stops tab changes made while the form is loading from running ResultList
        ' before loading has finished.
        If formLoadChk = True Then
            ResultList()
        End If
    End Sub
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        Dim mySetting = New My.MySettings()
        ' Collects the current control sizes into the saved setting; the message notes they take
        ' effect at the next login.
        modCommon.ControlsSize_MakeCollection(Me, mySetting.GallevelResultList_Size)
        mySetting.Save()
        modCommon.Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub
    Private Sub btn초기화_Click(sender As Object, e As EventArgs) Handles btn초기화.Click
        Dim mySetting = New My.MySettings()
        ' Clearing the stored sizes to Nothing means no saved layout remains for the next login.
        mySetting.GallevelResultList_Size = Nothing
        mySetting.Save()
        modCommon.Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub
#End Region

End Class

#Region " Models "
''' <summary>
''' The constructor creates every member, so callers can add to ChList and LaList right away without
''' null checks.
''' </summary>
Public Class ChLaModel
    Public Property Chart As cspModels.Cs2002.ChartRecord
    Public Property Lab As cspModels.Cs2002.LabResult
    Public Property ChList As List(Of cspModels.Cs2002.ChartRecord)
    Public Property LaList As List(Of cspModels.Cs2002.LabResult)

    Public Sub New()
        Me.Chart = New cspModels.Cs2002.ChartRecord
        Me.Lab = New cspModels.Cs2002.LabResult
        Me.ChList = New List(Of cspModels.Cs2002.ChartRecord)
        Me.LaList = New List(Of cspModels.Cs2002.LabResult)
    End Sub

End Class
''' <summary>
''' JoinList and ChartLabPair have no constructors, so their lists stay Nothing until a caller
''' assigns them.
''' </summary>
Public Class JoinList
    Public Property GetList As List(Of ChartLabPair)
End Class
Public Class ChartLabPair
    Public Property ChList As List(Of cspModels.Cs2002.ChartRecord)
    Public Property LaList As List(Of cspModels.Cs2002.LabResult)
End Class
Public Class GumsaInfoModel
    Public GdList As List(Of GdListModel)

    Public Sub New()
        GdList = New List(Of GdListModel)
    End Sub

    ''' <summary>
    ''' Clear assigns a new list instead of emptying the old one, so any code still holding the old
    ''' list keeps its items.
    ''' </summary>
    Friend Sub Clear()

        GdList = New List(Of GdListModel)

    End Sub
End Class
Public Class ResultInfoModel
    Public Gd As cspModels.Cs2002.VisitRecord
    Public List As List(Of ChListModel)

    Public Sub New()
        Gd = New cspModels.Cs2002.VisitRecord
        List = New List(Of ChListModel)
    End Sub

    ''' <summary>
    ''' Unlike GumsaInfoModel.Clear, this empties the same list instance, so every reference to List
    ''' sees it become empty.
    ''' </summary>
    Friend Sub Clear()
        Gd = New cspModels.Cs2002.VisitRecord
        List.Clear()
    End Sub
End Class
Public Class ChListModel
    Public Property Chlist As List(Of cspModels.Cs2002.ChartRecord)
    Public Property LaList As List(Of cspModels.Cs2002.LabResult)

    Public Sub New()
        Me.Chlist = New List(Of cspModels.Cs2002.ChartRecord)
        Me.LaList = New List(Of cspModels.Cs2002.LabResult)
    End Sub
End Class
Public Class GdListModel
    ''' <summary>
    ''' Gd is not created in the constructor and stays Nothing until it is assigned, while List
    ''' always starts empty.
    ''' </summary>
    Public Property Gd As cspModels.Cs2002.VisitRecord
    Public Property List As List(Of ChLaModel)

    Public Sub New()
        List = New List(Of ChLaModel)
    End Sub
End Class

#End Region
