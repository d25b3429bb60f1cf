' Lays out two printed prescription forms with the clsDraw cell-grid helpers, and handles the
' toolbar buttons that open lookup, message, count and list-print windows. SpoolPrint and
' SpoolPrint6 both walk the shared Neyong rows from index 1, draw a header band and one line per
' row, and count pages in blocks of 22 rows. Each also draws a patient label box once, from the
' injuk record. The two lookup handlers pass ChartData into FrmGumsaJo and read it back after the
' modal dialog closes. They then refresh the form in a fixed order.
Option Explicit On

Imports ComPublic.clsPublic
Imports cspModCommon.modCommon
Imports cspModCommon.modCommon.PrintBanHap
Imports cspModCommon.modCommon.PrintRenew
Imports miteNo.modEMRGallevel.GallevelPrint
Imports miteNo.modEMRGallevel
Imports cspDrawPrint.clsDrawPrint
Imports cspModels.Models.EMR

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Prints the detailed card: chart, name, sex/age, department and date header, then code, name,
    ''' per-dose amount, total amount and usage for each Neyong row, two grid units per row.
    ''' </summary>
    Private Sub SpoolPrint()

        Dim Rii As Integer
        Dim YaKuk As String = ""
        Dim strMessage As String = ""

        Dim IIi As Integer
        Dim IITema As Integer
        Dim IIMaxY As Integer

        If ChartData.Gubun = "01" Then
            YaKuk = Mid(WSREC.YakukPrt, 5)
        ElseIf ChartData.Gubun = "02" Then
            YaKuk = Mid(WSREC.JusasilPrt, 5)
        ElseIf ChartData.Gubun = "03" Then
            YaKuk = Mid(WSREC.GumsasilPrt, 5)
        ElseIf ChartData.Gubun = "04" Then
            YaKuk = Mid(WSREC.IhakPrt, 5)
        ElseIf ChartData.Gubun = "05" Then
            YaKuk = Mid(WSREC.XrayPrt, 5)
        End If

        If ChartData.Weibgu = "1" Then
            ItChk(ChartData.Chart, strMessage)
            strMessage = ""

            If strMessage <> "" Then
                ' Reads the first seven characters as a number and shows it as three digits, a
                ' dash and four digits; 1234567 becomes 123-4567.
                strMessage = Format(Val(Strings.Left(strMessage, 7)), "000-0000")
            End If
        End If

        '검사 Matrix 값을 구해온다.
        IITema = UBound(Neyong) \ 22  '22 이면
        IIMaxY = UBound(Neyong) Mod 22

        If IITema = 0 Then
            IITema = 1
        Else
            If IIMaxY > 0 Then
                IITema = IITema + 1
            End If
        End If

        ' IIi is the row cursor in grid units. From here on IIMaxY is reused as the current page
        ' number rather than the remainder.
        IIi = 8
        IIMaxY = 1


        For Rii = 1 To UBound(Neyong)
            '처방카드
            If IIi = 8 Then
                With injuk
                    clsDraw.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1)

                    clsDraw.myCelText(Trim(.Chart), 1, IIi, 7, IIi + 2, "L", 0, 0,, , , 0.45)
                    clsDraw.myCelText(Trim(.Suname), 7, IIi, 13, IIi + 2, "C", 0, 0,, , , 0.45)
                    clsDraw.myCelText(Trim(.Sex) & "/" & Trim(.Nai) & "세", 12, IIi, 18, IIi + 2, "C", 0, 0,, , , 0.45)
                    clsDraw.myCelText(Trim(Mid(cmbJinchal.Text, 3)), 17, IIi, 24, IIi + 2, "C", 0, 0,, , , 0.45)
                    If ChartData.Weibgu = "1" Then
                        ' Inpatients (Weibgu "1") get the formatted strMessage in this cell in
                        ' place of the date caption.
                        clsDraw.myCelText(strMessage, 24, IIi, 30, IIi + 2, "C", 0, 0,, , , 0.45)
                    Else
                        clsDraw.myCelText("처방일자:", 24, IIi, 30, IIi + 2, "C", 0, 0,, , , 0.45)
                    End If
                    clsDraw.myCelText(Format(Val(ChartData.Ymd), "0000-00-00"), 30, IIi, 38, IIi + 2, "C", 0, 0,, , , 0.45)
                    ' Shows the page number held in IIMaxY, which starts at 1 and rises after each
                    ' full block of 22 rows.
                    clsDraw.myCelText("Page:" & IIMaxY, 38, IIi, 42, IIi + 2, "R", 0, 0,, , , 0.45)


                    clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                    clsDraw.myDrawBox(1, IIi + 2, 42, IIi + 2)
                    clsDraw.myDrawBox(1, 54, 42, 54)
                    IIi = IIi + 2
                End With
            End If

            With Neyong(Rii)
                clsDraw.Font("돋움", "10", FontStyle.Regular, GraphicsUnit.Point, 1)

                clsDraw.myCelText(Trim(.Code), 1, IIi, 7, IIi + 2, "L", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Myung), 7, IIi, 27, IIi + 2, "L", 0, 0,, , , 0.45)

                clsDraw.myCelText(Trim(.Ilto), 27, IIi, 30, IIi + 2, "R", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Chongto), 30, IIi, 33, IIi + 2, "R", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Yongbup), 33, IIi, 42, IIi + 2, "L", 0, 0,, , , 0.45)
                IIi = IIi + 2
            End With

            ' Fires only after every 22nd row, and only when more than one page is expected. A
            ' 22-row list (IITema = 1) therefore never advances the page. `And` is not
            ' short-circuiting, but both operands are plain comparisons.
            If Rii Mod 22 = 0 And IITema > 1 Then
                ' The label box at rows 1 to 7 is drawn only at the first page break, so it
                ' appears once even for multi-page lists.
                If IIMaxY = 1 Then
                    With injuk
                        clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                        clsDraw.myDrawBox(1, 1, 20, 7)
                        clsDraw.myDrawBox(1, 3, 20, 3)
                        clsDraw.myDrawBox(1, 5, 20, 5)
                        clsDraw.myDrawBox(4, 1, 4, 5)
                        clsDraw.myDrawBox(10, 3, 10, 5)
                        clsDraw.myDrawBox(15, 3, 15, 5)

                        clsDraw.Font("돋움", "10", FontStyle.Bold, GraphicsUnit.Point, 1)

                        clsDraw.myCelText("No.", 1, 1, 4, 3, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(txtXray.Text, 4, 1, 10, 3, "L", 0, 0,, , , 0.45)
                        clsDraw.myCelText("진료과", 10, 1, 15, 3, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(.Kwamok), 15, 1, 20, 3, "C", 0, 0,, , , 0.45)

                        clsDraw.myCelText("성명", 1, 3, 4, 5, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(.Suname), 4, 3, 10, 5, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText("성/나이", 10, 3, 15, 5, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(.Sex) & "/" & Trim(.Nai), 15, 3, 20, 5, "C", 0, 0,, , , 0.45)

                        ' Combines the SangHo of the WKSREC entry selected by ChartData.Saup with
                        ' a year-month-day date. The date is cut from the eight-character Ymd at
                        ' positions 1–4, 5–6 and 7–8.
                        clsDraw.myCelText(WKSREC(ChartData.Saup).SangHo & "  " + Strings.Left(.Ymd, 4) & "년 " & Mid(.Ymd, 5, 2) & "월 " & Mid(.Ymd, 7, 2) & "일", 1, 5, 20, 7, "C", 0, 0,, , , 0.45)

                    End With
                End If
                IIMaxY = IIMaxY + 1
                ' Resetting the cursor to 8 makes the next row start with a new header band at the
                ' same coordinates.
                IIi = 8
            End If
        Next

        ' IIMaxY is still 1 only when no page break happened, which is also the case for an empty
        ' list. The label box is drawn here instead, so every call draws it exactly once.
        If IIMaxY = 1 Then
            With injuk
                clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                clsDraw.myDrawBox(1, 1, 20, 7)
                clsDraw.myDrawBox(1, 3, 20, 3)
                clsDraw.myDrawBox(1, 5, 20, 5)
                clsDraw.myDrawBox(4, 1, 4, 5)
                clsDraw.myDrawBox(10, 3, 10, 5)
                clsDraw.myDrawBox(15, 3, 15, 5)

                clsDraw.myCelText("No.", 1, 1, 4, 3, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(txtXray.Text, 4, 1, 10, 3, "L", 0, 0,, , , 0.45)
                clsDraw.myCelText("진료과", 10, 1, 15, 3, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Kwamok), 15, 1, 20, 3, "C", 0, 0,, , , 0.45)

                clsDraw.myCelText("성명", 1, 3, 4, 5, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Suname), 4, 3, 10, 5, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText("성/나이", 10, 3, 15, 5, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Sex) & "/" & Trim(.Nai), 15, 3, 20, 5, "C", 0, 0,, , , 0.45)

                clsDraw.myCelText(WKSREC(ChartData.Saup).SangHo & "  " + Strings.Left(.Ymd, 4) & "년 " & Mid(.Ymd, 5, 2) & "월 " & Mid(.Ymd, 7, 2) & "일", 1, 5, 20, 7, "C", 0, 0,, , , 0.45)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Prints the compact card: a heading with the date, then only each row's name, one grid unit
    ''' per row. The label box adds a number from strMessage, the text in strRead and the current
    ''' user's name.
    ''' </summary>
    Private Sub SpoolPrint6()

        Dim Rii As Integer
        Dim YaKuk As String = ""

        Dim IIi As Integer
        Dim IITema As Integer
        Dim IIMaxY As Integer
        Dim strMessage As String = ""
        Dim strRead As String = ""

        If ChartData.Gubun = "01" Then
            YaKuk = Mid(WSREC.YakukPrt, 5)
        ElseIf ChartData.Gubun = "02" Then
            YaKuk = Mid(WSREC.JusasilPrt, 5)
        ElseIf ChartData.Gubun = "03" Then
            YaKuk = Mid(WSREC.GumsasilPrt, 5)
        ElseIf ChartData.Gubun = "04" Then
            YaKuk = Mid(WSREC.IhakPrt, 5)
        ElseIf ChartData.Gubun = "05" Then
            YaKuk = Mid(WSREC.XrayPrt, 5)
        End If


        If ChartData.Weibgu = "1" Then
            ItChk(ChartData.Chart, strMessage)
            ' Keeps characters 4 to 7 as a number and stores it back as text, so leading zeros
            ' drop; "0010123" gives "0123", then 123.
            strMessage = Val(Mid(strMessage, 4, 4))
        End If

        ' strRead is passed to KwamokQuery with the chart date and is later printed in the label
        ' box at grid row 3.
        KwamokQuery(strRead, ChartData.Ymd)

        '검사 Matrix 값을 구해온다.
        IITema = UBound(Neyong) \ 22  '22 이면
        IIMaxY = UBound(Neyong) Mod 22

        If IITema = 0 Then
            IITema = 1
        Else
            If IIMaxY > 0 Then
                IITema = IITema + 1
            End If
        End If


        ' Here the heading is drawn when the cursor is at 6, after which it steps by one unit per
        ' row.
        IIi = 6
        IIMaxY = 1


        For Rii = 1 To UBound(Neyong)
            '처방카드

            With injuk
                ' After a 22-row break the cursor resets to 11, not 6, so this heading is drawn
                ' only for the first block.
                If IIi = 6 Then
                    clsDraw.Font("돋움", 12, FontStyle.Bold, GraphicsUnit.Point, 1)

                    clsDraw.myCelText("처방", 1, IIi, 8, IIi + 2, "L", 0, 0,, , , 0.45)
                    clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                    clsDraw.myDrawBox(5, IIi + 1, 30, IIi + 1)
                    clsDraw.myCelText(Format(Val(ChartData.Ymd), "0000-00-00"), 30, IIi, 40, IIi + 2, "C", 0, 0,, , , 0.45)

                    IIi = IIi + 1
                End If
            End With

            With Neyong(Rii)
                clsDraw.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1)

                clsDraw.myCelText(Trim(.Myung), 1, IIi, 30, IIi + 2, "L", 0, 0,, , , 0.45)

                IIi = IIi + 1
            End With

            If Rii Mod 22 = 0 And IITema > 1 Then
                If IIMaxY = 1 Then

                    With injuk
                        clsDraw.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1)
                        clsDraw.Pen(Brushes.Black, 10, Drawing2D.DashStyle.Solid)
                        clsDraw.myDrawBox(1, 1, 32, 5)


                        clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
                        clsDraw.myDrawBox(1, 2, 32, 2)
                        clsDraw.myDrawBox(1, 3, 32, 3)
                        clsDraw.myDrawBox(1, 4, 16, 4)
                        clsDraw.myDrawBox(8, 3, 8, 5)
                        clsDraw.myDrawBox(16, 1, 16, 5)
                        clsDraw.myDrawBox(24, 2, 24, 3)

                        clsDraw.myCelText("No.", 1, 1, 4, 2, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(.Chart, 4, 1, 14, 2, "L", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Format(Val(.Ymd), "0000-00-00"), 16, 1, 32, 2, "C", 0, 0,, , , 0.45)


                        clsDraw.myCelText("성명: ", 1, 2, 8, 3, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(.Suname), 8, 2, 16, 3, "L", 0, 0,, , , 0.45)

                        clsDraw.myCelText(Trim(.Nai) & " 세", 16, 2, 24, 3, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(.Sex), 24, 2, 32, 3, "C", 0, 0,, , , 0.45)

                        clsDraw.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
                        ' The number kept from strMessage is printed with a suffix; for
                        ' outpatients strMessage stays empty and only the suffix appears.
                        clsDraw.myCelText(strMessage & " 호", 1, 3, 8, 4, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(Trim(strRead), 8, 3, 16, 4, "C", 0, 0,, , , 0.45)

                        clsDraw.myCelText("촬영자", 1, 4, 8, 5, "C", 0, 0,, , , 0.45)
                        clsDraw.myCelText(bUsrR.Name, 8, 4, 16, 5, "C", 0, 0,, , , 0.45)

                        clsDraw.Font("돋움", 13, FontStyle.Bold, GraphicsUnit.Point, 1)

                        clsDraw.myCelText(WKSREC(ChartData.Saup).SangHo, 16, 3, 32, 5, "C", 0, 0,, , , 0.45)
                    End With
                End If
                IIMaxY = IIMaxY + 1
                IIi = 11
            End If
        Next


        ' As in SpoolPrint, this is the single place the label box is drawn when no 22-row break
        ' occurred. This box uses pens of widths 2 and 1 and an 11-point font for the first line.
        If IIMaxY = 1 Then
            With injuk
                clsDraw.Pen(Brushes.Black, 2, Drawing2D.DashStyle.Solid)
                clsDraw.myDrawBox(1, 1, 32, 5)


                clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                clsDraw.myDrawBox(1, 2, 32, 2)
                clsDraw.myDrawBox(1, 3, 32, 3)
                clsDraw.myDrawBox(1, 4, 16, 4)
                clsDraw.myDrawBox(8, 3, 8, 5)
                clsDraw.myDrawBox(16, 1, 16, 5)
                clsDraw.myDrawBox(24, 2, 24, 3)

                clsDraw.Font("돋움", 11, FontStyle.Bold, GraphicsUnit.Point, 1)
                clsDraw.myCelText("No.", 1, 1, 4, 2, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(.Chart, 4, 1, 14, 2, "L", 0, 0,, , , 0.45)
                clsDraw.myCelText(Format(Val(.Ymd), "0000-00-00"), 16, 1, 32, 2, "C", 0, 0,, , , 0.45)


                clsDraw.myCelText("성명: ", 1, 2, 8, 3, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Suname), 8, 2, 16, 3, "L", 0, 0,, , , 0.45)

                clsDraw.myCelText(Trim(.Nai) & " 세", 16, 2, 24, 3, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(.Sex), 24, 2, 32, 3, "C", 0, 0,, , , 0.45)

                clsDraw.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1)

                clsDraw.myCelText(strMessage & " 호", 1, 3, 8, 4, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(Trim(strRead), 8, 3, 16, 4, "C", 0, 0,, , , 0.45)

                clsDraw.myCelText("촬영자", 1, 4, 8, 5, "C", 0, 0,, , , 0.45)
                clsDraw.myCelText(bUsrR.Name, 8, 4, 16, 5, "C", 0, 0,, , , 0.45)

                clsDraw.Font("돋움", 13, FontStyle.Bold, GraphicsUnit.Point, 1)

                clsDraw.myCelText(WKSREC(ChartData.Saup).SangHo, 16, 3, 32, 5, "C", 0, 0,, , , 0.45)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Only users whose trimmed aSelect is "1" may open the lookup; others get a message and
    ''' nothing else runs.
    ''' </summary>
    Private Sub btnGumsaJo_Click(sender As Object, e As EventArgs) Handles btnGumsaJo.Click
        '20191008 추가 권한 체크
        Dim gDate As String = ""
        Dim f As New FrmGumsaJo

        If Trim(bUsrR.aSelect) <> "1" Then
            Msg(bUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' JupYmd is given the date picker and gDate; gDate then serves as the date argument to
        ' ChRead.
        JupYmd(dtpTDBDate, gDate)

        With f
            ' The dialog works on ChartData and hands it back after ShowDialog returns. Whatever
            ' is chosen there becomes the form's current patient before the refresh below.
            .GumsaData = ChartData

            If .ChRead(ChartData.Gubun, gDate, "gd") Then
                .pnlTitle.Text = "자료조회..."
                .DataQuery("날짜")
                .ShowDialog()
                ' Must be read before Dispose, while the dialog object is still valid.
                ChartData = .GumsaData
                .Dispose()
                f = Nothing
                ' Clear runs before the queries so the screen is rebuilt from the newly returned
                ' ChartData rather than merged with the previous patient.
                Clear()
                GumsaWJCHQuery()
                JinryoChkQuery()
                f = Nothing
                PatientList1.Weibgu = ChartData.Weibgu
                ' This lookup shows the patient list on sheet 1; the other lookup uses sheet 0.
                PatientList1.ActiveSheetIndex = 1
                sprHis.Sheets(0).SetActiveCell(0, 0)
                sprHis.Sheets(1).SetActiveCell(0, 0)
                sprHis.Sheets(2).SetActiveCell(0, 0)
                ' Opens the EMR viewer for the chosen chart, date and Weibgu after the local
                ' screens are refreshed.
                cspModCommon.cls열람.EMRViewerLoad(bUsrR, ChartData.Chart, , True, , ChartData.Ymd, , ChartData.Weibgu)

                PopUp_WjBunryu(ChartData.Chart, ChartData.Ymd)
            Else
                Msg("자료가 없습니다.!!!")
                Exit Sub
            End If

        End With

    End Sub

    ''' <summary>
    ''' Lookup fixed to Gubun "05". It uses GDRead instead of ChRead, empties the dialog's chart box
    ''' before showing it, and afterwards copies the chart number into txtChartNum and runs DDChk
    ''' with the picker date.
    ''' </summary>
    Private Sub btnMGumsaJo_Click(sender As Object, e As EventArgs) Handles btnMGumsaJo.Click
        '20191008 추가 권한 체크
        Dim gDate As String = ""
        Dim f As New FrmGumsaJo
        ' ChartData.Gubun is set before the permission check, so it stays "05" even when the user
        ' is refused.
        ChartData.Gubun = "05"
        JupYmd(dtpTDBDate, gDate)

        If Trim(bUsrR.aSelect) <> "1" Then
            Msg(bUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        With f
            .GumsaData = ChartData
            If .GDRead(ChartData.Gubun, gDate, "gd") Then
                .DataQuery("날짜")
                .txtChart.Text = ""
                .ShowDialog()
                ChartData = .GumsaData
                .Dispose()
                f = Nothing
                PatientList1.Weibgu = ChartData.Weibgu
                PatientList1.ActiveSheetIndex = 0
                Clear()
                txtChartNum.Text = ChartData.Chart
                GumsaWJCHQuery()
                DDChk(dtpTDBDate.Value)
                sprHis.Sheets(0).SetActiveCell(0, 0)
                sprHis.Sheets(1).SetActiveCell(0, 0)
                sprHis.Sheets(2).SetActiveCell(0, 0)
                cspModCommon.cls열람.EMRViewerLoad(bUsrR, ChartData.Chart, , True, , ChartData.Ymd, , ChartData.Weibgu)

                PopUp_WjBunryu(ChartData.Chart, ChartData.Ymd)
            Else
                Msg("자료가 없습니다.!!!")
                ' On no data, focus returns to the chart number box for another entry.
                txtChartNum.Focus()
                Exit Sub
            End If
        End With

    End Sub

    Private Sub btnDemon_Click(sender As Object, e As EventArgs) Handles btnDemon.Click
        ' DllReflection loads clsBojo from cspBojo.dll at run time, and the member is called
        ' late-bound with the user's ID.
        Call DllReflection("cspBojo.dll", "clsBojo").clickmessageShow(True, bUsrR.ID)
    End Sub

    Private Sub btnMessage_Click(sender As Object, e As EventArgs) Handles btnMessage.Click
        ' Same late-bound route as the previous handler, passing the whole user record.
        DllReflection("cspBojo.dll", "clsBojo").OrderChangeInquiry(bUsrR)
    End Sub

    Private Sub btnBangCount_Click(sender As Object, e As EventArgs) Handles btnBangCount.Click
        ' A new, modeless count window opens on every click; several can be open at once.
        Dim frmNewBangCount As New FrmBangCount
        frmNewBangCount.Show()
    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        ' Modal list-print dialog that receives the current ChartData and user before it is shown.
        With New FrmListPrint
            .Gd = ChartData
            .tUsrR = bUsrR
            Call .ShowDialog()
        End With
    End Sub
End Class
