Partial Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
