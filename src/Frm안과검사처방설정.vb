' Form for editing the order list attached to each code, with all data work done by a controller
' created in the constructor. The constructor clears the controls, loads the code list and the
' search control, then binds lblCode to the controller's G_Code. Double-clicking a code in sprCode
' passes the event to the controller. Search picks and Insert/Delete keys change the rows in
' sprOrder. Saving or deleting reloads the lists when the controller reports success.
Imports FarPoint.Win.Spread
Imports cspModCommon

Public Class Frm안과검사처방설정
    Private WithEvents Ctr As 검안실.Controller.안과검사처방설정Controller
    ''' <summary>
    ''' Stays False until Load runs, so tab changes before that do not repeat the Load_UserControl
    ''' call the constructor already made.
    ''' </summary>
    Private loadChk As Boolean
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Ctr = New 검안실.Controller.안과검사처방설정Controller(Me)
        Ctr.Clear_Controls()
        Ctr.Load_CodeList()
        Ctr.Load_UserControl()

        ' The label follows the controller's G_Code property.
        lblCode.DataBindings.Add("Text", Ctr, "G_Code")
    End Sub

    Private Sub Frm안과검사처방설정_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadChk = True
    End Sub

    Private Sub sprCode_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCode.CellDoubleClick
        Ctr.SprCode_CellDoubleClick(e)
    End Sub

    Private Sub sprOrder_KeyDown(sender As Object, e As KeyEventArgs) Handles sprOrder.KeyDown
        Select Case e.KeyCode
            Case Keys.Insert
                Ctr.AddRows_Order(-1)
            Case Keys.Delete
                Ctr.RemoveRows_Order(-1)
        End Select
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Ctr.Save_Order() = True Then
            modCommon.Msg("저장되었습니다.!!", MessageBoxButtons.OK, 1, "")
            ReLoadDatas()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' An empty G_Code means no code is selected, so no prompt is shown and nothing is deleted.
        If Ctr.G_Code <> "" Then
            If modCommon.Msg($"해당코드({Ctr.G_Code})의 처방 리스트를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                If Ctr.Delete_Order() = True Then
                    modCommon.Msg("삭제되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    ReLoadDatas()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the code list, then reloads the order list for the current G_Code.
    ''' </summary>
    Private Sub ReLoadDatas()
        Ctr.Load_CodeList()
        Ctr.Load_OrderList(Ctr.G_Code)
    End Sub
    ''' <summary>
    ''' Both search controls send the picked code to the same insert call.
    ''' </summary>
    Private Sub UserYsSearch1_CellDoubleClick(ys As cspControls.UserYsSearch.ysStruct) Handles uYs.CellDoubleClick
        Ctr.InsertCodeToOrderSheet(ys.Code, -1)
    End Sub

    Private Sub UserMcSearch1_CellDoubleClick(mc As cspControls.UserMcSearch.mcStruct) Handles uMc.CellDoubleClick
        Ctr.InsertCodeToOrderSheet(mc.Code, -1)
    End Sub

    Private Sub tabSearch_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabSearch.SelectedTabChanged
        If loadChk = True Then Ctr.Load_UserControl()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
