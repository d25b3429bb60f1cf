' Copies chosen sheet records into the drugjojelist table, and also provides helpers for folding
' sheet rows, a centered progress panel and a few direct table updates. DrugJojelist_Setting
' filters the sheet rows and passes the chosen records to DrugJojeList.TempTableInsert, which
' fills a per-machine temp table. It then calls Insert, Insert_DC and Insert_Outage in that order,
' and all three read that temp table. Insert gives each joje group a number based on the current
' maximum for the joje date. Insert_DC marks matching active list rows with a DC state, and
' Insert_Outage passes outage-2 lines to the DrugJojeQueries helpers. The monthly ch and la tables
' are named by adding the first six characters of a date string to the prefix.
Option Strict Off
Option Explicit On

Imports cspChPrint
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports cspControls.frmPrint

Imports Newtonsoft.Json
Imports GrapeCity.Win.PluginInputMan
Imports DevComponents.DotNetBar
Imports System.Text.RegularExpressions
Imports cspChPrint.modPrint
Imports FarPoint.Win.Spread


Partial Module modEMRYakGuk
        ''' <summary>
        ''' Folds or unfolds the rows under a checkbox cell whose Tag is a string starting with
        ''' "Node". Only the unbroken run of rows below it is affected: each row's cell in the same
        ''' column must carry the same tag and must not be a checkbox. The first row that breaks the
        ''' run ends the scan. A row's Tag is split on "_": part 1 is matched against the node tag's
        ''' second part, part 2 holds the column that last set it, and part 3 is "1" when shown or
        ''' "0" when hidden.
        ''' </summary>
        Friend Sub SpreadNode_ButtonClicked(sender As Object, e As EditorNotifyEventArgs)
            Dim spd As FpSpread = DirectCast(sender, FpSpread)
            Dim sv As SheetView = spd.ActiveSheet
            If TypeOf sv.Cells(e.Row, e.Column).CellType Is CheckBoxCellType Then
                Dim tagObj As Object = sv.Cells(e.Row, e.Column).Tag
                If tagObj Is Nothing OrElse TypeOf tagObj Is String Then
                    Dim nodeTag As String = CStr(spd.ActiveSheet.Cells(e.Row, e.Column).Tag)
                    If Mid(nodeTag, 1, 4) <> "Node" Then Exit Sub
                    Dim cellValue As Object = sv.Cells(e.Row, e.Column).Value
                    ' Unchecking hides a matching row when it is visible (part 3 "1") or was set
                    ' from this column, and rewrites its tag with this column and "0". Example:
                    ' node tag "Node_A", row tag "r_A_3_1", column 3 unchecked gives "r_A_3_0" and
                    ' the row is hidden.
                    If cellValue = False Then
                        For row As Integer = e.Row + 1 To sv.RowCount - 1
                            If sv.Cells(row, e.Column).Tag <> nodeTag OrElse TypeOf sv.Cells(row, e.Column).CellType Is CheckBoxCellType Then Exit Sub
                            Dim parts() As String = Split(CStr(sv.Rows(row).Tag), "_")
                            ' A row tag with fewer than four parts ends the whole scan, not just
                            ' this row.
                            If UBound(parts) < 3 Then Exit Sub
                            If parts(1) = Split(nodeTag, "_")(1) AndAlso (CDbl(parts(2)) = e.Column Or parts(3) = "1") Then
                                sv.Rows(row).Tag = parts(0) & "_" & parts(1) & "_" & e.Column & "_0"
                                sv.Rows(row).Visible = False
                            End If
                        Next
                    ElseIf cellValue = True Then
                        For row As Integer = e.Row + 1 To sv.RowCount - 1
                            If TypeOf sv.Cells(row, e.Column).CellType Is CheckBoxCellType OrElse sv.Cells(row, e.Column).Tag <> nodeTag Then Exit Sub
                            Dim parts() As String = Split(CStr(sv.Rows(row).Tag), "_")
                            If UBound(parts) < 3 Then Exit Sub
                            If parts(1) & parts(2) = Split(nodeTag, "_")(1) & e.Column AndAlso (CDbl(parts(2)) = e.Column And parts(3) = "0") Then
                                sv.Rows(row).Tag = parts(0) & "_" & parts(1) & "_" & e.Column & "_1"
                                sv.Rows(row).Visible = True
                            End If
                        Next
                    End If
                End If
                sv = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Centers the panel over the form, raised 25 pixels, and clamps each coordinate to 0 when
        ''' the panel is larger than the form. Example: an 800x600 form and a 200x100 panel give x =
        ''' 400 - 100 = 300 and y = 300 - 50 - 25 = 225.
        ''' </summary>
        Friend Sub Bar_Show(ParentCtrl As Form, pnl As PanelEx, Optional Text As String = "")
            pnl.Text = Text
            pnl.Parent = ParentCtrl
            pnl.Visible = True
            Dim x As Integer = CInt(ParentCtrl.Width / 2 - pnl.Width / 2)
            If x < 0 Then x = 0
            Dim y As Integer = CInt(ParentCtrl.Height / 2 - pnl.Height / 2 - 25)
            If y < 0 Then y = 0
            pnl.Location = New Point(x, y)
            pnl.BringToFront()
            ' Refresh repaints the form at once instead of waiting for the next paint cycle.
            ParentCtrl.Refresh()
        End Sub

        Friend Sub Bar_Hide(pnl As PanelEx)
            pnl.Visible = False
            pnl.Invalidate()
        End Sub

        ''' <summary>
        ''' Changes only the caption; Invalidate asks for a repaint so the new text appears.
        ''' </summary>
        Friend Sub Bar_Loading(pnl As PanelEx, Text As String)
            pnl.Text = Text
            pnl.Invalidate()
        End Sub

        ''' <summary>
        ''' Does nothing unless WSREC.DrugBogoGubun is "1".
        ''' </summary>
        Friend Sub DrugJojelist_Setting(Sv As SheetView, JojeYmd As String, Optional ReSend As Boolean = False, Optional gdGubun As String = "01")
            If WSREC.DrugBogoGubun = "1" Then
                Dim listChR As New List(Of chYakgukRecord)
                Dim djl As DrugJojeList
                With Sv
                    For i As Integer = 0 To .RowCount - 1
                        ' A row qualifies only when its column-1 Tag is a chYakgukRecord and its
                        ' column "C" value is not False.
                        If TypeOf .Cells(i, 1).Tag Is chYakgukRecord AndAlso Not (.Cells(i, .Columns("C").Index).Value = False) Then
                            Dim rec As chYakgukRecord = CType(.Cells(i, 1).Tag, chYakgukRecord)
                            ' This reads as (ReSend or rec.Check is not "1") and psyMedi is "1" or
                            ' "2". Without ReSend, records whose Check is already "1" are skipped;
                            ' with ReSend they are sent again. MyCheck is set before the record is
                            ' added.
                            If Not ((Not ReSend And rec.Check = "1") Or Not (rec.psyMedi = "1" Or rec.psyMedi = "2")) Then
                                rec.MyCheck = "1"
                                listChR.Add(rec)
                            End If
                        End If
                    Next
                End With
                ' The three inserts run only when TempTableInsert returns True, and in this order,
                ' because each one reads the temp table filled from listChR.
                djl = New DrugJojeList(gdGubun, JojeYmd)
                If djl.TempTableInsert(listChR) Then
                    djl.Insert()
                    djl.Insert_DC()
                    djl.Insert_Outage()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns MAX(djl_jojeno) for the date plus one, formatted to five digits. It falls back
        ''' to "10001" when the date has no rows, when the maximum is not positive, or when adding
        ''' one gives 10000 or less. Example: a maximum of "10005" gives "10006", and "500" gives
        ''' "10001".
        ''' </summary>
        Private Function Get_Jojeno(JojeYmd As String) As String
            Dim sSql As String
            Dim jojeno As String = "10001"
            sSql = " SELECT MAX(djl_jojeno) FROM drugjojelist "
            sSql = sSql & " WHERE djl_jojeymd = '" & MySqlHelper.EscapeString(JojeYmd) & "' "
            sSql = sSql & " GROUP BY djl_jojeymd "
            Dim Dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                Dim lJojeNo As String = Trim(Dt.Rows(0).Item(0) & "")
                If Val(lJojeNo) > 0 Then
                    Dim NewNo As Integer = Val(lJojeNo) + 1
                    If NewNo > 10000 Then
                        jojeno = Format(NewNo, "00000")
                    Else
                        jojeno = "10001"
                    End If
                End If
            End If
            Dt = Nothing

            Return jojeno
        End Function

        ''' <summary>
        ''' One timestamp is taken here and shared by both calls, so every row updated in this call
        ''' gets the same yyyyMMddHHmmss DC time. List 1 is sent with code "1" and an empty gubun;
        ''' list 2 is sent with code "2" and DCGubunStr.
        ''' </summary>
        Friend Sub DrugJojelist_DCUpdate(ListDC1Auto As List(Of String), ListDC2Auto As List(Of String), DCGubunStr As String)
            Dim updater As New DrugJojeDcUpdater()
            updater.DcDateText = Format(Now, "yyyyMMddHHmmss")
            updater.UpdateDrugJojeDc(ListDC1Auto, "1", "")
            updater.UpdateDrugJojeDc(ListDC2Auto, "2", DCGubunStr)
        End Sub

        ''' <summary>
        ''' Looks for active 'A' rows (djl_dc '0' or '3') for this gdauto, chauto and gdGubun. The
        ''' first row's djl_auto goes into ListDC2Auto when any matched row has djl_chk '1', and
        ''' into ListDC1Auto otherwise. Only one value is added even when several rows match. When
        ''' nothing matches, it returns False and leaves both lists unchanged.
        ''' </summary>
        Friend Function DrugJojeList_AutoSetting(GdAuto As Integer, ChAuto As Integer, ByRef ListDC1Auto As List(Of String), ByRef ListDC2Auto As List(Of String), Optional gdGubun As String = "01") As Boolean
            Dim sSql As String = " SELECT djl_auto, djl_chk FROM drugjojelist "
            sSql = sSql & " WHERE djl_gdauto = " & GdAuto
            sSql = sSql & " AND djL_gdgubun = '" & MySqlHelper.EscapeString(gdGubun) & "' "
            sSql = sSql & " AND djl_chauto = " & ChAuto
            sSql = sSql & " AND djl_gubun = 'A' "
            sSql = sSql & " AND djl_dc IN ('0', '3') "
            Dim Dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                Dim djlAuto As Integer = CInt(Dt.Rows(0).Item("djl_auto"))
                If Dt.Select("djl_chk = '1' ").Length > 0 Then
                    ListDC2Auto.Add(CStr(djlAuto))
                Else
                    ListDC1Auto.Add(CStr(djlAuto))
                End If
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' The table is "ch" plus the first six characters of Ymd, so a "yyyyMMdd" value selects
        ''' chyyyyMM. When buChk is "1", the user ID and the current time are written; any other
        ''' value sets both to empty strings. chAutoStr is placed in the WHERE clause without
        ''' quotes, so it must be a numeric string.
        ''' </summary>
        Friend Sub chBuUpdate(buChk As String, Ymd As String, ID As String, chAutoStr As String)
            Dim sSql As String = $"
        UPDATE ch{Left(Ymd, 6)} SET
          ch_buchk = '{MySqlHelper.EscapeString(buChk)}'
        , ch_buuser = '{If(buChk = "1", MySqlHelper.EscapeString(ID), "")}'
        , ch_budate = {If(buChk = "1", "DATE_FORMAT(now(),'%Y%m%d%H%i%s')", "''")}
        WHERE ch_auto = {chAutoStr}"
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        End Sub

        ''' <summary>
        ''' Reads from "la" plus the first six characters of ymd. Returns the trimmed la_indate of
        ''' the matching row, or "" when no row matches.
        ''' </summary>
        Public Function GetLaTblIndate(laAuto As Integer, ymd As String) As String
            Dim laTbl As String = "la" & Left(ymd, 6)
            Dim indate As String = ""
            Dim sSql As String = $"
