' Deletes, saves, prints and adds capture images shown in three grids. SprCap1 holds the current
' record's date and category, SprCap2 holds the date and category shown in the history labels, and
' SprCap3 is reloaded through ModCapture.HisCaptureCheck. The delete handlers work out a capture
' number, date and category and pass them to OneDelete, which removes the file and its database
' rows and then refreshes whichever grids show that date and category. Printing is split in two:
' CapPrint fills the shared CapP record and starts the print job, and CapturePrint then draws each
' page. The page counters CurrentPage, ImageIdx and imgIdx are kept across pages, and CapPrint
' resets them after Print returns.
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Printing
Imports cspModCommon.modCommon
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' In the history grid each capture takes two rows of an odd column: the image on the even row
    ''' and its number text on the odd row below. Either cell can be the active one, so the number
    ''' is read from whichever row holds it. Both cells are cleared before the file and database
    ''' rows are deleted.
    ''' </summary>
    Private Sub 그림지우기ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 그림지우기ToolStripMenuItem1.Click
        Dim CaNo As Integer
        Dim FileEtc As String
        Dim FileYMD As String
        Dim sp As FarPoint.Win.Spread.SheetView

        If Msg("해당 캡쳐 자료가 지워집니다. 그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        sp = SprCap2.Sheets(0)

        FileEtc = Trim(HistoryEtcLabel.Text) '분류명
        ' Turns a label in yyyy-MM-dd form into yyyyMMdd by taking characters 1–4, 6–7 and 9–10.
        ' This is the form the file names and the database columns use.
        FileYMD = Microsoft.VisualBasic.Left(HistoryDateLabel.Text, 4) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 6, 2) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 9, 2)

        ' Clicks on an even column, or on a cell whose number text is not numeric, delete nothing.
        If sp.ActiveColumnIndex Mod 2 = 1 Then    'Column 이 홀수일때만 
            If sp.ActiveRowIndex Mod 2 = 1 Then   'Row 가 홀수일때만
                If Not IsNumeric(sp.Cells(sp.ActiveRowIndex, sp.ActiveColumnIndex).Text) Then Exit Sub

                CaNo = CInt(sp.Cells(sp.ActiveRowIndex, sp.ActiveColumnIndex).Text)

                ' Clears two rows starting at the image row, which covers the image cell and its
                ' number cell.
                sp.ClearRange(sp.ActiveRowIndex - 1, sp.ActiveColumnIndex, 2, 1, True)
            Else
                If Not IsNumeric(sp.Cells(sp.ActiveRowIndex + 1, sp.ActiveColumnIndex).Text) Then Exit Sub

                CaNo = CInt(sp.Cells(sp.ActiveRowIndex + 1, sp.ActiveColumnIndex).Text)

                sp.ClearRange(sp.ActiveRowIndex, sp.ActiveColumnIndex, 2, 1, True)
            End If

            sp = Nothing

            ' nIdx 2 tells OneDelete that the deletion came from the history grid.
            OneDelete(CaNo, FileYMD, FileEtc, 2, CapR.CapDir)
        End If
    End Sub
    ''' <summary>
    ''' Builds the file name as chart, then Ymd, then the number padded to three digits (7 becomes
    ''' 007), then EXTNAME. CapDir and jEtc are joined with no separator, so CapDir must already end
    ''' in one. When DelGubun is True the image file is kept and only the database rows are removed.
    ''' </summary>
    Friend Sub OneDelete(ByVal CaNO As Integer, ByVal Ymd As String, ByVal jEtc As String,
                          ByVal nIdx As Integer, ByVal CapDir As String, Optional DelGubun As Boolean = False)
        Dim SQL As String
        Dim jTable As DataTable
        Dim filename As String
        Dim FromF As String
        Dim LogDir As String
        Dim LogFile As String
        Dim CapEtcDir As String

        filename = CapR.Chart & Ymd & Format(CaNO, "000") & "." & EXTNAME

        CapEtcDir = CapDir & jEtc
        LogDir = CapEtcDir & "Log" '캡쳐 로그 폴더
        FromF = System.IO.Path.Combine(CapEtcDir, filename)
        LogFile = System.IO.Path.Combine(LogDir, filename)

        ' Only an IOException is swallowed, so a locked file still lets the database rows be
        ' deleted; any other exception leaves the method before the database is touched.
        If DelGubun = False Then
            If System.IO.File.Exists(FromF) Then
                Try
                    Kill(FromF)
                Catch ex As System.IO.IOException

                End Try
            End If
        End If

        ' Capture rows are stored in a table per year, named cap followed by the first four
        ' characters of Ymd.
        SQL = " DELETE FROM cap" & Microsoft.VisualBasic.Left(Ymd, 4) & " "
        SQL = SQL & " WHERE cap_chart = '" & SqlText(CapR.Chart) & "' "  '차트번호 
        SQL = SQL & " AND cap_ymd = '" & SqlText(Ymd) & "' "   '진료일자 
        SQL = SQL & " AND cap_etc = '" & SqlText(jEtc) & "' "  '분류 
        SQL = SQL & " AND cap_gubun = 'A' "
        SQL = SQL & " AND cap_no = " & CaNO & " "   '캡쳐 이미지번호 
        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        ' Runs after the delete so that it counts only the captures that remain for this chart,
        ' date and category.
        SQL = " SELECT * FROM cap" & Microsoft.VisualBasic.Left(Ymd, 4) & " "
        SQL = SQL & " WHERE cap_chart = '" & SqlText(CapR.Chart) & "' "  '차트번호 
        SQL = SQL & " AND cap_ymd = '" & SqlText(Ymd) & "' "   '진료일자 
        SQL = SQL & " AND cap_etc = '" & SqlText(jEtc) & "' "  '분류 
        SQL = SQL & " AND cap_gubun = 'A' "
        jTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' When the last capture is gone, the header row in ca for that chart, date and category is
        ' removed as well.
        If jTable.Rows.Count = 0 Then
            SQL = " DELETE FROM ca "
            SQL = SQL & " WHERE ca_chart = '" & SqlText(CapR.Chart) & "' "  '차트번호 
            SQL = SQL & " AND ca_ymd = '" & SqlText(Ymd) & "' "   '진료일자 
            SQL = SQL & " AND ca_etc = '" & SqlText(jEtc) & "' "  '분류 
            SQL = SQL & " AND ca_gubun = 'A' "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        End If

        ModCapture.HisCaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapDir, jEtc, "A", SprCap3)

        ' The grid the deletion came from is reloaded first; the other grid is reloaded only when
        ' it shows the same date and category.
        If nIdx = 2 Then
            CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapDir, jEtc, SprCap2, nIdx, True)          '모니터링된 캡쳐 체크 'History 화면 체크 
            ' The main grid shows only the current record's date and category, so it is refreshed
            ' only when the deleted date and category match it.
            If Trim(Ymd) = Trim(CapR.Ymd) And Trim(jEtc) = Trim(CapR.CapEtc) Then
                CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapDir, jEtc, SprCap1, 1, False)        '모니터링된 캡쳐 체크 'History 화면 체크 
            End If
        Else
            CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapDir, jEtc, SprCap1, nIdx, False)        '모니터링된 캡쳐 체크 'History 화면 체크 
            ' The history grid is reloaded only if it already shows this date and category.
            If SprCap2.Sheets(0).NonEmptyRowCount <> 0 AndAlso Trim(Microsoft.VisualBasic.Left(HistoryDateLabel.Text, 4) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 6, 2) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 9, 2)) = Trim(Ymd) AndAlso Trim(HistoryEtcLabel.Text) = Trim(jEtc) Then
                CaptureCheck(CapR.Chart, CapR.Yuhyung, Ymd, CapDir, jEtc, SprCap2, 2, False)          '모니터링된 캡쳐 체크 'History 화면 체크 
            End If
        End If

        jTable.Dispose()
    End Sub
    ''' <summary>
    ''' Handles both delete-all menu items and tells them apart by the sender's name. The history
    ''' item clears SprCap2 and uses the label date and category; the main item uses the current
    ''' record's date and category.
    ''' </summary>
    Private Sub 전체지우기ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 전체지우기ToolStripMenuItem1.Click, 전체지우기ToolStripMenuItem.Click
        Dim cYmd As String = ""
        Dim cEtc As String = ""
        Dim sp As FarPoint.Win.Spread.SheetView

        If Msg("전체 캡쳐자료가 지워집니다. 그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        If sender.name = 전체지우기ToolStripMenuItem.Name Then
            'SprCap1 선택시 
            cYmd = CapR.Ymd
            cEtc = CapR.CapEtc
        ElseIf sender.name = 전체지우기ToolStripMenuItem1.Name Then
            sp = SprCap2.Sheets(0)
            sp.ClearRange(0, 0, sp.RowCount, sp.ColumnCount, True)
            sp = Nothing

            cYmd = Microsoft.VisualBasic.Left(HistoryDateLabel.Text, 4) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 6, 2) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 9, 2)
            cEtc = Trim(Me.HistoryEtcLabel.Text)
        End If

        Delete(cYmd, cEtc, CapR.CapDir)
    End Sub

    ''' <summary>
    ''' A right-click on a non-header cell stores the clicked grid in the menu's Tag. The main menu
    ''' opens only when SprCap1 has data rows. The history menu opens only when cell (1,1), the
    ''' number cell of the first capture, is not empty.
    ''' </summary>
    Private Sub SprCap1_2_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprCap2.CellClick, SprCap1.CellClick
        Dim sp As FarPoint.Win.Spread.FpSpread
        sp = DirectCast(sender, FarPoint.Win.Spread.FpSpread)

        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            If sp.Name = SprCap1.Name Then
                ContextMenuSpread1.Tag = CType(sender, FarPoint.Win.Spread.FpSpread)

                If SprCap1.Sheets(0).NonEmptyRowCount <> 0 Then
                    ContextMenuSpread1.Show(Cursor.Position)
                End If
            ElseIf sp.Name = SprCap2.Name Then
                ContextMenuSpread2.Tag = CType(sender, FarPoint.Win.Spread.FpSpread)

                If SprCap2.Sheets(0).Cells(1, 1).Value <> "" Then
                    ContextMenuSpread2.Show(Cursor.Position)
                End If
            End If
        End If
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If HwanjaCheck() = True Then
            CaptureSave(True)
        End If
    End Sub
    ''' <summary>
    ''' The only database write here is the note column of the ca header row. After it, the history
    ''' grid is emptied and SprCap3 and SprCap1 are reloaded. With MsgCheck False, the empty-grid
    ''' check and the confirmation message are both skipped.
    ''' </summary>
    Private Sub CaptureSave(Optional ByVal MsgCheck As Boolean = True)
        Dim SQL As String = ""
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim cChamgo As String = ""

        ' Cell (0,0) is the first image cell; if it is empty, the grid has no captures.
        If (SprCap1.Sheets(0).Cells(0, 0).Value Is Nothing) And MsgCheck = True Then
            Msg("캡쳐한 이미지가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        cChamgo = GetStr(Trim(TxtChamgo.Text), Len(TxtChamgo.Text))

        SQL = " UPDATE ca SET "
        SQL = SQL & " ca_chamgo = '" & SqlText(cChamgo) & "' "
        SQL = SQL & " WHERE ca_chart = '" & SqlText(CapR.Chart) & "' "  '차트번호 
        SQL = SQL & " AND ca_ymd = '" & SqlText(CapR.Ymd) & "' "   '진료일자 
        SQL = SQL & " AND ca_etc = '" & SqlText(CapR.CapEtc) & "' "  '분류 
        SQL = SQL & " AND ca_gubun = 'A' "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        sp = SprCap2.Sheets(0)
        sp.ClearRange(0, 0, sp.RowCount, sp.ColumnCount, True)
        sp = Nothing
        ModCapture.HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, "A", SprCap3)

        CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1, False)   '모니터링된 캡쳐 체크 'History 화면 체크 

        If MsgCheck = True Then Msg("캡쳐이미지를 저장하였습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        If HwanjaCheck() = True Then
            CapPrint(1)
        End If
    End Sub
    ''' <summary>
    ''' Copies the patient fields into the shared CapP record that CapturePrint reads.
    ''' </summary>
    Sub CapPrtRead(ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Name As String, ByVal Sex As String,
                   ByVal Nai As String, ByVal Jumin As String, ByVal Tel As String, ByVal Juso As String)
        With CapP
            .Chart = Chart
            .Yuhyung = Yuhyung
            .Jinchal = Jinchal
            .Name = Name
            .Sex = Sex
            .Nai = Nai
            .Jumin = Jumin
            .Tel = Tel
            .Juso = Juso
        End With
    End Sub
#Region "캡쳐 프린트"
    ''' <summary>
    ''' Gubun selects what is printed: 1 prints every image in SprCap1, 2 prints the checked images
    ''' in SprCap2, and 3 prints only the active image in SprCap1. Options 1 and 3 use the current
    ''' record's date and category; option 2 uses the history labels.
    ''' </summary>
    Private Sub CapPrint(ByVal Gubun As Integer)
        Dim pd As System.Drawing.Printing.PrintDocument
        Dim ppd As PrintPreviewDialog
        Dim snames As List(Of Bitmap)
        Dim files As List(Of String)
        Dim FromF As String

        pd = New PrintDocument
        ppd = New PrintPreviewDialog
        snames = New List(Of Bitmap)

        ' Clears any patient and file data left in CapP by an earlier print job.
        PrtClear()

        With CapP
            CapPrtRead(CapR.Chart, CapR.Yuhyung, CapR.Jinchal, txtSuname.Text, txtSex.Text, txtNai.Text, txtJumin.Text, txtTel.Text, txtJuso.Text)

            If Gubun = 1 Or Gubun = 3 Then
                .Ymd = CapR.Ymd
                .CapEtc = CapR.CapEtc
            Else
                .Ymd = Microsoft.VisualBasic.Left(HistoryDateLabel.Text, 4) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 6, 2) & Microsoft.VisualBasic.Mid(HistoryDateLabel.Text, 9, 2)
                .CapEtc = Trim(Me.HistoryEtcLabel.Text)
            End If

            .pYmd = Format(DateTime.Now, "yyyyMMdd")

            If Gubun = 1 Or Gubun = 3 Then
                ' GetLastNonEmptyRow gives -1 for an empty sheet, so the sum is 0 only when there
                ' is nothing to print.
                If SprCap1.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 = 0 Then Exit Sub
            ElseIf Gubun = 2 Then
                If SprCap2.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 = 0 Then Exit Sub
            End If

            ' imgIdx counts the collected images; CapturePrint compares it with ImageIdx to decide
            ' whether another page follows.
            imgIdx = 0 '전체 이미지 갯수를 알기 위해서..
            Dim CapFileName As String = ""
            Dim CapPath As String = ""
            files = New List(Of String)

            If Gubun = 1 Then
                With SprCap1.Sheets(0)
                    ' Steps over image rows only; each image's number text is in row r+1.
                    For r As Integer = 0 To .RowCount - 1 Step 2
                        For c As Integer = 0 To .ColumnCount - 1
                            If TypeOf (.Cells(r, c).Value) Is Image Then
                                Dim bimg As Bitmap
                                bimg = TryCast(.Cells(r, c).Tag, Bitmap)
                                If bimg IsNot Nothing Then
                                    snames.Add(bimg)

                                    '영문고유번호로 표시하기 때문에 밑에 차트번호;진찰일 가지고 있는것을 이용한다.
                                    CapFileName = .Cells(r + 1, c).Text
                                    ' The path matches the file name OneDelete builds only when
                                    ' the cell holds the three-digit text that FileAdd writes. A
                                    ' missing file is left out of files, but its bitmap is still
                                    ' printed, so ImgFile can be shorter than ImgBmps.
                                    CapPath = CapR.CapDir & CapP.CapEtc & "\" & CapP.Chart & CapP.Ymd & CapFileName & "." & EXTNAME
                                    FromF = CapPath
                                    If Dir(FromF) <> "" Then
                                        files.Add(FromF)
                                    End If

                                    imgIdx += 1
                                End If
                            End If
                        Next
                    Next
                End With
            ElseIf Gubun = 2 Then
                With SprCap2.Sheets(0)
                    For r As Integer = 0 To .RowCount - 1 Step 2
                        ' History rows come in column pairs: a check cell at c and the image at
                        ' c+1. Only pairs whose check cell is True are printed.
                        For c As Integer = 0 To .ColumnCount - 2 Step 2
                            If c + 1 < .ColumnCount Then
                                If .Cells(r, c).Value = True Then
                                    Dim bimg As Bitmap
                                    bimg = TryCast(.Cells(r, c + 1).Tag, Bitmap)
                                    If bimg IsNot Nothing Then
                                        CapFileName = .Cells(r + 1, c + 1).Text
                                        CapPath = CapR.CapDir & CapP.CapEtc & "\" & CapP.Chart & CapP.Ymd & CapFileName & "." & EXTNAME
                                        FromF = CapPath
                                        If Dir(FromF) <> "" Then
                                            files.Add(FromF)
                                        End If

                                        snames.Add(bimg)
                                        imgIdx += 1
                                    End If
                                End If
                            End If
                        Next
                    Next
                End With
            ElseIf Gubun = 3 Then
                With SprCap1.Sheets(0)
                    Dim Sr As Integer
                    Dim sC As Integer

                    Sr = .ActiveRowIndex
                    sC = .ActiveColumnIndex

                    ' If the number row is active, the image row above it is used instead.
                    If Sr Mod 2 = 1 Then Sr = Sr - 1

                    Dim bimg As Bitmap
                    bimg = TryCast(.Cells(Sr, sC).Tag, Bitmap)
                    If bimg IsNot Nothing Then
                        snames.Add(bimg)

                        CapFileName = .Cells(Sr + 1, sC).Text
                        CapPath = CapR.CapDir & CapP.CapEtc & "\" & CapP.Chart & CapP.Ymd & CapFileName & "." & EXTNAME
                        FromF = CapPath
                        If Dir(FromF) <> "" Then
                            files.Add(FromF)
                        End If
                        imgIdx += 1
                    End If
                End With
            End If

            ' Nothing is printed when no bitmap was found. Print sends the document straight to
            ' PrintSetting and raises PrintPage once per page before it returns, so the counters
            ' are reset only after every page is drawn.
            If snames.Count > 0 Then
                .ImgBmps = snames
                .ImgFile = files.ToArray
                AddHandler pd.PrintPage, AddressOf CapturePrint
                ppd.Document = pd
                pd.PrinterSettings = PrintSetting
                pd.Print()
                CurrentPage = 0
                ImageIdx = 0
            End If
        End With
    End Sub
    ''' <summary>
    ''' ReDim leaves ImgFile as a one-element array rather than Nothing. ImgBmps is not reset here;
    ''' CapPrint replaces it before each print.
    ''' </summary>
    Sub PrtClear()
        With CapP
            .Chart = 0
            .Yuhyung = ""
            .Jinchal = ""
            .CapEtc = ""
            .Name = ""
            .Jumin = ""
            .Sex = ""
            .Nai = ""
            .Tel = ""
            .Juso = ""
            .Ymd = ""
            .pYmd = ""
            .ImgFile = Nothing
            ReDim Preserve .ImgFile(0)
            .Chamgo = ""
        End With
    End Sub
    ''' <summary>
    ''' Draws one page: a title, the patient block, then up to six images in two columns. Even r
    ''' places an image at columns 2–34 and odd r places one at 36–68, then moves PrtLine down 21.
    ''' Starting at 15, the image rows begin at 15, 36 and 57, and the last ends at 77, where the
    ''' closing line is drawn. ImageIdx carries over between pages: with 8 images, page 1 prints
    ''' indexes 0–5, and page 2 prints 6 and 7, then stops because Count equals ImageIdx.
    ''' </summary>
    Private Sub CapturePrint(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim pr As cspDrawPrint.clsDrawPrint = New cspDrawPrint.clsDrawPrint
        Dim r As Integer
        Dim img As Bitmap
        Dim PrtLine As Integer
        Dim snames As List(Of Bitmap)

        snames = CapP.ImgBmps

        ' Counts pages for the page number printed in the header; CapPrint sets it back to 0 after
        ' the job.
        CurrentPage += 1

        pr.Set_Position(e, 70, 80, 0, 0)

        pr.Font("돋움", 20, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point, 1, False)
        pr.myCelText_ForVB(CapP.CapEtc & " Findings", 3, 5, 2, 69, "C", 0, 0, Nothing, -1, False, 0.45)

        pr.Font("돋움", 11, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        '-------------------------------------------------------------------
        pr.myCelText_ForVB("출력일자 :    " & Format(DateTime.Now, "yyyy-MM-dd"), 6, 7, 2, 10, "L", 0, 3, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("페이지번호 : ", 6, 7, 54, 63, "L", 0, 3, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CurrentPage, 6, 7, 63, 66, "R", 0, 3, Nothing, -1, False, 0.45)

        Call pr.myDrawBox(2, 8, 69, 8)
        '-------------------------------------------------------------------
        pr.myCelText_ForVB("차트번호 : ", 9, 10, 2, 10, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Chart & "-" & Microsoft.VisualBasic.Left(CapP.Yuhyung, 2), 9, 10, 10, 20, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("수진자명 : ", 9, 10, 21, 29, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Name, 9, 10, 29, 41, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("성    별 : ", 9, 10, 42, 50, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Sex, 9, 10, 50, 53, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("나    이 : ", 9, 10, 54, 62, "L", 0, -5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Nai, 9, 10, 62, 70, "L", 0, -5, Nothing, -1, False, 0.45)

        pr.myCelText_ForVB("전화번호 : ", 10, 11, 2, 10, "L", 0, 0, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Tel, 10, 11, 10, 20, "L", 0, 0, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("생년월일 : ", 10, 11, 21, 29, "L", 0, 0, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Jumin, 10, 11, 29, 40, "L", 0, 0, Nothing, -1, False, 0.45)

        '-------------------------------------------------------------------
        pr.myCelText_ForVB("검사일자 : ", 11, 12, 2, 10, "L", 0, 5, Nothing, -1, False, 0.45)
        ' Val turns the yyyyMMdd text into a number, and the format puts the dashes back in.
        pr.myCelText_ForVB(Format(Val(CapP.Ymd), "0000-00-00"), 11, 12, 10, 20, "L", 0, 5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB("주    소 : ", 11, 12, 21, 29, "L", 0, 5, Nothing, -1, False, 0.45)
        pr.myCelText_ForVB(CapP.Juso, 11, 12, 29, 69, "L", 0, 5, Nothing, -1, False, 0.45)

        Call pr.myDrawBox(2, 13, 69, 13)
        '-------------------------------------------------------------------
        pr.myCelText_ForVB("Findings", 13, 14, 2, 12, "L", 0, 5, Nothing, -1, False, 0.45)
        '-------------------------------------------------------------------
        PrtLine = 15

        For r = 0 To 5
            If snames.Count = ImageIdx Then
                Exit For
            End If

            ' A single image is drawn once in the left cell and ends the loop, so it never reaches
            ' the two-column path.
            If snames.Count = 1 Then
                Dim soleImg As Bitmap = snames.FirstOrDefault()

                pr.myDrawPic(soleImg, 2, PrtLine, 34, PrtLine + 20, 0, 0, 0, 0)

                ImageIdx += 1

                Exit For
            End If


            If r Mod 2 = 1 Then
                ' The image is drawn from a copy that is disposed afterwards, so the bitmap in
                ' ImgBmps, which is also the grid cell's Tag, stays usable.
                Using source = New Bitmap(snames.ElementAt(ImageIdx))
                    img = New Bitmap(source)
                End Using

                pr.myDrawPic(img, 36, PrtLine, 68, PrtLine + 20, 0, 0, 0, 0)
                img.Dispose()
                PrtLine = PrtLine + 21
            Else
                Using source = New Bitmap(snames.ElementAt(ImageIdx))
                    img = New Bitmap(source)
                End Using

                pr.myDrawPic(img, 2, PrtLine, 34, PrtLine + 20, 0, 0, 0, 0)
                img.Dispose()
            End If

            ImageIdx += 1

            If ImageIdx > imgIdx Then
                Exit For
            End If
        Next


        ' More pages follow while fewer images have been drawn than were collected; the bottom
        ' line appears only on the last page.
        If imgIdx > ImageIdx Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False

            pr.myDrawBox(2, 77, 69, 77)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' The history grid's menu prints only the checked images.
    ''' </summary>
    Private Sub 출력ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 출력ToolStripMenuItem1.Click
        CapPrint(2)
    End Sub

    ''' <summary>
    ''' The main grid's menu prints only the active image.
    ''' </summary>
    Private Sub 출력ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 출력ToolStripMenuItem.Click
        CapPrint(3)
    End Sub

    Private Sub BtnFile_Click(sender As Object, e As EventArgs) Handles BtnFile.Click
        Dim sp As FarPoint.Win.Spread.SheetView

        If HwanjaCheck() = True Then
            sp = SprCap1.Sheets(0)

            ' The main grid counts as full when it has at least 20 non-empty rows and its last
            ' cell holds a value.
            If sp.NonEmptyRowCount >= 20 And sp.Cells(sp.RowCount - 1, sp.ColumnCount - 1).Value <> "" Then
                Msg("최대 이미지 갯수를 초과하여 추가할 수 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            sp = Nothing

            FileAdd()
        End If
    End Sub
    ''' <summary>
    ''' Loads an image file as the next capture of the current record. The error handler covers only
    ''' the file dialog; a failure there ends the method silently. Cancelling the dialog leaves
    ''' FileName empty, which leads to the no-file message. The new number is MaxCapture plus one;
    ''' the image is saved under that number and then placed in the cell given by i and j after
    ''' ModCapture.RowCol.
    ''' </summary>
    Private Sub FileAdd()
        Dim i, j As Integer
        Dim MxCaNo As Integer
        Dim OpenFile As New OpenFileDialog
        Dim img As ImageCellType
        Dim sp As FarPoint.Win.Spread.SheetView
        Dim tx As TextCellType
        Dim sImg As Bitmap

        img = New ImageCellType
        tx = New TextCellType

        With img
            .Style = FarPoint.Win.RenderStyle.Stretch
        End With

        On Error GoTo ErrorHandler

        With OpenFile
            .Filter = "All Image File Types|*.bmp;*.cal;*.dib;*.dca;*.mod;*.dcx;*.gif;*.jp2;*.jls;*.jpg;*.jif;*.ljp;*.pbm;*.pcx;*.pgm;*.pic;*.png;*.ppm;*.tiff;*.tif;*.tga;*.wsq;*.jb2;*.gif;*.jpeg;*.cals;*.jbig2;*.ico;*.rle;*.lzw;*.wbmp"
            .InitialDirectory = CapR.CapDir
            .ShowDialog()
        End With

        On Error GoTo 0

        If Trim(OpenFile.FileName) = "" Or Dir(OpenFile.FileName) = "" Then
            Msg("선택된 파일이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(CapR.Chart) = "" Then
            Msg("차트번호가 없습니다!! 확인하세요!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        sp = SprCap1.Sheets(0)

        ' The same full-grid test as in BtnFile_Click, checked again after the dialog.
        If sp.NonEmptyRowCount >= 20 Then
            If Trim(sp.Cells(sp.RowCount - 1, sp.ColumnCount - 1).Text) <> "" Then
                Exit Sub
            End If
        End If

        sp = Nothing

        MxCaNo = MaxCapture(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc)

        MxCaNo = MxCaNo + 1

        sImg = New Bitmap(OpenFile.FileName)

        CaptureOneSave(MxCaNo, sImg, 1)

        ModCapture.RowCol(MxCaNo, i, j, 1, SprCap1)

        With SprCap1.Sheets(0)
            .Cells(i, j).CellType = img
            .Cells(i, j).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
            .Cells(i, j).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom

            ' The bitmap is stored in both Value and Tag because the print code reads the image
            ' from Tag.
            .Cells(i, j).Value = sImg
            .Cells(i, j).Tag = sImg

            .SetActiveCell(i, j)

            .Cells(i + 1, j).CellType = tx
            ' The number row gets the three-digit text that print file paths are built from, and
            ' its Tag gets the integer.
            .Cells(i + 1, j).Text = Format(MxCaNo, "000")
            .Cells(i + 1, j).Tag = MxCaNo
        End With

        Cursor = Cursors.Default

        Exit Sub

' Reached only from the dialog block, because error handling is switched off after it.
ErrorHandler:
        On Error GoTo 0
    End Sub
End Class
