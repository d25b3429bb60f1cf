Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>Waiting rows counted at the last beep check (beep mode 0 beeps only when the count grew).</summary>
    Private _lastBeepRowCount As Integer
End Class
