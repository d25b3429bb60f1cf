' Declares two private value types for the form: one accumulates totals, counts, averages,
' minimums, maximums and percentages for a group, and the other holds one row's codes, two date
' strings and a numeric TAT, each with an Initialize that resets every field.
Option Strict Off
Option Explicit On

Imports miteNo
Imports System.ComponentModel.DataAnnotations
Imports System.Security.Cryptography
Imports CefSharp
Imports CefSharp.DevTools.Page
Imports cspChPrint
Imports cspCalculateStructure
Imports cspModCommon.modCommon
Imports cspModComSpread.clsComSpread
Imports cspRefInterface.DrugInterface.DrugInfo
Imports cspModels.Cs6001
Imports cspModels.Cs6002
Imports cspModels.Cs2001
Imports cspModels.Cs2002
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread


Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "type"
    ''' <summary>
    ''' Fields come in parallel sets for all readings, satisfying ones and non-satisfying ones, each
    ''' pairing a Double with a String for display.
    ''' </summary>
    Private Structure tatRecord

        Dim Key As String
        Dim Labs As String
        Dim labsName As String
        Dim ysCode As String
        Dim subCode As String
        Dim subName As String
        Dim tatTotal As Double
        Dim tatBase As Double
        Dim tatCount As Integer
        Dim tatAver As Double
        Dim tatAverString As String
        Dim tatMin As Double
        Dim tatMinString As String
        Dim tatMax As Double
        Dim tatMaxString As String
        Dim satisfyCount As Integer
        Dim satisfyTotal As Double
        Dim satisfyAver As Double
        Dim satisfyAverString As String
        Dim satisfyPer As Double
        Dim nonSatisfyCount As Integer
        Dim nonSatisfyTotal As Double
        Dim nonSatisfyAver As Double
        Dim nonSatisfyAverString As String
        Dim nonSatisfyPer As Double
        Dim isLabs As Boolean
        ''' <summary>
        ''' Sets every String to an empty string instead of Nothing and zeroes every number; because
        ''' this is a value type, calling it on a copy leaves the original unchanged.
        ''' </summary>
        Sub Initialize()
            Key = ""
            Labs = ""
            labsName = ""
            ysCode = ""
            subCode = ""
            subName = ""

            tatTotal = 0
            tatBase = 0
            tatCount = 0
            tatAver = 0
            tatAverString = ""
            tatMin = 0
            tatMinString = ""
            tatMax = 0
            tatMaxString = ""
            satisfyCount = 0
            satisfyTotal = 0
            satisfyAver = 0
            satisfyAverString = ""
            satisfyPer = 0
            nonSatisfyCount = 0
            nonSatisfyTotal = 0
            nonSatisfyAver = 0
            nonSatisfyAverString = ""
            nonSatisfyPer = 0
            isLabs = False
        End Sub
    End Structure
    ''' <summary>
    ''' The dates are kept as strings, while TAT is a Double.
    ''' </summary>
    Private Structure labListRecord

        Dim Key As String
        Dim ysCode As String
        Dim subCode As String
        Dim subName As String
        Dim Labs As String
        Dim acDate As String
        Dim opDate As String
        Dim TAT As Double
        Dim isLabs As Boolean

        ''' <summary>
        ''' Clears the fields the same way as tatRecord.Initialize, leaving isLabs False.
        ''' </summary>
        Sub Initialize()
            Key = ""
            ysCode = ""
            subCode = ""
            subName = ""
            Labs = ""
            acDate = ""
            opDate = ""
            TAT = 0
            isLabs = False
        End Sub
    End Structure
#End Region

End Class
