''' <summary>
''' The code mapping with an outside lab: for the lab (sutakKiho) and this hospital (yoyangKiho),
''' the latest mapping kept in bizmappingcode, i.e. which lab code each of our lab items is sent as.
''' </summary>
Public Class FrmOutLabMapping
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One object per row of the query in ListLoad. The property names are the column names in its
    ''' SELECT list.
    ''' </summary>
    Private Class MappingRow
        Public Property bmc_yscode As String
        Public Property bmc_subcode As String
        Public Property bmc_ysname As String
        Public Property bmc_subname As String
        Public Property bmc_sampletype As String
        Public Property bmc_bizcode As String
        Public Property bmc_bizsubcode As String
        Public Property bmc_bizremark As String
        Public Property bmc_ymd As String
        Public Property bmc_chasu As Integer
    End Class

    ''' <summary>Business number (사업자) of the hospital.</summary>
    Public Property Saup As String
    ''' <summary>Code of the outside lab.</summary>
    Public Property sutakKiho As String
    ''' <summary>
    ''' Used only in the header label text built by firstSetting.
    ''' </summary>
    Public Property sutakMyung As String
    ''' <summary>Our institution code as the server setup keeps it.</summary>
    Public Property yoyangKiho As String
    ''' <summary>Our institution code as registered with the outside lab.</summary>
    Public Property sYoyangkiho As String

    Private ReadOnly lblInfo As New Label()
    Private ReadOnly btnSearch As New Button()
    Private ReadOnly btnClose As New Button()
    Private ReadOnly pnlTop As New Panel()
    Private ReadOnly sprMapping As New FarPoint.Win.Spread.FpSpread()

    ''' <summary>
    ''' One header per grid column. The order must match the cell indexes 0 to 9 that ListLoad
    ''' writes, so adding or moving a title means changing those indexes too.
    ''' </summary>
    Private Shared ReadOnly Titles As String() = {"검사코드", "세부코드", "검사명", "세부검사명", "검체", "기관코드", "기관세부코드", "기관비고", "일자", "차수"}

    Public Sub New()
        Me.Text = "위탁검사 코드 매핑"
        Me.Name = "FrmOutLabMapping"
        Me.Size = New System.Drawing.Size(980, 600)
        Me.StartPosition = FormStartPosition.CenterScreen

        pnlTop.Dock = DockStyle.Top
        pnlTop.Height = 34
        lblInfo.AutoSize = True : lblInfo.Location = New System.Drawing.Point(8, 10)
        btnSearch.Text = "조회" : btnSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Right : btnSearch.Location = New System.Drawing.Point(790, 5)
        btnClose.Text = "닫기" : btnClose.Anchor = AnchorStyles.Top Or AnchorStyles.Right : btnClose.Location = New System.Drawing.Point(870, 5)
        pnlTop.Controls.AddRange({lblInfo, btnSearch, btnClose})

        Dim sv As New FarPoint.Win.Spread.SheetView()
        sv.SheetName = "매핑"
        sv.ColumnCount = Titles.Length
        sv.RowCount = 0
        For c As Integer = 0 To Titles.Length - 1
            sv.ColumnHeader.Cells(0, c).Value = Titles(c)
            ' Every column is locked, so the grid is display only and edits are never written
            ' back.
            sv.Columns(c).Locked = True
        Next
        sprMapping.Sheets.Add(sv)
        sprMapping.Dock = DockStyle.Fill
        Me.Controls.Add(sprMapping)
        ' The grid is added before the top panel, so the Top-docked panel is laid out first and
        ' the Fill grid takes only the space that is left below it.
        Me.Controls.Add(pnlTop)
        ' Searching reloads from the database using the current property values, so a caller can
        ' change sutakKiho or yoyangKiho and press 조회 again.
        AddHandler btnSearch.Click, Sub() ListLoad()
        AddHandler btnClose.Click, Sub() Me.Close()
    End Sub

    ''' <summary>Shows the lab and institution set by the caller and lists their latest mapping.</summary>
    Public Sub firstSetting()
        ' Callers must set the properties before calling this. A property left Nothing shows as
        ' empty text and is queried as an empty string.
        lblInfo.Text = $"의뢰기관 : {sutakKiho} {sutakMyung}    요양기호 : {yoyangKiho}    기관등록기호 : {sYoyangkiho}"
        ListLoad()
    End Sub

    Private Sub ListLoad()
        Dim rows As List(Of MappingRow)
        Try
            ' Only the newest mapping set is kept: bmc_ymd is joined with bmc_chasu padded to five
            ' digits and the highest string wins. Within one bmc_ymd, chasu 12 gives "00012" and
            ' beats chasu 9's "00009", and a larger bmc_ymd wins whatever its chasu.
            rows = cspModCommon.modCommon.DpQuery(Of MappingRow)(cspModCommon.modCommon.myCon,
                "SELECT bmc_yscode, bmc_subcode, bmc_ysname, bmc_subname, bmc_sampletype, bmc_bizcode, bmc_bizsubcode, bmc_bizremark, bmc_ymd, bmc_chasu " &
                "FROM bizmappingcode WHERE bmc_sutakkiho = @sutak AND bmc_yoyangkiho = @yoyang " &
                "AND CONCAT(bmc_ymd, LPAD(bmc_chasu, 5, '0')) = (SELECT MAX(CONCAT(bmc_ymd, LPAD(bmc_chasu, 5, '0'))) FROM bizmappingcode " &
                "WHERE bmc_sutakkiho = @sutak AND bmc_yoyangkiho = @yoyang) ORDER BY bmc_seq",
                New With {.sutak = If(sutakKiho, ""), .yoyang = If(yoyangKiho, "")}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            ' A failed query is not reported and simply shows an empty grid.
            rows = New List(Of MappingRow)
        End Try
        Dim sv As FarPoint.Win.Spread.SheetView = sprMapping.Sheets(0)
        ' Setting RowCount to the new count drops rows left over from an earlier load.
        sv.RowCount = rows.Count
        For r As Integer = 0 To rows.Count - 1
            Dim m = rows(r)
            sv.Cells(r, 0).Value = m.bmc_yscode
            sv.Cells(r, 1).Value = m.bmc_subcode
            sv.Cells(r, 2).Value = m.bmc_ysname
            sv.Cells(r, 3).Value = m.bmc_subname
            sv.Cells(r, 4).Value = m.bmc_sampletype
            sv.Cells(r, 5).Value = m.bmc_bizcode
            sv.Cells(r, 6).Value = m.bmc_bizsubcode
            sv.Cells(r, 7).Value = m.bmc_bizremark
            ' Val keeps only leading digits before formatting, so "12345678" shows as
            ' "1234-56-78", and blank or non-numeric text shows as "0000-00-00".
            sv.Cells(r, 8).Value = Format(Val(m.bmc_ymd & ""), "0000-00-00")
            sv.Cells(r, 9).Value = m.bmc_chasu
        Next
    End Sub
End Class
