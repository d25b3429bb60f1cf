Namespace 검안실.Controller
''' <summary>
''' 묶음 is 1, and any other number cast to OrderKind
''' names no member.
''' </summary>
Friend Enum OrderKind As Integer
    약수가 = 0
    묶음
End Enum
End Namespace
