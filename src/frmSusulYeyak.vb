' Declares the designer-held members of a form that inherits DevComponents' OfficeForm and
' implements Op.Controller.IOp: its buttons, radio buttons, labels, inputs, text boxes, context
' menu and custom controls, plus a few record and string fields. Each control is declared
' WithEvents, so Handles clauses can bind event handlers to it. The designer components container
' is released in Dispose, before the base form tears down its window and child controls.
Imports miteNo.Op.Service
Imports cspModCommon.CsType
Imports cspModCommon.FarPoint

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSusulYeyak
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Op.Controller.IOp

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when releasing the components container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched. The components container is also Nothing if the
            ' designer never created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Releases the form's own handle and child controls, so this call must come last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches its handlers from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnBaseC As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBase02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_S_Search As DevComponents.DotNetBar.ButtonX
    Friend WithEvents optGubun2 As RadioButton
    Friend WithEvents optGubun1 As RadioButton
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iiMin As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iiHour As DevComponents.Editors.IntegerInput
    Friend WithEvents dtpEymd As DateTimePicker
    Friend WithEvents ctmsList As ContextMenuStrip
    Friend WithEvents 예약취소 As ToolStripMenuItem
    Friend WithEvents btnBaseS01 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBaseS02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtJindan As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents UserSelect1 As userSelect
    Friend WithEvents btnSchedule As DevComponents.DotNetBar.ButtonX
    Friend WithEvents optGubun5 As RadioButton
    Friend WithEvents optGubun4 As RadioButton
    Friend WithEvents optGubun3 As RadioButton
    Friend WithEvents btnScreenSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreenReset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReserveLoad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents opt처치 As RadioButton
    Friend WithEvents opt수술 As RadioButton
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel5 As Panel
    Friend WithEvents btnListPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnListExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSusul As Op.Control.SusulmyungControl
    Friend WithEvents Panel7 As Panel
    Friend WithEvents txtDrains As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSponge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As Panel
    Friend WithEvents rbBiosy0 As RadioButton
    Friend WithEvents rbBiosy1 As RadioButton
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCirc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtScrub As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnReserveList As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Friend without WithEvents, so other code in the assembly can read and set it but cannot
    ''' handle events through it.
    ''' </summary>
    Friend CertR As cspVarSetup.clsVarSetup.EMRCertRecord

    Private _userRecord As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' These Friend strings start as Nothing until something assigns them, so readers must allow
    ''' for Nothing.
    ''' </summary>
    Friend EMRSIGNAUTO As String
    Friend Jinchal As String
    Private _injukRecord As modSusul.InjukRecord

End Class
