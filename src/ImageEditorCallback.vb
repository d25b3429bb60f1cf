' Lets an external image editor step through the captured images in SprCap2 and write edits back.
' SetCaNoDict maps each capture number to its image, the constructor puts the index on the
' requested number, and ShowEditor opens the editor with Go as its callback. Each call to Go moves
' the index by the step it receives, saves any edited image under the number it was opened for,
' reloads the form's captures and hands the editor the image at the new position.
Imports System.Linq
Imports cspModCommon
Imports cspModComSpread

Class ImageEditorCallback
    Private ImageEditor As Object
    Private ReadOnly view As FrmEMRCapture
    ''' <summary>
    ''' index points into these keys taken in ascending order.
    ''' </summary>
    Private caNoDict As Dictionary(Of Integer, Image)  'CA_NO, image

    Public Sub New(view As FrmEMRCapture, caNo As Integer)
        caNoDict = New Dictionary(Of Integer, Image)
        Me.view = view

        ImageEditor = DllRef("cspEMRNewViewer.dll", "ImageEditor")

        SetCaNoDict()
        ' A number with no image falls back to the first image; with no images index stays -1 and
        ' ShowEditor reports that none exist.
        index = CaNoKeys.FindIndex(Function(x) x = caNo)
        If index = -1 Then
            If CaNoKeys.Count > 0 Then
                index = 0
            Else
                index = -1
            End If
        End If
    End Sub

    Private ReadOnly Property CaNoKeys As List(Of Integer)
        Get
            ' Sorted afresh on each access, so positions follow the dictionary's current keys.
            Return (From x In caNoDict.Keys Order By x).ToList
        End Get
    End Property

    Private ReadOnly Property Cell As FarPoint.Win.Spread.Cell
        Get
            If index < 0 OrElse index >= CaNoKeys.Count Then Return Nothing

            Return CellX(Sv, CaNoKeys.Item(index))
        End Get
    End Property

    Private ReadOnly Property CaptureImage As Image
        Get
            If index < 0 OrElse index >= CaNoKeys.Count Then Return Nothing

            Dim key As Integer = CaNoKeys.Item(index)
            Return If(caNoDict.ContainsKey(key), caNoDict.Item(key), Nothing)
        End Get
    End Property

    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return view.SprCap2.Sheets(0)
        End Get
    End Property

    Public Sub SetCaNoDict()
        caNoDict.Clear()

        Dim lastIndex As Integer = Sv.RowCount - 1

        ' An image cell's capture number is read from the cell directly below it, or from the cell
        ' itself on the last row; the first image found for a number is kept and later ones are
        ' skipped.
        For row = 0 To Sv.RowCount - 1
            Dim pairRow As Integer

            If row = lastIndex Then
                pairRow = lastIndex
            Else
                pairRow = row + 1
            End If

            For column = 0 To Sv.ColumnCount - 1
                Dim sheetCell = Sv.Cells(row, column)
                Dim CaNoValue = Sv.Cells(pairRow, column).Value

                If TypeOf sheetCell.CellType Is FarPoint.Win.Spread.CellType.ImageCellType Then
                    If IsNumeric(CaNoValue) Then
                        Dim key As Integer = CaNoValue
                        If Not caNoDict.ContainsKey(key) Then caNoDict.Add(key, sheetCell.Value)
                    End If
                End If
            Next

            pairRow += 1
        Next
    End Sub

    Private index As Integer
    Public Sub ShowEditor()
        Dim capImage As Image = CaptureImage
        If capImage Is Nothing Then
            MessageBox.Show("이미지가 없습니다.", "알림", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ImageEditor.ShowEditor(capImage, callbackIndex:=0, callback:=New Action(Of Image, Integer)(AddressOf Me.Go))
        End If
    End Sub

    Private Sub Go(image As Image, addIndex As Integer)
        Dim respIndex As Integer = index
        index += addIndex

        ' A step past either end keeps the old position and returns without reloading the editor.
        If index < 0 OrElse index >= CaNoKeys.Count Then
            index = respIndex
            Exit Sub
        End If

        If image IsNot Nothing Then
            ' The edited image belongs to the position before the step, so it is stored and
            ' re-saved under that number, written with three digits such as 007 for 7.
            Dim key As Integer = CaNoKeys.Item(respIndex)
            caNoDict.Item(key) = image
            view.OneDelete(Format(key, "000"), Replace(view.HistoryDateLabel.Text, "-", ""), view.HistoryEtcLabel.Text, 2, FrmEMRCapture.CapR.CapDir, True)
            view.CaptureOneSave(Format(key, "000"), image, 2)
            view.CaptureLoad()
        End If

        ' Sends the image at the new position back to the editor.
        ImageEditor.ReLoadImage(CaptureImage)
    End Sub
End Class
