' Declares the form's component container, a reconnect delegate type and a key-and-date structure,
' and handles the send-cancel menu by showing the progress panel, awaiting the block cancel,
' reloading the list and then hiding the panel.
Option Strict On
Option Explicit On
Imports miteNo
Imports cspCalculateStructure
Imports AutoItX3Lib
Imports cspControls.commTextBoxNum
Imports System.Data.Odbc
Imports System.Net.Http
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Serialization
Imports System.Runtime.Caching
Imports System.Net.Http.Headers
Imports ConvenientLib
Imports Newtonsoft.Json.Linq
Imports cspLogs.Package
Imports CefSharp
Imports System.Security.Cryptography.X509Certificates
Imports FarPoint.Win.Spread

    Partial Public Class FrmOutLabUpLoad
        Inherits DevExpress.XtraEditors.XtraForm
        Implements IOutLabUpload

#Region "--▣ Members ▣--"

        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' The connection is passed ByRef, so a target method can replace the caller's connection
        ''' object.
        ''' </summary>
        Private Delegate Function delg_sqlabReConnect(ByRef con As Odbc.OdbcConnection) As Object
        Private Structure SpreadDataStruct
            Dim gKey As GdKey
            Dim svYmd As String
        End Structure

#End Region

        Private Async Sub mnuSendCancel_Click(sender As Object, e As EventArgs) Handles mnuSendCancel.Click
            progPnl.Visible = True
            ' The await makes listLoad run only after BlockSendCancel completes.
            Await BlockSendCancel()
            listLoad()
            progPnl.Visible = False
        End Sub

    End Class
