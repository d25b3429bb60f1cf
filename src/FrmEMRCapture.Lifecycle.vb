' Sets up the capture form, and on closing calls Disconnect, passes a positive plogAuto to
' LoginLogInsert_Out, then disposes the form.
Imports DevComponents.DotNetBar.TabStrip
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Data.SqlClient
Imports VideoGrabberNET4._0
Imports System.Threading
Imports System.IO.Ports
Imports System.Runtime.CompilerServices
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles
Imports System.Security.Permissions
Imports cspModCommon.modCommon
Imports cspModels.Cls_Model

Partial Public Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm

    Dim ComPort As New System.IO.Ports.SerialPort
    Dim frmCapDeviceSet As New FrmEMRCapdeviceSet

    Dim Foot_Clicked As Boolean = False

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' Runs after InitializeComponent so that LoadLayout gets the form with its controls
        ' already created.
        LoadLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub FrmEMRCapture_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        Call Disconnect()

        ' Zero or negative plogAuto skips the logout call.
        If cusrR.plogAuto > 0 Then
            LoginLogInsert_Out(cusrR.plogAuto)
        End If
        Me.Dispose()
    End Sub


End Class
