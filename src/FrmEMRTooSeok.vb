' Holds part of a form class whose members turn the state of its lists and controls into values
' and visible layout. The active index of the sprList spread maps to a ToosukSheetName, and a
' separately stored index maps to a save category in the same way. The order time is read from a
' masked box. A CustomPickupActing panel is built only on first use. SetDefaultWeibgu applies the
' stored default and the 투석실오더사용여부 flag, then calls SetVisibleControls, so column and panel
' visibility follow the checked button.
Imports System.Text.RegularExpressions
Imports cspControls
Imports cspModCommon
Imports DevComponents.DotNetBar


Partial Public Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' WithEvents lets Handles clauses on this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents btnNot As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtIbMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOrderSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlOrderSend As System.Windows.Forms.Panel
    Friend WithEvents UserPickupActing1 As cspControls.UserPickupActing
    Friend WithEvents UserOrderSend1 As userOrderSend
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents tlpnlTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents tlpnlMemo As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBodyBottom As System.Windows.Forms.Panel
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents mtxtT1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lbTime As DevComponents.DotNetBar.LabelX

    Private ReadOnly Property ActiveSheet As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property
    ''' <summary>
    ''' Index 0 gives 대기, index 1 gives 처리, and every other index gives 완료. With four sheets,
    ''' indexes 2 and 3 both return 완료.
    ''' </summary>
    Private ReadOnly Property SelectedSheet As ToosukSheetName
        Get
            Select Case sprList.ActiveSheetIndex
                Case 0
                    Return ToosukSheetName.대기
                Case 1
                    Return ToosukSheetName.처리
                Case Else
                    Return ToosukSheetName.완료
            End Select
        End Get
    End Property
    Private Property _saveindex As Integer
    ''' <summary>
    ''' Uses the same mapping as SelectedSheet but reads _saveindex, so its result stays fixed at
    ''' the stored index even when the user switches sheets.
    ''' </summary>
    Private ReadOnly Property SaveGubun As ToosukSheetName
        Get
            Select Case _saveindex
                Case 0
                    Return ToosukSheetName.대기
                Case 1
                    Return ToosukSheetName.처리
                Case Else
                    Return ToosukSheetName.완료
            End Select
        End Get
    End Property

    Private _isToosuk As Boolean
    ''' <summary>
    ''' Exposes _isToosuk read-only, with no setter.
    ''' </summary>
    Private ReadOnly Property 투석실오더사용여부 As Boolean
        Get
            Return _isToosuk
        End Get
    End Property
    ''' <summary>
    ''' Returns the masked text only when it is exactly two digits, a colon and two digits, and
    ''' TimeSpan.TryParse accepts it. "09:30" is returned as is. "9:30" fails the pattern, and
    ''' "12:75" fails the parse. Both of those give an empty string.
    ''' </summary>
    Private ReadOnly Property OrderTime As String
        Get
            Dim input = mtxtT1.Text
            If Regex.IsMatch(input, "^\d{2}:\d{2}$") Then
                ' The TimeSpan passed in is discarded, so only the success flag matters.
                If TimeSpan.TryParse(input, New TimeSpan()) Then
                    Return input
                End If
            End If
            Return String.Empty
        End Get
    End Property

    Public Property _toosukPickupActing As CustomPickupActing
    ''' <summary>
    ''' On first access this creates the control, docks it to fill pnlBodyBottom and brings it to
    ''' the front, hidden. Later calls return the same instance. LockWindowUpdate suppresses
    ''' repainting during setup and must be released with IntPtr.Zero afterward.
    ''' </summary>
    Private ReadOnly Property UserToosukPickupActing As CustomPickupActing
        Get
            If _toosukPickupActing Is Nothing Then
                LockWindowUpdate(Me.Handle)
                _toosukPickupActing = New CustomPickupActing()
                Me.pnlBodyBottom.Controls.Add(_toosukPickupActing)
                _toosukPickupActing.Dock = DockStyle.Fill
                _toosukPickupActing.BringToFront()
                _toosukPickupActing.Location = New System.Drawing.Point(0, 0)
                _toosukPickupActing.Visible = False
                LockWindowUpdate(IntPtr.Zero)
            End If
            Return _toosukPickupActing
        End Get
    End Property
    ''' <summary>
    ''' CInt converts the stored setting, so a non-numeric value throws here. Only "1" changes the
    ''' buttons, checking btnIb and clearing btnWe. Any other value leaves them as they were. After
    ''' that, the "처리" sheet, order column A and the time controls follow 투석실오더사용여부, and column C's
    ''' label becomes "P" when the flag is set and "C" when it is not.
    ''' </summary>
    Private Sub SetDefaultWeibgu()
        Dim weibgu = SettingUtils.ToosukDefaultWeibgu
        defaultWeibControl.CheckedIndex = CInt(weibgu)
        If weibgu = "1" Then
            btnIb.Checked = True
            btnWe.Checked = False
        End If
        sprList.Sheets("처리").Visible = 투석실오더사용여부
        sprOrder.Sheets(0).Columns("A").Visible = 투석실오더사용여부
        sprOrder.Sheets(0).Columns("C").Label = If(투석실오더사용여부, "P", "C")
        lbTime.Visible = 투석실오더사용여부
        mtxtT1.Visible = 투석실오더사용여부
        ' This runs last so that visibility reflects the button state set above.
        SetVisibleControls()
    End Sub
    ''' <summary>
    ''' ltxtBsCode is first made visible and is hidden again only in the btnWe branch.
    ''' </summary>
    Private Sub SetVisibleControls()
        ltxtBsCode.Visible = True
        ' Select Case True takes the first branch whose button is checked, so btnWe wins if both
        ' are checked. If neither is checked, nothing else changes.
        Select Case True
            Case btnWe.Checked
                sprPState.Visible = False
                ' This indexes sheets 0 through 3, so sprList must have at least four sheets.
                ' Column 6 is shown and column 7 hidden.
                For i = 0 To 3
                    sprList.Sheets.Item(i).Columns(6).Visible = True
                    sprList.Sheets.Item(i).Columns(7).Visible = False
                Next
                cmbBD.Visible = False
                ltxtBsCode.Visible = False
            Case btnIb.Checked
                sprPState.Visible = True
                ' The inpatient branch swaps the columns, hiding column 6 and showing column 7. It
                ' does not change cmbBD.
                For i = 0 To 3
                    sprList.Sheets.Item(i).Columns(6).Visible = False
                    sprList.Sheets.Item(i).Columns(7).Visible = True
                Next
        End Select
    End Sub

End Class
