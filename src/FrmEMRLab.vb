Imports DevComponents.DotNetBar
Imports cspControls
Imports cspModCommon
Imports cspModComRecord.modComRecord
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Printing
Imports cspModels.Entities
Imports miteNo.modEMRLab
Imports cspLogs
Imports System.ComponentModel.DataAnnotations
Imports cspModCommon.TitleCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These menu items, the context menu and the splitter are declared WithEvents so that handler
    ''' methods in the rest of the partial class can attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents 조회ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsLabList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 환자바코드출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter

    ''' <summary>
    ''' These are ordinary fields, not designer controls. They keep state between the form's event
    ''' handlers and hold their type defaults (False, Nothing, 0) until code assigns them.
    ''' </summary>
    Private ValueChange As Boolean
    Private gKey As modEMRLab.GdKey
    Private barCode As String
    Friend LoadingHwnd As Integer
    Friend LogAuto As Integer

    Private _gd As cspModComRecord.modComRecord.gdRecord
End Class
