' Designer-managed half of a DotNetBar office form: it releases the form's component container on
' disposal, declares its event-bound controls (a progress text box, four buttons, a progress bar
' and a context menu with one item), and holds two private fields of types GdStruct and
' PtProgressRecord.
Option Strict Off
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine
Imports System.ComponentModel
Imports DevComponents.Editors.DateTimeAdv
Imports ComPlusLib
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web.Script.Serialization
Imports System.Net.NetworkInformation
Imports AutoItX3Lib
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports GrapeCity.Win.BarCode
Imports GrapeCity.Win.PluginInputMan
Imports System.CodeDom.Compiler
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Runtime.CompilerServices
Imports System.ComponentModel.DataAnnotations
Imports miteNo.modEMRGallevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPtScheduleList
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not from a finalizer,
            ' and only if the designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents txtProgress As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdInput As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdFont As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnBatch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents ctmsList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 환자기록보기ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class level, Dim makes this field private to the form.
    ''' </summary>
    Dim ScheduleData As GdStruct

    Dim _progressRecord As modEMRGallevel.PtProgressRecord

End Class
