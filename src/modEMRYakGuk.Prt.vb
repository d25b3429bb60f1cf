' Prints the form for 향정/마약 prescriptions through PrintPage handlers that share paging state in
' PrintOptions. Inx is the patient record and chpInx the row within that patient's chp03R.
' NowMaesu counts copies up to TotalMaesu. SeekHyRows finds the next patient that has rows,
' hyFormDraw draws the header and frame of each page, and hyFormDraw_Data draws one row every 2
' vertical units. Most layout choices come from PrintOptions flags (Show_Toyak, Toyak_ilto_Show,
' Change_ilto_Toyak, DcOutPrint, HyForm), which move columns or swap the values shown.
Option Strict Off
Option Explicit On

Imports CefSharp
Imports cspControls
Imports cspModCommon.modCommon
Imports cspModels.modGauce
Imports cspModComRecord
Imports cspModels
Imports cspModComSpread
Imports cspDrawPrint
Imports cspChPrint
Imports cspVarSetup.clsVarSetupIni
Imports cspVarSetup
Imports miteNo.EMR_Events_ChartPaperClass
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Math
Imports ConvenientLib.clsConv
Imports ConvenientLib
Imports CspLib
Imports System.Drawing.Printing
Imports DevExpress
Imports FarPoint.Excel
Imports System.ServiceModel.Security.Tokens

