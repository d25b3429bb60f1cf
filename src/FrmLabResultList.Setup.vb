' Sets up the lab result list form: on load it sets the spread cursor, puts today in both date
' pickers, reads today's data, fills the ward combo and loads the remaining controls. Ward helpers
' query the database, with the combo built from the first letter of bs_dong and the name lookup
' matching the fourth character of kt_code. Excel export first checks print permission and asks
' for confirmation. The colour helpers paint only the last row of a sheet, so they must run right
' after a row is appended.
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    Private WithEvents tabMoving As cspModCommon.TabMoving

    Private ReadOnly Property ResultSheet As SheetView
        Get
            ' Follows whichever sheet is currently active, so LeftFontColor paints the sheet the
            ' user is viewing.
            Return sprResult.ActiveSheet
        End Get
    End Property

    Private Sub FrmLabResultList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call modComSpread.SpreadSetCursor(Me)
        dtpSymd.Value = Format(Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Now, "yyyy-MM-dd")

        Call JinchalRead(Format(Now, "yyyyMMdd"))
        Call ByungDongLoad()
        Call ControlsLoad()
    End Sub

    Private Sub ButtonEnabled(nEnabled As Boolean)
        ' 검색 및 인쇄관련 버튼만 disabled 상태로 변경하기 위해서 만듬
        cmdStart.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
    End Sub

    '//---------------------------------------
    '//병동 리스트 로드
    '//---------------------------------------

    Public Sub ByungDongLoad()

        Dim strSql = ""
        Dim ds As DataTable = Nothing
        Dim Dong As String

        '//----------------------
        '//병동 목록을 리스트한다.
        '//----------------------
        cmbByungDong.Items.Clear()
        ' Index 0 is the all-wards entry, and each later entry is a one-character ward prefix plus
        ' " 병동".
        cmbByungDong.Items.Add("0 전  체")
        Try
            strSql = " SELECT DISTINCT LEFT(bs_dong, 1) AS dong FROM bs "
            strSql += " ORDER BY dong ASC "
            ds = My_SELECT(myCon, strSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSql, True)
            ' On a failed query the combo keeps only the all-wards entry, and no item is selected
            ' because the final SelectedIndex assignment is skipped.
            Exit Sub
        End Try

        If ds.Rows.Count > 0 Then
            For Each r_Row As DataRow In ds.Rows
                ' Appending "" turns a DBNull into an empty string before Trim, and the "Dong"
                ' lookup still finds the "dong" alias because DataRow name lookup ignores case.
                Dong = Trim(r_Row("Dong") & "")
                cmbByungDong.Items.Add(Dong & " 병동")
            Next
        End If
        ds = Nothing
        cmbByungDong.SelectedIndex = 0
    End Sub

    '//--------------------------------------------
    '//병동번호를 참조해서 병ㅇ동명을 반환한다.
    '//--------------------------------------------
    Public Function ByungDongSeek(Station As String) As String

        Dim strSql = ""
        Dim ds As DataTable = Nothing

        '//----------------------
        '//해당병동을 찾는다.
        '//----------------------
        Try
            strSql = " SELECT kt_myung FROM kt "
            strSql += " WHERE LEFT(kt_kita, 2) = '11' "
            strSql += " And kt_code <> '00' "
            ' Nothing becomes an empty string before escaping, and since MID returns one
            ' character, only a one-character Station such as "3" can match.
            strSql += " AND MID(kt_code, 4, 1) = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Station, "")) & "' "
            ds = My_SELECT(myCon, strSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(strSql, True)
            Return ""
        End Try


        ' A failed query and a missing ward both return "", so callers cannot tell them apart.
        If ds.Rows.Count = 0 Then
            Return ""
        End If

        ' With several matches the first row wins, and the query has no ORDER BY.
        Return Trim(ds.Rows(0)("kt_myung") & "")
    End Function


    '################################################################################
    '######################## Excel Save #########################################
    '################################################################################

    Private Sub ExcelSave()

        ' Only the exact value "1", after trimming, allows the export.
        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Call SpreadToExcel(sprResult, "검사결과리스트")
    End Sub

    ''' <summary>
    ''' The group columns (처방일자 up to 처방코드) of the row just added to the result sheet get
    ''' the white-on-dark colours of the group header rows, so a visit reads as one block.
    ''' </summary>
    Private Sub LeftFontColor()
        LeftColumnsColor(ResultSheet)
    End Sub

    ''' <summary>
    ''' The same for the row just added to the print sheet (sheet 2).
    ''' </summary>
    Private Sub FontSet()
        LeftColumnsColor(sprResult.Sheets(2))
    End Sub

    Private Sub LeftColumnsColor(sv As SheetView)
        Dim row As Integer = sv.RowCount - 1
        ' Columns 0 through the one before 처방코드 are coloured, so with 처방코드 at index 4 this paints
        ' columns 0 to 3.
        Dim lastCol As Integer = sv.Columns("처방코드").Index - 1
        ' An empty sheet gives row -1, and 처방코드 at index 0 gives lastCol -1, and both paint
        ' nothing.
        If row < 0 Or lastCol < 0 Then Exit Sub
        sv.Cells(row, 0, row, lastCol).BackColor = System.Drawing.Color.FromArgb(45, 53, 111)
        sv.Cells(row, 0, row, lastCol).ForeColor = System.Drawing.Color.White
    End Sub

End Class
