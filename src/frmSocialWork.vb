' Declares the designer-side part of the social work form: its buttons, panels and splitters, and
' fields for the current order, settings, user, certificate and patient data. Dispose is
' overridden so the component container is released before the base form's own cleanup.
Imports cspCalculateStructure
Imports cspCalculateStructure.StructInpatientCalc
Imports cspDrawPrint
Imports cspDrawPrint.clsDefPrintInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSocialWork
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this class attach handlers to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents btnPsyTongGye As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdMeditong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Splitter6 As Splitter
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents pnlLbody As Panel
    Friend WithEvents Splitter5 As Splitter

    Dim _currentOrder As Order '오더리스트 인스턴스
    Dim mySet As Setting
    ''' <summary>
    ''' Friend makes these fields reachable from elsewhere in the assembly, not only from this form.
    ''' </summary>
    Friend _currentUser As cspVarSetup.clsVarSetup.userRecord '사용자정보
    Friend CertR As cspVarSetup.clsVarSetup.EMRCertRecord '인증정보
    Friend EMRSignAuto As String
    ' 간호사스크립트 Object 인스턴스
    Dim _nurseRecordsForm As ComPublic.frmNurseRecords
    Dim _patientInfo As infoRecord
    Private Const LAYOUT_KEY As String = "frmSocialWorkLayoutKey20240702"

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposing is false during finalization, when managed objects must not be touched;
            ' components stays Nothing when no designer component needs disposal.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
