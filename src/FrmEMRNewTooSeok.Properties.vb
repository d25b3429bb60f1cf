' Derives read-only values for the form from its controls and the clock: the active sheet of
' sprList, date and time strings, and enum values chosen from sheet and tab indexes. SelectedSheet
' maps the spread's active sheet index, and SaveGubun maps the stored _saveindex through the same
' table, so the two agree whenever _saveindex holds the active index. TabGubun maps tabTb's
' selected page.
Imports System.Windows.Forms.AxHost
Imports cspModels.Tooseok
Imports cspModels.Tooseok.TooseokModels
Imports DevExpress.Entity.Model.Metadata
Imports DevExpress.Utils.Serializing.Helpers

Partial Public Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    Private WithEvents yTimer As Timer
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property

    Private ReadOnly Property Ymd As String
        Get
            ' Uses the date chosen in dtiYmd, not today, formatted as an eight-digit zero-padded
            ' year, month and day string.
            Return dtiYmd.Value.ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property Time As String
        Get
            ' Reads the clock on each access, so two reads can differ; 24-hour format, e.g. 2:05
            ' PM gives "1405".
            Return DateTime.Now.ToString("HHmm")
        End Get
    End Property

    Private ReadOnly Property NowYmd As String
        Get
            Return DateTime.Now.ToString("yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property SelectedSheet As FrmEMRTooSeok.ToosukSheetName
        Get
            Dim c As FrmEMRTooSeok.ToosukSheetName
            ' Index 0 gives 대기, 1 gives 처리, and any other index, including 2 or higher, gives 완료.
            Select Case sprList.ActiveSheetIndex
                Case 0
                    c = FrmEMRTooSeok.ToosukSheetName.대기
                Case 1
                    c = FrmEMRTooSeok.ToosukSheetName.처리
                Case Else
                    c = FrmEMRTooSeok.ToosukSheetName.완료
            End Select
            Return c
        End Get
    End Property

    ''' <summary>
    ''' Defaults to 0, so SaveGubun yields 대기 until this is set.
    ''' </summary>
    Private Property _saveindex As Integer
    Private ReadOnly Property SaveGubun As FrmEMRTooSeok.ToosukSheetName
        Get
            Dim c As FrmEMRTooSeok.ToosukSheetName
            Select Case _saveindex
                Case 0
                    c = FrmEMRTooSeok.ToosukSheetName.대기
                Case 1
                    c = FrmEMRTooSeok.ToosukSheetName.처리
                Case Else
                    c = FrmEMRTooSeok.ToosukSheetName.완료
            End Select
            Return c
        End Get
    End Property


    Private ReadOnly Property TabGubun As ToosukSaveTab
        Get
            Dim c As ToosukSaveTab
            ' Only page index 1 gives 혈액투석정보; page 0 and every other index give 진료정보.
            Select Case tabTb.SelectedPageIndex
                Case 1
                    c = ToosukSaveTab.혈액투석정보
                Case Else
                    c = ToosukSaveTab.진료정보
            End Select
            Return c
        End Get
    End Property
End Class
