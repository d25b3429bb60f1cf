' Declares ordering, combo and setting enums, and the view interface that receives a controller
' and sorted lists.
Namespace 영양실.Controller
Public Enum ViewSort As Integer
    ymd = 0
    chart
    bscode
End Enum

Public Interface IBesikCount
    Sub SetController(cont As BesikCountController)
    Sub ViewList(ByVal list As List(Of cspModCommon.BesikListModel), sort As ViewSort)
End Interface

Public Enum ComboKind As Integer
    라벨출력구분 = 0
    식이구분
    BottomMargin
    FontSize
End Enum

''' <summary>
''' Numbering starts at 1, which gives BottomMargin the value 2 and FontSize the value 3, the same
''' values they have in ComboKind.
''' </summary>
Public Enum SettingKind As Integer
    출력시_합계표시X = 1
    BottomMargin
    FontSize
End Enum
End Namespace
