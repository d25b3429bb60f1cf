' Lookup list form that forwards its grid and search-box events to the controller in ctr. Load
' fills the list, a click records the selection, and a double click or Enter returns it, closing
' the form when the controller accepts it.
Imports FarPoint.Win.Spread
Imports miteNo.검사실.Controller
Imports FarPoint.Win.Spread.Model
Imports cspModComSpread
Public Class FrmLabJo
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Must be assigned before the form loads, since every handler calls it without a null check.
    ''' </summary>
    Friend ctr As LabJoController
    Private p_select As LabJoSelect

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call modComSpread.SpreadSetCursor(Me)
    End Sub
    Private Sub FrmLabJo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ctr.ListLoad(Nothing, False)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub sprList_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        Call ctr.SetSelectWithSpreadCellClick(e)
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        ' The form stays open when CallbackOnSelect returns False.
        If ctr.CallbackOnSelect() Then
            Me.Close()
        End If
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Reuses the double-click path; passing Nothing works because that handler reads
            ' neither argument.
            Call sprList_CellDoubleClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub txtSeek_KeyDown(ByVal sender As Object,
                                ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSeek.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                ' Only Enter starts a search; other keys just edit the text.
                ctr.ListLoadWithTextBox()
        End Select
    End Sub

    Private Sub txtSeek_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeek.Leave
        ctr.HideTextBox()
    End Sub

    Private Sub sprList_TopChange(sender As Object, e As TopChangeEventArgs) Handles sprList.TopChange
        ' Passes the grid's new top-row event to the controller.
        ctr.SpreadTopChange_ScrollDown(e)

    End Sub

End Class
