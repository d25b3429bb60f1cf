''' <summary>
''' Integer-backed enum with three members, valued 0, 1 and 2.
''' </summary>
Public Enum BloodDrawState As Integer
    전체 = 0
    완료 = 1
    미완료 = 2
End Enum
