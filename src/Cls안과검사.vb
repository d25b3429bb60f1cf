' Two classes for eye exams. Cls안과검사 opens or reuses one instance of the eye-exam form when the
' linking setting is on, shows the history dialog only when history exists, and checks admin
' rights. Cls안경처방전출력 prints a glasses prescription for one GlassesModel through its PrintDocument.
' Print raises PrintPage, which draws the frame and header, fills the name, date, PD, notes and
' signature, and then fills the six value columns. The caller constructs it, calls Print, and then
' calls Dispose to release the document.
Imports System.Drawing.Printing
Imports cspModCommon
Imports cspVarSetup.clsVarSetup
Imports cspVarSetup.clsVarSetup.userRecord
Imports cspControls
Imports Newtonsoft.Json
Imports cspChPrint
Imports System.Drawing
Imports System.Collections.Concurrent
Imports cspControls.안과검사.AutoRefractorKeratometerInfo
Imports cspModels
Imports cspRefInterface

Public Class Cls안과검사
  Public Event ChartSelected()
  ''' <summary>
  ''' Does nothing unless the 안과검사환자연동 setting is on, so callers can call it unconditionally.
  ''' </summary>
  Public Sub FormLoad(mUsrR As userRecord, parentForm As Form, programName As String, chart As String, ymd As String, jinchal As String)
    modEMRGallevel.mUsrR = mUsrR
    If BaseListR.검안실.안과검사환자연동 Then
      Dim formName = "Frm안과검사"
      Dim listForm = Application.OpenForms.Cast(Of Form).Where(Function(s) s.Name = formName)
      Dim Frm안과검사 As Frm안과검사 = Nothing
      ' With exactly one open form it is reused; with several, all are closed by name, the
      ' variable stays Nothing, and a new form is created below.
      Select Case listForm.Count
        Case > 1
          cspModCommon.CsForm.CloseByName(formName)
        Case = 1
          Frm안과검사 = CType(listForm(0), Frm안과검사)
      End Select

      If Frm안과검사 Is Nothing Then
        Frm안과검사 = New Frm안과검사(mUsrR)
      End If

      ' The form is moved to the other monitor only when no display setting is saved yet, so a
      ' saved placement is kept.
      If Frm안과검사.mySet.EyeExam_DisplaySetting Is Nothing Then
        CsScreen.SetLocation_AnotherMonitor(parentForm, Frm안과검사)
      End If

      Frm안과검사.Ymd = ymd
      Frm안과검사.SetProgramName(programName)
      Frm안과검사.InjukSetting(chart, jinchal, False)
      Frm안과검사.ListLoad()
      Frm안과검사.Show()
      ' Setting TopMost on and then off brings the form to the front without leaving it
      ' permanently above other windows.
      Frm안과검사.TopMost = True
      Frm안과검사.TopMost = False
    End If
  End Sub
  Public Sub HistoryFormLoad(chart As String, delgDataLoad As cspControls.Controller.안과검사.안과검사Controller.delgDataLoad)
    ' With no history rows, only a message is shown and no dialog opens.
    Dim array = 안과검사.User안과검사과거력.GetEeHistoryList(chart)
    If array.Count = 0 Then
      modCommon.Msg("안과검사 과거력이 존재하지 않습니다.!!")
      Return
    End If
    Dim frm = New Frm안과검사과거력(chart, delgDataLoad)
    frm.ShowDialog()
    frm.Dispose()
  End Sub

  Public Function AdminCheck() As Boolean
    ' The ID comparison ignores case, and Part "9" also grants admin rights.
    If mUsrR.ID.ToUpper = "ADMINISTRATOR" Or mUsrR.Part = "9" Then
      Return True
    Else
      Return False
    End If
  End Function
End Class

Public Class Cls안경처방전출력

  Private ReadOnly gl As GlassesModel

  ''' <summary>
  ''' Column labels in print order; the index passed to the column DataSet overload selects both the
  ''' label and the grid cell.
  ''' </summary>
  Private kinds As String() = New String() {"SPH", "CYL", "AXIS", "ADD", "PRISM", "BASE"}

  WithEvents pDoc As New PrintDocument
  Private ReadOnly logo As Image
  Const saupIndex = 1
  Public Sub New(gl As GlassesModel)
    Me.gl = gl
    logo = SetupData.GetLogoImage(saupIndex.ToString("00"))
  End Sub

  Public Shared Sub Show(matching As cspControls.검안실.Controller.InputMatchingKind)
    Dim frm As New Frm안경처방전설정(matching)
    frm.ShowDialog()
  End Sub

  ''' <summary>
  ''' All coordinates passed to Prt are in the 120 by 260 space set by Set_Position; the order of
  ''' calls below only decides which drawing lands on top.
  ''' </summary>
  Private Sub pDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles pDoc.PrintPage

    Dim Prt As New cspDrawPrint.clsDrawPrint
    Dim pBorder = Brushes.OrangeRed

    Prt.Set_Position(e, 120, 260)
    '----------------- 외곽선 그리기
    Prt.Pen(pBorder, 2)

    Prt.myDrawBox(5, 20, 115, 110)
    Prt.myDrawBox(15, 30, 105, 30)
    Prt.myDrawBox(15, 90, 105, 90)
    Prt.Pen(Brushes.Black, 1)
    ' Horizontal rules at y 40 to 80, one every 10 units. The y 80 rule stops at x 65 so it does
    ' not cross the PD and Dr.Sign area to its right.
    For i = 4 To 8
      Dim yPos = i * 10
      Dim right = If(i = 8, 65, 105)
      Prt.myDrawBox(15, yPos, CSng(right), yPos)
    Next

    Prt.myDrawBox(25, 30, 25, 90)
    Prt.myDrawBox(45, 30, 45, 90)
    Prt.myDrawBox(65, 30, 65, 90)
    ' The x 85 divider stops at y 60 because the lower right block holds PD and the signature, not
    ' a fourth column.
    Prt.myDrawBox(85, 30, 85, 60)

    Prt.Font("돋움", 22, FontStyle.Bold)
    Prt.myText("안경처방전", 0, 0, 120, 20, "C", 0, 0, pBorder, , , 0.45!)
    Prt.myDrawPic(logo, 5, 5, 40, 18)

    Prt.Font("돋움", 9, FontStyle.Regular)
    Prt.myText("Tel.", 97, 7, 105, 12, "L", 0, 0, , , , 0.45!)
    Prt.myText("Fax.", 97, 11, 105, 16, "L", 0, 0, , , , 0.45!)

    Prt.myText(modCommon.WKSREC(saupIndex).TelNo, 60, 7, 115, 12, "R", 0, 0, , , , 0.45!)
    Prt.myText(modCommon.WKSREC(saupIndex).FaxNo, 60, 11, 115, 16, "R", 0, 0, , , , 0.45!)
    Prt.myText(modCommon.WKSREC(saupIndex).Address, 60, 15, 115, 20, "R", 0, 0, , , , 0.45!)

    DataSet(Prt)

    Prt.Font("돋움", 11, FontStyle.Bold)
    Prt.myText("R", 15, 40, 25, 50, "C", 0, 0, , , , 0.45!)
    Prt.myText("L", 15, 50, 25, 60, "C", 0, 0, , , , 0.45!)
    Prt.myText("R", 15, 70, 25, 80, "C", 0, 0, , , , 0.45!)
    Prt.myText("L", 15, 80, 25, 90, "C", 0, 0, , , , 0.45!)
    Prt.myText("EYE", 15, 30, 25, 40, "C", 0, 0, , , , 0.45!)

    For i As Integer = 0 To 5
      DataSet(Prt, i)
    Next

    Prt.myText("유효기간 1개월", 5, 111, 115, 115, "R", 0, 0, , , , 0.45!)

    Prt.Font("돋움", 8, FontStyle.Regular)
    Prt.myText("·안경은 기술과 신용이 있는 안경원에서 맞추도록 하십시오.", 5, 113, 115, 117, "L", 0, 0, , , , 0.45!)
    Prt.myText("·근시나 원시는 몸이 성장함에 따라 함께 진행되므로 최소한 6개월마다 안과전문의의 검안을 받으세요.", 5, 117, 115, 121, "L", 0, 0, , , , 0.45!)
    Prt.myText("·이 처방전은 안경이 깨졌을 때, 잃어버렸을 때, 또는 다시 검안을 할 때 필요한 것이니 잘 보관하세요.", 5, 121, 115, 125, "L", 0, 0, , , , 0.45!)

    Prt.Font("돋움", 10, FontStyle.Regular)
    Prt.myText("※ 안경조제 전 준수사항", 5, 128, 115, 129, "L", 0, 0, pBorder, , , 0.45!)
    Prt.myText("1. 필히 위 처방대로 시험착용 후 불편함이 없는지 확인하고 안경을 조제해주세요.", 5, 132, 115, 133, "L", 0, 0, pBorder, , , 0.45!)
    Prt.myText("2. 안경 사용목적과 작업환경을 고려하여 처방 값(도수 및 난시 축)조정이 필요할 수 있습니다.", 5, 136, 115, 137, "L", 0, 0, pBorder, , , 0.45!)
    Prt.myText("3. 안과치료중 발행된 안경처방은 차후 안경도수 및 난시 축 변화가 있을 수 있습니다.", 5, 140, 115, 141, "L", 0, 0, pBorder, , , 0.45!)
  End Sub

  ''' <summary>
  ''' Draws the fields that occur once per page: patient name looked up from the chart, formatted
  ''' date, PD, wrapped notes and the optional signature image.
  ''' </summary>
  Private Sub DataSet(dPrt As cspDrawPrint.clsDrawPrint)

    Dim pName = modCommon.cSunameSeek(gl.chart)
    Dim date1 = modCommon.getDate(gl.ymd).ToString("yyyy-MM-dd")

    dPrt.Font("돋움", 11, FontStyle.Bold)
    dPrt.myText("Name :", 15, 24, 35, 30, "L")
    dPrt.myText("Date :", 65, 24, 85, 30, "R")
    dPrt.myText("PD", 66, 60, 75, 70, "L")
    dPrt.myText("mm", 85, 60, 104, 70, "R")

    dPrt.Font("돋움", 11, FontStyle.Regular)
    dPrt.myText(pName, 25, 24, 65, 30, "L")
    dPrt.myText(date1, 86, 24, 115, 30, "L")
    dPrt.myText(gl.pd, 75, 60, 98, 70, "R")

    dPrt.Font("돋움", 9, FontStyle.Bold)
    dPrt.myText("참고사항", 15, 90, 25, 96, "L")
    dPrt.Font("돋움", 9, FontStyle.Regular)
    Dim chamgoFont As New Font("돋움", 9)
    Dim chamgoString As List(Of String) = cspModCommon.CsString.SplitWidth(gl.chamgo, chamgoFont, 550)
    chamgoFont.Dispose()
    For i = 0 To chamgoString.Count - 1
      Dim indent = (i * 3)
      dPrt.myText(chamgoString(i), 17, 95 + indent, 108, 98 + indent, "L")
      If i = 5 Then Exit For
    Next
    dPrt.Font("돋움", 8, FontStyle.Regular)
    dPrt.myText("Dr.Sign", 67, 70, 78, 80, "L")
    If gl.SignImage IsNot Nothing Then
      dPrt.myDrawPic(gl.SignImage, 80, 72, 95, 88)
    End If
  End Sub

  ''' <summary>
  ''' Fills one column: its label one row above, the right-eye value in the first row, the left-eye
  ''' value 10 units below, and a unit mark where needed. For example, index 2 (AXIS) uses x 65 to
  ''' 85 with the label at y 30 to 40, R at 40 to 50 and L at 50 to 60.
  ''' </summary>
  Private Sub DataSet(dPrt As cspDrawPrint.clsDrawPrint, index As Integer)
    Dim kindString = kinds(index)
    Dim startX As Single
    Dim endX As Single
    Select Case index
      Case 0, 4
        startX = 25
        endX = 45
      Case 1, 5
        startX = 45
        endX = 65
      Case 2
        startX = 65
        endX = 85
      Case 3
        startX = 85
        endX = 105
    End Select


    Dim startY As Single
    Dim endY As Single

    ' Indexes 4 and 5 (PRISM, BASE) go in the lower block: for example, index 4 uses x 25 to 45
    ' with the label at y 60 to 70 and values at 70 to 90.
    Select Case index
      Case 4 To 5
        startY = 70
        endY = 80
      Case Else
        startY = 40
        endY = 50
    End Select

    dPrt.Font("돋움", 11, FontStyle.Bold)

    dPrt.myText(kindString, startX, startY - 10, endX, endY - 10, "C")

    dPrt.Font("돋움", 11, FontStyle.Regular)
    ' The value is looked up on gl by the column label, so the labels in kinds must stay in step
    ' with GlassesModel. Element 0 is printed on the R row and element 1 on the L row.
    Dim strAr = GlassesModel.GetRightAndLeft(CsReflection.GetStructValue(Of GlassesModel)(gl, kindString))
    dPrt.myText(strAr(0), startX, startY, endX, endY, "C")
    dPrt.myText(strAr(1), startX, startY + 10, endX, endY + 10, "C")

    dPrt.Font("돋움", 11, FontStyle.Bold)

    ' SPH, CYL and ADD get the mark "D" and PRISM gets "△", drawn 15 units into the cell. AXIS and
    ' BASE get no mark.
    Select Case index
      Case 0, 1, 3, 4
        Dim dirStr = If(index = 4, "△", "D")
        dPrt.myText(dirStr, startX + 15, startY, endX, endY, "C")
        dPrt.myText(dirStr, startX + 15, startY + 10, endX, endY + 10, "C")
    End Select

  End Sub

  Public Sub Print()
    pDoc.Print()
  End Sub

  Public Sub Dispose()
    Me.pDoc.Dispose()
  End Sub

End Class
