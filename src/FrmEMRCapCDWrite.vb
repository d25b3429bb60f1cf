' Collects files in a staging folder supplied by ClsCDBurner, lists them in a spreadsheet grid and
' burns them to disc. Load creates the burner, closes the form when no recordable drive is found,
' and otherwise stores the staging folder and fills the grid. The add and find buttons put files
' into that folder and then rebuild the grid with FileList. Delete removes the active row's file.
' Start burns, then empties the folder and grid once the user confirms.
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon
Imports cspModComSpread
Public Class FrmEMRCapCDWrite
    ''' <summary>
    ''' Set only in Load, and every other handler builds paths from it, so they all rely on Load
    ''' having run first.
    ''' </summary>
    Private StagingArea As String
    Private Burner As ClsCDBurner

    Private Sub BtnAddFile_Click(sender As System.Object, e As System.EventArgs) Handles BtnAddFile.Click
        ' If FormActing returns True for that name, no second dialog opens.
        If modCommon.FormActing("FrmCapCDAdd") = True Then Exit Sub
        Dim f As New FrmEMRCapCDAdd
        f.ShowDialog()

        ' Re-reads the staging folder after the modal dialog closes, so the grid shows what is
        ' there now.
        FileList(StagingArea)
    End Sub
    ''' <summary>
    ''' Writes rows from row 0 down, one per file in the folder and its subfolders, and keeps the
    ''' full path in each row's Tag for burnFileDelete.
    ''' </summary>
    Private Sub FileList(tPath As String)
        Dim lngCnt As Integer = 0

        For Each FileName As String In System.IO.Directory.GetFiles(tPath, "*.*", IO.SearchOption.AllDirectories)

            If System.IO.File.Exists(FileName) = True Then

                Dim fi As New IO.FileInfo(FileName)

                With SprCDDrive.Sheets(0)
                    ' lngCnt advances only for rows written, so a listing of a.txt, desktop.ini
                    ' and b.pdf fills rows 0 and 1 with no gap.
                    If IO.Path.GetFileName(FileName) <> "desktop.ini" Then
                        .Cells(lngCnt, 0).Text = IO.Path.GetFileName(FileName)
                        .Cells(lngCnt, 0).Tag = FileName
                        ' FileInfo.Length gives the size in bytes.
                        .Cells(lngCnt, 1).Text = fi.Length
                        .Cells(lngCnt, 2).Text = IO.Path.GetExtension(FileName)
                        .Cells(lngCnt, 3).Text = IO.File.GetLastWriteTime(FileName)

                        lngCnt = lngCnt + 1
                    End If
                End With
            End If
        Next
    End Sub
    Private Sub burnFileDelete()
        Dim tmpFile As String

        With SprCDDrive.Sheets(0)
            tmpFile = Trim(.Cells(.ActiveRowIndex, 0).Text)

            If Trim(tmpFile) <> "" Then
                ' The full path kept by FileList is looked up, and the row is removed
                ' whether or not it was found.
                Dim tmpPath As Object = .Cells(.ActiveRowIndex, 0).Tag
                ' Falls back to the staging folder plus the shown name when the row has no Tag.
                Dim FI As IO.FileInfo = New System.IO.FileInfo(If(tmpPath IsNot Nothing, CStr(tmpPath), StagingArea + "\" + tmpFile))

                If FI.Exists Then
                    FI.Delete()
                End If

                .RemoveRows(.ActiveRowIndex, 1)
                ' Adds a row at the end after removing one, so the sheet keeps the same row count.
                .AddRows(.RowCount - 1, 1)
            End If

        End With
    End Sub
    Private Sub BtnDelFile_Click(sender As Object, e As EventArgs) Handles BtnDelFile.Click
        burnFileDelete()
    End Sub

    '또는 선택된 File을 Copy함
    Private Sub BtnFind_Click(sender As System.Object, e As System.EventArgs) Handles BtnFind.Click
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()

        Dim rtn As DialogResult

        ' A shell namespace path that opens the dialog at the computer's drive list.
        Dim path As String = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"    '내 컴퓨터 경로


        ' Nothing happens when the staging folder does not exist.
        If System.IO.Directory.Exists(StagingArea) Then

            openFileDialog1.InitialDirectory = path
            openFileDialog1.Multiselect = True

            rtn = openFileDialog1.ShowDialog()

            If rtn = DialogResult.OK Then
                For Each fileName In openFileDialog1.FileNames
                    ' Only an empty folder of the same name is created; its contents are not
                    ' copied.
                    If System.IO.Directory.Exists(fileName) Then
                        'Directory는 원본을 유지함
                        System.IO.Directory.CreateDirectory(StagingArea + "\" + System.IO.Path.GetFileName(fileName))
                    End If

                    If System.IO.File.Exists(fileName) Then
                        ' File.Copy here does not overwrite, so a staged file with the same name
                        ' is removed first.
                        If System.IO.File.Exists(StagingArea + "\" + System.IO.Path.GetFileName(fileName)) Then
                            Kill(StagingArea + "\" + System.IO.Path.GetFileName(fileName))
                        End If

                        System.IO.File.Copy(fileName, StagingArea + "\" + System.IO.Path.GetFileName(fileName))
                    End If

                    FileList(StagingArea)

                Next fileName
            End If


        End If
    End Sub

    Private Sub SprCDDrive_KeyDown(sender As Object, e As KeyEventArgs) Handles SprCDDrive.KeyDown
        If e.KeyCode = Keys.Delete Then
            'del key
            burnFileDelete()
        End If
    End Sub

    Private Sub BtnStart_Click(sender As System.Object, e As System.EventArgs) Handles BtnStart.Click
        ' Burn reports no result, so the staged files below are deleted only when the user confirms
        ' the disc was written; after a failed or cancelled burn they stay for the next try.
        Burner.Burn(Me.Handle)
        If Msg("CD 기록이 완료되었습니까? 완료되었으면 기록 폴더의 파일을 삭제합니다.", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub

        '한번굽고 폴더파일 제거
        Dim sourceDirectory As New System.IO.DirectoryInfo(StagingArea)

        ' AllDirectories removes files in subfolders too, matching what FileList lists.
        Dim files() As System.IO.FileInfo = sourceDirectory.GetFiles("*", IO.SearchOption.AllDirectories)

        ' Only files are deleted, so any subfolders stay in the staging folder.
        For i As Integer = 0 To files.Length - 1
            files(i).Delete()  '기록 완료 확인 후 파일을 삭제한다. 
        Next i

        With SprCDDrive.Sheets(0)
            ' Clears cell data only, so the grid keeps its row count.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

    End Sub

    Private Sub FrmEMRCapCDWrite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Burner = New ClsCDBurner

        Me.cmbCDList.Items.Clear()

        SpreadSetCursor(Me)

        ' At most one drive letter is added, so the combo box holds zero or one item.
        If Burner.HasRecordableDrive() Then
            cmbCDList.Items.Add(Burner.GetDriveLetter)
        End If

        If cmbCDList.Items.Count = 0 Then
            Msg("CD드라이브가 없습니다.", MessageBoxButtons.OK, 1, "")
            Me.Close()
            Exit Sub
        End If

        cmbCDList.SelectedIndex = 0

        'StagingArea ReadOnly. 윈도우즈 DATA가 기록될 폴더
        StagingArea = Burner.GetBurnStagingAreaFolder(Me.Handle)

        LblStagingArea.Text = StagingArea

        FileList(StagingArea)

    End Sub

End Class
