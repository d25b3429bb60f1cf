''' <summary>
''' Adds two string fields, both starting empty, to ChartRecord.
''' </summary>
Public Class ToosukModel
    Inherits cspModels.Cs2002.ChartRecord

    Public Property MyChk As String = ""
    Public Property MyActChk As String = ""

End Class
