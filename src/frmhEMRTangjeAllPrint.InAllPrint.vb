Imports System.Drawing.Printing
Imports ComPublic
Imports cspModCommon
Imports cspCalculateStructure

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    '처방전 조회내역을 종료시킨다.
    Private Sub inAllEnding(Chart As String, Optional ByVal rePrint As Boolean = False)
        Dim SQL As String
        Dim myData As DataTable = Nothing
        Dim MisDir As String
        Dim UpTbl As String, UpJyTbl As String, UpJiTbl As String
        Dim UpChartNumber As String
        Dim apR = New apRecord
        Dim aplR = New aplRecord

        ' The three month-table names are cached across rows and rebuilt only when the month
        ' prefix of Symd changes.
        UpTbl = ""
        UpJyTbl = ""
        UpJiTbl = ""

        UpChartNumber = ""

        ' Rows come back in ascending Symd order, so rows from the same month are next to each
        ' other and the cached table names are rebuilt as rarely as possible.
        SQL = " SELECT ap_auto, ap_gdauto, ap_jrauto, ap_saup, ap_weibgu, ap_chart, ap_symd, ap_sebugubun, ap_dc FROM " & _apTable & " "
        SQL = SQL & " WHERE ap_chart = '" & Chart & "' "
        SQL = SQL & " ORDER BY ap_symd ASC "

        myData = My_SELECT(myCon, SQL, "test")
        ' A chart with no rows here leaves every table untouched.
        If myData.Rows.Count = 0 Then
            myData = Nothing
            Return
        End If

        Dim ChResult As String
        For Each auR As DataRow In myData.Rows
            '앰프 레코드 대입 
            apR.Auto = auR("ap_auto")
            apR.gdAuto = auR("ap_gdauto")
            apR.jrAuto = auR("ap_jrauto")
            apR.Saup = Trim(auR("ap_saup") & "")
            apR.Weibgu = Trim(auR("ap_weibgu") & "")
            apR.Chart = Trim(auR("ap_chart") & "")
            apR.Symd = Trim(auR("ap_symd") & "")
            apR.sebuGubun = Trim(auR("ap_sebugubun") & "")
            apR.Dc = Trim(auR("ap_dc") & "")
            ' The first six characters of Symd (year and month) select the monthly tables. A row
            ' whose prefix matches the previous row's prefix reuses the names already built.
            If Trim(UpChartNumber) <> Strings.Left(apR.Symd, 6) Then
                UpTbl = "hch" & Microsoft.VisualBasic.Left(apR.Symd, 6)
                UpJyTbl = "jy" & Microsoft.VisualBasic.Left(apR.Symd, 6)
                UpJiTbl = "ji" & Microsoft.VisualBasic.Left(apR.Symd, 6)
                UpChartNumber = Microsoft.VisualBasic.Left(apR.Symd, 6)
            End If

            ' The jy update below runs against this per-site target, while the hch and hgd01
            ' updates use WSREC.DBDir.
            MisDir = WSREC.MisDir & apR.Saup
            ' Selects the lines of this record for the same chart and start date. Lines with
            ' apl_gubun '1' are always left out. Lines with apl_chk '1' are also left out unless
            ' rePrint is set.
            SQL = " SELECT apl_gubun, apl_chauto, apl_jyauto, apl_yscode, apl_joje FROM " & _aplTable & " "
            SQL = SQL & " WHERE apl_apauto = " & apR.Auto & " "
            SQL = SQL & " AND apl_chart = '" & Chart & "' "
            SQL = SQL & " AND apl_symd = '" & apR.Symd & "' "
            If rePrint = False Then
                SQL = SQL & " AND apl_chk <> '1' "
            End If
            SQL = SQL & " AND apl_gubun <> '1' "
            Dim aplRe As DataTable = My_SELECT(myCon, SQL, "test")
            If aplRe.Rows.Count > 0 Then
                For Each apR1 As DataRow In aplRe.Rows
                    '앰프 레코드 대입 
                    aplR.chAuto = apR1("apl_chauto")
                    aplR.jyAuto = apR1("apl_jyauto")
                    aplR.ysCode = Trim(apR1("apl_yscode") & "")
                    aplR.Gubun = Trim(apR1("apl_gubun") & "")
                    aplR.Joje = Trim(apR1("apl_joje") & "")

                    ' Gubun "0" maps to result "1", and any other gubun is stored as it is. Joje
                    ' "3" then overrides both. For example, gubun "2" with joje "3" stores "3".
                    Select Case aplR.Gubun
                        Case "0", "1"
                            ChResult = "1"
                        Case Else
                            ChResult = aplR.Gubun
                    End Select
                    If aplR.Joje = "3" Then
                        ChResult = "3"
                    End If
                    ' Marks the matching chart line done and records the result, a yyyyMMddHHmmss
                    ' timestamp from the database clock, and the current user. Only lines with
                    ' ch_gubun '01' and the record's site, ward type, date and sebugubun match.
                    SQL = " UPDATE " & UpTbl & " SET "
                    SQL = SQL & " ch_chk = '1', "
                    SQL = SQL & " ch_etc1= '" & ChResult & "', "
                    SQL = SQL & " ch_etc2= DATE_FORMAT(now(),'%Y%m%d%H%i%s'),"
                    SQL = SQL & " ch_opuser = '" & htUsrR.ID & "' "
                    SQL = SQL & " WHERE ch_auto = " & aplR.chAuto & " "
                    SQL = SQL & " AND ch_saup = '" & apR.Saup & "' "
                    SQL = SQL & " AND ch_chart = '" & Chart & "' "
                    SQL = SQL & " AND ch_weibgu = '" & apR.Weibgu & "' "
                    SQL = SQL & " AND ch_ymd = '" & apR.Symd & "' "
                    SQL = SQL & " AND ch_gubun = '01' "
                    SQL = SQL & " AND ch_sebugubun = '" & apR.sebuGubun & "' "
                    My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    ' Flags the matching jy row (same jy id, jr id, chart, date and code) with
                    ' gschk 'Y'.
                    SQL = " UPDATE " & UpJyTbl & " SET "
                    SQL = SQL & " jy_gschk =  'Y' "
                    SQL = SQL & " WHERE jy_auto = " & aplR.jyAuto & " "
                    SQL = SQL & " AND jy_jrauto = " & apR.jrAuto & " "
                    SQL = SQL & " AND jy_chart = '" & Chart & "' "
                    SQL = SQL & " AND jy_ymd = '" & apR.Symd & "' "
                    SQL = SQL & " AND jy_yscode = '" & aplR.ysCode & "' "
                    My_EXECUTE(myCon, SQL, MisDir)

                Next
            End If

            ' Collects each group on that chart and date that still has non-M, non-DC lines, so
            ' every group touched above can have its completion state recomputed.
            SQL = " SELECT DISTINCT ch_gdauto  FROM " & UpTbl & " "
            SQL = SQL & " WHERE ch_chart = '" & Chart & "' "
            SQL = SQL & " AND ch_ymd = '" & apR.Symd & "' "
            SQL = SQL & " AND ch_gubun = '01' "
            SQL = SQL & " AND ch_sebugubun = '" & apR.sebuGubun & "' "
            SQL = SQL & " AND ch_mcodegubun <> 'M' "
            SQL = SQL & " AND ch_dc <> '1' "
            Dim gdAutoSet As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

            If gdAutoSet.Rows.Count > 0 Then

                For Each gdAutoRow As DataRow In gdAutoSet.Rows

                    ' Any row returned here is a non-M line of the group that is still not done.
                    SQL = " SELECT ch_chk FROM " & UpTbl & " "
                    SQL = SQL & " WHERE ch_gdauto = " & Trim(gdAutoRow("ch_gdauto") & "")
                    SQL = SQL & " AND ch_chart = '" & Chart & "' "
                    SQL = SQL & " AND ch_ymd = '" & apR.Symd & "' "
                    SQL = SQL & " AND ch_gubun = '01' "
                    SQL = SQL & " AND ch_sebugubun = '" & apR.sebuGubun & "' "
                    SQL = SQL & " AND ch_chk <> '1' "
                    SQL = SQL & " AND ch_mcodegubun <> 'M' "
                    Dim chkRec As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

                    ' 미완료 갯수가 없으면 진료명단 완료
                    If chkRec.Rows.Count = 0 Then
                        ' With nothing left open, the group's M lines are closed as well, and its
                        ' hgd01 header is set to chk '1', okchk '2'.
                        SQL = " UPDATE " & UpTbl & " SET ch_chk ='1' "
                        SQL = SQL & " WHERE ch_gdauto = " & Trim(gdAutoRow("ch_gdauto") & "")
                        SQL = SQL & " AND ch_chart = '" & Chart & "' "
                        SQL = SQL & " AND ch_ymd = '" & apR.Symd & "' "
                        SQL = SQL & " AND ch_gubun = '01' "
                        SQL = SQL & " AND ch_sebugubun = '" & apR.sebuGubun & "' "
                        SQL = SQL & " AND ch_chk <> '1' "
                        SQL = SQL & " AND ch_mcodegubun = 'M' "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)

                        SQL = " UPDATE hgd01 SET "
                        SQL = SQL & " gd_chk = '1', "
                        SQL = SQL & " gd_okchk = '2' "
                        SQL = SQL & " WHERE gd_auto = " & Trim(gdAutoRow("ch_gdauto") & "")
                        SQL = SQL & " AND gd_chart = '" & Chart & "' "
                        SQL = SQL & " AND gd_saup  = '" & apR.Saup & "' "
                        SQL = SQL & " AND gd_ymd = '" & apR.Symd & "' "
                        SQL = SQL & " AND gd_sebugubun = '" & apR.sebuGubun & "' "
                        SQL = SQL & " AND gd_dc = '" & apR.Dc & "' "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    Else
                        ' While any line is still open, the header is set to chk '0', okchk '1'. A
                        ' group can therefore go back to this state on a later pass.
                        SQL = " UPDATE hgd01 SET "
                        SQL = SQL & " gd_chk = '0', "
                        SQL = SQL & " gd_okchk = '1' "
                        SQL = SQL & " WHERE gd_auto = " & Trim(gdAutoRow("ch_gdauto") & "")
                        SQL = SQL & " AND gd_chart = '" & Chart & "' "
                        SQL = SQL & " AND gd_saup = '" & apR.Saup & "' "
                        SQL = SQL & " AND gd_ymd = '" & apR.Symd & "' "
                        SQL = SQL & " AND gd_sebugubun = '" & apR.sebuGubun & "' "
                        SQL = SQL & " AND gd_dc = '" & apR.Dc & "' "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    End If

                Next
            End If
        Next

        myData = Nothing

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Requires the "i" right for the decoction room and stops silently when it is missing.
        If AuthChk(htUsrR, "탕제실", "i", True) = False Then Return

        If Msg("탕제실 처방 조회내역을 처리완료 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Return
        End If


        ' endSave True sends every eligible row straight to inAllEnding, with no reading or
        ' printing.
        Transaction(myCon, Function()

                               If InAllPrint(False, True, False) Then
                                   Return True
                               Else
                                   Return False
                               End If
                           End Function)


    End Sub

    ''' <summary>
    ''' rePrint also takes rows whose column-0 box is checked. endSave marks records done without
    ''' printing. tMsg shows the print result message.
    ''' </summary>
    Public Function InAllPrint(rePrint As Boolean, endSave As Boolean, Optional tMsg As Boolean = False) As Boolean

        Dim gR = New PrintGubunRecord
        Dim prtR = New PrintOptionRecord
        Dim APRcnt As Integer
        Dim i As Integer, tFlor As String, tsName As String, inAdd As String
        Dim NonPrint As Boolean = False
        Dim LineChk As Boolean = False
        Dim ReadChk As Boolean = False
        Dim cheopDataStructureList As List(Of clsCalculateStructure.hCheopDataRecord) = New List(Of clsCalculateStructure.hCheopDataRecord)

        Call PrintGubunSet(gR, False)

        With sprList.Sheets(0)
            ' An empty list is the only path that returns False.
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
                Msg("출력할 탕약이 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            ' Printer settings come from the stored decoction-room configuration. Layout and copy
            ' options come from gR.
            prtR.inTrue = If(WSREC.TangjePrt_Use, "Y", "N")
            prtR.inForm = WSREC.TangjePrt_Form
            prtR.inPrt = WSREC.TangjePrt_Printer

            prtR.ChartPrint = gR.ChartPrint
            prtR.Chang = gR.Chang
            prtR.Maesu = gR.InMaesu

            Bar.Value = 0
            lblInfo.Text = ""
            prtR.inOdd = False
            APRcnt = 0

            ' Column 2 holds the chart number, column 3 the patient name, and column 0 the
            ' checkbox that marks a row as already handled.
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                Application.DoEvents()
                inAdd = 0

                tFlor = Trim(.Cells(i, 2).Value)
                If tFlor <> "" Then
                    tsName = Trim(.Cells(i, 3).Value)
                    If .Cells(i, 0).Value = True Then
                        inAdd = 1
                    End If

                    ' Checked rows are skipped on a normal pass and included only when rePrint is
                    ' True.
                    If Not (rePrint = False And Trim(inAdd) = "1") Then
                        ' Records are read for printing only when this is a print run and printing
                        ' is enabled. Otherwise the row is marked done at once.
                        If endSave = False And UCase(prtR.inTrue) = "Y" Then
                            ' The array grows by one slot for every row that reaches here, so a
                            ' slot is kept even when apRecordRead returns False.
                            ReDim Preserve prtR.apR(APRcnt)
                            If apRecordRead(tFlor, prtR.apR(APRcnt), rePrint, gR.DC, gR.Chang) Then
                                're출력 상관없이 전 리스트 생성해야함.
                                ReadChk = True
                                If chkCheop.Checked Then
                                    CheopDataSet(cheopDataStructureList, prtR.apR(APRcnt).Chart, prtR.apR(APRcnt).Symd, prtR.apR(APRcnt).Eymd, gR.InFinished)
                                End If

                            End If

                            APRcnt = APRcnt + 1
                        Else
                            lblInfo.Text = "처방전 완료중....(" & i + 1 & "/" & .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 & ") " & tsName & "(" & tFlor & ")"
                            inAllEnding(tFlor, rePrint)
                            LineChk = True
                        End If
                    End If
                End If

                ' Percent done over all rows. For example, i = 4 of 10 rows gives Int(5 / 10 *
                ' 100) = 50.
                Bar.Value = Int(((i + 1) / (.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1)) * 100)
            Next


            ' Printing starts only after every row has been read, so all records go out in one
            ' job.
            If ReadChk Then
                ' Without InPrint "1", no prescriptions print, but the cheop print and ending
                ' below still run.
                If Trim(gR.InPrint) = "1" Then
                    Select Case UCase(prtR.inForm)
                        ' For forms 5 and 8 the new document becomes pDoc, whose PrintPage handler
                        ' inPrint5 draws every sheet from PrintOptions.
                        Case "5", "8"
                            Dim pp As New Drawing.Printing.PrintDocument
                            pp.PrintController = New StandardPrintController '이거 하면 창이 안띄여서 프린트 됨
                            pp.PrinterSettings.Copies = prtR.Maesu
                            PrinterCheck(prtR.inPrt)
                            pp.PrinterSettings.PrinterName = prtR.inPrt
                            pDoc = pp
                        ' Forms B to E do not use pDoc. inPrinting sends each record through
                        ' inPrintBC.
                        Case "B", "C", "D", "E"
                            PrinterCheck(prtR.inPrt)
                    End Select
                    ' A failed print sets NonPrint, which keeps every read record open so that it
                    ' can be printed again.
                    If Not inPrinting(prtR) Then
                        NonPrint = True
                    End If

                End If
                LineChk = True
                '칩출력
                frmhEMRTangJe.CheopPrintByStructure(cheopDataStructureList)

                If Not NonPrint Then
                    ' Every slot is ended, including slots whose read failed.
                    For i = 0 To UBound(prtR.apR)
                        inAllEnding(prtR.apR(i).Chart, rePrint)
                    Next
                End If
            End If

        End With

        ' The per-run PrintDocument is released only for forms 5 and 8.
        If LineChk Then
            Select Case UCase(prtR.inForm)
                Case "5", "8"
                    pDoc = Nothing
                Case "B", "C", "D", "E"
            End Select
        End If

        If endSave Then
            Msg("조회내역 처리가 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        ElseIf tMsg Then
            If LineChk Then
                If Not NonPrint Then
                    Msg("탕제실일괄 출력이 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")
                End If
            Else
                Msg("출력할 탕약이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            End If
        End If
        PrintOptions = Nothing

        ' Reached on every non-empty run, whether or not printing succeeded.
        Return True
    End Function

    Public Function inPrinting(prtR As PrintOptionRecord) As Boolean

        ' Lines per half page: form 5 fits 25 and form 8 fits 18. Other forms keep the MaxLine
        ' they already had.
        Select Case UCase(prtR.inForm)
            Case "5"
                prtR.MaxLine = 25
            Case "8"
                prtR.MaxLine = 18
        End Select


        Select Case UCase(prtR.inForm)

            Case "5", "8"
                ' PrintOptions is shared with inPrint5. When ChartPrint is 1, inPrint5 sets
                ' NewPrint at each change of patient, so the loop starts a fresh job on the top
                ' half for the next patient.
                PrintOptions = prtR
                Do
                    If PrintOptions.NewPrint Then
                        PrintOptions.NewPrint = False
                        PrintOptions.inOdd = False
                    End If
                    pDoc.Print()

                Loop While PrintOptions.NewPrint
                ' Cleared so that a later PrintPage event cannot pick up this job's state.
                PrintOptions = Nothing

            Case "B", "C", "D", "E"
                ' The outer loop repeats the whole set once per copy. Records whose line array has
                ' no entries past index 0 are skipped. The first inPrintBC failure reports the
                ' patient and error and stops all remaining copies.
                For m As Integer = 1 To prtR.Maesu
                    For j As Integer = 0 To UBound(prtR.apR)
                        If UBound(prtR.apR(j).aplR) > 0 Then
                            If inPrintBC(prtR.apR(j), prtR) = False Then
                                Msg(prtR.apR(j).Suname & "(" & prtR.apR(j).Chart & ")님의 원내처방전출력중 에러가 발생하였습니다." & vbCrLf &
                                    "에러메세지 [" & prtR.errorMessage & "]", MessageBoxButtons.OK, 1, "")
                                Return False
                            End If
                        End If
                    Next
                Next
        End Select

        Return True
    End Function

End Class
