Option Explicit On

Imports System.Data.OleDb
Imports ComPublic.Glo
Imports ComPublic.clsRecord

Imports FarPoint.Win.Spread.CellType

Imports miteNo.modGlobal_Gallevel

Imports cspModels
Imports System.Net.Http
Imports miteNo.Op.Controller

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOp

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDrains As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSponge As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rbBiosy0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbBiosy1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSusulPosition As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lbSusulPosition As Global.miteNo.CustomLabel
    Friend WithEvents btnMixPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PrevSusulControl1 As PrevSusulControl
    Friend WithEvents btnRe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBaseS02 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UserSelect1 As userSelect

    ''' <summary>
    ''' The fields from here on are not designer controls and have no WithEvents. Friend makes them
    ''' readable and writable from any code in this assembly, so their values can be set from
    ''' outside the form. Until assigned, the reference and String fields are Nothing and EMRSIGN is
    ''' 0.
    ''' </summary>
    Friend CertR As cspVarSetup.clsVarSetup.EMRCertRecord
    ''' <summary>
    ''' Dim at class level declares a Private field, so only this class sees _userRecord.
    ''' </summary>
    Dim _userRecord As cspVarSetup.clsVarSetup.userRecord
    Friend EMRSIGNAUTO As String
    ''' <summary>
    ''' An Integer field starts at 0. A value that was never set cannot be told apart from one
    ''' explicitly set to 0.
    ''' </summary>
    Friend EMRSIGN As Integer
    Friend EMRSignFile As String
    Friend PJinchal As String

    ''' <summary>
    ''' InjukData is Private, and its starting value is the default for modSusul.InjukRecord until
    ''' code assigns it.
    ''' </summary>
    Dim InjukData As modSusul.InjukRecord
    ''' <summary>
    ''' FormLoadChk starts as False and stays False until code sets it. Any check on it before that
    ''' point reads False.
    ''' </summary>
    Dim FormLoadChk As Boolean
    ''' <summary>
    ''' These form references have no WithEvents, so their events cannot be bound with Handles and
    ''' need AddHandler instead. They stay Nothing until assigned, so any use before assignment
    ''' raises NullReferenceException.
    ''' </summary>
    Dim frmNurseRecords_We As ComPublic.frmNurseRecords
    Dim frmNurseRecords_Ib As ComPublic.frmNurseRecords
    Dim frmIOSheet As ComPublic.frmIOSheet
    Dim frmVital As ComPublic.frmVital
End Class
