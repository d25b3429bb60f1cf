Imports DevComponents.DotNetBar

Partial Class FrmEMRTooSeokRes
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
