''' <summary>
''' Search conditions of the pharmacy list screen (DrugListForm), read by YakgukRepository when it
''' builds its queries.
''' </summary>
Public Interface IYakukConditions
    ReadOnly Property SearchQuery As YakgukSearchQuery
    ReadOnly Property Weibgu As String
    ReadOnly Property OrderdayGroup As Boolean
    ReadOnly Property Jinchal As String
    ReadOnly Property HCode As String
    ReadOnly Property Station As String
    ReadOnly Property TabPageText As String
    ReadOnly Property 마약구분 As String
    ReadOnly Property JGubunValue As String
    ReadOnly Property ViewOrderday As Boolean
    ReadOnly Property 조회기간3개월 As Boolean
    ReadOnly Property 진료실분리 As Boolean
    ReadOnly Property ViewTewon As Boolean
End Interface
