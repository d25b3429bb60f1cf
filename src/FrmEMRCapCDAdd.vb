' Shows the current capture record's patient details and lets the user copy stored capture images
' or AVI movie files into the staging folder of a CD-burning COM object. The constructor takes
' CapR from FrmEMRCapture, and Load uses it to fill the patient fields, the doctor list, the
' capture-session list and the movie list. Double-clicking a session row queries the year table
' named from FrmEMRCapture.YYYY and fills a five-column thumbnail grid, putting each image's file
' path in the cell Tag. The add button copies either those tagged paths or the movie list's
' full-path column, depending on the selected tab, then closes the form.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class FrmEMRCapCDAdd
    ''' <summary>
    ''' Becomes True only as the last step of Load, after every list has been filled.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Handed to ModCapture.InjukDisplay together with CapR when the form loads.
    ''' </summary>
    Dim WJ As ModCapture.WJrec

    ''' <summary>
    ''' Taken from FrmEMRCapture.CapR in the constructor; its Chart, Yuhyung and CapDir values drive
    ''' every query and file path built here.
    ''' </summary>
    Dim CapR As ModCapture.CapRec

    Private Declare Function CopyFile Lib "kernel32" Alias "CopyFileA" (ByVal lpExistingFileName As String, ByVal lpNewFileName As String, ByVal bFailIfExists As Long) As Long

    Public Sub New()
        InitializeComponent()

        ' Assigned before Load runs, so the Load handler and both list loaders can read it.
        CapR = FrmEMRCapture.CapR

    End Sub

    Private Sub FrmEMRCapCDAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        With CapR
            ModCapture.InjukDisplay(txtChartNum.Text, .Yuhyung, txtSuname.Text, txtSex.Text, txtNai.Text, txtTel.Text, txtJuso.Text, txtJumin.Text, WJ, CapR)

            ' The combo holds only the current record's type, so no other type can be picked here.
            With cmbYuhyung
                .Items.Clear()
                .Items.Add(CapR.Yuhyung)
                .SelectedItem = CapR.Yuhyung
            End With

            TabCapCD.SelectedTab = TabPage1

            ' Each image-grid row is 64 pixels high so the stretched thumbnails are readable.
            With SprImageList.Sheets(0)
                For i As Integer = 0 To .RowCount - 1
                    .Rows(i).Height = 64
                Next
            End With
        End With

        ModCapture.DoctorLoad(cmbJinchal, CapR)

        ImageListLoad()

        MovieListLoad()

        FormLoadChk = True
    End Sub

    Private Sub ImageListLoad()
        With SprCapList.Sheets(0)
            ' Clears every cell before refilling, so sessions from an earlier load don't remain.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        Dim SQL As String

        ' DISTINCT gives one row per capture session of this chart, newest first.
        SQL = " SELECT DISTINCT ca_chart, ca_ymd, ca_chamgo, ca_etc FROM ca "
        ' Doubling single quotes keeps the chart value inside the SQL string literal.
        SQL = SQL & " WHERE ca_chart = '" & Replace(CapR.Chart, "'", "''") & "' "
        SQL = SQL & " AND ca_gubun = 'A' "
        SQL = SQL & " ORDER BY ca_ymd DESC "

        Dim dt As DataTable

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            With SprCapList.Sheets(0)
                Dim intS As Integer

                ' Rows are written from sheet row 0 down; the double-click handler reads columns 0
                ' and 1 back as the file-name part and the folder name.
                For Each TR In dt.Rows
                    .Cells(intS, 0).Text = Trim(TR("ca_ymd"))
                    .Cells(intS, 1).Text = Trim(TR("ca_etc"))
                    .Cells(intS, 2).Text = Trim(TR("ca_chamgo"))

                    intS = intS + 1
                Next
            End With
        End If

        dt = Nothing
    End Sub

    Private Sub MovieListLoad()
        Dim nCount As Integer = 0

        ' Builds a path such as StartupPath\Capture\<YYYY>\movie from the year held on
        ' FrmEMRCapture.
        Dim dirName As String = Application.StartupPath & "\" & "Capture" & "\" & FrmEMRCapture.YYYY & "\movie"

        ' Dir with the Directory attribute returns a non-empty name only when the folder exists;
        ' otherwise the movie list is left as it was, not cleared.
        If Dir(dirName, FileAttribute.Directory) <> "" Then
            Dim di As New System.IO.DirectoryInfo(dirName)

            With SprMovieList.Sheets(0)
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            End With

            For Each TR As System.IO.FileInfo In di.GetFiles()
                ' Equals is an ordinal comparison, so only files whose extension is exactly
                ' lowercase ".avi" are listed.
                If TR.Extension.Equals(".avi") = True Then
                    With SprMovieList.Sheets(0)
                        .Cells(nCount, 0).Text = TR.Name
                        .Cells(nCount, 1).Text = TR.Length
                        .Cells(nCount, 2).Text = TR.Extension
                        .Cells(nCount, 3).Text = TR.LastWriteTime
                        ' Column 4 holds the full path that BtnAddFile_Click copies.
                        .Cells(nCount, 4).Text = TR.FullName
                    End With
                    nCount += 1
                End If
            Next
        End If
    End Sub

    Private Sub SprCapList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprCapList.CellDoubleClick

        ' One stretched image cell type is shared by every thumbnail cell.
        Dim imgCell As New FarPoint.Win.Spread.CellType.ImageCellType()
        imgCell.Style = FarPoint.Win.RenderStyle.Stretch

        Dim rowCnt As Integer = 0
        Dim colCnt As Integer = 0

        Dim FileName As String
        Dim YmdDate As String

        With SprCapList.Sheets(0)
            ' Dashes are stripped so the value matches cap_ymd and the middle part of each image
            ' file name.
            FileName = Replace(.Cells(.ActiveRowIndex, 0).Text, "-", "", , , CompareMethod.Binary)
            YmdDate = Trim(.Cells(.ActiveRowIndex, 1).Text)
        End With

        ' An empty row exits before the grid is cleared, so the previous thumbnails stay shown.
        If Trim(FileName) = "" Or Trim(YmdDate) = "" Then
            Exit Sub
        End If

        With SprImageList.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        Dim SQL As String

        SQL = " SELECT * FROM cap" & FrmEMRCapture.YYYY & " "
        SQL = SQL & " WHERE cap_chart = '" & Replace(CapR.Chart, "'", "''") & "' "
        SQL = SQL & " AND cap_ymd = '" & Replace(FileName, "'", "''") & "' "
        SQL = SQL & " AND cap_etc = '" & Replace(YmdDate, "'", "''") & "' "
        SQL = SQL & " AND cap_gubun = 'A' "
        SQL = SQL & " ORDER BY cap_no ASC "

        Dim dt As DataTable

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            With SprImageList.Sheets(0)
                Dim nCapNo As Integer
                Dim CapFile As String

                For Each TR In dt.Rows
                    nCapNo = CInt(TR("cap_no"))
                    ' The path is CapDir, folder, backslash, chart, file-name part and a
                    ' three-digit number; for chart "C1", part "X", cap_no 7 and EXTNAME "jpg" the
                    ' file name is "C1X007.jpg".
                    CapFile = CapR.CapDir & YmdDate & "\" & CapR.Chart & FileName & Format(nCapNo, "000") & "." & FrmEMRCapture.EXTNAME

                    ' Missing files are skipped without using up a grid position.
                    If Dir(CapFile) <> "" Then
                        Dim bmp As Bitmap
                        ' Copying into a new Bitmap and disposing the one loaded from disk
                        ' releases the lock GDI+ holds on the image file.
                        Using orgBmp As New Bitmap(CapFile)
                            bmp = New Bitmap(orgBmp)
                        End Using

                        ' Wraps after five columns: the 6th image lands at row 1, column 0 and the
                        ' 7th at row 1, column 1.
                        If colCnt > 4 Then
                            rowCnt = rowCnt + 1
                            colCnt = 0
                        End If

                        .Cells(rowCnt, colCnt).CellType = imgCell

                        .Cells(rowCnt, colCnt).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                        .Cells(rowCnt, colCnt).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

                        .Cells(rowCnt, colCnt).Value = bmp
                        ' The Tag is the only place the add button finds the image path.
                        .Cells(rowCnt, colCnt).Tag = CapFile

                        colCnt = colCnt + 1
                    End If
                Next
                .SetActiveCell(0, 0)
            End With
        End If

        dt.Dispose()
        dt = Nothing
    End Sub

    Private Sub BtnAddFile_Click(sender As Object, e As EventArgs) Handles BtnAddFile.Click

        Dim i As Integer
        Dim nTab As Integer

        ' Tab index 0 is the image list; any other index is treated as the movie list.
        nTab = TabCapCD.SelectedIndex

        BarCount.Value = 0
        BarMoving.Value = 0

        ' Late-bound COM object; its Equipped property must be True and burnArea gives the folder
        ' files are copied into.
        Dim BX As Object = CreateObject("BaydenBurn.XPBurn")

        If BX.Equipped = False Then
            Msg("CD저장 준비가 되어있지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            BX = Nothing
            Exit Sub
        End If

        Dim ImagePath As String
        Dim burnPath As String
        Dim newPath As String

        burnPath = BX.burnArea

        If nTab = 0 Then 'image

            With SprImageList.Sheets(0)
                ' Stops only when nothing is selected and the first grid cell is also empty.
                If .SelectionCount < 1 And .Cells(0, 0).Value Is Nothing Then
                    Msg("추가할 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                ' Counts every grid cell, so the bar tracks cells scanned, not files copied; with
                ' 10 rows the total is 50 and finishing row 0 sets the bar to 10.
                Dim nTotal As Integer = .RowCount * 5
                Dim nCNT As Integer = 0

                For row As Integer = 0 To .RowCount - 1
                    For col As Integer = 0 To 4
                        ' Every cell is counted in nCNT and only selected cells are copied; with
                        ' nothing selected, the first image is copied as the guard above expects.
                        nCNT = nCNT + 1

                        If .IsSelected(row, col) = False And Not (.SelectionCount < 1 And row = 0 And col = 0) Then
                            Continue For
                        End If

                        ImagePath = .Cells(row, col).Tag

                        ' Cells with no tag, or whose file is gone, are skipped.
                        If Trim(ImagePath) <> "" And Dir(ImagePath) <> "" Then
                            Dim FileInf As New System.IO.FileInfo(ImagePath)

                            Dim FileName As String = FileInf.Name

                            ' The file name is appended straight onto burnArea.
                            newPath = burnPath & FileName

                            ' File.Copy without overwrite throws if the target exists, so a
                            ' same-named file is deleted first.
                            If System.IO.File.Exists(newPath) = True Then Kill(newPath)
                            System.IO.File.Copy(ImagePath, newPath)
                        End If
                    Next

                    BarCount.Value = nCNT / nTotal * 100
                Next

                BX = Nothing
            End With
        Else              'movie
            With SprMovieList.Sheets(0)
                ' Movies need an explicit selection; there is no first-row fallback here.
                If .SelectionCount < 1 Then
                    Msg("추가할 자료가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                ' Counts selection ranges, not rows, so with two ranges the bar moves to 50, then
                ' 100.
                Dim nTotal As Integer = .SelectionCount
                Dim nCNT As Integer = 0

                For i = 0 To .SelectionCount - 1
                    DoEvents(10)

                    nCNT = nCNT + 1

                    Dim sel As FarPoint.Win.Spread.Model.CellRange = .GetSelection(i)

                    ' Every row of the range is processed; rows with an empty name column are
                    ' skipped.
                    For r As Integer = sel.Row To sel.Row + sel.RowCount - 1
                        If Trim(Trim(.Cells(r, 0).Text)) <> "" Then
                            ImagePath = Trim(.Cells(r, 4).Text)

                            Dim FileInf As New System.IO.FileInfo(ImagePath)

                            Dim FileName As String = FileInf.Name

                            newPath = burnPath & FileName

                            If System.IO.File.Exists(newPath) = True Then Kill(newPath)
                            System.IO.File.Copy(ImagePath, newPath)
                        End If
                    Next

                    BarCount.Value = nCNT / nTotal * 100
                Next

                BX = Nothing
            End With
        End If

        ' The form closes once copying ends; this handler never starts a burn on BX.
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
End Class
