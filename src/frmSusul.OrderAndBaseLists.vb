' Holds the surgery form's handlers for clinical notes, EMR form menus, prescription printing,
' logout logging and a base-list picker that fills the diagnosis text. Most handlers pass the
' current patient's InjukData fields, together with the date in dtiYmd, to other components.
' UserLocationSetting positions and toggles the shared UserSelect1 panel.
' BaseSpread_CellDoubleClick then reads the picked row and hides the panel.
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType

Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports cspModCommon.modCommon
Imports cspModCommon.modSpread
Imports ComPublic
Imports cspHerbs
Imports System.Windows.Forms
Imports System.Linq
Imports Newtonsoft.Json
Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Groups one progress-note row's fields, including RTF text, a duplicate counter and audit
    ''' fields.
    ''' </summary>
    Structure ProgressNoteRecord
        Dim Auto As Integer
        Dim Weibgu As String
        Dim Yuhyung As String
        Dim Ymd As String
        Dim Jinchal As String
        Dim Progress As String
        Dim Rtf As String
        Dim Dup As Integer
        Dim Time As String
        Dim Indate As String
        Dim Username As String
        Dim Etc3 As String
        Dim ProgName As String
    End Structure

    ''' <summary>
    ''' Loads the clinical-note component by reflection and drives it through late binding. Its
    ''' result is whatever that component reports in JYsSaved.
    ''' </summary>
    Private Function JinchalLoad(Optional JYsArr() As JYsModel.JYs = Nothing) As Boolean
        Dim Op As Object = cspModCommon.modCommon.DllReflection("cspEMRJinchal.dll", "clsEMRJinchal")
        Op.fChart = InjukData.Chart
        Op.fYuhyung = InjukData.Yuhyung
        Op.fYmd = Format(dtiYmd.Value, "yyyyMMdd")
        Op.fWeibgu = InjukData.Weibgu
        Op.JYsArr = JYsArr
        ' UCase makes the flag check case-insensitive. Any value other than "Y", including an
        ' empty one, falls through to the older JinChal call.
        Select Case UCase(WSREC.NewJinchal)
            Case "Y" : Op.NewJinChal(mUsrR)
            Case Else : Op.JinChal(myCon, WSREC, WKSREC, BasePath, mUsrR)
        End Select
        Return Op.JYsSaved
    End Function

    Private Sub PickupActingListLoad()
        UserPickupActing1.Date = dtiYmd.Value
        UserPickupActing1.ListLoad("op", InjukData.Saup, InjukData.Chart, InjukData.Suname, InjukData.Weibgu, InjukData.Jinchal, InjukData.Yuhyung, InjukData.Ibymd, InjukData.Teymd, InjukData.bsCode, mUsrR.ID, mUsrR.Name)
    End Sub

    Private Sub UserOrderSend1_CloseButtonClicked() Handles UserOrderSend1.CloseButtonClicked
        UserOrderSend1.Visible = False
    End Sub

    Private Sub btnForms_Click(sender As Object, e As EventArgs) Handles btnForms.Click
        EmrFormContextMenuStrip1.Show(mUsrR, InjukData.Saup, InjukData.Chart, dtiYmd.Value.ToString("yyyyMMdd"), InjukData.Weibgu, InjukData.Yuhyung, InjukData.Jinchal, EMRSIGNAUTO)
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        EmrFormContextMenuStrip1.ShowFormList(mUsrR, InjukData.Chart, InjukData.Ibymd, InjukData.Weibgu)
    End Sub

    Private Sub btnMixPrint_Click(sender As Object, e As EventArgs) Handles btnMixPrint.Click
        cspModCommon.FormManager.Show처방바코드출력(mUsrR, InjukData.Chart, "1", False, "수술실")
    End Sub

    ''' <summary>
    ''' A logout entry is written only when a positive login-log id was recorded.
    ''' </summary>
    Private Sub frmSusul_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If mUsrR.plogAuto > 0 Then
            LoginLogInsert_Out(CInt(mUsrR.plogAuto))
        End If
        Me.Dispose()
    End Sub

    Private Sub PrevSusulControl1_BtnCancel_ClickEvent(sender As Object, e As EventArgs) Handles PrevSusulControl1.BtnCancel_ClickEvent
        InjukClear()
        SusulClear()
    End Sub

    Private Sub btnRe_Click(sender As Object, e As EventArgs) Handles btnRe.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' Each label passes its own Tag to the base-data loader. Combo contents and font styles are
    ''' then rebuilt afterward.
    ''' </summary>
    Private Sub lbDoctor_MouseClick(sender As Object, e As MouseEventArgs) Handles lbJindanMyung.MouseClick, lbSusulMyung.MouseClick, lbRoom.MouseClick, lbM_Anesth.MouseClick, lbSusulPosition.MouseClick
        modSusul.SusulBaseFormLoad(sender.Tag)
        ComboSet()
        ComboSet_FontStyle()
    End Sub

    Private Sub btnBaseS02_Click(sender As Object, e As EventArgs) Handles btnBaseS02.Click
        ' For a form of 1600 by 1050, this gives x = CInt(832.31) = 832 and y = CInt(568 / 1.42) =
        ' 400.
        Dim pt As New Point(CInt(Me.Width - 767.6923076923076), CInt((Me.Height - 482) / 1.42))
        ' A False result means the panel was already open for "02" and has just been hidden, so no
        ' data is loaded.
        If UserLocationSetting("02", pt) Then
            UserSelect1.Tag = "02"
            If UserSelect1.DataLoad("02") = False Then
                cspModCommon.modCommon.Msg("등록된 진단명이 없습니다.", MessageBoxButtons.OK, 1, "")
            End If
        End If
    End Sub

    Private Function UserLocationSetting(Gubun As String, ByVal point As Point) As Boolean
        ' A second request with the same Tag while the panel is showing acts as a toggle and
        ' closes it.
        If UserSelect1.Tag = Gubun And UserSelect1.Visible = True Then UserSelect1.Visible = False : Return False
        UserSelect1.Parent = Me
        UserSelect1.Location = point
        UserSelect1.BringToFront()
        UserSelect1.Visible = True
        UserSelect1.Size = New Size(499, 482)
        Return True
    End Function

    Private Sub BaseSpread_CellDoubleClick(sender As Object, e As CellClickEventArgs)
        Dim aView = UserSelect1.SpreadGrid.ActiveSheet
        ' Or evaluates both conditions, which is harmless here because each is a simple property
        ' read.
        If aView.RowCount = 0 Or e.ColumnHeader = True Then Exit Sub

        Select Case aView.SheetName
            Case "진단명"
                ' Trailing spaces are trimmed from both texts. Existing text "A  " plus a picked
                ' "B " becomes "A" & vbCrLf & "B", while empty text simply becomes "B".
                Dim a = RTrim(txtJindan.Text)
                Dim b = RTrim(aView.Cells(e.Row, aView.Columns("명칭").Index).Value)
                If Not a = "" Then
                    a = a & vbCrLf & b
                Else
                    a = b
                End If
                txtJindan.Text = a
        End Select
        ' The panel is hidden after any double-click past the guard, even on sheets other than the
        ' diagnosis sheet.
        UserSelect1.Visible = False
        aView = Nothing
    End Sub
End Class
