''' <summary>
''' Friend enum with two members, WaitList as 0 and CompleteList as 1.
''' </summary>
Friend Enum EndoPrintType As Integer
    WaitList = 0
    CompleteList = 1
End Enum
