' Designer-side half of the ward print form: it declares the form's controls and a few state
' fields, and overrides Dispose so the designer's component container is released before the base
' form cleans itself up.
Imports cspModCommon.CommonConst
Imports ComPublic.Rtns
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.Controls.Design.ControlPlaceholder
Imports cspModels.CommonModel
Imports cspModComRecord.modComRecord
Imports cspModCommon.CommonFunction
Imports miteNo.EmrGallevelControlList
Imports cspModels.EMRModels
Imports miteNo.FrmPreView
Imports Newtonsoft.Json
Imports cspControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEMRWardPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in the Finally block so the form is still torn down even if
        ' disposing the component container throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), and
            ' only when the container was actually created.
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
    ''' These controls are declared WithEvents so event handlers can bind to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents chkPrintSetting_ToyakiltoShow As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnListPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbJGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkAmpDisposal As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk조제전후 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBase As RadioButton
    Friend WithEvents optActing As RadioButton
    Friend WithEvents chk의사명진료기준 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents rgPrint As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkDC유저기준 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDrug2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkHyangjung2 As DevComponents.DotNetBar.Controls.CheckBoxX

    Friend wUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Declaring this with Dim at class level makes it Private, and it starts as False.
    ''' </summary>
    Dim FormLoadchk As Boolean
    ''' <summary>
    ''' This field starts as Nothing until a list is assigned to it.
    ''' </summary>
    Private ListGdData As List(Of gdRecord)
#Region "변수 선언 및 외부 참조"
    '20240410 Log 자동생성 추가
    Friend LogAuto As Int32
    Friend Were As Boolean
    '20240528 
    Friend EMRSignAuto As String
#End Region
End Class