SELECT la_indate FROM {laTbl} WHERE la_auto = {laAuto} "
            Dim Dt As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                indate = Trim(Dt.Rows(0).Item("la_indate") & "")
            End If
            Dt.Dispose()
            Dt = Nothing
            Return indate
        End Function

        Public Structure PrintOptionRecord
            Dim gdpR() As gdPrtRecord
            Dim Inx As Integer
            Dim chpInx As Integer
            Dim inPrint As Integer
            Dim HyangPrint As Integer
            Dim DrugPrint As Integer
            Dim inTrue As String
            Dim inForm As String
            Dim inPrintName As String
            Dim inMaesu As Integer
            Dim HyTrue As String
            Dim HyForm As String
            Dim HyPrintName As String
            Dim HyMaesu As Integer
            Dim DrugTrue As String
            Dim DrugForm As String
            Dim DrugPrintName As String
            Dim DrugMaesu As Integer
            Dim YbtPrintName As String
            Dim MaxLine As Integer
            Dim Odd As Integer
            Dim injGubun As Boolean
            Dim ToyakPrint As Boolean
            Dim JobTitle As String
            Dim ChartPrint As Integer
            Dim NowMaesu As Integer
            Dim TotalMaesu As Integer
            Dim YakPrint As Integer
            Dim YakPrint_Sort As Boolean
            Dim DcOutPrint As Integer
            Dim ActingTime As Integer
            Dim User As String
            Dim UName As String
            Dim UsePrintYmd As Boolean
            Dim YaksaUser As String
            Dim YaksaName As String
            Dim YaksaSign As Image
            Dim printDisplayAmpDisposal As Boolean
            Public ReadOnly Property DotNameCount As Integer
                Get
                    ' When inForm is "2" the property returns 34 whatever Change_ilto_Toyak holds.
                    ' Otherwise it returns 35, or 31 when Change_ilto_Toyak is set.
                    Dim cnt As Integer = -If(Change_ilto_Toyak, 4, 0)
                    If inForm = "2" Then cnt = 0
                    Return If(inForm = "2", 34, 35) + cnt
                End Get
            End Property
            Dim Change_ilto_Toyak As Boolean
            Dim Show_Toyak As Boolean
            Dim Toyak_ilto_Show As Boolean
            Dim ShowOnlyHosName As Boolean
            Dim 설정_조제전후 As Boolean
            Dim 처방일구분제거 As Boolean
            Dim 주사제일자표시 As Boolean
            Dim EMRSignImage As Image
            Dim PrintState As String
            Dim WeMents() As String
            Dim IbMents() As String
            Dim 의사명진료기준 As Boolean
            Dim DC유저기준 As Boolean
    End Structure
    Partial Public Class DrugJojeList
        ''' <summary>
        ''' The temp table name includes the machine name, so each workstation uses its own table.
        ''' The backticks let MySQL accept names that contain characters such as hyphens.
        ''' </summary>
        Private ReadOnly chPrtTbl As String = "`chdrug" & My.Computer.Name & "`"
        Private ReadOnly gdGubun As String
        Private ReadOnly jojeYmd As String

        ''' <summary>
        ''' gdGubun and jojeYmd are fixed for the instance and used in every insert and lookup
        ''' against drugjojelist.
        ''' </summary>
        Public Sub New(gdGubun As String, jojeYmd As String)
            Me.gdGubun = gdGubun
            Me.jojeYmd = jojeYmd
        End Sub
        Public Function TempTableInsert(listChR As List(Of chYakgukRecord)) As Boolean
            Return TempInsert(listChR, chPrtTbl, False)
        End Function

        ''' <summary>
        ''' Adds one 'A' row to drugjojelist for each temp-table line that is not outage 2 and not
        ''' DC '1'. The sort order puts lines of the same chart and visit next to each other, so
        ''' they fall into the same joje group.
        ''' </summary>
        Public Sub Insert()
            Dim djlNo As String = ""
            Dim sSql As String = ""
            sSql = " SELECT * FROM " & chPrtTbl
            sSql = sSql & " WHERE ch_outage <> 2 "
            sSql = sSql & " AND ch_dc <> '1' "
            sSql = sSql & " ORDER BY ch_chart, ch_yuhyung, ch_jinchal, ch_weibgu "
            ' Temp-table reads pass "test" as the database argument, while drugjojelist queries
            ' pass WSREC.DBDir.
            Dim Dt As DataTable = My_SELECT(myCon, sSql, "test")
            If Dt.Rows.Count > 0 Then
                Dim lastJoje As String = ""
                For Each Rw As DataRow In Dt.Rows
                    Dim chSaup As String = Trim(Rw.Item("ch_saup") & "")
                    Dim chChart As String = Trim(Rw.Item("ch_chart") & "")
                    Dim chMyung As String = Trim(Rw.Item("gd_suname") & "")
                    Dim chYmd As String = Trim(Rw.Item("ch_ymd") & "")
                    Dim chYuhyung As String = Trim(Rw.Item("ch_yuhyung") & "")
                    Dim chJinchal As String = Trim(Rw.Item("ch_jinchal") & "")
                    Dim chWeibgu As String = Trim(Rw.Item("ch_weibgu") & "")
                    Dim chGdauto As Integer = CInt(Rw.Item("ch_gdauto"))
                    Dim chAuto As Integer = CInt(Rw.Item("ch_auto"))
                    Dim chYscode As String = Trim(Rw.Item("ch_yscode") & "")
                    Dim chAlias As String = Trim(Rw.Item("ch_myung") & "")
                    Dim chIlto As Double = CDbl(Rw.Item("ch_ilto"))
                    Dim chHaesu As Integer = CInt(Rw.Item("ch_haesu"))
                    Dim chChongto As Integer = CInt(Rw.Item("ch_chongto"))

                    ' A new joje number is fetched only when this key differs from the previous
                    ' line's key, so consecutive lines with the same key share one number.
                    ' Get_Jojeno reads the maximum after the previous group has been inserted, so
                    ' the next group gets the following number. If every line in a group is
                    ' skipped as a duplicate, that number is never stored and the next group gets
                    ' it instead.
                    Dim joje As String = chSaup & chChart & chYuhyung & chJinchal & chWeibgu

                    If lastJoje <> joje Then
                        djlNo = Get_Jojeno(jojeYmd)
                        lastJoje = joje
                    End If

                    sSql = " SELECT 1 FROM drugjojelist "
                    sSql = sSql & " WHERE djl_gubun = 'A' "
                    sSql = sSql & " AND djL_gdgubun = '" & MySqlHelper.EscapeString(gdGubun) & "' "
                    sSql = sSql & " AND djl_gdauto = " & chGdauto
                    sSql = sSql & " AND djl_chauto = " & chAuto
                    sSql = sSql & " AND djl_ymd = '" & MySqlHelper.EscapeString(chYmd) & "' "
                    sSql = sSql & " AND djl_dc IN ('0', '3') "
                    Dim dt1 As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)
                    ' The insert is skipped when an active 'A' row already exists for the same
                    ' gdGubun, gdauto, chauto and ymd. Because of this, running again with ReSend
                    ' does not create a second copy of a line.
                    If dt1.Rows.Count <= 0 Then
                        sSql = " INSERT INTO drugjojelist( "
                        sSql = sSql & " djl_jojeymd, djl_jojeno, djl_gubun, djl_gdgubun, djl_gdauto, djl_chauto, "
                        sSql = sSql & " djl_saup, djl_ymd, djl_chart, djl_suname, djl_yuhyung, djl_jinchal, djl_weibgu, "
                        sSql = sSql & " djl_yscode, djl_myung, djl_ilto, djl_haesu, djl_chongto "
                        sSql = sSql & " ) VALUES ( "
                        sSql = sSql & " '" & MySqlHelper.EscapeString(jojeYmd) & "', '" & MySqlHelper.EscapeString(djlNo) & "', 'A', '" & MySqlHelper.EscapeString(gdGubun) & "', " & chGdauto & ", " & chAuto & ", "
                        sSql = sSql & " '" & MySqlHelper.EscapeString(chSaup) & "', '" & MySqlHelper.EscapeString(chYmd) & "', '" & MySqlHelper.EscapeString(chChart) & "', '" & MySqlHelper.EscapeString(chMyung) & "', '" & MySqlHelper.EscapeString(chYuhyung) & "', '" & MySqlHelper.EscapeString(chJinchal) & "', '" & MySqlHelper.EscapeString(chWeibgu) & "', "
                        sSql = sSql & " '" & MySqlHelper.EscapeString(chYscode) & "', '" & MySqlHelper.EscapeString(chAlias) & "', " & chIlto & ", " & chHaesu & ", " & chChongto & " "
                        sSql = sSql & " ) "

                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' For temp-table lines marked DC '1' with outage 3, finds the matching chart line in the
        ''' monthly ch table and sets a DC state on that line's active drugjojelist row. Lines whose
        ''' monthly table does not exist are skipped.
        ''' </summary>
        Public Sub Insert_DC()
            Dim sSql As String = $"
