''' <summary>
''' Small enums of the screens: which rows a list shows, which tab saves, how far an order is locked.
''' </summary>

''' <summary>Which visits DrugListForm's query selects: by order date (기본) or by writing date.</summary>
Public Enum YakgukSearchQuery As Integer
    기본 = 0
    작성일기준 = 1
End Enum

''' <summary>The page of tabTb whose data FrmEMRNewTooSeok saves.</summary>
Public Enum ToosukSaveTab As Integer
    진료정보 = 0
    혈액투석정보 = 1
End Enum

''' <summary>The order tab of FrmEMRNewTooSeok: that day's orders, added orders or DC'd orders.</summary>
Public Enum ToosukDisTab As Integer
    당일 = 0
    추가오더 = 1
    Dc = 2
End Enum

''' <summary>What FrmPtScheduleList does with the selected schedules.</summary>
Public Enum PtScheduleJupsuKind As Integer
    접수 = 0
    접수취소 = 1
    미치료 = 2
    일괄접수 = 3
End Enum

''' <summary>A changed receipt time is normal, or an abnormal one (the box on the form is checked).</summary>
Public Enum ReceiptType As Integer
    정상 = 0
    비정상 = 1
End Enum

''' <summary>How far a pharmacy order is locked against change (partly picked up, fully, or all of it).</summary>
Public Enum OrderLockKind As Integer
    NotLocked = 0
    PartialLocked = 1
    FullLocked = 2
    AllLocked = 3
End Enum

''' <summary>Column indexes of the schedule grid (sprSchedule) of FrmPtOrderList.</summary>
Friend Module spdPtSchedule
    Friend Enum List As Integer
        Chk = 0
        ps_ymd = 1
        ps_scno = 7
        ps_iolauto = 8
    End Enum
End Module

Namespace Controller
    ''' <summary>Lab list rows: already processed or not yet.</summary>
    Public Enum GallevelSearch As Integer
        미처리 = 0
        처리 = 1
    End Enum
End Namespace

Namespace Op.Control
    ''' <summary>Where the operation-name control is used: the operating room or the booking screen.</summary>
    Public Enum OpNameControlKind As Integer
        수술실 = 0
        수술예약 = 1
    End Enum
End Namespace

Namespace Op.Sub.Controller
    ''' <summary>Which text of the operation record a hot-text box edits.</summary>
    Public Enum eHotText As Integer
        PreDiagnosis = 0
        PostDiagnosis = 1
        Procedure = 2
        OPFinding = 3
    End Enum
End Namespace
