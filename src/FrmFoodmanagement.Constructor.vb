' Constructs the form: restores the saved layout, defaults both date pickers to today, fills the
' combo boxes, then loads the stored print and font settings.
Imports cspHerbs.modHerbs
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Partial Public Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm

    Dim EMRBesik As FrmEMRBesik = New FrmEMRBesik

    Private _isLoaded As Boolean = False

    Public Sub New()
        InitializeComponent()
        LoadLayout(Me, LAYOUT_KEY)
        SpreadSetCursor(Me)
        txtChartEvent_Set(Me.txtChart)
        Me.StartDatePicker.Value = Date.Now
        Me.EndDatePicker.Value = Date.Now
        AddComboBoxitems()

        Me.chkPrintcolor.Checked = SettingsBool.영양실_치료식출력컬러
        Dim iPrintCnt As Integer = SettingsInt.영양실_치료식출력매수
        ' A stored count of 0 is treated as unset, so one copy is shown.
        Me.txtPrintCnt.Text = If(iPrintCnt = 0, "1", iPrintCnt.ToString)
        ' A zero font size likewise falls back to 9.
        Me.cmbFontSize.Text = If(SettingsInt.영양실_치료식FontSize = 0, 9.ToString, SettingsInt.영양실_치료식FontSize.ToString)
        SetSpreadFont()
    End Sub
End Class
