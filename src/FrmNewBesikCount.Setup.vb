' Sets up the meal-count form. The constructor restores the saved layout, selects the second food
' tab and empties the three grids. The Load handler fills the business combo from the distinct
' doctor_saup values, sets the date pickers to today and only then sets FormLoadChk. The checkbox
' handler ignores events until that flag is set.
Imports System.Data
Imports miteNo.영양실.Controller
Imports Newtonsoft.Json
Imports DevComponents.Editors.DateTimeAdv
Imports cspModCommon
Imports cspModComSpread
Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IBesikCount

    Private FormLoadChk As Boolean = False

    Private EMRBesik As New FrmEMRBesik

    Dim mySet As New My.MySettings

    Public Sub New()

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음에 초기화 코드를 추가하세요.
        Call LoadLayout(Me, LAYOUT_KEY)

        tabFood.SelectedTabIndex = 1

        sprWard.Sheets(0).RowCount = 0
        sprList.Sheets(0).RowCount = 0
        sprListCount.Sheets(0).RowCount = 0

    End Sub


    Private Sub FrmNewCount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call SpreadSetCursor(Me)
        sprList.Tag = "-f" : sprListCount.Tag = "-f"

        Dim dt As DataTable = Nothing
        Dim strSQL As String = ""
        Dim strToday As String = Format(Date.Now, "yyyyMMdd")

        cmbSaup.Items.Clear()
        Try

            strSQL = " SELECT DISTINCT doctor_saup FROM doctor "
            strSQL += " ORDER BY doctor_saup ASC "

            dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

        Catch ex As Exception
            ' When the query fails, the SQL is logged and Load ends early, leaving FormLoadChk
            ' False so the checkbox handler stays inert.
            Call ErrLog2(strSQL, True)
            Exit Sub
        End Try

        ' With no businesses the form disposes itself rather than opening with an empty combo.
        If dt.Rows.Count = 0 Then
            Msg("처방전 내용등록에 사업자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            dt = Nothing
            Me.Dispose()
            Exit Sub
        End If

        For Each row_dt As DataRow In dt.Rows
            cmbSaup.Items.Add(Trim(row_dt("doctor_saup") & "") & " 사업자")
        Next

        cmbSaup.SelectedIndex = 0

        dt = Nothing

        ' A single business leaves nothing to choose, so the combo is locked.
        If cmbSaup.Items.Count < 2 Then cmbSaup.Enabled = False

        ' Val turns the 8-digit yyyyMMdd text into a number, and the "0000-00-00" pattern inserts
        ' hyphens to give yyyy-MM-dd.
        dtpSymd.Value = Format(Val(strToday), "0000-00-00")
        dtpEymd.Value = Format(Val(strToday), "0000-00-00")
        dtpPDate.Value = Format(Val(strToday), "0000-00-00")

        _summaryTableName = "fs" & COMNAME
        FormLoadChk = True

    End Sub

    Private Sub chkBD_CheckedChanged(sender As Object, e As EventArgs) Handles chkBD.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        If chkBD.CheckState = CheckState.Checked Then
            chkCmbWard.Visible = False
        Else
            chkCmbWard.Visible = True
            Call ByungDongSetting()
        End If
    End Sub

End Class
