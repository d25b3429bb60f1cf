Imports miteNo
Imports ComPublic.Glossary
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports cspModCommon.JsonStringUtil

Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExcludeOption1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ExcludeOption2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ExcludeOption As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbByungDong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents sprResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkOverlap As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprResult_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSelect As Windows.Forms.Panel
    Friend WithEvents 화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprResult_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dptYmd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CMSChanged As ContextMenuStrip
    Friend WithEvents 범위선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 범위취소ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체취소ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents dptTime As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ppnlSave As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkGubun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReTime As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReYmd As DevComponents.DotNetBar.Controls.CheckBoxX

#Region "전역변수"
    Private _isLoaded As Boolean = False
#End Region

#Region "폼로드"
    ''' <summary>
    ''' All properties below dereference designer controls, so they must not be read before
    ''' InitializeComponent has run.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub
#End Region
#Region ""
    Private ReadOnly Property CurrentSheet As SheetView
        Get
            ' Returns whichever sheet is active at the moment of the call, so the same code reads
            ' Sheet1, Sheet2 or Sheet3 depending on what the user is viewing.
            Return sprResult.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property DateText As String
        Get
            ' Only the date part is kept, as eight digits with no separators (year, month, day).
            ' Text that CDate cannot read as a date throws here.
            Return CDate(dptYmd.EditValue).ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property Time As String
        Get
            ' Only the time part is kept, in 24-hour form, so 2:05:09 PM gives "140509". The date
            ' part of dptTime is dropped.
            Return CDate(dptTime.EditValue).ToString("HHmmss")
        End Get
    End Property

    ''' <summary>
    ''' Read live from the checkbox each time and never cached, so toggling it between reads changes
    ''' the result.
    ''' </summary>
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
            ' A checked box maps to 비정상 and an unchecked one to 정상. No other ReceiptType value is
            ' ever returned.
            If chkGubun.Checked Then
                Return ReceiptType.비정상
            Else
                Return ReceiptType.정상
            End If
        End Get
    End Property
#End Region

End Class
