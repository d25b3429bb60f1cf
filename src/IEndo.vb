' Defines the view contract that an EndoController drives. The view exposes two FpSpread sheets,
' patient and date fields, and a check box, and it accepts display, focus, alert and message
' calls. SetController links the view to its controller. Both Display methods take a list of
' EndoModel rows and a function that maps a pair of strings to the doctor text to show.
Imports FarPoint.Win.Spread
Imports System.Windows.Forms
Imports cspModCommon

Public Interface IEndo

    WriteOnly Property Title As String
    ReadOnly Property Spr As FpSpread
    ReadOnly Property SprHis As FpSpread
    Property JupsuDate As Date
    Property YeyakDateTime As Date
    Property YkDTime As Date
    Property SuName As String
    Property Chart As String
    Property birth As String
    Property Yuhyung As String
    Property Sayu As String
    Property Jinchal As String
    Property Age As String
    Property Sex As String
    Property SykYmd As Date
    Property EykYmd As Date
    Property YkChk As CheckBox

    Sub SetController(controller As EndoController)
    Sub StartAlertTimer()
    Sub AddJinchalComboItems(dict As Dictionary(Of String, String))
    Sub FocusSunameTextBox()
    Sub DisplayWaitPatients(endos As List(Of EndoModel), doctorNameFunc As Func(Of (String, String), String))
    Sub DisplayCompletePatients(endos As List(Of EndoModel), doctorNameFunc As Func(Of (String, String), String))
    Function GetSelectedEndo(isComplete As Boolean, Optional row As Integer = -1) As EndoModel
    Function ShowMessage(message As String, buttons As MessageBoxButtons) As DialogResult

End Interface
