' Fills two sheets of sprList from the table named by TblName, filtered by the JogunRecord's Saup
' and Weibgu and by the chkDC check box. DataDisplay writes a summary to sheet 1, with
' SUM(rech_ilto * rech_chongto) per group and total rows at the end. DataDisplay1 writes one row
' per record to sheet 0, adding the patient's name, masked jumin, sex and age from InjukSearch and
' NaiGaesan, plus per-Jinchal subtotal rows and grand totals. Both keep only rows whose yscode
' passes HyangCheck, and write a grouping column only when its value changes from the previous
' kept row (the Old_ variables). Both pump DoEvents so the user can cancel, show progress in Bar,
' and send exceptions to ErrLog2.
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon

Imports miteNo.GallevelForm

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm


    Private Sub DataDisplay(joR As JogunRecord)
        Dim myRec As New rechRecord
        Dim myTbl As DataTable = Nothing
        Dim strSQL As String
        Dim NaiTotal As Double
        Dim DCTotal As Double
        Dim i As Integer
        Dim RecCnt As Integer
        Dim Ncnt As Integer = 0

        Dim Old_BsCode As String = ""
        Dim Old_PRN As String = ""
        Dim Old_ysCode As String = ""
        Dim Old_hCode As String = ""

        ' Cleared first so an earlier result does not remain when the query below returns nothing.
        sprList.Sheets(1).RowCount = 0

        SprColWidth(sprList, 1, 9, 8, 4, 4, 3, 8, 55.5, 8)

        Try

            strSQL = " SELECT rech_ymd, rech_jinchal, rech_bscode, rech_prn, rech_hcode, rech_etc1, rech_yscode, rech_myung, SUM(rech_ilto * rech_chongto) AS somo, rech_dc FROM  " & TblName
            ' The & "" turns a Nothing Saup into an empty string before it is escaped and embedded
            ' in the SQL.
            strSQL = strSQL & " WHERE rech_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(joR.Saup & "") & "' "

            ' Any Weibgu other than "1" or "2" adds no filter, so both kinds are returned; the
            ' value is concatenated only when it is exactly one of those two strings.
            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                strSQL = strSQL & " AND rech_weibgu = '" & joR.Weibgu & "' "
            End If

            ' Unchecked leaves out DC rows; checked keeps DC and non-DC rows together, which the
            ' DC / non-DC totals below then split apart.
            If chkDC.Checked = False Then
                strSQL = strSQL & " AND rech_dc <> '1' "
            End If

            ' With Jincheck on, rech_jinchal is part of the grouping, so each Jinchal gets its own
            ' rows; otherwise rows from different Jinchal values merge and Jinchal is blanked
            ' below.
            If joR.Jincheck = True Then
                strSQL = strSQL & " GROUP BY rech_ymd, rech_jinchal, LEFT(rech_bscode, 3), rech_prn, rech_hcode, rech_etc1, rech_yscode, rech_myung, rech_dc "
                strSQL = strSQL & " ORDER BY rech_ymd  ASC, rech_jinchal, rech_bscode ASC, rech_prn ASC, rech_hcode ASC, rech_etc1 ASC "
            Else
                strSQL = strSQL & " GROUP BY rech_ymd, LEFT(rech_bscode, 3), rech_prn, rech_hcode, rech_etc1, rech_yscode, rech_myung, rech_dc "
                strSQL = strSQL & " ORDER BY rech_ymd ASC, rech_bscode ASC, rech_prn ASC, rech_hcode ASC, rech_etc1 ASC "
            End If

            myTbl = My_SELECT(myCon, strSQL, "test")
            With myTbl
                ' With no rows the method returns here, before Bar is made visible.
                If .Rows.Count = 0 Then
                    myTbl = Nothing
                    Exit Sub
                End If
            End With

            Bar.Visible = True

            With sprList.Sheets(1)
                Bar.Value = 0
                RecCnt = myTbl.Rows.Count
                ' Sized for every query row, although HyangCheck may reject some; the first total
                ' row added by LMyDanga resets RowCount and drops the unused tail. Example: 10
                ' query rows, 7 kept, so Ncnt ends at 6 and the first total sets RowCount to 8.
                .RowCount = RecCnt
                i = 0
                ' Starts at -1 because it is incremented before each write, so the first kept row
                ' lands on row 0.
                Ncnt = -1
                For Each row As DataRow In myTbl.Rows
                    ' On cancel the method returns from inside the Try and never reaches the
                    ' Bar.Visible = False at the end.
                    If DoEvents(50) = False Then
                        CancelEvent()
                        myTbl = Nothing
                        Exit Sub
                    End If

                    myRec.Ymd = Trim(row("rech_ymd") & "")
                    myRec.Jinchal = Trim(row("rech_jinchal") & "")
                    myRec.BsCode = Trim(row("rech_bscode") & "")
                    myRec.PRN = Trim(row("rech_prn") & "")
                    myRec.hCode = Trim(row("rech_hcode") & "")
                    myRec.Etc1 = Trim(row("rech_etc1") & "")
                    myRec.YsCode = Trim(row("rech_yscode") & "")
                    myRec.Myung = Trim(row("rech_myung") & "")
                    myRec.Somo = row("somo")

                    myRec.DC = Trim(row("rech_dc") & "")

                    If joR.Jincheck = False Then
                        myRec.Jinchal = ""
                    End If

                    ' Truncated to match LEFT(rech_bscode, 3) in the GROUP BY, so the comparison
                    ' with Old_hCode below uses the grouped value.
                    myRec.BsCode = Strings.Left(myRec.BsCode, 3)

                    Dim Gubun As String
                    Dim d As String = ""

                    Gubun = myRec.YsCode

                    ' Only rows accepted by HyangCheck are written and added to the totals;
                    ' rejected rows still advance the progress counter.
                    If HyangCheck(Gubun, d) Then
                        Ncnt = Ncnt + 1

                        ' Grouping cascade: Old_PRN holds the last date, Old_BsCode the last
                        ' Jinchal, Old_hCode the last 3-character bscode, and Old_ysCode the last
                        ' hCodeMyungSeek name. A change at one level clears the lower levels so
                        ' their columns are written again under the new parent.
                        If Trim(Old_PRN) <> Trim(myRec.Ymd) Then
                            ' Val then Format with "0000-00-00" inserts dashes into an 8-digit
                            ' value, for example 12345678 becomes "1234-56-78".
                            .Cells(Ncnt, 0).Value = Format(Val(myRec.Ymd), "0000-00-00")
                            Old_PRN = Trim(myRec.Ymd)
                            Old_BsCode = ""
                            Old_ysCode = ""
                        End If

                        If Trim(Old_BsCode) <> Trim(myRec.Jinchal) Then
                            .Cells(Ncnt, 1).Value = JinchalMyungSeek(myRec.Jinchal, myRec.Ymd)
                            Old_BsCode = myRec.Jinchal
                            Old_hCode = ""
                            Old_ysCode = ""
                        End If

                        If Trim(Old_hCode) <> Trim(myRec.BsCode) Then
                            .Cells(Ncnt, 2).Value = Trim(myRec.BsCode)
                            Old_hCode = myRec.BsCode
                            Old_ysCode = ""
                        End If

                        Dim K_Myung As String
                        K_Myung = hCodeMyungSeek(myRec.PRN, myRec.hCode)


                        If Trim(Old_ysCode) <> Trim(K_Myung) Then
                            .Cells(Ncnt, 3).Value = K_Myung
                            Old_ysCode = Trim(K_Myung)
                        End If

                        ' Column 4 marks DC rows.
                        .Cells(Ncnt, 4).Value = If(myRec.DC = "1", "DC", "")
                        .Cells(Ncnt, 5).Value = Trim(myRec.Etc1)
                        .Cells(Ncnt, 6).Value = Trim(myRec.Myung)

                        ' "#,##0.0###" always shows at least one decimal and at most four: 1234.5
                        ' gives "1,234.5" and 2 gives "2.0".
                        .Cells(Ncnt, 7).Value = Format(myRec.Somo, "#,##0.0###")
                        If myRec.DC <> "1" Then
                            NaiTotal = NaiTotal + myRec.Somo
                        Else
                            DCTotal = DCTotal + myRec.Somo
                        End If
                    End If


                    i = i + 1
                    ' Counts every query row, kept or not; for example 3 of 8 rows gives Int(37.5)
                    ' = 37.
                    Bar.Value = Int(i / RecCnt * 100)
                Next row

                myTbl.Dispose()

                ' Each call appends one row after the last written one, with the label in column 6
                ' and the amount in column 7; it updates the shared Ncnt through the closure.
                Dim LMyDanga = Sub(PageHead As String, myTotal As Double)
                                   Ncnt = Ncnt + 1
                                   .RowCount = Ncnt + 1
                                   .Cells(Ncnt, 6).Value = PageHead
                                   .Cells(Ncnt, 7).Value = Format(myTotal, "#,##0.0###")
                               End Sub

                With Me
                    ' The "총" row is always added. The DC row and the blank-labelled non-DC row
                    ' appear only when DCTotal > 0, and the non-DC row only if NaiTotal > 0 too.
                    ' Example: NaiTotal 10 and DCTotal 2.5 give rows 12.5, 2.5 and 10.
                    Call LMyDanga("총", NaiTotal + DCTotal)

                    If DCTotal > 0 Then
                        Call LMyDanga("DC", DCTotal)

                        If NaiTotal > 0 Then
                            Call LMyDanga("", NaiTotal)
                        End If
                    End If
                End With
            End With

        Catch ex As Exception
            ' The error is logged and execution falls through to hide Bar.
            myTbl = Nothing
            ErrLog2(ex.ToString, True)
        End Try

        Bar.Visible = False

    End Sub

    ''' <summary>
    ''' Builds the per-record detail view on sheet 0. It has no GROUP BY, so each kept record
    ''' becomes one sheet row, with visit, subtotal and grand-total rows added around them.
    ''' </summary>
    Private Sub DataDisplay1(joR As JogunRecord)
        Dim myRec As New rechRecord
        Dim myTbl As DataTable = Nothing
        Dim strSQL As String
        Dim i As Integer
        Dim RecCnt As Integer
        Dim Ncnt As Integer = 0

        Dim toQty As Double
        Dim vpQty As Long
        Dim qQty As Long
        Dim sumoTot As Double

        Dim dateColor As Boolean
        Dim ImplantColor As Boolean

        Dim Old_ID As String = ""
        Dim Old_Chart As String = ""
        Dim Old_Ymd As String = ""
        Dim Old_Jin As String = ""
        Dim Old_Bunha As String = ""
        Dim Old_Ysno As String = ""
        Dim myBunHa As String

        Dim With1 As FarPoint.Win.Spread.SheetView
        With1 = sprList.Sheets(0)
        With1.RowCount = 0

        SprColWidth(sprList, 0, 9, 8, 4, 4, 6, 7, 9, 0, 0, 0, 4, 8, 33.5, 7, 12, 4, 4)

        ' With1 is only a local alias; setting it to Nothing does not affect the sheet.
        With1.SetActiveCell(0, 0)
        With1 = Nothing
        Try
            strSQL = " SELECT rech_weibgu, rech_ymd, rech_jinchal, rech_bscode, rech_chart, " & _
                        " rech_prn, rech_hcode, rech_etc1, rech_yscode, rech_myung, rech_ilto, " & _
                        " rech_chongto, "

            ' Correlated subquery: for the same chart, takes the bsh_bscode with the latest
            ' bsh_ymd on or before rech_ymd, from the bsh table in database WSREC.DBDir. It is
            ' returned as bscode and read only for Weibgu "1" rows.
            strSQL = strSQL & " (SELECT bsh_bscode FROM " & WSREC.DBDir & ".bsh WHERE bsh_chart = rech_chart AND bsh_ymd <= rech_ymd " & _
                        "ORDER BY bsh_ymd DESC LIMIT 1) bscode, "
            strSQL = strSQL & " rech_dc FROM " & TblName

            strSQL = strSQL & " WHERE rech_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(joR.Saup & "") & "' "

            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then
                strSQL = strSQL & " AND rech_weibgu = '" & joR.Weibgu & "' "
            End If

            ' Unlike DataDisplay, checked shows only DC rows and unchecked shows only non-DC rows.
            strSQL = strSQL & " AND rech_dc " & If(chkDC.Checked = True, " = '1' ", " <> '1' ")
            ' Ordering by rech_chart within date and bscode keeps one patient's records together,
            ' which the visit-change detection below relies on.
            If joR.Jincheck = True Then
                strSQL = strSQL & " ORDER BY rech_ymd  ASC, rech_jinchal, rech_bscode ASC, rech_chart, " & _
                            " rech_prn ASC, rech_hcode ASC, rech_etc1 ASC, rech_dc "
            Else
                strSQL = strSQL & " ORDER BY rech_ymd ASC, rech_bscode ASC, rech_chart, " & _
                         " rech_prn ASC, rech_hcode ASC, rech_etc1 ASC, rech_dc "
            End If
            myTbl = My_SELECT(myCon, strSQL, "test")
            With myTbl
                If .Rows.Count = 0 Then
                    myTbl = Nothing
                    Exit Sub
                End If
            End With
            Bar.Visible = True
            Bar.Value = 0
            With sprList.Sheets(0)
                RecCnt = myTbl.Rows.Count
                i = 0
                Ncnt = -1
                For Each row As DataRow In myTbl.Rows
                    If DoEvents(50) = False Then
                        CancelEvent()
                        myTbl = Nothing
                        Exit Sub
                    End If

                    myRec.WeibGu = Trim(row("rech_weibgu") & "")
                    myRec.Ymd = Trim(row("rech_ymd") & "")
                    myRec.Jinchal = Trim(row("rech_jinchal") & "")
                    myRec.BsCode = Trim(row("rech_bscode") & "")
                    myRec.Chart = Trim(row("rech_chart") & "")
                    myRec.PRN = Trim(row("rech_prn") & "")
                    myRec.hCode = Trim(row("rech_hcode") & "")
                    myRec.Etc1 = Trim(row("rech_etc1") & "")
                    myRec.YsCode = Trim(row("rech_yscode") & "")
                    myRec.Myung = Trim(row("rech_myung") & "")
                    myRec.ilto = row("rech_ilto")
                    myRec.Chongto = row("rech_chongto")

                    myRec.DC = Trim(row("rech_dc") & "")

                    If joR.Jincheck = False Then
                        myRec.Jinchal = ""
                    End If

                    myRec.BsCode = Strings.Left(myRec.BsCode, 3)

                    ' Converted to display text here, so later code sees "DC" or "".
                    If myRec.DC = "1" Then
                        myRec.DC = "DC"
                    Else
                        myRec.DC = ""
                    End If

                    ' Declared inside the loop, so these are empty on every row that is not the
                    ' first of a chart/date run. Columns 6, 15 and 16 are therefore written blank
                    ' on those rows, and patient details appear only once per visit.
                    Dim myBS_Code As String = ""
                    Dim myBS_name As String = ""
                    Dim myBS_Jumin As String = ""
                    Dim myBS_Age As String = ""
                    Dim myBS_Sex As String = ""

                    Dim Gubun As String
                    Dim d As String = ""

                    Gubun = myRec.YsCode

                    If HyangCheck(Gubun, d) Then
                        ' A new visit is a change of chart or of date. It looks up the patient,
                        ' computes age and sex, and flips dateColor so consecutive visits
                        ' alternate text colour.
                        If (Old_Chart <> myRec.Chart) Or Trim(Old_Ymd) <> Trim(myRec.Ymd) Then
                            Old_Ysno = ""
                            If Trim(myRec.WeibGu) = "1" Then
                                myBS_Code = Trim(row("bscode") & "")
                            End If

                            InjukSearch(myRec.Chart, myBS_name, myBS_Jumin)

                            ' Val reads the leading number from at most the first three characters
                            ' of NaiGaesan's result, computed against today's date.
                            myBS_Age = Val(Strings.Left(NaiGaesan(Format(DateTime.Now, "yyyyMMdd"), myBS_Jumin), 3))
                            ' 남녀 판별
                            d = Mid(myBS_Jumin, 7, 1)
                            ' Any 7th character other than an odd digit, including an empty or
                            ' short jumin, gives "F".
                            If d = "1" OrElse d = "3" OrElse d = "5" OrElse d = "7" OrElse d = "9" Then
                                myBS_Sex = "M"
                            Else
                                myBS_Sex = "F"
                            End If

                            If (dateColor = False) Then
                                dateColor = True
                            Else
                                dateColor = False
                            End If
                        End If

                        ' Jincheck is turned into the text "True"/"False" by Trim and converted
                        ' back to Boolean. When the Jinchal changes from a non-empty previous one,
                        ' two subtotal rows are emitted for the previous group and the counters
                        ' are reset. The same Jinchal on consecutive dates does not trigger this,
                        ' so its counts accumulate into one subtotal.
                        If Trim(joR.Jincheck) And Trim(Old_Jin) <> Trim(myRec.Jinchal) Then
                            If Trim(Old_Jin) <> "" Then
                                Ncnt = Ncnt + 1
                                .RowCount = Ncnt + 1
                                .AddSpanCell(Ncnt, 1, 1, 12)
                                .Cells(Ncnt, 1).Value = " 진료별 인원수 =========================================================>"
                                .Cells(Ncnt, 1, Ncnt, .ColumnCount - 1).BackColor = Color.FromArgb(222, 253, 206)
                                ' vpQty is a whole count but uses the decimal format, so 3 shows
                                ' as "3.0".
                                .Cells(Ncnt, 13).Value = Format(vpQty, "#,##0.0###")

                                Ncnt = Ncnt + 1
                                .RowCount = Ncnt + 1
                                .AddSpanCell(Ncnt, 1, 1, 12)
                                .Cells(Ncnt, 1).Value = " 진료별 건수 ===========================================================>"
                                .Cells(Ncnt, 13).Value = Format(toQty, "#,##0.0###")
                                .Cells(Ncnt, 1, Ncnt, .ColumnCount - 1).BackColor = Color.FromArgb(222, 253, 206)

                            End If
                            toQty = 0 : vpQty = 0
                        End If
                        ' Unlike DataDisplay, rows are added one at a time, so RowCount always
                        ' equals the rows written.
                        Ncnt = Ncnt + 1
                        .RowCount = Ncnt + 1
                        If Trim(Old_Ymd) <> Trim(myRec.Ymd) Then
                            .Cells(Ncnt, 0).Value = Format(Val(myRec.Ymd), "0000-00-00")
                            Old_Ymd = Trim(myRec.Ymd)
                            Old_Jin = ""
                            Old_Chart = ""
                            Old_Ysno = ""
                            Old_Bunha = ""
                            ' ImplantColor flips on each new date; rows on dates where it is False
                            ' get the light orange background.
                            If ImplantColor = False Then
                                ImplantColor = True
                            Else
                                ImplantColor = False
                            End If
                        End If

                        If ImplantColor = False Then
                            .Cells(Ncnt, 0, Ncnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 240, 213)
                        End If
                        If dateColor = True Then
                            .Cells(Ncnt, 1, Ncnt, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 192, 192)
                        End If

                        ' Cascade for this view: Jinchal name in column 1, hCodeMyungSeek name in
                        ' column 2, 3-character bscode in column 3. A new Jinchal clears the two
                        ' lower levels.
                        If Trim(Old_Jin) <> Trim(myRec.Jinchal) Then
                            .Cells(Ncnt, 1).Value = JinchalMyungSeek(myRec.Jinchal, myRec.Ymd)
                            Old_Jin = Trim(myRec.Jinchal)
                            Old_Ysno = ""
                            Old_Bunha = ""
                        End If

                        Dim K_Myung As String
                        K_Myung = hCodeMyungSeek(myRec.PRN, myRec.hCode)

                        If Trim(Old_Bunha) <> Trim(K_Myung) Then
                            .Cells(Ncnt, 2).Value = K_Myung
                            Old_Bunha = Trim(K_Myung)
                        End If

                        If Trim(Old_Ysno) <> Trim(myRec.BsCode) Then
                            .Cells(Ncnt, 3).Value = Trim(myRec.BsCode)
                            Old_Ysno = Trim(myRec.BsCode)
                        End If

                        ' The chart plus date key counts a visit whenever it differs from the
                        ' previous kept row's key: charts A, A, B, A on one date count 3. vpQty is
                        ' reset per Jinchal group; qQty is never reset.
                        myBunHa = Trim(myRec.Chart) & Trim(myRec.Ymd)
                        If Trim(Old_ID) <> Trim(myBunHa) Then
                            vpQty = vpQty + 1   '=====>  진료별  인원수.........
                            qQty = qQty + 1
                            Old_ID = Trim(myBunHa)
                        End If
                        ' Shows characters 4 to 7 and 8 to 9 of the bsh code joined by a dash, for
                        ' example "XXXabcdEF" gives "abcd-EF".
                        If myBS_Code <> "" Then .Cells(Ncnt, 4).Value = Mid(myBS_Code, 4, 4) & "-" & Mid(myBS_Code, 8, 2)
                        .Cells(Ncnt, 5).Value = Trim(myRec.Chart)
                        .Cells(Ncnt, 6).Value = Trim(myBS_name)
                        .Cells(Ncnt, 10).Value = myRec.DC
                        .Cells(Ncnt, 11).Value = Trim(myRec.Etc1)
                        .Cells(Ncnt, 12).Value = Trim(myRec.Myung)
                        ' The same ilto * chongto product that DataDisplay sums in SQL.
                        myRec.Somo = (myRec.ilto * myRec.Chongto)
                        .Cells(Ncnt, 13).Value = Format(myRec.Somo, "#,##0.0###")
                        ' Shows only the first six characters, a dash, the 7th character and a
                        ' fixed mask.
                        If Trim(myBS_Jumin) <> "" Then .Cells(Ncnt, 14).Value = Strings.Left(myBS_Jumin, 6) & "-" & Mid(myBS_Jumin, 7, 1) & "******"
                        .Cells(Ncnt, 15).Value = myBS_Sex
                        .Cells(Ncnt, 16).Value = myBS_Age

                        toQty = toQty + myRec.Somo    '=====>  진료별  항목수.........
                        sumoTot = sumoTot + myRec.Somo
                        ' A blank chart does not overwrite Old_Chart.
                        If myRec.Chart <> "" Then Old_Chart = myRec.Chart
                    End If
                    i = i + 1
                    Bar.Value = Int(i / RecCnt * 100)
                Next row


            End With

            ' The table is released by dropping the reference, whereas DataDisplay calls Dispose.
            myTbl = Nothing

            ' Closes the last Jinchal group, which the loop never closes because no further change
            ' follows. It also adds the overall visit count qQty; this happens only with Jincheck
            ' on and at least one non-empty Jinchal seen.
            If Trim(joR.Jincheck) Then
                If Trim(Old_Jin) <> "" Then
                    With sprList.Sheets(0)
                        Ncnt = Ncnt + 1
                        .RowCount = Ncnt + 1
                        .AddSpanCell(Ncnt, 1, 1, 12)
                        .Cells(Ncnt, 1).Value = " 진료별 인원수 =========================================================>"
                        .Cells(Ncnt, 1, Ncnt, .ColumnCount - 1).BackColor = Color.FromArgb(222, 253, 206)
                        .Cells(Ncnt, 13).Value = Format(vpQty, "#,##0.0###")

                        Ncnt = Ncnt + 1
                        .RowCount = Ncnt + 1
                        .AddSpanCell(Ncnt, 1, 1, 12)
                        .Cells(Ncnt, 1).Value = " 진료별 건수 ===========================================================>"
                        .Cells(Ncnt, 13).Value = Format(toQty, "#,##0.0###")
                        .Cells(Ncnt, 1, Ncnt, .ColumnCount - 1).BackColor = Color.FromArgb(222, 253, 206)

                        Ncnt = Ncnt + 1
                        .RowCount = Ncnt + 1
                        .AddSpanCell(Ncnt, 0, 1, 13)
                        .Cells(Ncnt, 0).Value = " 합계(인원수) ================================================>"
                        .Cells(Ncnt, 13).Value = Format(qQty, "#,##0.0###")
                        Call SumColor(sprList.Sheets(0), Ncnt)
                    End With
                End If
            End If
            ' Always appended once rows were returned. If HyangCheck rejected every row, Ncnt is
            ' still -1, so this lands on row 0 with a total of 0.
            With sprList.Sheets(0)

                Ncnt = Ncnt + 1
                .RowCount = Ncnt + 1
                .AddSpanCell(Ncnt, 0, 1, 13)
                .Cells(Ncnt, 0).Value = " 합계(건  수) ================================================>"
                .Cells(Ncnt, 13).Value = Format(sumoTot, "#,##0.0###")
                Call SumColor(sprList.Sheets(0), Ncnt)

            End With

        Catch ex As Exception
            ' The error is logged and execution falls through to hide Bar.
            myTbl = Nothing
            ErrLog2(ex.ToString, True)
        End Try

        Bar.Visible = False
    End Sub

End Class
