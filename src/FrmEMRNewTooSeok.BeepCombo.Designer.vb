Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents cmbBeep As DevExpress.XtraEditors.ComboBoxEdit
End Class