SELECT ch_gdauto, ch_jrauto, ch_jyauto, ch_ymd FROM {chPrtTbl} 
WHERE ch_dc = '1' 
AND ch_outage = 3 "
            Dim dt1 As DataTable = My_SELECT(myCon, sSql, "test")

            If dt1.Rows.Count > 0 Then
                For Each rw1 As DataRow In dt1.Rows
                    Dim gdauto As Integer = CInt(rw1.Item("ch_gdauto"))
                    Dim jrauto As Integer = CInt(rw1.Item("ch_jrauto"))
                    Dim jyauto As Integer = CInt(rw1.Item("ch_jyauto"))
                    Dim chYmd As String = Trim(rw1.Item("ch_ymd") & "")
                    Dim Ctbl As String = "ch" & Left(chYmd, 6)
                    Dim chAuto As Integer

                    If TableExist(myCon, "", WSREC.DBDir, Ctbl, False) Then
                        chAuto = 0
                        sSql = " SELECT ch_auto FROM " & Ctbl
                        sSql = sSql & " WHERE ch_gubun = '01' "
                        sSql = sSql & " AND ch_gdauto = " & gdauto
                        sSql = sSql & " AND ch_jrauto = " & jrauto
                        sSql = sSql & " AND ch_jyauto = " & jyauto
                        sSql = sSql & " AND ch_outage <> 3 "
                        Dim dt2 As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

                        ' Only the first matching row is used. When none matches, chAuto stays 0
                        ' and no update runs.
                        If dt2.Rows.Count > 0 Then chAuto = CInt(dt2.Rows(0).Item("ch_auto"))

                        If chAuto > 0 Then
                            sSql = " UPDATE drugjojelist SET "
                            ' A row with djl_chk '1' gets djl_dc '2'; any other row gets '1'. Only
                            ' rows still at djl_dc '0' or '3' match, so a row already set is not
                            ' set again by a repeat run.
                            sSql = sSql & " djl_dc = IF(djl_chk = '1', '2', '1'), "
                            sSql = sSql & " djl_dcuser = '" & MySqlHelper.EscapeString(yUsrR.ID) & "', "
                            sSql = sSql & " djl_dcgubun = 'DC', "
                            sSql = sSql & " djl_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s') "
                            sSql = sSql & " WHERE djl_gdauto = " & gdauto
                            sSql = sSql & " AND djl_chauto = '" & chAuto & "' "
                            sSql = sSql & " AND djl_gubun = 'A' "
                            sSql = sSql & " AND djl_dc IN ('0', '3') "

                            My_EXECUTE(myCon, sSql, WSREC.DBDir)
                        End If
                    End If
                Next
            End If

            dt1.Dispose()
        End Sub

        ''' <summary>
        ''' Handles temp-table lines at outage 2 that are not DC and whose outageupdated is '0'. For
        ''' each one, it finds a line in the monthly ch table with the same gdauto, jrauto and
        ''' jyauto, and then looks up that line's active drugjojelist row.
        ''' </summary>
        Public Sub Insert_Outage()
            Dim queries As New DrugJojeQueries()
            Dim findActiveChart = Function(ch As ChModel) As ChModel
                                      Dim chList As List(Of ChModel) = ChData.GetList("ch" & Left(ch.ymd, 6), "ch_auto, ch_gdauto, ch_outage", $"
                                    AND ch_gdauto = {ch.gdauto}
                                    AND ch_jrauto = {ch.jrauto}
                                    AND ch_jyauto = {ch.jyauto}
                                    AND ch_dc <> '1' ")
                                      ' Returns the first listed line whose outage is below 2.
                                      Return chList.Find(Function(x) x.outage < 2)
                                  End Function
            Dim findDrugJojeAuto = Function(ch As ChModel) As Integer
                                       Return DrugJojeListData.GetModel("djl_auto", $"
AND djl_gdgubun = '{MySqlHelper.EscapeString(gdGubun)}'
AND djl_gdauto = {ch.gdauto}
AND djl_chauto = {ch.auto}
AND djl_gubun = 'A'
AND djl_dc IN ('0', '3')").auto
                                   End Function
            queries.QueryText = $" 
SELECT ch_auto, ch_gdauto, ch_jrauto, ch_jyauto, ch_ymd, ch_ilto, ch_haesu, ch_chongto FROM {chPrtTbl} 
WHERE ch_dc <> '1' 
AND ch_outage = 2 
AND outageupdated = '0' "
            Dim Dt As DataTable = My_SELECT(myCon, queries.QueryText, "test")

            If Dt.Rows.Count > 0 Then
                For Each Rw As DataRow In Dt.Rows
                    Dim ch As New ChModel(Rw)
                    Dim activeCh As ChModel = findActiveChart(ch)
                    ' Nothing is done for this line unless the ch line found has a positive auto.
                    If activeCh.auto > 0 Then
                        Dim djlAuto As Integer = findDrugJojeAuto(activeCh)
                        ' The replace and mark steps run only when an active row number was found
                        ' and DrugJojeExists returns False for that row and this line's auto. The
                        ' replace step runs before the mark step.
                        If djlAuto > 0 AndAlso Not queries.DrugJojeExists(djlAuto, CInt(ch.auto)) Then
                            queries.ReplaceDrugJoje(djlAuto, ch)
                            queries.MarkDrugJojeDeleted(djlAuto)
                        End If
                    End If
                Next
            End If

            Dt.Dispose()
        End Sub

        Partial Friend NotInheritable Class DrugJojeQueries
        End Class
    End Class
End Module
