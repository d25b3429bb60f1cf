' Enumerates four selectable criteria, valued 0 to 3 in declaration order.
Namespace 검사실.Controller
Public Enum LabJoSelect
    검사일자 = 0
    처방일자
    차트번호
    수진자명
End Enum
End Namespace
