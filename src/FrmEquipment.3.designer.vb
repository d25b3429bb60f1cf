Partial Class FrmEquipment
    Inherits DevComponents.DotNetBar.OfficeForm

End Class
