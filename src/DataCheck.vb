' Checks whether prescriptions shown in the parent form's order sheet have since changed in
' storage. IsChanged gathers the records kept in the row tags. It re-reads their stored values one
' date group at a time and compares them field by field. On any difference it shows one message
' listing every changed row and returns True.
Imports cspModCommon
Imports cspModCommon.ModCommon
Friend Class DataCheck
    Private ReadOnly parentForm As DrugListForm

    Public Sub New(parentForm As DrugListForm)
        Me.parentForm = parentForm
    End Sub

    ''' <summary>
    ''' 진료실에서 처방 변경
    ''' </summary>
    Public Function IsChanged() As Boolean
        Dim sv As FarPoint.Win.Spread.SheetView = parentForm.sprOrder.Sheets(0)
        ' Keyed by Auto, so a record tagged on several rows is compared and reported once.
        Dim list As New Dictionary(Of Double, chYakgukRecord)
        For i As Integer = 0 To sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If TypeOf sv.Cells(i, Ord.col.LContents).Tag Is chYakgukRecord Then
                Dim yak As chYakgukRecord = sv.Cells(i, Ord.col.LContents).Tag
                ' Records with OutAge 2 are left out of the check entirely.
                If yak.OutAge <> 2 AndAlso Not list.Keys.Contains(yak.Auto) Then
                    list.Add(yak.Auto, yak)
                End If
            End If
        Next

        Dim groupedChYak =
            From x In list.Values.ToList
            Group By Ymd = x.Date Into Group

        Dim changedList As New List(Of chYakgukRecord)

        For Each group In groupedChYak
            ' The table name is "ch" plus the first six characters of the group's Date, so date
            ' groups that share those characters still run separate queries on one table.
            Dim ch = $"ch{Left(group.Ymd, 6)}"
            Dim valueChar As String() =
                (From x In group.Group.ToList
                 Select v = x.Auto.ToString).ToArray()

            Dim chList = ChData.GetList(ch,
                                        "ch_auto, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_outage, ch_dc, ch_etc9",
                                        $"AND ch_auto IN ({Join(valueChar, ",")})")
            For Each chart As ChModel In chList
                Dim yak As New chYakgukRecord
                ' A record whose Auto has no stored row is never queried back, so it is never
                ' counted as changed.
                If Not list.TryGetValue(chart.auto, yak) Then
                    Continue For
                End If

                ' The haesu, chongto and dc values pass through Val, so blank text compares as
                ' zero.
                If chart.ilto <> yak.Ilto OrElse
                   Val(chart.haesu) <> yak.Haesu OrElse
                   Val(chart.chongto) <> yak.Chongto OrElse
                   chart.yongbup <> yak.Yongbup OrElse
                   Val(chart.dc) <> yak.Discount OrElse
                   chart.outage <> yak.OutAge OrElse
                   chart.etc9 <> yak.Extra9 Then
                    changedList.Add(yak)
                End If
            Next
        Next

        If changedList.Count > 0 Then
            Dim msg =
                $"진료실에서 처방이 변경되었습니다. 다시 조회 후 저장하세요.!!" & vbCrLf &
                $"-------------------------------------------------------------" & vbCrLf &
                $"{Join((From x In changedList Select $" - {x.GdSuname}({x.Chart}) ☞ {Val(x.Date):0000-00-00} - {x.ysCode} - {x.Myung}").ToArray, vbCrLf)}"
            MyMsg(msg, "확인", "", "", 1, "예 시 회 사 (주)")
            Return True
        End If
        Return False
    End Function
End Class

''' <summary>Columns of DrugListForm's order spread (sprOrder).</summary>
Friend Class Ord
    Friend Enum col
        ''' <summary>Column 1 holds the row's chYakgukRecord in its Tag.</summary>
        LContents = 1
    End Enum
End Class
