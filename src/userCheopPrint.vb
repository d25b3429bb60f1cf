' Fills the control's first Spread sheet with one herbal prescription record for printing and
' returns that same sheet object. Header values are written through InfoSet, keyed by label. The
' herb list is then laid out two items per row, starting at the row named "시작" and stopping at the
' row named "끝". Each herb cell is written by CellSet, and BorderSet draws the row and column
' lines around those cells.
Imports FarPoint.Win.Spread
Imports cspCalculateStructure.clsCalculateStructure
Imports miteNo.modEMRGallevel
Imports FarPoint.Win.Spread.Model
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class userCheopPrint
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Spread As FarPoint.Win.Spread.FpSpread

    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView

    Friend Function CheopDataLoad(cdR As hCheopDataRecord) As SheetView
        Dim nRV = Spread.Sheets(0)

        nRV.RowHeader.Visible = False
        nRV.ColumnHeader.Visible = False

        InfoSet(nRV, "수진자명") = cdR.Suname & IIf(cdR.Chart <> "", " (" & cdR.Chart & ")", "")
        InfoSet(nRV, "유형") = CodeMyungSeek("유형", cdR.Yuhyung, False, "", False)
        InfoSet(nRV, "성/나이") = cdR.Sex & "/" & cdR.Age
        ' Splits bsCode into its first 3 characters, characters 4–7 and characters 8–9, so
        ' "ABC1234XY" becomes "ABC/1234/XY".
        InfoSet(nRV, "병실") = If(cdR.bsCode = "", "", Strings.Left(cdR.bsCode, 3) & "/" & Mid(cdR.bsCode, 4, 4) & "/" & Mid(cdR.bsCode, 8, 2))
        InfoSet(nRV, "주소") = cdR.Juso
        InfoSet(nRV, "담당의사") = jinchalMyungSeek(cdR.Jinchal, cdR.Ymd, "")
        InfoSet(nRV, "처방일자") = IIf(Val(cdR.Ymd) = 0, "", Format(Val(cdR.Ymd), "0000년 00월 00일"))
        ' A count of zero or less is blanked but the slash stays, so Haesu 0 and Chongto 5 gives
        ' "/5".
        InfoSet(nRV, "횟수/총투") = If(cdR.Haesu <= 0, "", cdR.Haesu) & "/" & If(cdR.Chongto <= 0, "", cdR.Chongto)
        InfoSet(nRV, "첩/팩") = If(cdR.Cheop <= 0, "", cdR.Cheop) & "/" & If(cdR.Pack <= 0, "", cdR.Pack)
        InfoSet(nRV, "CC") = IIf(cdR.CC <= 0, "", cdR.CC)
        InfoSet(nRV, "처방명칭") = cdR.Myung
        InfoSet(nRV, "지시사항") = cdR.OrderChamgo
        ' The total is CC per pack times the pack count, so 120 and 30 give "3600cc".
        InfoSet(nRV, "탕전총량") = CDbl(cdR.CC * cdR.Pack) & "cc"

        If (Not cdR.cheopList Is Nothing AndAlso cdR.cheopList.Count > 0) Then
            With nRV
                Dim i_r_GogakSta As Integer = .Rows("시작").Index
                Dim i_r_GogakEnd As Integer = .Rows("끝").Index
                Dim i_c_YakjaeA As Integer = 1
                ' The last column is left out of the horizontal border span.
                Dim i_c_YakjaeZ As Integer = .ColumnCount - 2
                Dim i_r_Garo As Integer
                Dim i_c_YakjaeIYoFyo As Integer
                Dim i_totalVolumn As Decimal

                i_totalVolumn = 0.0

                For i = 0 To cdR.cheopList.Count - 1
                    Dim cheopItem As hCheopDataListRecord = cdR.cheopList(i)

                    ' Item i goes on row start + i \ 2, on the left side when i is even and the
                    ' right side when it is odd; for example, i = 5 lands on row start + 2, side
                    ' 2.
                    i_r_Garo = i_r_GogakSta + (i \ 2)
                    i_c_YakjaeIYoFyo = If((i Mod 2) = 0, 1, 2)

                    ' The total counts every item, including those past the "끝" row that are never
                    ' written, so 약재총량 can exceed the visible herbs.
                    i_totalVolumn += cheopItem.Volumn

                    If (i_r_Garo <= i_r_GogakEnd) Then
                        CellSet(.Cells(i_r_Garo, .Columns("약재" & i_c_YakjaeIYoFyo).Index), cheopItem.Yakjae, 1)
                        CellSet(.Cells(i_r_Garo, .Columns("용량" & i_c_YakjaeIYoFyo).Index), (cheopItem.Volumn) & cheopItem.Danwi, 3)
                        ' The 계 column shows the per-cheop volume times cdR.Cheop, so 4 with 20
                        ' cheop gives "80" plus the unit.
                        CellSet(.Cells(i_r_Garo, .Columns("계" & i_c_YakjaeIYoFyo).Index), (cheopItem.Volumn * cdR.Cheop) & cheopItem.Danwi, 3)

                        If (i_c_YakjaeIYoFyo = 1) Then
                            BorderSet(nRV, i_r_Garo, i_c_YakjaeA, i_r_Garo, i_c_YakjaeZ, Nothing, False, False, False, True)

                            For Each ii In {.Columns("용량1").Index, .Columns("계1").Index, .Columns("약재2").Index}
                                ' Only the 약재2 column gets an explicit thin black border side; the
                                ' other columns pass Nothing.
                                BorderSet(nRV, i_r_Garo, ii, i_r_Garo, ii, If(ii = .Columns("약재2").Index, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.ThinLine, Color.Black), Nothing), True, False, False, False)
                            Next
                        Else
                            For Each ii In {.Columns("용량2").Index, .Columns("계2").Index}
                                BorderSet(nRV, i_r_Garo, ii, i_r_Garo, ii, Nothing, True, False, False, False)
                            Next
                        End If
                    End If
                Next

                InfoSet(nRV, "약재총량") = CDbl(i_totalVolumn * cdR.Cheop) & "g"
            End With
        End If

        Return nRV
    End Function

    ''' <summary>
    ''' The alignment integers are assigned straight to the cell properties, and the font is
    ''' replaced only when one is supplied.
    ''' </summary>
    Private Sub CellSet(Cell As FarPoint.Win.Spread.Cell, Text As String, Optional H_align As Integer = 2, Optional V_algin As Integer = 2, Optional tFont As Font = Nothing)
        Cell.Text = Text
        Cell.HorizontalAlignment = H_align
        Cell.VerticalAlignment = V_algin

        If Not tFont Is Nothing Then Cell.Font = tFont
    End Sub

End Class
