' Turns prescription records into printed output. DrawValues places one drug row's cells on a
' clsDrawPrint page, and PrintOptions flags pick which columns appear and where. SetDCData
' rewrites a record with negative quantities into positive values marked "Out", which DrawValues
' then prints in its first column. inPrint_Roll writes every record into a text file and passes it
' to the cmd print command for a named printer. YaksaComboSet fills a combo box with currently
' active employees and keeps the earlier selection.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.InputMap
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModCommon.csPrint
Imports cspModCommon.PrescriptionModel
Imports cspDrawPrint
Imports cspChPrint.modChPrint
Imports GrapeCity.Win.PluginInputMan
Imports cspVarSetup

Partial Module modEMRYakGuk

    ''' <summary>
    ''' Draws one drug row in a vertical band from ts to te; each myCelText call gets a horizontal
    ''' start and end, so the flag branches below only move columns.
    ''' </summary>
    Private Sub DrawValues(ByVal gdpR As gdPrtRecord, ByVal chR As chPrtRecord,
                           ByVal dPrt As clsDrawPrint, ByVal spos As Integer, ByVal Term As Integer)
        Dim ts As Integer
        Dim te As Integer

        Dim s_dc As String, s_tew As String
        Dim t9 As Integer

        ' The row starts 24 units below spos, e.g. spos 100 and Term 20 give a band from 124 to
        ' 144.
        ts = spos + 24
        te = ts + Term

        ' Only the code, name, mark and note cells depend on OutData; the quantity columns below
        ' are drawn either way.
        If (Not chR.OutData) Then
            ' True when DcOutPrint is 1 and the record has no Dc text; the row is then labelled
            ' "감량" and its note is left out.
            Dim dvalue As Boolean = PrintOptions.DcOutPrint = 1 And Trim(chR.Dc) = ""

            dPrt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)

            Select Case dvalue  '음영
                Case False
                    s_dc = chR.Dc
                Case True
                    s_dc = "감량"
            End Select

            ' Can only be blank when dvalue was False, so a "1" in pojang falls back to a star.
            If s_dc = "" Then
                s_dc = If(chR.pojang = "1", "★", "")
            End If
            dPrt.myCelText(s_dc, 1, ts, 6, te, "C")

            dPrt.myCelText(chR.ysCode, 6, ts, 16, te, "L") '약품코드 출력

            s_tew = If(chR.TewonYak = "1", "[퇴원약]", "")

            ' t9 is where the drug name ends, and the psychotropic mark takes the next 3 units;
            ' e.g. both flags on give 48 - 3 = 45, so the name spans 16 to 45 and the mark 45 to
            ' 48.
            If PrintOptions.Show_Toyak Then
                t9 = If(PrintOptions.Toyak_ilto_Show, 48, 50)
            Else
                t9 = If(PrintOptions.Toyak_ilto_Show, 50, 57)
            End If
            t9 = t9 - 3
            ' The date prefix appears only when the row's date differs from the header start; Val
            ' drops it into the 0000/00/00 mask, e.g. 12345678 prints as "1234/56/78".
            If gdpR.sYmd <> chR.Ymd Then
                dPrt.myCelText(String.Format("({0:0000/00/00}){1}{2}", Val(chR.Ymd), s_tew, chR.ysMyung), 16, ts, t9, te, "L", 0, 0, Nothing, 1, False) '약품명 출력
            Else
                dPrt.myCelText(String.Format("{0}{1}", s_tew, chR.ysMyung), 16, ts, t9, te, "L", 0, 0, Nothing, 1, False) '약품명 출력
            End If
            If dvalue = False Then  '음영
                dPrt.myCelText(chR.Chamgo, 80, ts, 99, te, "L", , , , 0)
            End If
            dPrt.myCelText(GetHyMark(chR.PsyMedi), t9, ts, t9 + 3, te, "C")         '향정약품 표시
        End If

        If PrintOptions.Show_Toyak Then
            If PrintOptions.Toyak_ilto_Show Then
                ' The first column is the per-dose amount, Ilto / Haesu, and the last is Ilto *
                ' Chongto; e.g. Ilto 3, Haesu 3, Chongto 7 prints 1, 3, 3, 7, 21.
                dPrt.myCelText(RoundD(chR.Ilto / chR.Haesu, 4), 50, ts, 56, te, "R")               '일투량
                dPrt.myCelText(chR.Ilto, 56, ts, 62, te, "R")                                     '1회용량
                dPrt.myCelText(chR.Haesu, 62, ts, 68, te, "R")                                    '횟수
                dPrt.myCelText(chR.Chongto, 68, ts, 74, te, "R")                                   '총투
                dPrt.myCelText(RoundD(chR.Ilto * chR.Chongto, 4), 74, ts, 80, te, "R")             '총량
            Else
                ' Change_ilto_Toyak switches the single amount column from the daily amount to the
                ' per-dose quotient.
                If PrintOptions.Change_ilto_Toyak Then
                    dPrt.myCelText(RoundD(chR.Ilto / chR.Haesu, 4), 51, ts, 58, te, "R")         '1회용량  
                Else
                    dPrt.myCelText(chR.Ilto, 51, ts, 58, te, "R")                                 '1회용량  
                End If

                dPrt.myCelText(chR.Haesu, 58, ts, 65, te, "R")                                '횟수
                dPrt.myCelText(chR.Chongto, 65, ts, 72, te, "R")                              '총투
                dPrt.myCelText(RoundD(chR.Ilto * chR.Chongto, 4), 72, ts, 79, te, "R")         '총량
            End If
        Else
            ' This layout has no total-quantity column.
            If PrintOptions.Toyak_ilto_Show Then
                dPrt.myCelText(RoundD(chR.Ilto / chR.Haesu, 4), 53, ts, 59, te, "R")               '투약량
                dPrt.myCelText(chR.Ilto, 59, ts, 66, te, "R")                                    '일투량
                dPrt.myCelText(chR.Haesu, 66, ts, 73, te, "R")                                    '총투
                dPrt.myCelText(chR.Chongto, 73, ts, 80, te, "R")                                   '총량
            Else
                If PrintOptions.Change_ilto_Toyak Then
                    dPrt.myCelText(RoundD(chR.Ilto / chR.Haesu, 4), 59, ts, 65, te, "R")           '1회용량
                Else
                    dPrt.myCelText(chR.Ilto, 59, ts, 65, te, "R")                                 '1회용량
                End If
                dPrt.myCelText(chR.Haesu, 66, ts, 72, te, "R")                                  '횟수
                dPrt.myCelText(chR.Chongto, 73, ts, 79, te, "R")                                '총투
            End If
        End If
    End Sub

    ''' <summary>
    ''' ByRef, so the caller's record is changed in place; a negative value in any one of the three
    ''' fields is enough to trigger it.
    ''' </summary>
    Friend Sub SetDCData(ByRef chR As chPrtRecord)
        If PrintOptions.DcOutPrint = 1 AndAlso (chR.Ilto < 0 Or chR.Haesu < 0 Or chR.Chongto < 0) Then
            chR.Dc = "Out"
            ' The per-dose quotient is taken before Haesu is made positive, so Abs fixes the sign
            ' from either field, e.g. Ilto -3, Haesu 3 gives 1.
            If PrintOptions.Change_ilto_Toyak Then chR.Ilto = Math.Abs(CDbl(RoundD(chR.Ilto / chR.Haesu, 4))) Else chR.Ilto = Math.Abs(chR.Ilto)
            chR.Haesu = Math.Abs(chR.Haesu)
            chR.Chongto = Math.Abs(chR.Chongto)
        End If
    End Sub

    ''' <summary>
    ''' Writes cmbMaesu copies of every record to one file, then prints that file once.
    ''' </summary>
    Private Sub inPrint_Roll(ByVal prtR As PrintOptionRecord, ByVal cmbMaesu As Integer)
        Dim Appn As String = Application.StartupPath & "\rollprint.txt"
        Dim i As Integer, j As Integer
        ' Deleting the file first matters because every writer below appends; otherwise output
        ' from the previous run would be printed again.
        If System.IO.File.Exists(Appn) Then
            System.IO.File.Delete(Appn)
        End If
        For j = 1 To cmbMaesu

            For i = 0 To UBound(prtR.gdpR)
                With prtR.gdpR(i)
                    ' Opened in append mode with the system ANSI code page, once per record and
                    ' per copy, so all copies pile up in one file.
                    Using objWriter As New System.IO.StreamWriter(Appn, True, System.Text.Encoding.Default)
                        objWriter.WriteLine(vbNullChar & "----------------------------------------")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("진 료 실: " & .Jinchal & " " & .JinMyung)
                        objWriter.WriteLine("차트번호: " & .Chart & "-" & .Yuhyung)
                        ' Only the first 7 characters are kept, and the rest are masked, e.g.
                        ' "1234567…" becomes "123456-7******".
                        objWriter.WriteLine("주민번호: " & Format(Val(Mid(.Jumin, 1, 7)), "000000-0") & "******")
                        objWriter.WriteLine("수진자명: " & .Suname)
                        ' Control characters are written as their own lines, unchanged, around the
                        ' period line.
                        objWriter.WriteLine(Chr(17))
                        objWriter.WriteLine(Chr(19))
                        objWriter.WriteLine("기간: " & Format(Val(.sYmd), "0000/00/00") & " ~ " & Format(Val(.eYmd), "0000/00/00"))
                        objWriter.WriteLine("----------------------------------------")
                        For ii As Integer = 0 To UBound(.chp03R)
                            Dim gdSYmd As String = .sYmd
                            ' Assigning .Dc here changes the record itself, so the star fallback
                            ' stays on the record after printing.
                            With .chp03R(ii)
                                Dim tY As String = .Ymd
                                If .Dc = "" Then
                                    .Dc = If(.pojang = "1", "★", "")
                                End If
                                ' Rows dated apart from the header carry an MM/DD stamp from
                                ' characters 5 to 8 of the date, so the name is cut to 8 units
                                ' instead of 13 to keep the line short.
                                If gdSYmd <> tY Then
                                    objWriter.WriteLine(.Dc & " " & _
                                    HLeft(.ysCode, 8) & "(" & Format(Val(Mid(tY, 5, 4)), "00/00") & ")" & Replace(HLeft(.ysMyung, 8), "?", " ") & " " & _
                                    RSet(.Ilto, 5) & " " & .Haesu & " " & _
                                    RSet(.Chongto, 2) & " " & HLeft(.Chamgo, 5))
                                Else
                                    objWriter.WriteLine(.Dc & " " & _
                                    HLeft(.ysCode, 8) & " " & Replace(HLeft(.ysMyung, 13), "?", " ") & " " & _
                                    RSet(.Ilto, 5) & " " & .Haesu & " " & _
                                    RSet(.Chongto, 2) & " " & HLeft(.Chamgo, 5))
                                End If
                            End With
                        Next
                        objWriter.WriteLine("----------------------------------------")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("")
                        objWriter.WriteLine("")
                        ' Control sequence ending each record's block, written after the blank
                        ' feed lines.
                        objWriter.WriteLine(Chr(Keys.Escape) & "P" & Chr(Keys.None))
                        objWriter.Close()
                    End Using
                End With
            Next
        Next

        Dim sProcess As New System.Diagnostics.Process()
        Dim sProcessInfo As New System.Diagnostics.ProcessStartInfo()

        sProcessInfo.FileName = "cmd.exe"
        sProcessInfo.CreateNoWindow = True
        sProcessInfo.UseShellExecute = False
        sProcessInfo.Verb = "runas"
        ' Quotes are stripped from the printer name so it cannot break out of the quoted /d:
        ' argument.
        sProcessInfo.Arguments = _
            String.Format("/c print /d:""{0}"" ""{1}""", Replace(prtR.inPrintName, """", ""), Appn)

        sProcess.StartInfo = sProcessInfo
        ' The process is started and disposed without waiting; the file stays in place until the
        ' next call deletes it.
        sProcess.Start()
        sProcess.Dispose()
    End Sub

    Friend Sub YaksaComboSet(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx,
                             ByVal usrR As clsVarSetup.userRecord)
        ' Today as yyyyMMdd, so the string comparisons in the query order dates correctly.
        Dim tYmd As String = Format(Date.Now, "yyyyMMdd")
        ' Read before the items are cleared so the earlier choice can be put back afterwards.
        Dim vPos As String = csCombo.SelectedValue(cmb, 0)

        With cmb
            csCombo.ItemsClear(cmb)

            ' Placeholder at index 0, used whenever nothing else ends up selected.
            csCombo.ItemsAdd(cmb, "▒ 약사선택 ▒", "▒ 약사선택 ▒")

            ' Active employees with bcode '01' whose start to end range includes today and whose
            ' dc is not '1'.
            Dim dt As List(Of EmployeeModel) = EmployeeData.GetList("emp_name, emp_code, emp_userid, emp_sign",
                $"
            AND emp_bcode = '01'
            AND emp_ymd <= '{tYmd}'
            AND emp_eymd >= '{tYmd}'
            AND emp_dc <> '1'
            ORDER BY emp_code, emp_ymd DESC")

            ' With no matching employees only the placeholder remains, and it is selected.
            If dt.Count = 0 Then
                .SelectedIndex = 0
                Exit Sub
            End If

            For Each drow As EmployeeModel In dt
                Dim v As String = drow.userid & " / " & drow.name
                Dim signImage As Image = Nothing
                If drow.sign IsNot Nothing Then
                    ' A stored signature is turned into a Bitmap and kept with the item; employees
                    ' without one get Nothing.
                    signImage = New Bitmap(ImgLoad(drow.sign))
                End If

                csCombo.ItemsAdd(cmb, v, drow.userid, drow.name, signImage)

                ' With no earlier selection, the entry whose user ID matches the logged-in user,
                ' ignoring case, is chosen.
                If Trim(vPos) = "" Then
                    If UCase(usrR.ID) = UCase(drow.userid) Then
                        csCombo.SelectedValue(cmb, 0) = drow.userid
                    End If
                End If
            Next

            ' An earlier selection wins over the user match.
            If Trim(vPos) <> "" Then
                csCombo.SelectedValue(cmb, 0) = vPos
            End If

            ' If the earlier value no longer matches any item, the index can still be -1, so it
            ' falls back to the placeholder.
            If .SelectedIndex = -1 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

End Module
