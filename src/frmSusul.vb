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

    ''' <summary>
    ''' Declared WithEvents so any Handles clause in this class binds to whichever instance the
    ''' field currently holds; assigning a new control moves those handlers to it.
    ''' </summary>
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
    ''' Friend fields, so any code in the same assembly can read or replace these values, not only
    ''' this form.
    ''' </summary>
    Friend CertR As cspVarSetup.clsVarSetup.EMRCertRecord
    Dim _userRecord As cspVarSetup.clsVarSetup.userRecord
    Friend EMRSIGNAUTO As String
    ''' <summary>
    ''' Holds 0, and the neighbouring String fields hold Nothing, until something assigns them.
    ''' </summary>
    Friend EMRSIGN As Integer
    Friend EMRSignFile As String
    Friend PJinchal As String

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form.
    ''' </summary>
    Dim InjukData As modSusul.InjukRecord
    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Dim FormLoadChk As Boolean
    ''' <summary>
    ''' Two separate fields of the same form type, so two instances can be kept side by side; each
    ''' stays Nothing until assigned.
    ''' </summary>
    Dim frmNurseRecords_We As ComPublic.frmNurseRecords
    Dim frmNurseRecords_Ib As ComPublic.frmNurseRecords
    Dim frmIOSheet As ComPublic.frmIOSheet
    Dim frmVital As ComPublic.frmVital
End Class
