''' <summary>
''' Lists JYs records in a spreadsheet for one JGubun and sends the checked rows to whoever handles
''' JinryoSendClicked. ListLoad fills the grid and stores each record in the Tag of its row's column
''' 0. It also saves JGubun, which btnAdd later passes to frmOrder and then uses to reload the list.
''' btnSend writes the edited grid values back into each checked row's tagged record and raises the
''' event with those records.
''' </summary>
Public Class userOrder
    Public Event JinryoSendClicked(YsList() As JYsModel.JYs)

    ''' <summary>
    ''' Stays Nothing until ListLoad runs, so btnAdd passes Nothing to frmOrder if clicked earlier.
    ''' </summary>
    Dim JGubun As String
    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        With sprYsList.Sheets(0)

            ' Attaches a code-search handler to columns G and 예, each given today's date formatted
            ' as yyyyMMdd.
            Dim Event_sc As New cspModCommon.Event_SpreadCodeSearch(1)
            Event_sc.Setting(sprYsList, 0, .Columns("G").Index, Format(Date.Now, "yyyyMMdd"), False, "04")

            Event_sc = New cspModCommon.Event_SpreadCodeSearch(2)
            Event_sc.Setting(sprYsList, 0, .Columns("예").Index, Format(Date.Now, "yyyyMMdd"), False, "04")

        End With

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Using frm As New frmOrder(JGubun)
            frm.ShowDialog()
        End Using
        ' The list reloads after every dialog close, whatever the result, so rows saved in
        ' frmOrder appear.
        ListLoad(JGubun)
    End Sub
    Public Sub ListLoad(JGubun As String)

        Me.JGubun = JGubun
        With sprYsList.Sheets(0)
            .RowCount = 0

            Dim YsH As New JYsHelper
            Dim Lists As List(Of JYsModel.JYs) = YsH.JYsList(JGubun)


            For i As Integer = 0 To Lists.Count - 1
                Dim J As JYsModel.JYs = Lists.Item(i)

                ' Rows grow one per record, so row i always holds Lists(i).
                .RowCount = i + 1
                ' btnSend reads this Tag through column C, which relies on C being column 0.
                .Cells(i, 0).Tag = J

                .Cells(i, .Columns("코드").Index).Value = J.Code
                .Cells(i, .Columns("명칭").Index).Value = J.Myung
                .Cells(i, .Columns("G").Index).Value = J.Category
                .Cells(i, .Columns("예").Index).Value = J.WeCode
                .Cells(i, .Columns("일투").Index).Value = J.ilto
                .Cells(i, .Columns("D").Index).Value = J.haesu
                .Cells(i, .Columns("총").Index).Value = J.Chongto
                .Cells(i, .Columns("용법").Index).Value = J.Yongbup
                .Cells(i, .Columns("참고사항").Index).Value = J.Chamgo

            Next

        End With
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Visible = False
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        '전송클릭 선택한 아이템 전송한다.너스 클리닉

        Dim YsList As New List(Of JYsModel.JYs)


        With sprYsList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If CBool(.Cells(i, .Columns("C").Index).Value) = True Then

                    ' The record is changed in place, so the grid's tagged object carries the
                    ' edits too.
                    Dim YsL As JYsModel.JYs = .Cells(i, .Columns("C").Index).Tag


                    ' Only the first character of the trimmed text is kept, e.g. "1 abc" becomes
                    ' "1", and "0" becomes "".
                    YsL.Category = Strings.Left(Trim(.Cells(i, .Columns("G").Index).Value), 1)

                    If YsL.Category = "0" Then YsL.Category = ""


                    YsL.WeCode = Trim(.Cells(i, .Columns("예").Index).Value)
                    YsL.ilto = .Cells(i, .Columns("일투").Index).Value
                    YsL.haesu = .Cells(i, .Columns("D").Index).Value

                    YsL.Chongto = .Cells(i, .Columns("총").Index).Value

                    YsList.Add(YsL)

                End If
            Next
        End With

        ' The event is still raised with an empty array when no row is checked.
        RaiseEvent JinryoSendClicked(YsList.ToArray)

    End Sub
End Class
