' Prints prescription and drug-request sheets in two ways from the same PrintOptionRecord data.
' inPrint_Bixolon builds one label per patient and per non-missing chp03R/chp04R array, repeated
' CmbMaesu times, opening and closing the printer connection for each label. inPrint_Laser is a
' PrintPage handler that draws one page per call with clsDrawPrint. It keeps its place between
' calls in the PrintOptions fields Inx, injGubun, chpInx and NowMaesu, which SeekInRows moves
' forward to the next array that exists. MentReturn, GetHyMark, DrawOutData and DrawColumnHeader
' supply texts and page parts for the laser layout.
Imports cspControls
Imports cspDrawPrint
Imports cspModCommon
Imports FarPoint.Win.Spread.CellType
Imports Newtonsoft.Json
Partial Module modEMRYakGuk

    ''' <summary>
    ''' Loops over copies, then patients, then x = 0 for chp03R and x = 1 for chp04R, skipping
    ''' Nothing arrays. It returns False at the first failed connection, and any labels already
    ''' printed by then stay printed.
    ''' </summary>
    Private Function inPrint_Bixolon(prtR As PrintOptionRecord, CmbMaesu As Integer) As Boolean
        Dim HangWidth As Integer
        Dim sYakPos As Long
        Dim i As Integer
        Dim HangCnt As Long

        Dim sChaArr As String = ""
        Dim ChaGo As String
        Dim Ypos As Long
        Dim sBscode As String
        Dim Iltos As Boolean

        ' When set, the dose column shows the per-dose amount (Ilto / Haesu) instead of the daily
        ' total, both in the header and in each row.
        Iltos = prtR.Change_ilto_Toyak

        For inCnt As Integer = 1 To CmbMaesu
            For j As Integer = 0 To UBound(prtR.gdpR)
                For x As Integer = 0 To 1
                    Dim TmpchP As chPrtRecord() = If(x = 0, prtR.gdpR(j).chp03R, prtR.gdpR(j).chp04R)
                    If TmpchP Is Nothing Then Continue For

                    ' UBound, so the label has HangCnt + 1 drug rows; a zero-length array gives
                    ' -1.
                    HangCnt = UBound(TmpchP)
                    Select Case prtR.inForm
                        Case "B", "D", "F"
                            HangWidth = 40
                        Case "C", "E"
                            HangWidth = 35
                    End Select


                    Select Case prtR.inForm
                        Case "B", "C", "F"
                            ' Label length in dots. Rows start at Ypos 195, so with 40-dot rows
                            ' the last row ends at 195 + (HangCnt + 1) * 40 = 235 + HangCnt * 40,
                            ' which is exactly the D base. B, C and F add 140 for the signer and
                            ' hospital lines at Ypos + 40 and + 80. Example: form B with 3 rows
                            ' gives HangCnt 2, 375 + 80 = 455, and paper height 475.
                            sYakPos = 375 + HangCnt * HangWidth
                        Case "D", "E"
                            sYakPos = 235 + HangCnt * HangWidth
                    End Select

                    ' A room code of zero or a non-numeric code prints as a single space;
                    ' otherwise it is split into 3/4/2-digit groups.
                    sBscode = IIf(Val(prtR.gdpR(j).Bscode) = 0, " ", Format(Val(prtR.gdpR(j).Bscode), "000/0000/00"))

                    ' Each label connects here and disconnects after printing.
                    ChDir(APPPATH)
                    If Not ConnectPrinter(prtR.inPrintName) Then
                        Return False

                    End If

                    ' The printer calls must follow this order: StartLabel, configuration, paper
                    ' size, buffer clear, drawing, Prints, EndLabel, DisconnectPrinter.
                    Call StartLabel()
                    Call SetConfigOfPrinter(3, 20, 1, True, 0, False)

                    ' Paper is 812 dots wide and 20 dots longer than the computed label length.
                    Call SetPaper(0, 0, 812, sYakPos + 20, 1, 60, 24)
                    Call ClearBuffer()

                    ' Form F prints date and time at x 460; the other forms print only the time at
                    ' x 568.
                    If prtR.inForm = "F" Then
                        PrintDeviceFont(460, 0, 100, 1, 1, 0, False, "출력일시 : ")
                        PrintDeviceFont(600, 0, 100, 1, 1, 0, False, Format(Now, "yyyy-MM-dd HH:mm"))
                    Else
                        PrintDeviceFont(568, 0, 100, 1, 1, 0, False, "출력시간 : ")
                        PrintDeviceFont(707, 0, 100, 1, 1, 0, False, Format(Date.Now, "HH:mm"))
                    End If
                    PrintDeviceFont(20, 35, 100, 1, 1, 0, False, "차트번호 : ")
                    PrintDeviceFont(160, 35, 100, 1, 1, 0, True, prtR.gdpR(j).Chart & "-" & prtR.gdpR(j).Yuhyung)
                    PrintDeviceFont(330, 35, 100, 1, 1, 0, False, "수진자명 : ")
                    PrintDeviceFont(470, 35, 100, 1, 1, 0, False, Trim(prtR.gdpR(j).Suname))
                    PrintDeviceFont(580, 35, 100, 1, 1, 0, False, "성/나이 : ")
                    PrintDeviceFont(710, 35, 100, 1, 1, 0, False, prtR.gdpR(j).Sex & "/" & prtR.gdpR(j).Nai)

                    PrintDeviceFont(20, 70, 100, 1, 1, 0, False, "처방기간 : ")
                    PrintDeviceFont(160, 70, 100, 1, 1, 0, False, Format(Val(prtR.gdpR(j).sYmd), "0000-00-00") & " ~ " & Format(Val(prtR.gdpR(j).eYmd), "0000-00-00"))
                    PrintDeviceFont(567, 70, 100, 1, 1, 0, False, "생년월일 : ")
                    PrintDeviceFont(700, 70, 100, 1, 1, 0, False, Format(getDate(prtR.gdpR(j).Birthday), "yy-MM-dd"))

                    ' Forms B, D and F show the department name in the third header row, and forms
                    ' C and E show the room name.
                    Select Case prtR.inForm
                        Case "B", "D", "F"
                            HangWidth = 40
                            PrintDeviceFont(20, 105, 100, 1, 1, 0, False, "진료과목 : ")
                            PrintDeviceFont(160, 105, 100, 1, 1, 0, False, Trim(prtR.gdpR(j).KwaMyung))
                        Case "C", "E"
                            HangWidth = 35
                            PrintDeviceFont(20, 105, 100, 1, 1, 0, False, "진료실 : ")
                            PrintDeviceFont(160, 105, 100, 1, 1, 0, False, Trim(prtR.gdpR(j).JinMyung))
                    End Select
                    ' Weibgu "1" prints the room code; any other value prints the outpatient text.
                    If prtR.gdpR(j).Weibgu = "1" Then
                        PrintDeviceFont(572, 105, 100, 1, 1, 0, False, "병실 : ")
                        PrintDeviceFont(662, 105, 100, 1, 1, 0, False, sBscode)
                    Else
                        PrintDeviceFont(606, 105, 100, 1, 1, 0, False, "외/입 : 외 래")
                    End If

                    PrintBlock(18, 138, 798, 142, 0, 0) ' LINE 그리기

                    PrintDeviceFont(20, 150, 100, 1, 1, 0, False, "DC")
                    PrintDeviceFont(80, 150, 100, 1, 1, 0, False, "코드")
                    PrintDeviceFont(270, 150, 100, 1, 1, 0, False, "약품명")

                    PrintDeviceFont(480, 150, 100, 1, 1, 0, False, If(Iltos, "1회", "일투"))
                    PrintDeviceFont(540, 150, 100, 1, 1, 0, False, "횟수")
                    PrintDeviceFont(600, 150, 100, 1, 1, 0, False, "총투")
                    PrintDeviceFont(720, 150, 100, 1, 1, 0, False, "용법")

                    PrintBlock(18, 183, 798, 187, 0, 0)

                    ' The first drug row starts just below the second rule, which is drawn at
                    ' 183–187.
                    Ypos = 195
                    Dim sYakMyung As String
                    Dim strTmp As String
                    For i = 0 To HangCnt
                        With TmpchP(i)
                            ' Rows dated differently from the prescription start get a "(MM/DD)"
                            ' prefix built from characters 5–8 of Ymd.
                            If prtR.gdpR(j).sYmd <> .Ymd Then
                                sYakMyung = "(" & Format(Val(Mid(.Ymd, 5, 4)), "00/00") & ")" & .ysMyung
                            Else
                                sYakMyung = .ysMyung
                            End If
                            sYakMyung = HLeft(sYakMyung, 24, False)
                            sYakMyung = GetStr(sYakMyung, 0)
                            ChaGo = Left(.Chamgo, 7)
                            ChaGo = GetStr(ChaGo, 0)

                            ' Rows marked OutData replace the DC, code and name columns with a
                            ' "changed after dispensing" marker but still print the dose, count
                            ' and total columns.
                            If .OutData = True Then
                                PrintDeviceFont(170, Ypos, 100, 1, 1, 0, False, "조제후 변경 =====")
                            Else
                                ' An empty DC mark becomes a star when pojang is "1".
                                If .Dc = "" Then .Dc = If(.pojang = "1", "★", "")
                                PrintDeviceFont(15, Ypos, 100, 1, 1, 0, False, .Dc)
                                PrintDeviceFont(50, Ypos, 100, 1, 1, 0, False, Mid(.ysCode, 1, 8))
                                PrintDeviceFont(170, Ypos, 100, 1, 1, 0, False, Trim(sYakMyung))
                            End If
                            ' With Iltos, the daily dose is divided by the count; for example,
                            ' Ilto 3 and Haesu 3 prints 1. RSet right-aligns the value in a
                            ' 5-character field.
                            PrintDeviceFont(470, Ypos, 100, 1, 1, 0, False, RSet(CStr(If(Iltos, .Ilto / .Haesu, .Ilto)), 5))
                            PrintDeviceFont(570, Ypos, 100, 1, 1, 0, False, RSet(CStr(.Haesu), 1))
                            PrintDeviceFont(610, Ypos, 100, 1, 1, 0, False, RSet(CStr(.Chongto), 2))

                            PrintDeviceFont(660, Ypos, 100, 1, 1, 0, False, Trim(ChaGo))

                            Ypos = Ypos + HangWidth
                        End With
                    Next

                    If prtR.inForm = "B" Or prtR.inForm = "C" Or prtR.inForm = "F" Then
                        ' When the logged-in user's Bu is "06", the footer names that user as
                        ' doctor. Otherwise it names the pharmacist from the options, or prints a
                        ' blank line to sign on.
                        Dim WhoText As String = If(yUsrR.Bu = "06", "의 사", "약 사")
                        Dim WhoName As String = If(yUsrR.Bu = "06", yUsrR.Name,
                            If(prtR.YaksaName <> "", prtR.YaksaName, "_________________"))
                        PrintDeviceFont(380, Ypos + 40, 100, 1, 1, 0, False, String.Format("{0} :{1}", WhoText, WhoName))
                        ' The signature image is written to a PNG with a millisecond-timestamped
                        ' name under the startup temp folder, printed at 120×120, and then
                        ' deleted. Any exception is swallowed, so the label still prints without
                        ' the image.
                        If prtR.YaksaSign IsNot Nothing Then
                            PrintDeviceFont(700, Ypos + 40, 99, 1, 1, 0, False, "(인)")
                            Try
                                Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(String.Format("{0}\temp", Application.StartupPath))
                                If Not di.Exists Then
                                    di.Create()
                                End If

                                '''' 약사 서명
                                Dim ImageFullPath As String = IO.Path.Combine(
                                        di.FullName, String.Format("yaksasign{0:yyyyMMddHHmmssfff}.png", Date.Now))
                                prtR.YaksaSign.Save(ImageFullPath, Imaging.ImageFormat.Png)
                                Dim fi As IO.FileInfo = New IO.FileInfo(ImageFullPath)
                                PrintImageLibWithSize_x86(690, Ypos, 120, 120, ImageFullPath, 1, True)
                                '''' 약사 서명
                                If fi.Exists Then fi.Delete()
                            Catch
                            End Try

                        Else
                            PrintDeviceFont(700, Ypos + 40, 100, 1, 1, 0, False, "( 인 )")
                        End If

                        PrintDeviceFont(20, Ypos + 80, 102, 1, 1, 0, True, "병원명: " & WKSREC(prtR.gdpR(j).Saup).SangHo)
                    End If

                    ' Sends a single print; more copies come from the outer CmbMaesu loop.
                    Prints(1, 1)
                    EndLabel()
                    DisconnectPrinter()

                Next
            Next
        Next
        Return True

    End Function
    ''' <summary>
    ''' Returns a note only when more than one copy is printed and the chosen list has exactly four
    ''' entries. Weibgu "2" uses WeMents; anything else uses IbMents. The entry is picked by the
    ''' current copy number, so TotalMaesu 3 with NowMaesu 2 returns mm(1). An empty entry or a copy
    ''' number above 4 yields "".
    ''' </summary>
    Private Function MentReturn(Weibgu As String, inPrtR As PrintOptionRecord) As String

        If inPrtR.TotalMaesu > 1 Then
            Dim mm As String() = If(Weibgu = "2", inPrtR.WeMents, inPrtR.IbMents)
            If mm IsNot Nothing Then
                If mm.Length = 4 Then
                    If inPrtR.NowMaesu <= 4 Then
                        If mm(inPrtR.NowMaesu - 1) <> "" Then
                            Return String.Format("{0}", mm(inPrtR.NowMaesu - 1))
                        End If
                    End If
                End If
            End If
        End If

        Return ""
    End Function
    ''' <summary>
    ''' Maps the psyMedi code to a mark text: "1" and "2" have their own texts, and any other value
    ''' gives "".
    ''' </summary>
    Private Function GetHyMark(psyMedi As String) As String

        Select Case psyMedi
            Case "1"
                Return "향정"
            Case "2"
                Return "마약"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Draws a bold marker for OutData rows across the columns left of the dose values. It stops at
    ''' x 43 when the extra Show_Toyak columns are present and at x 54 otherwise. The marker uses
    ''' the same row band (spos + 24 to spos + 24 + Term) that inPrint_Laser advances by Term per
    ''' row.
    ''' </summary>
    Private Sub DrawOutData(chR As chPrtRecord, dPrt As clsDrawPrint, spos As Integer, Term As Integer)
        If chR.OutData = True Then
            dPrt.Font("굴림", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
            If PrintOptions.Show_Toyak Then
                dPrt.myCelText("조제후 변경 = = = = = = = = =>", 16, spos + 24, 43, spos + 24 + Term, "L", 0, 0, Nothing, 1, False, 0.45)

            Else
                dPrt.myCelText("조제후 변경 = = = = = = = = = = =>", 16, spos + 24, 54, spos + 24 + Term, "L", 0, 0, Nothing, 1, False, 0.45)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Draws the header labels in the band spos + 15 to spos + 21, between the rules the caller
    ''' draws at 15 and 22. Show_Toyak and Toyak_ilto_Show choose one of four layouts, each passing
    ''' its own value to DrawHeaderLabels and filling the numeric columns up to x 80, followed by
    ''' the usage column from 80 to 90.
    ''' </summary>
    Private Sub DrawColumnHeader(dPrt As clsDrawPrint, spos As Integer)
        With New HeaderDrawer
            .Drawer = dPrt
            .Top = spos + 15
            .Bottom = spos + 21
            Dim lrn As New X2Action(Of Integer)(AddressOf .DrawHeaderLabels)
            .Drawer.myCelText("DC", 1, .Top, 6, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
            .Drawer.myCelText("코 드", 6, .Top, 16, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)

            If PrintOptions.Show_Toyak Then
                If PrintOptions.Toyak_ilto_Show Then
                    ' With both options on, five right-aligned columns, each 6 units wide, fill x
                    ' 50–80.
                    lrn(48)
                    .Drawer.myCelText("1회", 50, .Top, 56, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("일투", 56, .Top, 62, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("횟수", 62, .Top, 68, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총투", 68, .Top, 74, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총량", 74, .Top, 80, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                Else
                    lrn(50)
                    ' When the per-dose column is not shown on its own, a single column is
                    ' labelled to match Change_ilto_Toyak.
                    .Drawer.myCelText(If(PrintOptions.Change_ilto_Toyak, "1회", "일투"), 53, .Top, 59, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("횟수", 59, .Top, 66, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총투", 66, .Top, 73, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총량", 73, .Top, 80, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                End If
            Else
                If PrintOptions.Toyak_ilto_Show Then
                    lrn(50)
                    .Drawer.myCelText("1회", 53, .Top, 59, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("일투", 59, .Top, 66, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("횟수", 66, .Top, 73, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총투", 73, .Top, 80, .Bottom, "R", 0, 0, Nothing, -1, False, 0.45)

                Else
                    lrn(57)
                    .Drawer.myCelText(If(PrintOptions.Change_ilto_Toyak, "1회", "일투"), 60, .Top, 66, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("횟수", 66, .Top, 73, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                    .Drawer.myCelText("총투", 73, .Top, 80, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
                End If
            End If
            .Drawer.myCelText("용 법", 80, .Top, 90, .Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
        End With


    End Sub

    ''' <summary>The PrintDocument the laser page handlers are printing; a new one restarts the walk
    ''' through PrintOptions (Inx, injGubun, chpInx, NowMaesu).</summary>
    Private laserDoc As Object

    ''' <summary>
    ''' PrintPage handler of the laser forms of the prescription (chp03R) and the drug request
    ''' (투약의뢰서, chp04R): one page holds up to MaxLine rows of the current array from chpInx on,
    ''' under the patient header and the column header, with the hospital and pharmacist at the
    ''' foot. The walk goes patient by patient, chp03R then chp04R, skipping missing arrays, and
    ''' the whole run repeats TotalMaesu times.
    ''' </summary>
    Friend Sub inPrint_Laser(sender As Object, e As Printing.PrintPageEventArgs)
        ' A different sender means a new print job, so the walk restarts at the first patient,
        ' chp03R, first row, and copy 1.
        If sender IsNot laserDoc Then
            laserDoc = sender
            PrintOptions.Inx = 0 : PrintOptions.chpInx = 0 : PrintOptions.injGubun = False : PrintOptions.NowMaesu = 1
        End If
        ' With nothing to print, no page is drawn.
        If Not SeekInRows() Then e.HasMorePages = False : Exit Sub

        Dim gdpR As gdPrtRecord = PrintOptions.gdpR(PrintOptions.Inx)
        Dim rows As chPrtRecord() = If(PrintOptions.injGubun, gdpR.chp04R, gdpR.chp03R)
        ' Rows are Term units tall from 24 down, so MaxLine rows fit above the foot (25 rows: 4).
        Dim Term As Integer = Math.Max(1, Math.Min(4, 100 \ PrintOptions.MaxLine))
        Dim dPrt As New clsDrawPrint
        dPrt.Set_Position(e, 100, 140, 0, 0)
        dPrt.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)

        dPrt.Font("굴림", 18, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(If(PrintOptions.injGubun, "투 약 의 뢰 서", "처 방 전"), 1, 1, 99, 6, "C", 0, 0, Nothing, -1, False, 0.45)
        dPrt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(MentReturn(gdpR.Weibgu, PrintOptions), 60, 6, 99, 8, "R", 0, 0, Nothing, -1, False, 0.45)
        ' Must be computed before the row loop moves chpInx. For 30 rows with MaxLine 25, the
        ' first page shows chpInx 0 as 1/2 and the next shows chpInx 25 as 2/2.
        dPrt.myCelText("Page : " & (PrintOptions.chpInx \ PrintOptions.MaxLine + 1) & "/" & (UBound(rows) \ PrintOptions.MaxLine + 1), 60, 8, 99, 10, "R", 0, 0, Nothing, -1, False, 0.45)
        dPrt.myCelText("차트번호 : " & gdpR.Chart & "-" & gdpR.Yuhyung, 1, 10, 28, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("수진자명 : " & Trim(gdpR.Suname), 28, 10, 52, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("성/나이 : " & gdpR.Sex & "/" & gdpR.Nai, 52, 10, 72, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("출력일시 : " & Format(Now, "yyyy-MM-dd HH:mm"), 72, 10, 99, 12, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("처방기간 : " & Format(Val(gdpR.sYmd), "0000-00-00") & " ~ " & Format(Val(gdpR.eYmd), "0000-00-00"), 1, 12, 40, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        ' Inpatients show the room code, blank when it is zero; everyone else gets the outpatient
        ' text.
        dPrt.myCelText(If(gdpR.Weibgu = "1", "병실 : " & If(Val(gdpR.Bscode) = 0, "", Format(Val(gdpR.Bscode), "000/0000/00")), "외/입 : 외 래"), 40, 12, 62, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("진료과목 : " & gdpR.KwaMyung & "(" & gdpR.JinMyung & ")", 62, 12, 99, 14, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myDrawBox(1, 15, 99, 15)
        ' spos 0 places the header band between the rules at 15 and 22.
        DrawColumnHeader(dPrt, 0)
        dPrt.myDrawBox(1, 22, 99, 22)

        Dim spos As Integer = 0
        ' Draws up to MaxLine rows and stops early at the end of the array. chpInx moves once per
        ' drawn row, so the next page resumes where this one stopped.
        For k As Integer = 0 To PrintOptions.MaxLine - 1
            If PrintOptions.chpInx > UBound(rows) Then Exit For
            Dim chR As chPrtRecord = rows(PrintOptions.chpInx)
            SetDCData(chR)
            DrawOutData(chR, dPrt, spos, Term)
            DrawValues(gdpR, chR, dPrt, spos, Term)
            spos += Term
            PrintOptions.chpInx += 1
        Next

        ' The foot position depends on MaxLine and not on the rows drawn, so it sits in the same
        ' place on every page; for example, MaxLine 25 with Term 4 gives fy 125.
        Dim fy As Integer = 25 + PrintOptions.MaxLine * Term
        dPrt.myDrawBox(1, fy, 99, fy)
        dPrt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("병원명 : " & WKSREC(gdpR.Saup).SangHo, 1, fy + 1, 55, fy + 4, "L", 0, 0, Nothing, 0, False, 0.45)
        dPrt.myCelText("약 사 : " & If(PrintOptions.YaksaName <> "", PrintOptions.YaksaName, "___________________") & " ( 인 )", 55, fy + 1, 99, fy + 4, "R", 0, 0, Nothing, 0, False, 0.45)

        ' Once the array is used up, chp03R moves on to chp04R of the same patient, and chp04R
        ' moves on to the next patient. This has to happen before SeekInRows, which then skips
        ' missing arrays and wraps to the next copy.
        If PrintOptions.chpInx > UBound(rows) Then
            PrintOptions.chpInx = 0
            If PrintOptions.injGubun Then PrintOptions.injGubun = False : PrintOptions.Inx += 1 Else PrintOptions.injGubun = True
        End If
        ' HasMorePages stays True while any array remains in this copy or a later one.
        e.HasMorePages = SeekInRows()
    End Sub

    ''' <summary>Moves PrintOptions to the first array with rows from (Inx, injGubun) on: chp03R, then
    ''' chp04R, then the next patient; past the last one the next copy starts until TotalMaesu.
    ''' False when nothing is left to print.</summary>
    Private Function SeekInRows() As Boolean
        With PrintOptions
            ' Missing data or a MaxLine below 1 ends printing; inPrint_Laser divides by MaxLine
            ' only after this check has passed.
            If .gdpR Is Nothing OrElse .MaxLine < 1 Then Return False
            Do
                Do While .Inx <= UBound(.gdpR)
                    ' Only Nothing arrays are skipped; the first existing one stops the search
                    ' with the cursor left on it.
                    If If(.injGubun, .gdpR(.Inx).chp04R, .gdpR(.Inx).chp03R) IsNot Nothing Then Return True
                    If .injGubun Then .injGubun = False : .Inx += 1 Else .injGubun = True
                Loop
                ' After the last patient, the next copy restarts the walk from patient 0 until
                ' NowMaesu reaches TotalMaesu. For example, with TotalMaesu 2 the walk runs twice,
                ' and MentReturn sees NowMaesu 1 and then 2.
                If .NowMaesu >= .TotalMaesu Then Return False
                .NowMaesu += 1 : .Inx = 0 : .injGubun = False : .chpInx = 0
            Loop
        End With
    End Function

End Module
