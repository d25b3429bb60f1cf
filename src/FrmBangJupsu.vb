' Designer half of a DotNetBar office form that declares its toolbar buttons, cancel button,
' barcode label, grid and load-state fields and a winmm timer import, and frees designer
' components when disposed.
Imports FarPoint.Win.Spread.CellType
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmBangJupsu
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' Components are released only on explicit disposal, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbBarCode As DevExpress.XtraEditors.LabelControl

    Public gdGubun As String

    Dim gKey As GdStruct
    Dim baseSebu As String

    Dim FormLoadChk As Boolean

#Region "그리드 설정 저장 변수"
    Friend Gd As GdStruct
#End Region

#Region "Beep Sound"
    ''' <summary>
    ''' timeGetTime from winmm.dll returns the system time in milliseconds as an unsigned value.
    ''' </summary>
    Private Declare Function timeGetTime Lib "winmm.dll" () As UInteger
#End Region

End Class
