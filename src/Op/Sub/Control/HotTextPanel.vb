' Shows a grid of saved text entries for one category and passes the content of a chosen entry
' back to its host. SetData stores the category and a callback, sets the title, and fills the
' grid. The category maps to a one-letter code that is used both to fetch the list and to open the
' editing form. Double-clicking a row and the base button depend on the values SetData stores.
Imports cspModCommon

Namespace Op.Sub.Control
Public Class HotTextPanel
    Private hotText As Controller.eHotText
    Private bringText As HotTextBox.DelgBrintText
    Private delgClose As HotTextBox.DelgClose

    Public Sub New(delgClose As HotTextBox.DelgClose)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.delgClose = delgClose

    End Sub


    Public Sub SetData(hotText As Controller.eHotText, bringText As HotTextBox.DelgBrintText)
        Me.hotText = hotText
        Me.bringText = bringText
        Me.lblTitle.Text = hotText.ToString

        BaseDisplay()

    End Sub
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return Me.spr.Sheets(0)
        End Get
    End Property

    Private ReadOnly Property Gubun As String
        Get
            ' Any other enum value gives Nothing, which is passed on unchanged to GetBaseList and
            ' SusulBaseFormLoad.
            Select Case hotText
                Case Controller.eHotText.PreDiagnosis
                    Return "D"
                Case Controller.eHotText.PostDiagnosis
                    Return "E"
                Case Controller.eHotText.OPFinding
                    Return "F"
                Case Controller.eHotText.Procedure
                    Return "G"
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private Sub BaseDisplay()
        Dim data = modSusul.GetBaseList(Gubun)

        ' Setting the count to zero first clears the old rows before sizing the grid to the new
        ' list.
        Sv.RowCount = 0
        Sv.RowCount = data.Count

        For i As Integer = 0 To data.Count - 1
            With data(i)
                Sv.Cells(i, Sv.Columns("코드").Index).Value = .code
                Sv.Cells(i, Sv.Columns("이름").Index).Value = .name
                Sv.Cells(i, Sv.Columns("내용").Index).Value = .myung
            End With
            ' Row height starts from the preferred wrapped size and is passed through Clamp with
            ' bounds 20 and 200.
            Sv.Rows(i).Height = Clamp(Sv.GetPreferredRowHeight(i, True, True), 20.0F, 200.0F)
        Next

    End Sub

    Private Sub btnBase_Click(sender As Object, e As EventArgs) Handles btnBase.Click
        modSusul.SusulBaseFormLoad(Gubun)

        ' Refills the grid after the form call so the list is read again.
        BaseDisplay()

    End Sub

    Private Sub spr_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr.CellDoubleClick

        ' With no rows there is no content to send, so the callback is skipped.
        If Sv.RowCount = 0 Then Return

        bringText.Invoke(CStr(Sv.Cells(e.Row, Sv.Columns("내용").Index).Value))

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.delgClose.Invoke()
    End Sub
End Class
End Namespace
