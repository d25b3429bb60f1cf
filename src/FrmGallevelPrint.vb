' Designer half of an office-style form; Dispose frees the designer component container before the
' base form, and the class also holds one structure field and a fixed layout key string.
Imports cspCalculateStructure.CalculateStructure

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if freeing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend Gd As GdStruct

    Private Const LAYOUT_KEY As String = "FrmGallevelPrintLayoutKey20250804"
End Class
