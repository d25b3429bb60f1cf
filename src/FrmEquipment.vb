' Manages a form for registering lab equipment and its serial-port and transfer settings. On load
' it calls TableCreate for the "equipment" table, fills the option combos with defaults, then
' calls MidCodeComboSet and EquipRead. Cancel puts every input back to the same defaults that Load
' sets. Delete asks for confirmation, parses the equipment number, and removes that row; only on
' success does it call Cancel and then EquipRead. Option Strict Off lets numbers be assigned
' directly to the combo and text box Text properties.
Option Strict Off
Option Explicit On

Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmEquipment
    Inherits DevComponents.DotNetBar.OfficeForm

    Sub New()

        InitializeComponent()
        ' The grid starts with zero rows, so it shows nothing until rows are added to it.
        sprEquip.Sheets.Item(0).RowCount = 0
    End Sub

    Private Sub FrmEquipment_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call TableCreate(myCon, "", WSREC.DBDir, "equipment")
        Call SpreadSetCursor(Me)
        PortLoad()
        SpeedLoad()
        ParityLoad()
        With cmbDataBit
            .Items.Clear()
            .Items.Add(4)
            .Items.Add(5)
            .Items.Add(6)
            .Items.Add(7)
            .Items.Add(8)
            ' The default is 8 even though 4 is the first item; the integer becomes the text "8"
            ' through implicit conversion.
            .Text = 8
        End With

        With cmbStopBit
            .Items.Clear()
            .Items.Add(1)
            ' 1.5 is stored as a Double item, unlike the integer items 1 and 2.
            .Items.Add(1.5)
            .Items.Add(2)
            .Text = 1
        End With

        txtTextSize.Text = 1024 '// 기본값 1024BYTE
        With cmbReturnMode
            .Items.Clear()
            ' Each item starts with a code followed by a label, for example "2 링크번호".
            .Items.Add("1 검사명칭")
            .Items.Add("2 링크번호")
            .Items.Add("3 Return Sequence")
        End With

        With cmbHostSend
            .Items.Clear()
            .Items.Add("0 사용안함")
            .Items.Add("1 Response/Request") '// 디폴트
            .Items.Add("2 Request/Response")
            .Items.Add("3 Req/Res 양방향")
        End With

        With cmbBarJust
            .Items.Clear()
            .Items.Add("L Left")
            .Items.Add("R Right")
        End With

        '//전체/검사별전송
        With cmbAutoSend
            .Items.Clear()
            .Items.Add("0 자동전송")
            .Items.Add("1 수동전송(전송번호순서)")
            .Items.Add("2 수동전송")
        End With

        With cmbOrders
            .Items.Clear()
            .Items.Add("0 적용안함")
            .Items.Add("1 검사별전송")
            .Items.Add("2 검사별레코드")
        End With


        Call MidCodeComboSet()
        Call EquipRead()

        Me.Text = "검사실 장비 등록【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"
    End Sub


    Private Sub FrmEquipment_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter and Down both move focus forward, and Up sends Shift+Tab to move back.
                SendKeys.Send("{TAB}")

            Case Keys.Up
                SendKeys.Send("+{TAB}")

            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub Cancel()
        txtEquipNO.Text = ""
        txtEquipName.Text = ""
        txtConCom.Text = ""
        txtConCom2.Text = ""
        txtConCom3.Text = ""
        cmbPort.Text = "" '// PORT
        cmbSpeed.Text = "9600" '//통신속도
        cmbParity.Text = "N (기본값)없음" '//패리티
        cmbDataBit.Text = 8
        cmbStopBit.Text = 1
        txtEndCode.Text = ""
        txtTextSize.Text = 1024
        txtChamgo.Text = "" '// 사용않함.
        chkRTSEnable.Checked = False '// 사용않함.


        cmbReturnMode.Text = "" '//검사결과 회신방법
        txtCrLf.Text = ""
        cmbHostSend.Text = "" '//자동전송사용
        ' This combo is set by index, so it shows "0 자동전송"; the other option combos are blanked
        ' instead.
        cmbAutoSend.SelectedIndex = 0 '//전체
        txtColumn.Text = ""
        txtSendChar.Text = ""
        txtSpChar.Text = ""
        chkOrderSend.Checked = False
        chkBarcode.Checked = False
        chkFormat.Checked = False
        cmbBarJust.Text = "" '// L
        txtBarLen.Text = "0"
        chkCheckSum.Checked = False
        txtIntfFormula.Text = ""
        cmbMidCode.Text = ""
        cmbOrders.Text = ""
        chkUsed.Checked = False
        chkNumeric.Checked = False
        txtReChar.Text = ""
        optEquipType.Checked = True
        txtUpDir.Text = ""
        txtDownDir.Text = ""
        chkLog.Checked = False
        txtStartCode.Text = ""
    End Sub

    Private Sub Delete()
        Dim nEqNo As Integer
        Dim SQL As String = ""
        ' Only an explicit No stops the delete.
        If Msg("삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        ' Only whole numbers within the Integer range pass, and TryParse leaves the number in nEqNo.
        If Not Integer.TryParse(Trim(txtEquipNO.Text), nEqNo) Then
            Msg("장비번호 입력이 잘 못 되었습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Try
            SQL = " DELETE FROM equipment "
            ' The parsed Integer is joined into the SQL, so " 12 " becomes "WHERE eq_no = 12".
            SQL = SQL & " WHERE eq_no = " & nEqNo & " "

            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ' The statement is logged and the method returns before Cancel, so the entered fields
            ' stay on the form.
            Call ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' After a successful delete, the inputs are reset and the list is read again.
        Call Cancel()
        Call EquipRead()

    End Sub

End Class
