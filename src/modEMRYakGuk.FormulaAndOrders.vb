' Evaluates letter formulas into numbers, writes new phamchart rows from grouped rows of a named
' table, clears grids, fills gd_bscode in a DataTable from dated BshData records, and gathers one
' order's rows with summary flags. ysFormulaCalculation passes each binary step to ysCalculation.
' phamChartDCInsert and ConvertDataTableData build SQL or filter text from row values and pass
' quoted text through EscapeSqlText. Database work runs on the shared myCon connection with
' WSREC.DBDir, and several methods read WSREC settings. GetOrderTuple uses IsLockDataUnPickuped to
' grade each row's lock state.
Imports miteNo
Imports cspModCommon
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Module modEMRYakGuk
    ''' <summary>
    ''' Evaluates the formula strictly left to right with no precedence. I, D, F and B (any case)
    ''' stand for Ilto, Haesu, Fixed and baseDose, and the last operator seen is applied when the
    ''' next letter arrives. Parentheses, digits and any other characters are ignored. With Ilto 3,
    ''' Haesu 2 and Fixed 4, "I+D*F" gives (3+2)*4 = 20, not 11. No As clause is given, so the
    ''' result comes back as Object.
    ''' </summary>
    Public Function ysFormulaCalculation(ByVal Ilto As Double, ByVal Haesu As Double, ByVal ysFormula As String, ByVal Fixed As Double, ByVal baseDose As Double)
        Dim strChar As String
        Dim strOperator As String = ""
        Dim ii As Integer, lValue As Double, rValue As Double
        Dim mResult As Double = 0
        Dim isOperator As Boolean = False

        For ii = 1 To Len(ysFormula)
            strChar = Mid(ysFormula, ii, 1)

            Select Case UCase(strChar)
                Case "("
                Case ")"
                Case "+", "-", "*", "/"
                    strOperator = strChar
                    isOperator = True
                Case "I"
                    ' A letter with no pending operator replaces lValue and starts a new left
                    ' operand. mResult is set only after an operator is applied, so a formula with
                    ' a single letter returns 0.
                    If Not isOperator Then
                        lValue = Ilto
                        Continue For
                    End If
                    rValue = Ilto

                    lValue = ysCalculation(lValue, strOperator, rValue)
                    mResult = lValue

                    isOperator = False
                Case "D"
                    If Not isOperator Then
                        lValue = Haesu
                        Continue For
                    End If
                    rValue = Haesu

                    lValue = ysCalculation(lValue, strOperator, rValue)
                    mResult = lValue

                    isOperator = False
                Case "F"
                    If Not isOperator Then
                        lValue = Fixed
                        Continue For
                    End If
                    rValue = Fixed

                    lValue = ysCalculation(lValue, strOperator, rValue)
                    mResult = lValue

                    isOperator = False

                Case "B"
                    If Not isOperator Then
                        lValue = baseDose
                        Continue For
                    End If
                    rValue = baseDose

                    lValue = ysCalculation(lValue, strOperator, rValue)
                    mResult = lValue

                    isOperator = False

            End Select
        Next ii

        ' mResult holds the value after the last applied operator and is passed through RoundD
        ' with 4 before being returned.
        ysFormulaCalculation = RoundD(mResult, 4, False, "")
    End Function

    ''' <summary>
    ''' Applies one binary step for ysCalculation's caller. Division by zero returns lValue
    ''' unchanged instead of failing, and any operator other than the four arithmetic signs yields
    ''' 0.
    ''' </summary>
    Private Function ysCalculation(ByVal lValue As Double, ByVal nOperator As String, ByVal rValue As Double) As Double
        Dim mResult As Double = 0

        Select Case UCase(nOperator)
            Case "+"
                mResult = lValue + rValue
            Case "-"
                mResult = lValue - rValue
            Case "*"
                mResult = lValue * rValue
            Case "/"
                If rValue = 0 Then
                    mResult = lValue
                Else
                    mResult = lValue / rValue
                End If
            Case Else
        End Select

        ysCalculation = mResult

    End Function

    ''' <summary>
    ''' Appending an empty string turns Nothing into a string before MySqlHelper.EscapeString
    ''' escapes quote characters, so the result can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Sums pl_somo and takes the first and last pl_ymd for each group in PhamTbl. For each group
    ''' with a matching phamchart row, it writes a new phamchart row from that row's patient fields
    ''' plus the group's dates and total. PhamTbl and plAutoList are placed into the SQL as given,
    ''' so plAutoList must already be a comma-separated list of numbers.
    ''' </summary>
    Public Sub phamChartDCInsert(ByVal PhamTbl As String, ByVal plAutoList As String, ByVal JobGubun As String)
        Dim SQL As String = " SELECT pl_phamauto, pl_chart, pl_yscode, pl_gubun, pl_dcgubun, pl_dcjojeymd, SUM(pl_somo) as somo, max(pl_ymd) maxYmd, MIN(pl_ymd) minYmd "
        SQL = SQL & " FROM " & PhamTbl
        ' JobGubun 6 selects by pl_phamauto with pl_gubun 0; every other value selects by pl_auto
        ' with pl_gubun 2, 3, 4 or 5.
        If JobGubun = "6" Then
            SQL = SQL & " WHERE pl_phamauto in ( " & plAutoList & ") "
            SQL = SQL & " AND pl_gubun in (0) "
        Else
            SQL = SQL & " WHERE pl_auto in ( " & plAutoList & ") "
            SQL = SQL & " AND pl_gubun in (2, 4, 3, 5) "
        End If
        SQL = SQL & " GROUP BY pl_phamauto, pl_chart, pl_yscode, pl_gubun, pl_dcgubun, pl_dcjojeymd "

        Dim dataT As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dataT.Rows.Count > 0 Then
            For Each R As DataRow In dataT.Rows
                SQL = " SELECT *, " & Decryptsql("pc_jumin", "pcjumin") & "  FROM phamchart "
                SQL = SQL & " WHERE pc_phamauto = " & R("pl_phamauto")
                SQL = SQL & " AND pc_chart ='" & EscapeSqlText(Trim(R("pl_chart") & "")) & "' "
                SQL = SQL & " AND pc_yscode = '" & EscapeSqlText(Trim(R("pl_yscode") & "")) & "' "

                Dim dataT1 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                ' Groups with no phamchart row for the same phamauto, chart and yscode are
                ' skipped; when several rows match, only the first one returned is copied.
                If dataT1.Rows.Count > 0 Then
                    ' pc_auto is passed as NULL and pc_gdauto as 0. pc_symd and pc_eymd take the
                    ' group's minYmd and maxYmd, read back through lower-case names because
                    ' DataRow column lookup ignores case.
                    SQL = " REPLACE INTO phamChart "
                    SQL = SQL & " ( pc_auto, pc_phamauto, pc_gdauto, pc_saup, pc_symd, pc_eymd, pc_weibgu, pc_chart, pc_suname, pc_yuhyung, pc_jinchal, "
                    SQL = SQL & " pc_bscode, pc_jumin, pc_sex, pc_nai, pc_post, pc_juso, pc_skcode, pc_skmyung, pc_jinmyung, pc_kwamok, pc_kwamyung, pc_yscode, pc_ysmyung, "
                    SQL = SQL & " pc_hyang, pc_dc, pc_dcymd, pc_somo, pc_gubun, pc_enctype ) "
                    SQL = SQL & " VALUES "
                    SQL = SQL & " ( NULL, " & R("pl_phamauto") & ", 0, '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_saup") & "")) & "', '" & EscapeSqlText(Trim(R("minymd") & "")) & "', "
                    SQL = SQL & " '" & EscapeSqlText(Trim(R("maxymd") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_weibgu") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_chart") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_suname") & "")) & "', "
                    ' The resident number is decrypted with the stored row's own pc_enctype and
                    ' re-encrypted by Encryptsql, and the new row records WSREC.Setup237 as its
                    ' pc_enctype.
                    SQL = SQL & " '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_yuhyung") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_jinchal") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_bscode") & "")) & "', " & Encryptsql(DecryptValue(Trim(dataT1.Rows(0).Item("pcjumin") & ""), Trim(dataT1.Rows(0).Item("pc_enctype") & ""))) & ", "
                    SQL = SQL & " '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_sex") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_nai") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_post") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_juso") & "")) & "', "
                    SQL = SQL & " '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_skcode") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_skmyung") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_jinmyung") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_kwamok") & "")) & "', "
                    SQL = SQL & " '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_kwamyung") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_yscode") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_ysmyung") & "")) & "', '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_hyang") & "")) & "', "
                    ' The new row is marked pc_dc '2', takes pl_dcjojeymd as its date, the summed
                    ' somo as pc_somo and JobGubun as pc_gubun.
                    SQL = SQL & " '2', '" & EscapeSqlText(Trim(R("pl_dcjojeymd") & "")) & "', " & Val(Trim(R("Somo") & "")) & ", '" & EscapeSqlText(JobGubun) & "', '" & EscapeSqlText(WSREC.Setup237) & "' ) "

                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    ' For JobGubun 6 the source phamchart row is reduced by the same total and set
                    ' to pc_gubun '11', so the amount just written to the new row is taken off the
                    ' source row.
                    If JobGubun = "6" Then
                        SQL = " UPDATE phamchart SET pc_somo = pc_somo -" & Val(Trim(R("Somo") & ""))
                        SQL = SQL & " ,pc_gubun= '11' "
                        SQL = SQL & " WHERE pc_auto = " & dataT1.Rows(0).Item("pc_auto") & " "
                        SQL = SQL & " AND pc_phamauto = " & dataT1.Rows(0).Item("pc_phamauto")
                        SQL = SQL & " AND pc_chart ='" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_chart") & "")) & "' "
                        SQL = SQL & " AND pc_yscode = '" & EscapeSqlText(Trim(dataT1.Rows(0).Item("pc_yscode") & "")) & "' "
                        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    End If
                End If
            Next
        End If

        dataT = Nothing
    End Sub

    ''' <summary>
    ''' Clears every sheet of each grid object through late binding, over the sheet's full row and
    ''' column count, and puts the active cell back at the top-left. DataOnly is passed straight to
    ''' ClearRange. Any exception is swallowed and ends the loop, so grids after a failing one stay
    ''' as they were.
    ''' </summary>
    Friend Sub sprClear(ByVal SprObjs As Object(), Optional ByVal DataOnly As Boolean = False)
        Dim i As Integer, j As Object
        Try
            For i = 0 To UBound(SprObjs)
                For j = 0 To SprObjs(i).Sheets.Count - 1
                    With SprObjs(i).Sheets(j)
                        .ClearRange(0, 0, .RowCount, .ColumnCount, DataOnly)
                        .SetActiveCell(0, 0)
                    End With
                Next
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Fills gd_bscode on rows of dT from BshData. Only charts from rows with ch_weibgu "1" are
    ''' fetched, but any row whose chart appears in the fetched data is updated. Each such row takes
    ''' the bscode of the latest record whose ymd is on or before the row's ch_ymd.
    ''' </summary>
    Private Sub ConvertDataTableData(ByRef dT As DataTable)
        Dim bshList = (From s In dT Where s("ch_weibgu") = "1").Select(Function(s) Trim(s("ch_chart") & "")).ToList

        If bshList.Count = 0 Then
            Return
        End If

        ' Chart values are escaped and joined into one IN list; for example, charts A and B give
        ' AND bsh_chart IN ('A','B').
        Dim bshModels = BshData.GetList("bsh_chart, bsh_ymd, bsh_ibymd, bsh_bscode", $"AND bsh_chart IN ('{String.Join("','", bshList.Select(Function(s) EscapeSqlText(s)).ToArray())}')")

        If bshModels.Count = 0 Then
            Return
        End If

        Dim bshDic = (From s In bshModels
                      Group s By s.chart Into G = Group
                      Select New With {.chart = chart, .list = G.ToList()}) _
                .ToDictionary(Function(f) f.chart, Function(f) f.list)

        For r As Integer = 0 To dT.Rows.Count - 1
            Dim row = dT.Rows(r)

            Dim bshChart = Trim(row("ch_chart") & "")
            Dim bshYmd = Trim(row("ch_ymd") & "")

            Dim bshList1 As List(Of BshModel) = Nothing

            ' The dictionary only confirms that the chart has records; the list is rebuilt from
            ' bshModels filtered by date. A row with no record on or before its date keeps its
            ' existing gd_bscode.
            If bshDic.TryGetValue(bshChart, bshList1) Then
                bshList1 = (From s In bshModels Where s.chart = bshChart AndAlso s.ymd <= bshYmd Order By s.ymd Descending).ToList()
                If bshList1.Count > 0 Then
                    dT.Rows(r)("gd_bscode") = bshList1(0).bscode
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Per-dose amount: ilto divided by haesu, rounded to 4 places with Math.Round's default
    ''' to-even rule, so 1 / 3 gives 0.3333. haesu must be non-zero, since an infinite or NaN
    ''' quotient cannot convert to Decimal.
    ''' </summary>
    Private Function GetToyak(ByVal ilto As Double, ByVal haesu As Integer) As Decimal
        Return Math.Round(ilto / haesu, 4)
    End Function

    ''' <summary>
    ''' True only when WriteGroup is "1", Extra3 is "0", Discount is not "1", and Setup206 followed
    ''' by Setup177 reads "YP" ignoring case.
    ''' </summary>
    Private Function IsLockDataUnPickuped(chR As chYakgukRecord) As Boolean
        Return chR.WriteGroup = "1" AndAlso chR.Extra3 = "0" AndAlso chR.Discount <> "1" AndAlso UCase(WSREC.Setup206 & WSREC.Setup177) = "YP"
    End Function

    ''' <summary>
    ''' Collects the run of rows from idx onward that share orderNumKey (order number followed by
    ''' chart), so dRarr must keep each order's rows adjacent. The caller can advance by the
    ''' returned list's count. The result also carries summary flags and the lock kind for that run.
    ''' </summary>
    Private Function GetOrderTuple(ByVal idx As Integer, ByVal orderNumKey As String, ByVal dRarr As System.Data.DataRow(), ByVal dt As System.Data.DataTable) As (List(Of chYakgukRecord), Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, Boolean, OrderLockKind)
        Dim isDCOrder As Boolean = False
        Dim isOrderPrint As Boolean = False
        Dim isJusaOrder As Boolean = False
        Dim isPojang As Boolean = False
        ' isSuryang, isJoje and isDan3 start True and stay True only if every row has its flag
        ' "1"; the other flags start False and turn on when any row matches. If idx is past the
        ' end or the first row has another key, the list is empty and those three flags stay True.
        Dim isSuryang As Boolean = True
        Dim isJoje As Boolean = True
        Dim isOutageOrder As Boolean = False
        Dim isDan3 As Boolean = True
        Dim isExistPickuped As Boolean = False
        Dim isLockedData As Boolean = False

        Dim lockKind As OrderLockKind = OrderLockKind.NotLocked

        Dim result As List(Of chYakgukRecord) = New List(Of chYakgukRecord)()

        For i As Integer = idx To dRarr.Count() - 1
            Dim dR = dRarr(i)

            Dim chR As chYakgukRecord = New chYakgukRecord(dR)

            If orderNumKey <> chR.orderNumber + chR.Chart Then
                Exit For
            End If

            If chR.Check <> "1" Then
                isSuryang = False
            End If

            If chR.Joje <> "1" Then
                isJoje = False
            End If

            If chR.JyExtra12 <> "1" Then
                isDan3 = False
            End If

            ' A row with OutAge 1 also checks its companion rows in dt with ch_outage 2 and the
            ' same jrauto, jyauto and date; any unchecked companion clears isSuryang.
            If chR.OutAge = 1 Then
                isOutageOrder = True
                Dim outageR = dt.Select($" ch_outage = 2 AND ch_jrauto = {chR.jrAuto} AND ch_jyauto = {chR.jyAuto} AND ch_ymd = '{chR.Date}' ", " ch_auto ")

                For j As Integer = 0 To UBound(outageR)
                    Dim [oR] = outageR(j)
                    If Trim([oR]("ch_chk") & "") <> "1" Then
                        isSuryang = False
                    End If
                Next
            End If

            If chR.Discount = 1 Then
                isDCOrder = True
            End If

            If chR.JGubun = "op" Then
                isOrderPrint = True
            End If

            If chR.JGubun = "di" Then
                isJusaOrder = True
            End If

            If chR.pojang = "1" Then
                isPojang = True
            End If

            ' Rows that are not locked count as existing pickups, which decides between partial
            ' and full lock below.
            If IsLockDataUnPickuped(chR) Then
                isLockedData = True
            Else
                isExistPickuped = True
            End If

            result.Add(chR)

        Next

        ' Only locked rows give FullLocked, a mix gives PartialLocked, and no locked row leaves
        ' NotLocked.
        If isLockedData Then
            lockKind = If(isExistPickuped, OrderLockKind.PartialLocked, OrderLockKind.FullLocked)
        End If

        Return (result, isDCOrder, isOrderPrint, isJusaOrder, isPojang, isSuryang, isJoje, isOutageOrder, isDan3, lockKind)
    End Function
End Module
