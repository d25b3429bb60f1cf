Imports System.IO.Ports
Imports cspModCommon.modCommon

Partial Public Class FrmEMRCapture

    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reloads the given grid with the stored captures for one chart, date and jEtc value. Each
    ''' capture fills two rows: the image goes in a cell chosen by RowCol from the capture number
    ''' and Inx, and the number goes in the cell just below. SogyonShow and ImageEdit rely on this
    ''' pairing when they read a number from the row beneath an image.
    ''' </summary>
    Public Sub CaptureCheck(ByVal Chart As String, ByVal Yuhyung As String, ByVal Ymd As String, ByVal CapDir As String, ByVal jEtc As String, ByVal sprCap As Object, Optional ByVal Inx As Integer = 0, Optional ByVal notFocus As Boolean = False)
        Dim sSql As String
        Dim Row As Integer
        Dim Col As Integer
        Dim No As Integer
        Dim dt As DataTable
        Dim noCell As New FarPoint.Win.Spread.CellType.TextCellType
        Dim imgCell As New FarPoint.Win.Spread.CellType.ImageCellType
        imgCell.Style = FarPoint.Win.RenderStyle.Stretch
        ' sprCap is passed as Object, so its first sheet is cast to SheetView to use the typed
        ' members below.
        With CType(sprCap.sheets(0), FarPoint.Win.Spread.SheetView)
            ' ClearRange with dataOnly True removes the values but keeps the cell formatting, so
            ' captures from an earlier patient or date don't remain when this query returns fewer
            ' rows.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            ' The table name is "cap" plus the first four characters of Ymd, so captures are kept
            ' in one table per year and only that year's table is searched. For example, a Ymd of
            ' the form yyyyMMdd reads table capyyyy.
            sSql = " SELECT cap_no, cap_image FROM cap" & Strings.Left(Ymd, 4) & " "
            sSql = sSql & " WHERE cap_chart = '" & Chart & "' "
            sSql = sSql & " AND cap_ymd = '" & Ymd & "' "
            sSql = sSql & " AND cap_etc = '" & jEtc & "' "
            sSql = sSql & " AND cap_gubun = 'A' "
            sSql = sSql & " ORDER BY cap_no ASC "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
            ' With no rows the grid just stays cleared.
            If dt.Rows.Count <> 0 Then
                Row = 0
                Col = 0
                For Each xRow As Object In dt.Rows
                    No = CInt(xRow("cap_no"))
                    ' The stored image bytes are compressed, so they are decompressed before
                    ' ImgLoad turns them into an image.
                    Dim blob As Byte() = DecompressByte_FromByte(CType(xRow("cap_image"), Byte()))
                    Dim bmp As Bitmap
                    ' The image is copied into a new Bitmap inside the Using block, so the bitmap
                    ' placed in the cell doesn't depend on the one disposed at End Using.
                    Using bm As Bitmap = New Bitmap(ImgLoad(blob))
                        bmp = New Bitmap(bm)
                    End Using
                    RowCol(No, Row, Col, Inx, sprCap)
                    .Cells(Row, Col).CellType = imgCell
                    .Cells(Row, Col).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
                    .Cells(Row, Col).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

                    .Cells(Row, Col).Value = bmp
                    ' Tag holds the same bitmap as Value.
                    .Cells(Row, Col).Tag = bmp
                    .Cells(Row + 1, Col).CellType = noCell
                    ' Numbers are zero-padded to three digits, e.g. capture 7 shows as "007".
                    ' SogyonShow uses this text to build file names.
                    .Cells(Row + 1, Col).Text = Format(No, "000")

                    ' When notFocus is False, the active cell is moved on every row and so ends on
                    ' the highest-numbered capture, because rows come back in ascending cap_no
                    ' order.
                    If notFocus = False Then .SetActiveCell(Row, Col)
                Next
            End If
            dt.Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Returns the highest cap_no for the chart, date and jEtc value, or 0 when none exist. The
    ''' table year comes from YYYY, not from Ymd, so it addresses the same table as CaptureCheck
    ''' only when YYYY matches the first four characters of Ymd.
    ''' </summary>
    Public Function MaxCapture(ByVal Chart As String, ByVal Yuhyung As String, ByVal Ymd As String, ByVal CapDir As String, ByVal jEtc As String) As Integer
        Dim sSql As String
        Dim dt As DataTable
        ' IFNULL turns the NULL that MAX gives over no rows into 0, so the query returns one row
        ' even when there are no captures.
        sSql = " SELECT IFNULL(MAX(cap_no), 0) AS Maxno FROM cap" & (YYYY & "")
        sSql = sSql & " WHERE cap_chart = '" & Chart & "' "
        sSql = sSql & " AND cap_ymd = '" & Ymd & "' "
        sSql = sSql & " AND cap_etc = '" & jEtc & "' "
        sSql = sSql & " AND cap_gubun = 'A' "
        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            MaxCapture = CInt(dt.Rows(0).Item("Maxno"))
        Else
            MaxCapture = 0
        End If
        dt.Dispose()
        dt = Nothing
    End Function

    ''' <summary>
    ''' Fills the device dialog's combos from the capture component's lists and the saved settings,
    ''' then shows the dialog modally. After a save, it merges the dialog's jEtc choices into this
    ''' form and re-runs MakeDir, Connect(0, 0) and ComPortOpen with the new selection.
    ''' </summary>
    Private Sub BtnCapSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCapSet.Click
        With CapCapture
            With frmCapDeviceSet
                Call ComboSet(.CmbDevices, CapCapture.VideoDevices, CSet.Devices)
                Call ComboSet(.CmbSources, CapCapture.VideoInputs, CSet.Sources)
            End With

        End With
        With frmCapDeviceSet
            .ShowDialog()
            If .SaveBoolean = True Then
                ' Items are only added, never removed. The Contains check keeps duplicates out,
                ' and entries missing from the dialog stay in this form's combo.
                Dim cnt As Integer = .CmbEtc.Items.Count - 1
                For i As Integer = 0 To cnt
                    If CmbEtc.Items.Contains(.CmbEtc.Items(i)) = False Then
                        CmbEtc.Items.Add(.CmbEtc.Items(i))
                    End If
                Next
                CmbEtc.SelectedItem = .CmbEtc.SelectedItem
                ' CapR.CapEtc is updated before the three calls below, so they run after the new
                ' value is stored.
                CapR.CapEtc = CmbEtc.SelectedItem
                Call MakeDir()
                Call Connect(0, 0)
                Call ComPortOpen()

            End If
        End With
    End Sub

    Private Sub BtnEtcSet1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEtcSet1.Click
        ' Opens the capture component's own video device dialog.
        CapCapture.ShowDialog(VidGrab.TDialog.dlg_VideoDevice)
    End Sub

    Private Sub BtnEtcSet2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEtcSet2.Click
        ' Opens the capture component's own stream configuration dialog.
        CapCapture.ShowDialog(VidGrab.TDialog.dlg_StreamConfig)
    End Sub

    Private Sub BtnSogyon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSogyon.Click
        If HwanjaCheck() = False Then Exit Sub
        ' Mode 1 takes the images from the current-date grid SprCap1.
        SogyonShow(1)
    End Sub

    Private Sub 소견서입력ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 소견서입력ToolStripMenuItem.Click
        If HwanjaCheck() = False Then Exit Sub
        ' Mode 2 takes only the ticked images from the history grid SprCap2.
        SogyonShow(2)
    End Sub
    ''' <summary>
    ''' Fills Sop with the patient fields and up to six existing image files, then shows
    ''' FrmEMRCapSogyon. Gubun 1 uses the current date and jEtc with SprCap1. Gubun 2 uses the
    ''' history labels with SprCap2.
    ''' </summary>
    Private Sub SogyonShow(ByVal Gubun As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim Val As String
        Dim Fn As String
        SopClear(Sop)
        With Sop
            .Chart = CapR.Chart
            .Yuhyung = Strings.Left(CapR.Yuhyung, 2)
            .Jinchal = CapR.Jinchal
            .Name = txtSuname.Text
            .Sex = txtSex.Text
            ' The Korean age unit 세 is appended to the age text.
            .Nai = txtNai.Text & "세"
            .Jumin = txtJumin.Text
            .Tel = txtTel.Text
            .Juso = txtJuso.Text
            If Gubun = 1 Then
                .Ymd = CapR.Ymd
                .CapEtc = CapR.CapEtc
            Else
                ' Takes characters 1–4, 6–7 and 9–10 of the label, so text like yyyy-MM-dd becomes
                ' yyyyMMdd whatever the single-character separators are.
                .Ymd = Strings.Left(HistoryDateLabel.Text, 4) & Mid(HistoryDateLabel.Text, 6, 2) & Mid(HistoryDateLabel.Text, 9, 2)
                .CapEtc = Trim(HistoryEtcLabel.Text)
            End If
        End With
        If Gubun = 1 Then
            With SprCap1.Sheets(0)
                ' GetLastNonEmptyRow gives -1 for an empty sheet, so an empty grid exits here
                ' without opening the form.
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 = 0 Then Exit Sub
            End With
        ElseIf Gubun = 2 Then
            With SprCap2.Sheets(0)
                If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 = 0 Then Exit Sub
            End With
        End If

        ' j counts the files found and is also the next free slot in Sop.ImgFile and Sop.CapNO.
        j = 0
        If Gubun = 1 Then
            With SprCap1.Sheets(0)
                ' In SprCap1, number text sits on the odd rows, in columns 0–4. The bound is one
                ' past the last data row so that the number row under the last image row is
                ' included.
                For i = 1 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 Step 2
                    Val = .Cells(i, 0).Text
                    ' The path is CapDir, the jEtc folder, then chart, date, number and extension.
                    ' For example, chart "123" and number "007" with EXTNAME "JPG" give CapDir &
                    ' CapEtc & "\123" & Ymd & "007.JPG".
                    Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                    ' Dir returns an empty string when the file doesn't exist, so a number without
                    ' a file is skipped and uses no slot.
                    If Dir(Fn) <> "" Then
                        j = j + 1
                        ' The limit is tested after the increment, so the seventh file found ends
                        ' the loop before anything is written to index 6. Only slots 0–5 are
                        ' filled.
                        If j > 6 Then Exit For
                        Sop.ImgFile(j - 1) = Fn
                        Sop.CapNO(j - 1) = CInt(Val)
                    End If
                    Val = .Cells(i, 1).Text
                    Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                    If Dir(Fn) <> "" Then
                        j = j + 1
                        If j > 6 Then Exit For
                        Sop.ImgFile(j - 1) = Fn
                        Sop.CapNO(j - 1) = CInt(Val)
                    End If
                    Val = .Cells(i, 2).Text
                    Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                    If Dir(Fn) <> "" Then
                        j = j + 1
                        If j > 6 Then Exit For
                        Sop.ImgFile(j - 1) = Fn
                        Sop.CapNO(j - 1) = CInt(Val)
                    End If
                    Val = .Cells(i, 3).Text
                    Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                    If Dir(Fn) <> "" Then
                        j = j + 1
                        If j > 6 Then Exit For
                        Sop.ImgFile(j - 1) = Fn
                        Sop.CapNO(j - 1) = CInt(Val)
                    End If
                    Val = .Cells(i, 4).Text
                    Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                    If Dir(Fn) <> "" Then
                        j = j + 1
                        If j > 6 Then Exit For
                        Sop.ImgFile(j - 1) = Fn
                        Sop.CapNO(j - 1) = CInt(Val)
                    End If
                Next
            End With
        Else
            With SprCap2.Sheets(0)
                ' In SprCap2, each even row holds three checkbox columns (0, 2, 4). The capture
                ' number for each is in the next column of the row below.
                For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) Step 2
                    If .Cells(i, 0).Value = True Then
                        Val = Trim(.Cells(i + 1, 1).Text)
                        Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                        If Dir(Fn) <> "" Then
                            j = j + 1
                            Sop.ImgFile(j - 1) = Fn
                            Sop.CapNO(j - 1) = CInt(Val)
                        End If
                    End If
                    If .Cells(i, 2).Value = True Then
                        Val = Trim(.Cells(i + 1, 3).Text)
                        Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                        If Dir(Fn) <> "" Then
                            j = j + 1
                            Sop.ImgFile(j - 1) = Fn
                            Sop.CapNO(j - 1) = CInt(Val)
                        End If
                    End If
                    If .Cells(i, 4).Value = True Then
                        Val = Trim(.Cells(i + 1, 5).Text)
                        Fn = CapR.CapDir & Sop.CapEtc & "\" & Sop.Chart & Sop.Ymd & Val & "." & EXTNAME
                        If Dir(Fn) <> "" Then
                            j = j + 1
                            Sop.ImgFile(j - 1) = Fn
                            Sop.CapNO(j - 1) = CInt(Val)
                        End If
                    End If
                    ' The six-file limit is checked once per row, after all three pairs of that
                    ' row have been looked at.
                    If j >= 6 Then Exit For
                Next i
            End With
        End If

        Dim frmCapSogyon As New FrmEMRCapSogyon
        ' The form is shown modally, so this method returns only after it closes.
        frmCapSogyon.ShowDialog()
    End Sub
    Private Sub BtnCDWrite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCDWrite.Click
        If HwanjaCheck() = False Then Exit Sub

        Dim fForm As New FrmEMRCapCDWrite
        ' A new form instance is created on every click but is shown only when FormActing returns
        ' False for that form name.
        If FormActing("FrmEMRCapCDWrite") = False Then fForm.Show()

    End Sub

    Private Sub BtnMovieSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMovieSave.Click
        If HwanjaCheck() = False Then Exit Sub
        lblMovie.Text = "동영상 저장중..."
        ' DoEvents lets the status label repaint before recording starts.
        Application.DoEvents()
        MovieSave()
    End Sub
    ''' <summary>
    ''' Starts a recording split into numbered AVI segments. The counters set here are advanced by
    ''' CapCapture_OnFrameProgress2 and reset by BtnMovieExit_Click.
    ''' </summary>
    Private Sub MovieSave()
        Dim newpath As String
        onMovieSaving = True             'Enable movie saving mode
        onMovieSize = 0                  'Reset the movie size

        'Setup the AVI filename
        AVIFile = CapR.CapDir & "movie\" & CapR.Chart & CapR.Ymd
        ' Every earlier segment for this chart and date is deleted, so a new recording replaces
        ' the old one. The Dir check keeps Kill from being called when nothing matches.
        If Dir(AVIFile & "*.avi") <> "" Then Kill(AVIFile & "*.avi")
        AVIFileNO = 1
        ' The first segment is the base name plus "001.avi".
        newpath = AVIFile & Format(AVIFileNO, "000") & ".avi"
        MovieCaptureSetting(CapCapture, newpath)

    End Sub

    Private Sub CapCapture_OnFrameProgress2(ByVal sender As Object, ByVal e As VidGrab.TOnFrameProgress2EventArgs) Handles CapCapture.OnFrameProgress2
        If onMovieSaving Then          '"onMovieSaving" should be set when the capture begins

            'Increment the movie size value
            onMovieSize = onMovieSize + 1

            'Display current size value
            lblMovieStatus.Text = CStr(onMovieSize) & " Frame Processed" 'Optional label

            '2500 frames (100 seconds at 25 FPS)
            'you can modify this value depending on your framerate to get a maximum splitting time
            If onMovieSize > 2500 Then   'The magic number
                ' The counter goes back to 0, so each segment holds 2501 frames: the switch
                ' happens when the count reaches 2501.
                onMovieSize = 0

                AVIFileNO = AVIFileNO + 1  'Increment the AVI number
                Dim newpath As String
                ' The "000" format keeps three digits up to segment 999 and gives four digits
                ' after that.
                newpath = AVIFile & Format(AVIFileNO, "000") & ".avi"

                'Switch to the new filename
                Me.CapCapture.RecordToNewFileNow(newpath, True)
            End If
        End If
    End Sub

    Private Sub BtnMovieExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMovieExit.Click
        If HwanjaCheck() = False Then Exit Sub
        With Me.CapCapture
            .StopRecording()
            Application.DoEvents()
            lblMovie.Text = "동영상 저장완료..."
            lblMovieStatus.Text = ""
            ' Clearing the flag stops OnFrameProgress2 from counting or switching files.
            onMovieSaving = False
            onMovieSize = 0
            lblMovie.Text = ""
        End With
    End Sub

    Private Sub BtnPrintSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrintSet.Click
        Dim PD As New System.Windows.Forms.PrintDialog
        ' A stored setting is passed in, so the dialog opens on the last printer chosen.
        If PrintSetting IsNot Nothing Then
            PD.PrinterSettings = PrintSetting
        Else
            PrintSetting = New System.Drawing.Printing.PrinterSettings
        End If
        PD.UseEXDialog = True
        Dim PR As DialogResult = PD.ShowDialog
        ' On cancel nothing prints, and the stored setting keeps its previous value.
        If PR <> Windows.Forms.DialogResult.OK Then Exit Sub
        PrintSetting = PD.PrinterSettings
        ' Printing runs only after a confirmed choice, using the settings just stored.
        CapPrint(1)
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        ' The grids are cleared first, so the reloads below start from empty sheets.
        Call Clear()
        Call CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1)
        Call ChamgoRead(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, TxtChamgo)
        Call HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, "A", SprCap3)
        Yklist("")
    End Sub
    ''' <summary>
    ''' Clears the three capture grids and the history labels. SprYkList is reset to 100 blank rows
    ''' by setting RowCount to 0 and then 100.
    ''' </summary>
    Private Sub Clear()
        With SprCap1.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        With SprCap2.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        With SprCap3.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
        With SprYkList.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
            ' Dropping to 0 rows first removes any rows beyond 100 before the sheet is rebuilt.
            .RowCount = 0
            .RowCount = 100
        End With

        ' Emptying the history labels leaves CaptureLoad and SogyonShow(2) with a blank history
        ' date and jEtc until they are filled again.
        HistoryDateLabel.Text = ""
        HistoryEtcLabel.Text = ""
        TxtYkAuto.Text = ""

    End Sub

    Private Sub SprCap2_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprCap2.CellDoubleClick
        If Trim(CapR.Chart) = "" Then Exit Sub
        Dim Ymd As String = Replace(HistoryDateLabel.Text, "-", "")
        With SprCap2.Sheets(0)
            ' Only image cells are accepted: even rows and odd columns, the same layout
            ' SogyonShow(2) reads. The active cell is used rather than the event's cell.
            If .ActiveRowIndex Mod 2 <> 0 Or .ActiveColumnIndex Mod 2 = 0 Then Exit Sub
            Call ImageEdit(CapR.Chart, CapR.Yuhyung, Ymd, CapR.CapDir, HistoryEtcLabel.Text, SprCap2, .ActiveColumnIndex, .ActiveRowIndex)
        End With

    End Sub
    ''' <summary>
    ''' Reloads both grids: SprCap1 for the current date with Inx 1, and SprCap2 for the history
    ''' date and jEtc with Inx 2 without moving its active cell.
    ''' </summary>
    Friend Sub CaptureLoad()
        Dim Ymd As String = Replace(HistoryDateLabel.Text, "-", "")
        Call CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1)
        Call CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapR.CapDir, HistoryEtcLabel.Text, SprCap2, 2, True)
    End Sub
    ''' <summary>
    ''' Opens the viewer's editor only when the cell below holds numeric text and the clicked cell
    ''' holds an Image.
    ''' </summary>
    Private Sub ImageEdit(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal row As Integer, ByVal col As Integer)
        Dim cell As FarPoint.Win.Spread.Cell = sv.Cells(row, col)
        Dim ValStr As String = CStr(sv.Cells(row + 1, col).Value)
        Dim inx As Integer = CInt(Val(ValStr))
        If IsNumeric(ValStr) = True Then
            If TypeOf cell.Value Is System.Drawing.Image Then
                ImageEditorLoad(cell.Value)
            End If

        End If
    End Sub
    Private Sub ImageEditorLoad(ByVal img As System.Drawing.Image)
        ' The viewer object is created from its DLL by DllRef and used late-bound, so ImageEdit is
        ' resolved at run time.
        Dim viewer As Object = DllRef("cspEMRNewViewer.dll", "clsEMRNewViewer")
        Dim objResult As Bitmap = viewer.ImageEdit(img)
    End Sub
    ''' <summary>
    ''' Opens ImageEditorCallback for the capture number read from the cell below the clicked image.
    ''' SaveYn is set once ShowEditor returns.
    ''' </summary>
    Private Sub ImageEdit(ByVal Chart As String, ByVal Yuhyung As String, ByVal Ymd As String, ByVal CapDir As String, ByVal jEtc As String, ByVal sprCap As Object, ByVal Col As Long, ByVal Row As Long)
        Dim inx As Integer
        With sprCap
            If IsNumeric(.sheets(0).cells(Row + 1, Col).text) = True Then
                inx = CInt(.sheets(0).cells(Row + 1, Col).text)
                Dim Ed As New ImageEditorCallback(Me, inx)
                Ed.ShowEditor()
                SaveYn = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Loads this computer's saved capture settings from caset, fills the device dialog's port,
    ''' jEtc and file-type combos, and sets EXTNAME, which SogyonShow uses as the image file
    ''' extension.
    ''' </summary>
    Private Sub CapSetRead()
        Dim sSql As String
        Dim dt As DataTable
        With frmCapDeviceSet.CmbComport
            ' Only a row with this computer name and caset_etc1 '1' is used, and only the first
            ' returned row is read.
            sSql = "SELECT * FROM caset WHERE caset_comname = '" & COMNAME & "' AND caset_etc1 = '1' "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            ' ReadOnly property ['Gets An array of serial port names for the current computer.]'
            Dim ports = SerialPort.GetPortNames()
            ' 인식되는 포트가 0보다 크다면 콤보박스에 추가
            If ports.Length > 0 Then
                .Items.AddRange(ports)
            End If
            ' 데이터 테이블에서 읽어놓은 데이타가 존재한다면, Comports 의 selectedItem 에 caset_comport 값을 대입
            If dt.Rows.Count <> 0 Then
                ' The saved port is selected only when the machine reports at least one serial
                ' port.
                If ports.Length > 0 Then .SelectedItem = dt.Rows(0).Item("caset_comport")
                CSet.DeviceName = dt.Rows(0).Item("caset_device")
                CSet.Sources = dt.Rows(0).Item("caset_sources")

            End If
        End With

        Dim Strs() As String
        Dim Str As String
        ' Spaces are removed before splitting on commas, so each item is added to both jEtc combos
        ' without padding.
        Strs = Split(Replace(WSREC.CapEtc, " ", ""), ",")
        For Each Str In Strs
            frmCapDeviceSet.CmbEtc.Items.Add(Str)
            CmbEtc.Items.Add(Str)
        Next

        With frmCapDeviceSet
            ' The file type list is fixed to JPG and BMP.
            Strs = Split("JPG,BMP", ",")
            For Each Str In Strs
                .CmbType.Items.Add(Str)
            Next

            If dt.Rows.Count <> 0 Then
                CSet.Comname = dt.Rows(0).Item("caset_comname")
                .CmbComname.Items.Add(CSet.Comname)
                .CmbComname.SelectedIndex = 0

                Str = dt.Rows(0).Item("caset_etc")

                .CmbEtc.SelectedItem = Str
                CmbEtc.SelectedItem = Str
                CapR.CapEtc = Str

                Str = dt.Rows(0).Item("caset_type")
                .CmbType.SelectedItem = Str
                EXTNAME = Str

                CSet.Comport = dt.Rows(0).Item("caset_comport")

                ' The speed is applied only when the stored text is not empty, because CInt can't
                ' convert an empty string.
                If dt.Rows(0).Item("caset_speed") <> "" Then
                    CSet.Speeds = CInt(dt.Rows(0).Item("caset_speed"))
                    .TrBarSpeeds.Value = CSet.Speeds
                End If

            Else
                CSet.Comname = COMNAME
                .CmbComname.Items.Add(CSet.Comname)
                .CmbComname.SelectedIndex = 0
                ' With no saved row, the file type defaults to the first entry, JPG, and the first
                ' jEtc item is chosen when one exists.
                .CmbType.SelectedIndex = 0
                EXTNAME = .CmbType.SelectedItem
                If .CmbEtc.Items.Count <> 0 Then .CmbEtc.SelectedIndex = 0
            End If
        End With
        dt.Dispose()
        dt = Nothing
    End Sub

End Class
