' Builds the automatic patient medicine guide and the single-drug information lookup for the drug
' list form. PatientMedicineGuideAutoAsync goes through each print record in turn. For each one it
' gathers the qualifying orders into a colon-joined code string and a DrugOrder list, fetches
' patient data through PatientInfoSeek and hands both to CspSeek.PatientMedicineGuide.
Option Strict Off
Option Explicit On

Imports miteNo
Imports miteNo.modEMRGallevel
Imports miteNo.modEMRYakGuk
Imports cspModCommon.modCommon
Imports cspModCommon.Models
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports cspModels
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Data.SqlClient

Partial Public Class DrugListForm
   Inherits DevExpress.XtraEditors.XtraForm
   Implements IYakukConditions

   Friend Async Function PatientMedicineGuideAutoAsync(gdpR() As gdPrtRecord, OnlyDrugInfo As Boolean,
                                                       Optional OneDayPrint As Boolean = False) As Task(Of Boolean)
      If gdpR Is Nothing Then Return False

      Dim IsRoute As Boolean = Not OnlyDrugInfo '투약경로 포함여부
      For y = 0 To UBound(gdpR)
         ' A new list is made for each record, so each PatientInfoSeek call gets only the orders of
         ' that record.
         Dim draList As New List(Of DrugOrder)
         Dim SchData As String = ""
         Dim AllCode = ""
         If gdpR(y).chp03R Is Nothing Then Continue For

         For j = 0 To UBound(gdpR(y).chp03R)
            ' With OneDayPrint every order is taken; otherwise only orders whose trimmed Ymd
            ' equals their OrderDay.
            If OneDayPrint OrElse (Trim(gdpR(y).chp03R(j).Ymd) = Trim(gdpR(y).chp03R(j).OrderDay)) Then
               Dim dri As New DurgInfoMedicine
               dri.Ycode = YCodeSearch(gdpR(y).chp03R(j).ysCode, gdpR(y).chp03R(j).Ymd, "")
               dri.Yongbup = ""
               dri.Haesu = gdpR(y).chp03R(j).Haesu
               ' Zero counts become 1 so the division below never divides by zero.
               If dri.Haesu = 0 Then dri.Haesu = 1
               dri.Ilto = gdpR(y).chp03R(j).Ilto
               If dri.Ilto = 0 Then dri.Ilto = 1
               ' Per-dose amount: Ilto 3 and Haesu 2 give 1.5, rounded to four places.
               dri.HToyak = cspModCommon.modCommon.Round(CType((dri.Ilto / dri.Haesu), Single), 4, False, "")
               dri.Chongto = gdpR(y).chp03R(j).Chongto

               ' Yongbup is always empty here, so an entry looks like "X__2_1.5_10".
               SchData = dri.Ycode & "_" & dri.Yongbup & "_" & dri.Haesu & "_" & dri.HToyak & "_" & dri.Chongto
               If Trim(AllCode) = "" Then
                  AllCode = SchData
               Else
                  AllCode = AllCode & ":" & SchData
               End If

               draList.Add(dri.ToDrugOrder())
            End If
         Next
         AllCode = "&allcode=" & AllCode

         ' Keeps sYmd as it was before itReadPGuide, which is given the record.
         Dim PrevYmd = gdpR(y).sYmd
         itReadPGuide(gdpR(y).Chart, gdpR(y).sYmd, gdpR(y))
         ' The route flag is "2" when administration route is included and "1" for drug info only.
         Dim allData As String = Await modMediInfo.PatientInfoSeek(If(IsRoute, "2", "1"), UBound(gdpR(y).chp03R), PrevYmd, gdpR(y), draList)
         ' An empty result stops the whole run, so later records are not processed.
         If allData = "" Then Return False
         Await cspModCommon.modCommon.Ref.CspSeek.PatientMedicineGuide(allData, AllCode, BasePath, IsRoute)
      Next
      Return True
   End Function

   Private Async Sub 의약품정보조회_Click(sender As Object, e As EventArgs) Handles 의약품정보조회.Click
      Dim Ycode As String
      Dim YakukID As chYakgukRecord
      Dim Diff As String = ""
      Dim Row As Integer
      With sprOrder.Sheets(0)
         ' When the active row's first cell is tagged as a node header, the row below it is used.
         Row = If(If(.Cells(.ActiveRowIndex, 0).Tag?.NodeHeader, False), .ActiveRowIndex + 1, .ActiveRowIndex)
         If TypeOf .Cells(Row, 1).Tag Is chYakgukRecord Then
            YakukID = .Cells(Row, 1).Tag
         Else
            Msg("약을 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
         End If
         Ycode = modMediInfo.YCodeSearch(YakukID.ysCode, YakukID.Date, Diff)
      End With

      ' The lookup runs only for a non-empty code, HCode "03" or "04", and a Diff of at least "3"
      ' by string comparison.
      If Trim(Ycode) <> "" And (YakukID.HCode = "03" Or YakukID.HCode = "04") And Trim(Diff) >= "3" Then
         Await Ref.CspSeek.MediInfo(Ycode, BasePath, WKSREC(Val(YakukID.Saup)).Yoyangno)
      End If

   End Sub

End Class
