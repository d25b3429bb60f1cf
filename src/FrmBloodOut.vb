' Designer-side part of the blood-out form: the constructor builds the controls through
' InitializeComponent, and Dispose frees the component container before handing off to the base
' form.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.Threading
Imports System.Math
Imports miteNo.modBlood
Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBloodOut
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl

    Public TestOk As Boolean

    Dim GKey As BoGdKey '그룹키 구조체
    Dim CalendarDays() As CalendarCell
    ''' <summary>
    ''' Starts False on every new form instance.
    ''' </summary>
    Dim BloodChk As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The check skips the container when it was never created, and when disposal comes
            ' from the finalizer path (disposing False).
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
