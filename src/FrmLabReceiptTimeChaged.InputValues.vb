' A partial form class whose read-only properties read the current input on its controls: the
' sheet active in the result grid, the date and time as text, two re-entry flags, and a receipt
' type taken from a checkbox.
Imports miteNo
Imports ComPublic.Glossary
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports cspModCommon.JsonStringUtil

Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm


#Region "전역변수"
#End Region

#Region "폼로드"
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub
#End Region
#Region ""
    ''' <summary>The sheet shown, as the list code names it (the same sheet as CurrentSheet).</summary>
    Private ReadOnly Property Sv As SheetView
        Get
            Return CurrentSheet
        End Get
    End Property
    ''' <summary>
    ''' Reads sprResult's active sheet on each call, so it follows whichever sheet is active at that
    ''' moment.
    ''' </summary>
    Private ReadOnly Property CurrentSheet As SheetView
        Get
            Return sprResult.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property DateText As String
        Get
            ' CDate throws if EditValue is empty or can't be converted; otherwise the result is
            ' eight digits in year, month, day order.
            Return CDate(dptYmd.EditValue).ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property Time As String
        Get
            ' Uses the 24-hour clock, so 2:05:09 PM gives "140509".
            Return CDate(dptTime.EditValue).ToString("HHmmss")
        End Get
    End Property

    Private ReadOnly Property IsYmd As Boolean
        Get
            Return chkReYmd.Checked
        End Get
    End Property

    Private ReadOnly Property IsTime As Boolean
        Get
            Return chkReTime.Checked
        End Get
    End Property

    Private ReadOnly Property Gubun As ReceiptType
        Get
            ' Checked gives 비정상 and unchecked gives 정상.
            If chkGubun.Checked Then
                Return ReceiptType.비정상
            Else
                Return ReceiptType.정상
            End If
        End Get
    End Property
#End Region

End Class
