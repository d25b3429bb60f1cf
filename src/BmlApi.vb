Partial Public Class RestApi
Partial Public Class BmlGateway
    ReadOnly Property BaseUrl As String
        Get
            Return "http://bmlab.labcenter.kr/LabTotalChartInterfaceService.asmx"
        End Get
    End Property
    ReadOnly _authenticationHeader As BmlModel.AuthenticationHeader
    Public ReadOnly Property Header As BmlModel.AuthenticationHeader
        Get
            Return _authenticationHeader
        End Get
    End Property

    Friend Sub New()
        ' Credentials are read from the settings once here; every envelope built in BmlMethods.vb
        ' reuses this one header, so a settings change only reaches a newly created gateway.
        _authenticationHeader = New BmlModel.AuthenticationHeader With {
            .ChartName = $"{My.Settings.BML_CHART_NAME}",
            .UserID = $"{My.Settings.BML_ID}",
            .UserPW = $"{My.Settings.BML_PWD}"
        }
    End Sub
End Class
End Class
