' Collects lab result rows from the active sheet of the sprResult grid, either into the shared
' pRec record for a printed report or into one LaRec per row. LabPrint reads a setting string from
' WSREC.GumsasilPrt to decide whether to print, which page layout handler to use and which printer
' to send to. It fills the header from the gKey patient key, copies the grid rows, resets
' currentPage and starts the print job. GetLaRecs builds a LaRec for each grid row through
' GetLaRec, and AddListToChangedReason asks once for a change reason and stamps it on every
' record.
Option Strict OFF
Option Explicit On

Imports System.Drawing.Printing
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRLab

Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub LabPrint()


        ' Without a chart number in gKey there is no patient to print for.
        If Trim(gKey.Chart) = String.Empty Then Exit Sub


        Dim vBuf As String

        Dim tmpCode As String
        Dim tmpCase As String
        Dim tmpDento As String
        Dim I As Integer


        ' The setting is read by position: for a value like "Y,4,MyPrinter", tmpCode is "Y",
        ' tmpCase is "4" and tmpDento is "MyPrinter". Positions 2 and 4 are skipped, and a shorter
        ' string gives empty parts.
        vBuf = WSREC.GumsasilPrt
        tmpCode = Strings.Left(vBuf, 1)
        tmpCase = Mid(vBuf, 3, 1)
        tmpDento = Mid(vBuf, 5)


        ' Printing happens only when the first character is Y or y.
        If UCase(tmpCode) = "Y" Then

            With pRec
                ' Weibgu gets one of two labels, chosen by whether gKey.Weibgu is "1".
                If Trim(gKey.Weibgu) = "1" Then
                    .Weibgu = "입원"
                Else
                    .Weibgu = "외래"
                End If


                .Chart = Trim(gKey.Chart)
                .Yuhyung = Trim(gKey.Yuhyung)
                .Suname = Trim(gKey.Suname)
                .Sex = Trim(gKey.Sex)
                .Nai = Val(gKey.Nai)
                .Byungsil = vbFormat(gKey.Byungsil, "000/0000/00")
                .Ymd = vbFormat(gKey.Ymd, "0000-00-00")
                .Doctor = doctorNameSeek(gKey.Jinchal, gKey.Ymd)
                ' The department code is looked up for the doctor and date, then turned into a
                ' name through ktNameSeek with code group "16".
                .Kwamok = ktNameSeek("16", KwamokSeek(myCon, gKey.Jinchal, gKey.Ymd))
                .Gymd = gKey.Ymd

                .Chamgo = Trim(txtChamgo.Text)
                .Tester = Trim(cmbTester.Text)

                .Sangho = WKSREC(gKey.Saup).SangHo

                Dim sheet = sprResult.ActiveSheet

                ' An empty grid ends the whole Sub here, after the header fields of pRec have
                ' already been filled.
                If sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then Exit Sub


                ' The array is one longer than the row count because rows are stored from index 1.
                ' If the last row is 4, PLine(5) is allocated, rows 0 to 4 go to PLine(1) to
                ' PLine(5), and PLine(0) stays unused.
                ReDim .PLine(sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1)


                For I = 0 To sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    .PLine(I + 1).ysCode = Trim(sheet.GetText(I, 1))
                    .PLine(I + 1).ysMyung = Trim(sheet.GetText(I, 2))
                    .PLine(I + 1).Sutak = Trim(sheet.GetText(I, 3))
                    .PLine(I + 1).subMyung = Trim(sheet.GetText(I, 5))
                    .PLine(I + 1).SampleType = Trim(sheet.GetText(I, 6))
                    ' Multi-line results are joined into one printed line, so "12.1" and "13.0" on
                    ' two lines become "12.1/13.0".
                    .PLine(I + 1).Values = Replace(Trim(sheet.GetText(I, 7)), vbCrLf, "/")
                    .PLine(I + 1).Danwi = Trim(sheet.GetText(I, 8))
                    .PLine(I + 1).Jungsang = Trim(sheet.GetText(I, 9))

                    .PLine(I + 1).Gu = Trim(sheet.GetText(I, 34))
                    ' Column 31 is the same cell that GetLaRec stores as abNormal. A value of "1"
                    ' prints a star, and anything else prints nothing.
                    If Trim(sheet.GetText(I, 31)) = "1" Then
                        .PLine(I + 1).abNormal = "★"
                    Else
                        .PLine(I + 1).abNormal = String.Empty
                    End If
                Next I
                sheet = Nothing
            End With
            currentPage = 0


            Dim PrintDoc As New PrintDocument()
            ' StandardPrintController prints without the progress dialog that the default
            ' controller shows.
            PrintDoc.PrintController = New StandardPrintController
            ' A blank printer name leaves the system default printer in place.
            If Trim(tmpDento) <> "" Then PrintDoc.PrinterSettings.PrinterName = Trim(tmpDento)
            ' An unknown layout code leaves the job unprinted, although pRec and currentPage have
            ' already been set.
            Select Case UCase(tmpCase)
                Case "4"
                    AddHandler PrintDoc.PrintPage, AddressOf PrintType4
                Case "5"
                    AddHandler PrintDoc.PrintPage, AddressOf PrintType5
                Case "6"
                    AddHandler PrintDoc.PrintPage, AddressOf PrintType6
                Case "7"
                    AddHandler PrintDoc.PrintPage, AddressOf PrintType7
                Case "R"
                    AddHandler PrintDoc.PrintPage, AddressOf PrintTypeR
                Case Else
                    Exit Sub
            End Select

            PrintDoc.Print()
            PrintDoc = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The column indexes here must match the grid layout. A few fields are read by header caption
    ''' through CellX instead of by index.
    ''' </summary>
    Private Function GetLaRec(row As Integer) As LaRec
        Dim sheet = sprResult.ActiveSheet
        GetLaRec = New LaRec
        With GetLaRec
            ' Checkbox cells give "1" only when the value is True. False or any other value, such
            ' as an empty cell, leaves "0".
            .chChk = "0"
            If sheet.Cells(row, 0).Value = False Then
                .chChk = "0"
            ElseIf sheet.Cells(row, 0).Value = True Then
                .chChk = "1"
            End If
            .Col2 = Trim(sheet.GetText(row, 1))
            .Chk = "0"
            If sheet.Cells(row, 4).Value = False Then
                .Chk = "0"
            ElseIf sheet.Cells(row, 4).Value = True Then
                .Chk = "1"
            End If

            .subMyung = Trim(sheet.GetText(row, 5))
            .SampleType = Trim(sheet.GetText(row, 6))

            .Values = GetStr(RTrim(sheet.GetText(row, 7)), 0)

            .Danwi = Trim(sheet.GetText(row, 8))
            .Jungsang = Trim(sheet.GetText(row, 9))
            .Gumymd = Trim(sheet.GetText(row, 11))
            .subCode = Trim(sheet.GetText(row, 12))

            ' Numeric cells default to 0 and are parsed through CDec first, so text like "3.0"
            ' converts. CInt then rounds half to even, so "2.5" becomes 2.
            .equipNO = 0
            If IsNumeric(sheet.GetText(row, 13)) Then
                .equipNO = CInt(CDec(sheet.GetText(row, 13)))
            End If
            .EquipLink = 0
            If IsNumeric(sheet.GetText(row, 14)) Then
                .EquipLink = CInt(CDec(sheet.GetText(row, 14)))
            End If
            .midCode = Trim(sheet.GetText(row, 15))
            .maleLow = Trim(sheet.GetText(row, 16))
            .maleHigh = Trim(sheet.GetText(row, 17))
            .femaleLow = Trim(sheet.GetText(row, 18))
            .femaleHigh = Trim(sheet.GetText(row, 19))
            .childLow = Trim(sheet.GetText(row, 20))
            .childHigh = Trim(sheet.GetText(row, 21))
            .Ilto = 0
            If IsNumeric(sheet.GetText(row, 22)) Then
                .Ilto = CDbl(CDec(sheet.GetText(row, 22)))
            End If
            .Haesu = 0
            If IsNumeric(sheet.GetText(row, 23)) Then
                .Haesu = CInt(CDec(sheet.GetText(row, 23)))
            End If
            .Chongto = 0
            If IsNumeric(sheet.GetText(row, 24)) Then
                .Chongto = CInt(CDec(sheet.GetText(row, 24)))
            End If
            .Yongbup = Trim(sheet.GetText(row, 25))

            .chDup1 = 0
            If IsNumeric(sheet.GetText(row, 26)) Then
                .chDup1 = CLng(CDec(sheet.GetText(row, 26)))
            End If
            .Dup = 0
            If IsNumeric(sheet.GetText(row, 27)) Then
                .Dup = CInt(CDec(sheet.GetText(row, 27)))
            End If

            .acDate = vbFormat(sheet.GetText(row, 28), "yyyyMMddHHmmss")
            .opDate = vbFormat(sheet.GetText(row, 29), "yyyyMMddHHmmss")

            .EquipComputer = Trim(sheet.GetText(row, 30))
            .abNormal = Trim(sheet.GetText(row, 31))
            .Chamgo = Trim(sheet.GetText(row, 32))
            .USERNAME = Trim(sheet.GetText(row, 33))
            .mCodeGubun = Trim(sheet.GetText(row, 34))
            .ysCode = Trim(sheet.GetText(row, 35))
            .Labs = Trim(sheet.GetText(row, 36))
            .BarNO = Trim(sheet.GetText(row, 37))
            .LinkNO = Trim(sheet.GetText(row, 38))
            .BarType = Trim(sheet.GetText(row, 39))
            .StatCode = Trim(sheet.GetText(row, 40))
            .Sutak = Trim(sheet.GetText(row, 41))
            .blChk = Trim(sheet.GetText(row, 42))
            .Tester = Trim(sheet.GetText(row, 43))
            .chAuto = 0
            If IsNumeric(sheet.GetText(row, 45)) Then
                .chAuto = CDbl(CDec(sheet.GetText(row, 45)))
            End If
            .gdAuto = 0
            If IsNumeric(sheet.GetText(row, 46)) Then
                .gdAuto = CDbl(CDec(sheet.GetText(row, 46)))
            End If
            .jrAuto = 0
            If IsNumeric(sheet.GetText(row, 47)) Then
                .jrAuto = CDbl(CDec(sheet.GetText(row, 47)))
            End If
            .jyAuto = 0
            If IsNumeric(sheet.GetText(row, 48)) Then
                .jyAuto = CDbl(CDec(sheet.GetText(row, 48)))
            End If
            .Auto = 0
            If IsNumeric(sheet.GetText(row, 49)) Then
                .Auto = CDbl(CDec(sheet.GetText(row, 49)))
            End If
            ' AddListToChangedReason uses an empty opDateString to skip rows that have not been
            ' processed.
            .opDateString = Trim(CStr(CellX(sheet, row, "처리일시").Value))
            .opUser = Trim(sheet.GetText(row, 51))

            ' Dashes are removed, so a yyyy-MM-dd text becomes eight digits.
            .Beginymd = Replace(sheet.GetText(row, 52), "-", String.Empty)
            .Finishymd = Replace(sheet.GetText(row, 53), "-", String.Empty)

            .prevValues = GetStr(RTrim(CStr(CellX(sheet, row, "이전결과").Value)), 0)
            .prevJungsang = Trim(CStr(CellX(sheet, row, "이전참고치").Value))

            .oacDate = vbFormat(sheet.GetText(row, 54), "yyyyMMddHHmmss")
            .oopDate = vbFormat(sheet.GetText(row, 55), "yyyyMMddHHmmss")
        End With

        sheet = Nothing
    End Function

    ''' <summary>
    ''' Every row is included, empty ones too, in row order, so a list index equals its grid row
    ''' index.
    ''' </summary>
    Private Function GetLaRecs() As List(Of LaRec)
        GetLaRecs = New List(Of LaRec)
        For row = 0 To sprResult.ActiveSheet.RowCount - 1
            GetLaRecs.Add(GetLaRec(row))
        Next
    End Function

    ''' <summary>
    ''' The list is passed ByRef because it is replaced by a new list. The result is False only when
    ''' a reason was needed but none was entered, and True otherwise, including when no reason is
    ''' asked for.
    ''' </summary>
    Private Function AddListToChangedReason(ByRef laRs As List(Of LaRec)) As Boolean
        ' Only records that already have a processing time and whose IsValueChanged is true
        ' trigger the prompt.
        If laRs.FindAll(Function(x) x.opDateString <> String.Empty).Exists(Function(x) x.IsValueChanged) Then
            Dim Etc5Value = DevExpress.XtraEditors.XtraInputBox.Show("변경 사유를 입력하세요.", "변경 사유 입력", String.Empty)
            ' A cancelled box gives Nothing, and VB compares a Nothing string as equal to
            ' String.Empty, so both cancel and blank input return False.
            If Etc5Value?.Trim() = String.Empty Then Return False
            ' The same reason goes into Etc5 on every record in the list, not only on the changed
            ' ones.
            laRs = laRs.Select(Function(x)
                                   x.Etc5 = Etc5Value

                                   Return x

                               End Function).ToList()
        End If
        Return True
    End Function
End Class
