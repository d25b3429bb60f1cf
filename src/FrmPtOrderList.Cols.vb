Partial Public Class FrmPtOrderList

    ''' <summary>Column indexes of the order grid (sprOrderList), as the designer lays it out.</summary>
    Private Enum 디폴트Cols As Integer
        Chk = 0
        ptschedule_Scno = 11
        행번 = 14
    End Enum

    ''' <summary>Column indexes of the schedule grid (sprSchedule).</summary>
    Private Enum 스케줄Cols As Integer
        Chk = 0
        Scno = 7
        iolAuto = 8
    End Enum
End Class
