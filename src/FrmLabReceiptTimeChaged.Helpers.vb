Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>A local step run with no arguments.</summary>
    Private Delegate Sub Callback()
End Class