Partial Module modEMRYakGuk

    ''' <summary>
    ''' Draws one chp03R row in the band spos+19 to spos+21. The two top-level branches differ only
    ''' in x positions and in whether the total column appears, so a layout change must be made in
    ''' both, and must match the header columns in hyFormDraw.
    ''' </summary>
    Private Sub hyFormDraw_Data(ByRef dPrt As clsDrawPrint, gdpR As gdPrtRecord, chpR As chPrtRecord, spos As Integer)
        '*****************************************************************************************************
        Dim toYak As String
        Dim stVal As String
        Dim bDcLying As Boolean

        ' This is evaluated from the original Dc, before any negative row is stamped "Out" below.
        ' With DcOutPrint = 1, every row whose Dc is blank is shown as "감량", whether or not its
        ' amounts are negative.
        bDcLying = PrintOptions.DcOutPrint = 1 And Trim(chpR.Dc) = ""

        If PrintOptions.Show_Toyak Then
            If PrintOptions.DcOutPrint = 1 Then
                ' If any of the three amounts is negative, the row is treated as a DC/out row and
                ' all three are turned positive for printing. With Change_ilto_Toyak, Ilto becomes
                ' the per-dose value first: Ilto -3 and Haesu 3 give RoundD(-1, 4), so Ilto
                ' becomes 1.
                If chpR.Ilto < 0.0 Or chpR.Haesu < 0 Or chpR.Chongto < 0 Then
                    chpR.Dc = "Out"

                    If PrintOptions.Change_ilto_Toyak Then
                        chpR.Ilto = Abs(CDbl(RoundD((chpR.Ilto / chpR.Haesu), 4)))
                    Else
                        chpR.Ilto = Abs(chpR.Ilto)
                    End If
                    chpR.Haesu = Abs(chpR.Haesu)
                    chpR.Chongto = Abs(chpR.Chongto)
                End If
            End If

            '2023-10-06 dc 표기 변경 
            toYak = If(bDcLying = True, "감량", chpR.Dc)
            If toYak = "" Then
                toYak = If(chpR.pojang = "1", "★", "")
            End If

            ' dataGubun "1" and OutData rows replace the code and name columns with a bold banner
            ' framed by rules at spos+19 and spos+21. The numeric columns after this If are still
            ' printed for them.
            If chpR.dataGubun = "1" Or chpR.OutData = True Then
                stVal = If(chpR.dataGubun = "1", "▣ 폐기량 = = = = = = = = = = = =>", "조제후 변경 = = = = = = = = = = =>")
                dPrt.Font("굴림", 9, FontStyle.Bold, GraphicsUnit.Point, 1)
                dPrt.myCelText(stVal, 20, spos + 19, 60, spos + 21, "L", , , , 1, , 0.45)
                dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                dPrt.myDrawBox(20, spos + 19, 95, spos + 19)
                dPrt.myDrawBox(20, spos + 21, 95, spos + 21)
            Else
                dPrt.Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point, 1)
                dPrt.myCelText(toYak, 5, spos + 19, 10, spos + 21, "C", , , , , , 0.45)
                dPrt.myCelText(chpR.ysCode, 10, spos + 19, 20, spos + 21, "L", , , , , , 0.45)
                stVal = If(chpR.TewonYak = "1", "[퇴원약]", "")
                ' The row date is prefixed only when it differs from the form's start date. Val
                ' and the mask turn 12345678 into "(1234/56/78)".
                If gdpR.sYmd <> chpR.Ymd Then
                    dPrt.myCelText("(" & Format(Val(chpR.Ymd), "0000/00/00") & ")" & stVal & chpR.ysMyung, 20, spos + 19, 48, spos + 21, "L", , , , 1, , 0.45)
                Else
                    dPrt.myCelText(stVal & chpR.ysMyung, 20, spos + 19, 48, spos + 21, "L", , , , 1, , 0.45)
                End If
                ' Chamgo is left out on "감량" rows, so the usage column stays blank there.
                If Not bDcLying Then
                    dPrt.myCelText(chpR.Chamgo, 80, spos + 19, 95, spos + 21, "L", , , , , , 0.45)
                End If
            End If

            ' This wide layout prints per-dose, daily, times, total days and a total amount. The
            ' total amount is Ilto times Chongto rounded to 4 places: 1.5 and 3 give 4.5.
            If PrintOptions.Toyak_ilto_Show Then
                If toYak <> "감량" Then dPrt.myCelText(RoundD((chpR.Ilto / chpR.Haesu), 4), 51, spos + 19, 56, spos + 21, "R", , , , , , 0.45) '20200915 조제후 토글 한경우 1회량 표시 마진 추가 
                dPrt.myCelText(chpR.Ilto, 57, spos + 19, 62, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Haesu, 63, spos + 19, 68, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Chongto, 69, spos + 19, 74, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(RoundD((chpR.Ilto * chpR.Chongto), 4), 75, spos + 19, 80, spos + 21, "R", , , , , , 0.45) '20200915
            Else
                ' Only one of per-dose or daily amount is printed here, and the header label in
                ' hyFormDraw switches on the same flag. "감량" rows leave the per-dose cell empty.
                If PrintOptions.Change_ilto_Toyak Then
                    If toYak <> "감량" Then dPrt.myCelText(RoundD((chpR.Ilto / chpR.Haesu), 4), 50, spos + 19, 58, spos + 21, "R", , , , , , 0.45) '20200915

                Else
                    dPrt.myCelText(chpR.Ilto, 50, spos + 19, 57, spos + 21, "R", , , , , , 0.45) '20200915 조제후 토글 한경우 1회량 표시 마진 추가 
                End If
                dPrt.myCelText(chpR.Haesu, 60, spos + 19, 64, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Chongto, 65, spos + 19, 70, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(RoundD((chpR.Ilto * chpR.Chongto), 4), 70, spos + 19, 77, spos + 21, "R", , , , , , 0.45) '20200915
            End If
        Else
            '소수점 처리 추가 소수점 R로 처리
            If PrintOptions.DcOutPrint = 1 Then
                If chpR.Ilto < 0.0 Or chpR.Haesu < 0 Or chpR.Chongto < 0 Then
                    chpR.Dc = "Out"
                    If PrintOptions.Change_ilto_Toyak Then
                        chpR.Ilto = Abs(CDbl(RoundD((chpR.Ilto / chpR.Haesu), 4)))
                    Else
                        chpR.Ilto = Abs(chpR.Ilto)
                    End If
                    chpR.Haesu = Abs(chpR.Haesu)
                    chpR.Chongto = Abs(chpR.Chongto)
                End If
            End If

            '2023-10-06 dc 표기 변경 
            toYak = If(bDcLying = True, "감량", chpR.Dc)
            If toYak = "" Then
                toYak = If(chpR.pojang = "1", "★", "")
            End If

            If chpR.dataGubun = "1" Or chpR.OutData = True Then
                stVal = If(chpR.dataGubun = "1", "▣ 폐기량 = = = = = = = = = = = =>", "조제후 변경 = = = = = = = = = = =>")
                dPrt.Font("굴림", 9, FontStyle.Bold, GraphicsUnit.Point, 1)
                dPrt.myCelText(stVal, 20, spos + 19, 60, spos + 21, "L", , , , 1, , 0.45)
                dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
                dPrt.myDrawBox(20, spos + 19, 95, spos + 19)
                dPrt.myDrawBox(20, spos + 21, 95, spos + 21)
            Else
                dPrt.Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point, 1)
                dPrt.myCelText(toYak, 5, spos + 19, 10, spos + 21, "C", , , , , , 0.45)
                dPrt.myCelText(chpR.ysCode, 10, spos + 19, 20, spos + 21, "L", , , , , , 0.45)
                stVal = If(chpR.TewonYak = "1", "[퇴원약]", "")
                If gdpR.sYmd <> chpR.Ymd Then
                    dPrt.myCelText("(" & Format(Val(chpR.Ymd), "0000/00/00") & ")" & stVal & chpR.ysMyung, 20, spos + 19, 60, spos + 21, "L", , , , 1, , 0.45)
                Else
                    dPrt.myCelText(stVal & chpR.ysMyung, 20, spos + 19, 60, spos + 21, "L", , , , 1, , 0.45)
                End If
                If Not bDcLying Then
                    dPrt.myCelText(chpR.Chamgo, 80, spos + 19, 95, spos + 21, "L", , , , , , 0.45)
                End If
            End If

            ' Unlike the Show_Toyak branch, this layout has no total-amount column.
            If PrintOptions.Toyak_ilto_Show Then
                If toYak <> "감량" Then dPrt.myCelText(RoundD((chpR.Ilto / chpR.Haesu), 4), 57, spos + 19, 62, spos + 21, "R", , , , , , 0.45) '20200915 조제후 토글 한경우 1회량 표시 마진 추가 
                dPrt.myCelText(chpR.Ilto, 63, spos + 19, 68, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Haesu, 69, spos + 19, 74, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Chongto, 75, spos + 19, 80, spos + 21, "R", , , , , , 0.45)
            Else

                If PrintOptions.Change_ilto_Toyak Then
                    If toYak <> "감량" Then
                        dPrt.myCelText(RoundD((chpR.Ilto / chpR.Haesu), 4), 60, spos + 19, 70, spos + 21, "R", , , , , , 0.45) '20200915 조제후 토글 한경우 1회량 표시 마진 추가 
                    End If
                Else
                    dPrt.myCelText(chpR.Ilto, 60, spos + 19, 70, spos + 21, "R", , , , , , 0.45) '20200915 조제후 토글 한경우 1회량 표시 마진 추가 
                End If
                dPrt.myCelText(chpR.Haesu, 70, spos + 19, 75, spos + 21, "R", , , , , , 0.45)
                dPrt.myCelText(chpR.Chongto, 75, spos + 19, 80, spos + 21, "R", , , , , , 0.45)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the page header: title, outer box, patient line, column captions and the dotted rule
    ''' at spos+19 that the rows start from. It then hands the body to HyFormDraw_PrevAndAfter or
    ''' HyFormDraw_Base.
    ''' </summary>
    Private Sub hyFormDraw(ByVal dPrt As clsDrawPrint, ByVal gdpR As gdPrtRecord,
        ByVal spos As Integer, ByVal nPage As Integer)
        '********************************************************************************************
        '  처    리    개    요 : 화면용 처방전 Form
        '********************************************************************************************

        Dim bDcOutPrint As Boolean = PrintOptions.DcOutPrint = 1

        ' Form "2" moves the body and the bottom of the frame up by 22 units, while the title and
        ' patient line stay at spos.
        Dim 계속단순 = IIf(PrintOptions.HyForm = "2", -22, 0)
        Dim dSpos = spos + 계속단순

        dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
        dPrt.Font("굴림", 22, FontStyle.Bold, GraphicsUnit.Point, 1)
        ' With DcOutPrint on, the title gets a "[DC/감량]" prefix.
        dPrt.myCelText(If(bDcOutPrint = True, "[DC/감량]" + PrintOptions.JobTitle + "처방전", PrintOptions.JobTitle + "처방전"), 4, spos + 4, 96, spos + 9, "C", , , , , , 0.45)

        ' Form "4" uses a fixed frame from 9 to 134 that ignores spos. The other forms end the
        ' frame at dSpos+64, which is 42 for form "2" at spos 0.
        If PrintOptions.HyForm = "4" Then
            dPrt.myDrawBox(4, 9, 96, 134)
        Else
            dPrt.myDrawBox(4, spos + 9, 96, dSpos + 64)
        End If

        dPrt.Font("굴림", 18, FontStyle.Bold, GraphicsUnit.Point, 1)
        dPrt.myCelText(PrintOptions.JobTitle, 4, spos + 9, 12, spos + 13, "C", , , , , , 0.45)
        dPrt.myDrawBox(12, spos + 9, 12, spos + 13)
        dPrt.myDrawBox(4, spos + 13, 96, spos + 13)
        dPrt.myCelText("Rx", 4, spos + 13, 12, spos + 17, "L", , , , , , 0.45)

        dPrt.Font("굴림", 11, FontStyle.Bold, GraphicsUnit.Point, 1)
        Dim mentS = MentReturn(gdpR.Weibgu, PrintOptions)
        If mentS <> "" Then
            dPrt.myCelText(mentS, 70, spos + 3, 96, spos + 5, "R", , , , , , 0.45)
        End If

        dPrt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' With more than one copy, the copy number follows the page number, e.g. "Page :2(3)".
        dPrt.myCelText("Page :" & nPage & IIf(PrintOptions.TotalMaesu > 1, "(" & PrintOptions.NowMaesu & ")", ""), 70, spos + 7, 96, spos + 9, "R", , , , , , 0.45)

        dPrt.myCelText("이름 :" & gdpR.Suname, 12, spos + 11, 26, spos + 13, "L", , , , , , 0.45)
        dPrt.myCelText("차트번호 :" & gdpR.Chart & "-" & gdpR.Yuhyung, 28, spos + 11, 50, spos + 13, "L", , , , , , 0.45)
        ' A blank room code prints as empty. Otherwise the digits are masked, so 123456789 becomes
        ' "123/4567/89".
        dPrt.myCelText("병실 :" & IIf(Trim(gdpR.Bscode) = "", "", Format(Val(gdpR.Bscode), "000/0000/00")), 50, spos + 11, 68, spos + 13, "L", , , , , , 0.45)
        ' Form "3" prints one date and time, where a Time of 930 shows as "09:30". The other forms
        ' print the sYmd–eYmd range.
        If PrintOptions.HyForm = "3" Then
            dPrt.myCelText("일시분 :" & Format(Val(gdpR.Ymd), "0000-00-00 ") &
                Format(Val(gdpR.Time), "00:00"), 68, spos + 11, 96, spos + 13, "L", , , , , , 0.45)
        Else
            dPrt.myCelText("기간 :" & Format(Val(gdpR.sYmd), "0000-00-00") & "~" &
                Format(Val(gdpR.eYmd), "0000-00-00"), 68, spos + 11, 96, spos + 13, "L", , , , , , 0.45)
        End If
        dPrt.Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point, 1)
        ' These caption x ranges mirror the cell positions used in hyFormDraw_Data for the same
        ' flag combination.
        If PrintOptions.Show_Toyak Then
            dPrt.myCelText("DC", 5, spos + 17, 10, spos + 19, "C", , , , , , 0.45)
            dPrt.myCelText("코 드", 10, spos + 17, 20, spos + 19, "C", , , , , , 0.45)
            dPrt.myCelText("명 칭", 20, spos + 17, 52, spos + 19, "C", , , , , , 0.45)
            If PrintOptions.Toyak_ilto_Show Then
                dPrt.myCelText("1회", 51, spos + 17, 56, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("일투", 57, spos + 17, 62, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("횟수", 63, spos + 17, 68, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("총투", 69, spos + 17, 74, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("총량", 75, spos + 17, 80, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("용 법", 80, spos + 17, 92, spos + 19, "C", , , , , , 0.45)
            Else
                dPrt.myCelText(IIf(PrintOptions.Change_ilto_Toyak, "1회", "일투"), 52, spos + 17, 58, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("횟수", 60, spos + 17, 65, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("총투", 65, spos + 17, 70, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("총량", 70, spos + 17, 80, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("용 법", 80, spos + 17, 92, spos + 19, "C", , , , , , 0.45)
            End If
        Else
            dPrt.myCelText("DC", 5, spos + 17, 10, spos + 19, "C", , , , , , 0.45)
            dPrt.myCelText("코 드", 10, spos + 17, 20, spos + 19, "C", , , , , , 0.45)
            dPrt.myCelText("명 칭", 20, spos + 17, 55, spos + 19, "C", , , , , , 0.45)
            If PrintOptions.Toyak_ilto_Show Then
                dPrt.myCelText("1회", 57, spos + 17, 62, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("일투", 63, spos + 17, 68, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("횟수", 69, spos + 17, 74, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("총투", 75, spos + 17, 80, spos + 19, "R", , , , , , 0.45)
                dPrt.myCelText("용 법", 80, spos + 17, 92, spos + 19, "C", , , , , , 0.45)
            Else
                dPrt.myCelText(IIf(PrintOptions.Change_ilto_Toyak, "1회", "일투"), 60, spos + 17, 73, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("횟수", 70, spos + 17, 76, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("총투", 75, spos + 17, 81, spos + 19, "C", , , , , , 0.45)
                dPrt.myCelText("용 법", 80, spos + 17, 92, spos + 19, "C", , , , , , 0.45)
            End If

        End If
        ' The dotted rule at spos+19 is the top edge of the first data row.
        dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Dot)
        dPrt.myDrawBox(5, spos + 19, 95, spos + 19)
        dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)

        If PrintOptions.HyForm = "4" Then spos = spos + 70

        ' The body routines get dSpos, so the form "2" offset reaches them as well.
        If PrintOptions.설정_조제전후 = True Then
            HyFormDraw_PrevAndAfter(dPrt, gdpR, dSpos)
        Else
            HyFormDraw_Base(dPrt, gdpR, dSpos)
        End If
    End Sub

    ''' <summary>
    ''' PrintPage handler of the 향정/마약 prescription forms 1, 3 and 4 (hyPrinting): one form per
    ''' page with up to MaxLine rows of the current patient's chp03R from chpInx on. Patients without
    ''' rows are skipped, and the whole run repeats TotalMaesu times (NowMaesu counts the copies).
    ''' </summary>
    Private Sub hyPrint_Laser1(sender As Object, e As PrintPageEventArgs)
        ' A new PrintDocument resets the patient, row and copy counters. Later pages of the same
        ' document keep advancing them.
        If sender IsNot laserDoc Then
            laserDoc = sender
            PrintOptions.Inx = 0 : PrintOptions.chpInx = 0 : PrintOptions.NowMaesu = 1
        End If
        ' Returning with HasMorePages False ends the job when no patient has rows left.
        If Not SeekHyRows() Then e.HasMorePages = False : Exit Sub

        Dim gdpR As gdPrtRecord = PrintOptions.gdpR(PrintOptions.Inx)
        Dim dPrt As New clsDrawPrint
        ' All drawing in this file uses x up to 96 and y up to 134, inside the 100 and 140 given
        ' here.
        dPrt.Set_Position(e, 100, 140, 0, 0)
        ' The page number counts pages within the current patient: with MaxLine 20 and chpInx 40
        ' it is 3.
        hyFormDraw(dPrt, gdpR, 0, PrintOptions.chpInx \ PrintOptions.MaxLine + 1)
        ' Rows are 2 units apart from the dotted rule at 19 that hyFormDraw draws.
        For k As Integer = 0 To PrintOptions.MaxLine - 1
            ' When the patient's rows run out partway down, the page stops early with unused row
            ' bands left blank.
            If PrintOptions.chpInx > UBound(gdpR.chp03R) Then Exit For
            hyFormDraw_Data(dPrt, gdpR, gdpR.chp03R(PrintOptions.chpInx), 2 * k)
            PrintOptions.chpInx += 1
        Next
        ' The next patient starts only after every row is printed. Otherwise the next page
        ' continues at chpInx.
        If PrintOptions.chpInx > UBound(gdpR.chp03R) Then
            PrintOptions.chpInx = 0
            PrintOptions.Inx += 1
        End If
        ' This also advances Inx or the copy counter, so the next call starts at a printable
        ' patient.
        e.HasMorePages = SeekHyRows()
    End Sub

    ''' <summary>PrintPage handler of the short form 2: hyFormDraw draws its own layout.</summary>
    Private Sub hyPrint_Laser2(sender As Object, e As PrintPageEventArgs)
        ' This shares the same counters and paging as form 1. The 22-unit shift for form "2" is
        ' applied inside hyFormDraw.
        hyPrint_Laser1(sender, e)
    End Sub

    ''' <summary>Moves PrintOptions.Inx to the next patient with chp03R rows; past the last one the next
    ''' copy starts until TotalMaesu. False when nothing is left to print.</summary>
    Private Function SeekHyRows() As Boolean
        With PrintOptions
            ' Without the MaxLine check, a page would print no rows and chpInx would never
            ' advance, so pages would repeat forever.
            If .gdpR Is Nothing OrElse .MaxLine < 1 Then Return False
            Do
                Do While .Inx <= UBound(.gdpR)
                    ' A zero-length chp03R is not Nothing, so it counts as having rows. That
                    ' patient gets one header-only page before Inx moves on.
                    If .gdpR(.Inx).chp03R IsNot Nothing Then Return True
                    .Inx += 1
                Loop
                ' Each full pass over gdpR is one copy. With TotalMaesu 1 or less, the job ends
                ' after the first pass.
                If .NowMaesu >= .TotalMaesu Then Return False
                .NowMaesu += 1 : .Inx = 0 : .chpInx = 0
            Loop
        End With
    End Function

End Module
