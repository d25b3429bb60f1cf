' Builds the header rows of a FarPoint Spread sheet listing pharmacy records. DisplayHeader writes
' one full-width patient row. DisplayTreeHeader writes one collapsible summary row for a group of
' records that share an order. Both take a ByRef row cursor, add 100 rows when the cursor reaches
' RowCount, and leave the cursor on the next free row.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports cspControls.clsSpread
Imports cspModCommon
Imports cspModCommon.ClassIllCount.IllSum
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Module modEMRYakGuk

    ''' <summary>
    ''' Fills one row and then moves the cursor on by one, so a single bounds check is enough.
    ''' </summary>
    Private Sub DisplayHeader(sv As SheetView, chR As chYakgukRecord, orderdayGroup As Boolean, ByRef row As Integer)
        If row >= sv.RowCount Then
            sv.RowCount += 100
        End If

        Dim str1 As String = $"• {chR.GdSuname}-{chR.Chart}"
        Dim str2 As String = $" • {CodeMyungSeek("유형", chR.InsuranceType)}"
        Dim strSexAge As String = $" • {chR.PatientSex}/{chR.PatientAge}"
        ' Padding to 17 characters lines up the following segment across rows in the fixed-pitch
        ' font set below; without orderdayGroup the segment is empty and takes no space.
        Dim str3 As String = If(orderdayGroup, $" • 오더데이: {sFormat(chR.orderDay, "0000-00-00")}".PadRight(17, " "c), "")
        ' An empty GdBsCode still yields 14 spaces, so every header has the same width.
        Dim str4 As String = $"{If(chR.GdBsCode = "", "", " • " & CodeUtility.GetBsCodeStr(chR.GdBsCode))}".PadRight(14, " "c)

        Dim compound As String = str1 & strSexAge & str2 & str3 & str4

        sv.Rows(row).ForeColor = Color.DarkBlue
        sv.Rows(row).BackColor = Color.FromArgb(235, 245, 255)

        sv.AddSpanCell(row, 0, 1, sv.ColumnCount)
        sv.Cells(row, 0).Tag = "그룹" & chR.Chart
        sv.Cells(row, 0).Locked = True
        sv.Cells(row, 0).Font = New Font("굴림체", 11, FontStyle.Bold)
        sv.Cells(row, 0).Value = compound
        sv.Cells(row, 0).HorizontalAlignment = CellHorizontalAlignment.Left
        sv.Cells(row, 0).VerticalAlignment = CellVerticalAlignment.Center
        sv.AddSpanCell(row, 0, 1, sv.ColumnCount - 1)
        row += 1
    End Sub


    ''' <summary>
    ''' Writes a row only when the group has two or more records; for a single record, neither row
    ''' nor treeHeaderCount changes. Item1 holds the records, and the other tuple fields drive the
    ''' colours, check marks and lock state set below.
    ''' </summary>
    Private Sub DisplayTreeHeader(sv As SheetView, orderTp As (List(Of chYakgukRecord), Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, OrderLockKind), wardPrint As Boolean, ByRef treeHeaderCount As Integer, ByRef row As Integer)
        Dim records As List(Of chYakgukRecord) = orderTp.Item1

        Dim ymds = records.Select(Function(x) x.Date).ToList
        ' Only dates accepted by IsEightCharacters go into the range shown in column 7.
        Dim totalDates = ymds.FindAll(AddressOf IsEightCharacters)


        If records.Count >= 2 Then
            Dim OneR As chYakgukRecord = records(0)

            If row >= sv.RowCount Then
                sv.RowCount += 100
            End If

            ' The node is keyed by the first record's order number, and every summary value below
            ' is taken from that first record.
            sNode_Create(sv, row, 0, OneR.orderNumber, "", My.Resources.plus_Hoon, My.Resources.minus_Hoon)
            sv.RowHeader.Cells(row, 0).Value = "[" & treeHeaderCount & "]"
            sv.Cells(row, 1).Value = wardPrint
            ' Static, so a single ImageCellType instance serves column 2 on every call.
            Static psp As New ImageCellType With {.Style = FarPoint.Win.RenderStyle.Stretch}
            sv.Cells(row, 1).Tag = "odr_" & OneR.orderNumber
            ' Only the first true flag colours columns 0 to 2: Item3 wins over Item4, and Item4
            ' over Item5.
            If orderTp.Item3 Then
                sv.Cells(row, 0, row, 2).BackColor = ClickColor.SusulOrder
            ElseIf orderTp.Item4 Then
                sv.Cells(row, 0, row, 2).BackColor = ClickColor.ToosukOrder
            ElseIf orderTp.Item5 Then
                sv.Cells(row, 0, row, 2).BackColor = ClickColor.PojangColor
            End If

            sv.Cells(row, 2).CellType = psp
            sv.Cells(row, 2).Value = If(orderTp.Item6, My.Resources.Check_Hoon, Nothing)

            If wardPrint AndAlso orderTp.Item9 Then ' farpoint에서 병동출력인지 구분을 위해 사용
                sv.Cells(row, 6).BackColor = Color.LightGray ' 사전조제는 명칭이 색깔 다름  
            End If

            ' Any psyMedi value other than "1" or "2" leaves column 3 uncoloured.
            Select Case OneR.psyMedi
                Case "1"
                    sv.Cells(row, 3).BackColor = Color.FromArgb(192, 255, 255)
                Case "2"
                    sv.Cells(row, 3).BackColor = Color.FromArgb(192, 192, 255)
            End Select

            ' ADD only replaces column 3's text, colour and font, so a psyMedi tint set above
            ' stays.
            If OneR.AddOrder = "1" Then
                sv.Cells(row, 3).Value = "ADD"
                sv.Cells(row, 3).ForeColor = Color.FromArgb(255, 128, 0)
                sv.Cells(row, 3).Font = New Font("돋움", 10.0, FontStyle.Bold)
            End If

            ' 즐겨찾기 추가 요청 - 간호이해도 체크란 
            sv.Cells(row, 4).Value = IIf(orderTp.Item2 = True, "√", "")
            sv.Cells(row, 4).ForeColor = Color.Red
            sv.Cells(row, 4).Font = New Font("돋움", 10.0, FontStyle.Bold)


            sv.Cells(row, 5).Value = OneR.ysCode
            If OneR.HCode = "04" Then
                sv.Cells(row, 5).BackColor = Color.FromArgb(255, 255, 192)
            End If

            sv.Cells(row, 6).Value = OneR.Myung
            ' String Min and Max give the earliest and latest dates only when all dates share one
            ' digit layout. With an empty list, both are Nothing, Val returns 0 and the cell reads
            ' "0000/00/00~0000/00/00".
            sv.Cells(row, 7).Value = Format(Val(totalDates.Min), "0000/00/00") & "~" & Format(Val(totalDates.Max), "0000/00/00")
            sv.Cells(row, 8).Value = OneR.subCode
            sv.Cells(row, 9).Value = If(orderTp.Item8, "√", "")
            sv.Cells(row, 9).ForeColor = Color.Red
            sv.Cells(row, 9).Font = New Font("돋움", 10.0, FontStyle.Bold)

            ' Uses only the first record's Ilto and Haesu; differences in later records are
            ' flagged by the loop below.
            sv.Cells(row, 11).Value = GetToyak(OneR.Ilto, OneR.Haesu)
            sv.Cells(row, 12).Value = OneR.Ilto
            sv.Cells(row, 13).Value = OneR.Haesu

            sv.Cells(row, 14).Value = records.Count
            sv.Cells(row, 15).Value = OneR.Yongbup


            Dim compareIlto As Boolean = False       '일수 변경 확인
            Dim compareHaesu As Boolean = False      '회수 변경 확인
            Dim compareYonggi As Boolean = False     '총투 변경 확인
            ' Stops at Count - 2 so that k + 1 stays in range. Any differing neighbour pair sets
            ' the flag; for example, Ilto 3, 3, 5 differs at pair (1, 2), so column 12 turns blue
            ' and bold.
            For k As Integer = 0 To records.Count - 2
                If Not records(k).Ilto = records(k + 1).Ilto Then compareIlto = True
                If Not records(k).Haesu = records(k + 1).Haesu Then compareHaesu = True
                If Not records(k).Chongto = records(k + 1).Chongto Then compareYonggi = True

            Next
            '같지 않으면 색깔

            If compareIlto = True Then
                sv.Cells(row, 12).ForeColor = Color.Blue
                sv.Cells(row, 12).Font = New Font("돋움", 10.0, FontStyle.Bold)
            End If


            If compareHaesu = True Then
                sv.Cells(row, 13).ForeColor = Color.Blue
                sv.Cells(row, 13).Font = New Font("돋움", 10.0, FontStyle.Bold)
            End If

            If compareYonggi = True Then
                ' Column 14 shows the record count but is highlighted when Chongto varies.
                sv.Cells(row, 14).ForeColor = Color.Blue
                sv.Cells(row, 14).Font = New Font("돋움", 10.0, FontStyle.Bold)
            End If

            ' PartialLocked only recolours column 1 and leaves it editable, while AllLocked also
            ' locks it; any other kind keeps the defaults.
            Select Case orderTp.Item10 'lockTp As OrderLockKind
                Case OrderLockKind.PartialLocked
                    ' 일부만 잠금이면 체크박스 및 약품 수정 가능
                    ' 다른 컬럼 수정 못함

                    sv.Cells(row, 1).BackColor = Color.FromArgb(225, 160, 160)

                Case OrderLockKind.AllLocked
                    ' 레코드 전체 잠금
                    sv.Cells(row, 1).Locked = True
                    sv.Cells(row, 1).BackColor = Color.Silver

            End Select

            ' Counts only the headers actually written, so the "[n]" labels in the row header stay
            ' consecutive.
            treeHeaderCount += 1
            row += 1
        End If
    End Sub


End Module
