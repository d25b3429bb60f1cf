' Gives the form a private structure holding start and end strings.
Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Structure SelectInfo
        Public StartYmd As String
        Public EndYmd As String
    End Structure
End Class
