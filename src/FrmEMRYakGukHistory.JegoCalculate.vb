' Computes per-drug stock quantities, keyed by drug code, from several MySQL sources: opening
' stock in initjego, net receipts in the drug-in ledger for a date range, and dispensing and
' cancellation totals from yearly phamsub tables joined to pham. Each source returns a
' Dictionary(Of String, Decimal), and DictionarySummary adds one dictionary into another key by
' key, so callers can merge them into a running balance. The shared fields ysCodeList, ysCodes and
' hyList narrow the queries, and text placed into SQL goes through SqlText. The dispensing path
' reads rows into PhamPl2 and totals them in two stages, first per code and kind in
' CalculateSomoResults, then per code in CalculateFinalResults. GetDictionaryJkCodeDanga
' separately looks up the latest unit price per code.
Imports System.Data
Imports System.Text
Imports System.ComponentModel.DataAnnotations.Schema
Imports cspModCommon
Imports miteNo.FrmEMRYakGukHistory
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    Partial Public Class JegoCalculate

        ''' <summary>
        ''' Escapes a value for use inside a single-quoted MySQL literal; Nothing is treated as an
        ''' empty string before escaping.
        ''' </summary>
        Private Shared Function SqlText(ByVal value As String) As String
            Return MySqlHelper.EscapeString(If(value, ""))
        End Function

        Private Shared Function SqlTextList(ByVal values As IEnumerable(Of String)) As String
            ' Joins the escaped values with ',' between them, so callers wrap the result in
            ' ('...'): A and B give A','B, which becomes IN ('A','B').
            Return Join(values.Select(Function(v) SqlText(v)).ToArray(), "','")
        End Function

        ''' <summary>
        ''' initjego 데이터에서 약품의 기초재고를 만들어서 Dictionary로 반환함
        ''' </summary>
        ''' <returns></returns>
        Friend Function GetDictionaryFromInitJego() As Dictionary(Of String, Decimal)
            SetBaseYmd()

            Dim result As Dictionary(Of String, Decimal) = New Dictionary(Of String, Decimal)
            Dim sql As String = vbCrLf & "SELECT ij_ymd, ij_yscode, ij_su FROM initjego "

            ' With an empty ysCodeList no WHERE clause is added and every initjego row is loaded.
            If ysCodeList.Count > 0 Then
                sql &= $"{vbCrLf}WHERE ij_yscode IN ('{SqlTextList(ysCodeList)}')"
            End If

            Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, sql, modCommon.WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Add throws if initjego holds two rows with the same ij_yscode, so one
                    ' opening quantity per code is required; the Object cells are converted to
                    ' String and Decimal at run time.
                    result.Add(dr("ij_yscode"), dr("ij_su"))
                Next
            End If

            dt.Dispose()

            Return result
        End Function

        ''' <summary>
        ''' 입고대장에서 기초재고를 계산해서 반환함
        ''' </summary>
        ''' <param name="symd"></param>
        ''' <param name="eymd"></param>
        Friend Function GetDictionaryFromDrugIn(ByVal symd As String, ByVal eymd As String) As Dictionary(Of String, Decimal)
            Dim result As Dictionary(Of String, Decimal) = New Dictionary(Of String, Decimal)

            ' Net receipt per code within the inclusive text range: kinds '', '0' and '1' count
            ' in, '3' and '4' count out, and other kinds are ignored; cancelled headers or lines
            ' (dc = '1') are dropped. For example, 10 and 5 received with 3 returned give 12. The
            ' hyList filter sits in the inner join's ON clause, so codes whose ys_etc2 is not
            ' listed drop out entirely.
            Dim sql As String = $"
SELECT dil_yscode, IFNULL((inamount - outamount), 0) su FROM( SELECT dil_yscode, 
    SUM( CASE WHEN dil_gubun IN ('', '0', '1') THEN dil_amount ELSE 0 END ) inamount,
    SUM( CASE WHEN dil_gubun IN ('3', '4') THEN dil_amount ELSE 0 END ) outamount
FROM drugin
INNER JOIN druginlist ON di_auto = dil_diauto AND di_dc <> '1' AND dil_dc <> '1' 
INNER JOIN ys ON dil_yscode = ys_code 
{If(hyList.Count = 0, "", $"{vbCrLf}AND ys_etc2 IN ('{SqlTextList(hyList)}')")}
WHERE dil_ymd >= '{SqlText(symd)}' AND dil_ymd <= '{SqlText(eymd)}' "
            If ysCodeList.Count > 0 Then
                sql &= $"{vbCrLf}AND dil_yscode IN ('{SqlTextList(ysCodeList)}')"
            End If

            ' The grouped subquery needs the alias tbl because MySQL rejects an unaliased derived
            ' table.
            sql &= $"{vbCrLf}GROUP BY dil_yscode{vbCrLf}) tbl"

            Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, sql, modCommon.WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    ' Trimming can map two grouped codes to the same key, which TryGetValue then
                    ' sums instead of letting Add throw.
                    Dim newYsCode As String = Trim(dr("dil_yscode") & "")
                    Dim randomSu As Decimal = CDec(dr("su"))
                    Dim currentSu As Decimal = 0D

                    If result.TryGetValue(newYsCode, currentSu) Then
                        result(newYsCode) += randomSu
                    Else
                        result.Add(newYsCode, randomSu)
                    End If
                Next
            End If

            dt.Dispose()
            Return result
        End Function

        ''' <summary>
        ''' Row shape for the pham and phamsub join; each Column attribute pairs a property with a
        ''' selected column. The quantity fields arrive as text and are converted to Decimal in
        ''' CalculateSomo.
        ''' </summary>
        Public Class PhamPl2
            Private _PhamAuto As Integer
            Private _PlAuto As Integer
            Private _PlChart As String
            Private _PlYmd As String
            Private _PlYscode As String
            Private _PlGubun As String
            Private _PlOutage As String
            Private _PlIlto As String
            Private _PlOIlto As String
            Private _PlChongto As String
            Private _PlOChongto As String

            <Column("pham_auto")>
            Property PhamAuto As Integer
                Get
                    Return _PhamAuto
                End Get
                Set(value As Integer)
                    _PhamAuto = value
                End Set
            End Property

            <Column("pl_auto")>
            Property PlAuto As Integer
                Get
                    Return _PlAuto
                End Get
                Set(value As Integer)
                    _PlAuto = value
                End Set
            End Property

            <Column("pl_chart")>
            Property PlChart As String
                Get
                    Return _PlChart
                End Get
                Set(value As String)
                    _PlChart = value
                End Set
            End Property

            <Column("pl_ymd")>
            Property PlYmd As String
                Get
                    Return _PlYmd
                End Get
                Set(value As String)
                    _PlYmd = value
                End Set
            End Property

            <Column("pl_yscode")>
            Property PlYscode As String
                Get
                    Return _PlYscode
                End Get
                Set(value As String)
                    _PlYscode = value
                End Set
            End Property

            <Column("pl_gubun")>
            Property PlGubun As String
                Get
                    Return _PlGubun
                End Get
                Set(value As String)
                    _PlGubun = value
                End Set
            End Property

            <Column("pl_outage")>
            Property PlOutage As String
                Get
                    Return _PlOutage
                End Get
                Set(value As String)
                    _PlOutage = value
                End Set
            End Property

            <Column("pl_ilto")>
            Property PlIlto As String
                Get
                    Return _PlIlto
                End Get
                Set(value As String)
                    _PlIlto = value
                End Set
            End Property

            <Column("pl_oilto")>
            Property PlOIlto As String
                Get
                    Return _PlOIlto
                End Get
                Set(value As String)
                    _PlOIlto = value
                End Set
            End Property

            <Column("pl_chongto")>
            Property PlChongto As String
                Get
                    Return _PlChongto
                End Get
                Set(value As String)
                    _PlChongto = value
                End Set
            End Property

            <Column("pl_ochongto")>
            Property PlOChongto As String
                Get
                    Return _PlOChongto
                End Get
                Set(value As String)
                    _PlOChongto = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Quantity total for one code and kind, or, after CalculateFinalResults, for one code
        ''' together with the kind chosen to represent it.
        ''' </summary>
        Public Class SomoResult
            Public Property PlYscode As String
            Public Property PlGubun As String
            Public Property Somo As Decimal
        End Class

        ''' <summary>
        ''' A normal row counts ilto × chongto, while an outage '2' row counts oilto × ochongto −
        ''' (oilto + ilto) × (ochongto + chongto); kinds '2' to '5' flip the sign. For example, ilto
        ''' 2 and chongto 3 give 6 for kind '0' and −6 for kind '2'; oilto 1, ochongto 2, ilto 1 and
        ''' chongto 1 with outage '2' give 2 − 2 × 3 = −4. Text that is not a number makes the
        ''' conversion throw.
        ''' </summary>
        Private Function CalculateSomo(phamPlGroup As IEnumerable(Of PhamPl2)) As Decimal
            Return phamPlGroup.Sum(Function(x) If(
                    x.PlOutage = "2",
                    CType(x.PlOIlto, Decimal) * CType(x.PlOChongto, Decimal) - (CType(x.PlOIlto, Decimal) + CType(x.PlIlto, Decimal)) * (CType(x.PlOChongto, Decimal) + CType(x.PlChongto, Decimal)),
                    CType(x.PlIlto, Decimal) * CType(x.PlChongto, Decimal)
                ) * If(
                    {"2", "3", "4", "5"}.Contains(x.PlGubun),
                    -1,
                    1
                ))
        End Function

        ''' <summary>
        ''' The Key fields of the anonymous type make groups compare by value, so each distinct code
        ''' and kind pair yields one SomoResult.
        ''' </summary>
        Private Function CalculateSomoResults(data As IEnumerable(Of PhamPl2)) As IEnumerable(Of SomoResult)
            Return data.GroupBy(
                Function(p) New With {Key p.PlYscode, Key p.PlGubun},
                Function(p) p,
                Function(groupKey, group) New SomoResult With {
                    .PlYscode = groupKey.PlYscode,
                    .PlGubun = groupKey.PlGubun,
                    .Somo = CalculateSomo(group)
                }
            )
        End Function

        ''' <summary>
        ''' The stable OrderBy puts kinds other than '3' and '5' first, so the reported kind is one
        ''' of those whenever any exists, and '3' or '5' only when nothing else does. The total sums
        ''' only the other kinds: groups '0' = 6, '2' = −2 and '3' = −1 give kind '0' and 4, while a
        ''' code with only '5' gives kind '5' and 0.
        ''' </summary>
        Private Function CalculateFinalResults(somoResults As IEnumerable(Of SomoResult)) As IEnumerable(Of SomoResult)
            Return somoResults.GroupBy(
                Function(r) r.PlYscode,
                Function(r) r,
                Function(PlYscode, group) New With {PlYscode, group}
            ).Select(Function(t) New SomoResult With {
                .PlYscode = t.PlYscode,
                .PlGubun = t.Group.OrderBy(Function(x) If(x.PlGubun = "3" OrElse x.PlGubun = "5", 1, 0)).First().PlGubun,
                .Somo = t.Group.Where(Function(x) x.PlGubun <> "3" AndAlso x.PlGubun <> "5").Sum(Function(x) x.Somo)
            })
        End Function


        ''' <summary>
        ''' Pham, Pl에서 계산된 재고계산값 Dictionary를 구한다.
        ''' </summary>
        ''' <param name="symd"></param>
        ''' <param name="eymd"></param>
        ''' <param name="eY"></param>
        ''' <param name="changeAmountBool"></param>
        Friend Function GetDictionaryFromPham(ByVal symd As String, ByVal eymd As String, ByVal eY As Integer, Optional ByVal changeAmountBool As Boolean = False) As Task(Of Dictionary(Of String, Decimal))
            Dim result As New Dictionary(Of String, Decimal)
            ' Val reads the leading year of BaseYmd; a blank or non-numeric prefix gives 0.
            Dim sY As Integer = Val(Strings.Left(BaseYmd, 4))
            ' Records the phamsub tables that have already had TableCreate run during this call.
            Dim ht As New HashSet(Of String)
            Dim phamPls As New List(Of PhamPl)
            Dim whereSql As String = ""

            Dim ph As CsBarController = New CsBarController(parentForm.PBar)
            Dim t As Double = 0
            Dim m As Double = 0

            Try
                ' The loop runs one year past eY, so eY − sY + 2 yearly tables are tried, and
                ' years without a phamsub table are skipped.
                For m_year As Integer = sY To eY + 1       ' 처음년도에서 종료년도까지
                    Dim phamTmpName As String = $"phamsub{m_year}"
                    ' With changeAmountBool, only rows with pl_dc = '0' count as dispensed;
                    ' otherwise any row that is neither cancelled nor outage 2 counts.
                    Dim dcSql As String = If(changeAmountBool, " pl_dc = '0' ", " NOT(pl_dc = '1' OR pl_outage = 2) ")
                    Dim sb As New StringBuilder

                    If (TableManagement.Instance.Exists(modCommon.WSREC.DBDir, phamTmpName)) Then
                        If Not ht.Contains(phamTmpName) Then
                            ht.Add(phamTmpName)
                            modCommon.TableCreate(modCommon.myCon, "pham", modCommon.WSREC.DBDir, phamTmpName)
                        End If

                        Dim listYsCodeListArray As New List(Of List(Of String))

                        If ysCodes.Count > 0 Then
                            ' 250 codes give batches of 100, 100 and 50 through GetRange; with no
                            ' codes, a single empty batch runs without a code filter.
                            For j As Integer = 0 To ysCodes.Count - 1 Step 100 ' 100개씩 분리해 표시해준다.
                                listYsCodeListArray.Add(ysCodes.GetRange(j, Math.Min(100, ysCodes.Count - j)))
                            Next
                        Else
                            listYsCodeListArray.Add(New List(Of String))
                        End If

                        ' m is years × batches and is recomputed each year from the same counts,
                        ' while t keeps counting across years. With 3 years and 3 batches, m = 9
                        ' and the first step shows 1/9 × 50 + 50 ≈ 56%, so this phase fills the
                        ' upper half of the bar.
                        m = (eY + 2 - sY) * listYsCodeListArray.Count

                        For Each listYsCode As List(Of String) In listYsCodeListArray
                            t += 1
                            ' Progress is reported before the skip check, so skipped batches still
                            ' advance the bar.
                            ph.Progress(CInt(t / m * 50 + 50), 100, $"관리대장 재고량 계산중입니다. ({Math.Round(t / m * 50 + 50)}%)")

                            ' The ysCodeList filter does not depend on the batch, so it is queried once.
                            If ysCodeList.Count > 0 AndAlso listYsCode IsNot listYsCodeListArray(0) Then Continue For

                            ' Cancellation is checked once per batch, and the thrown exception is
                            ' handled by the Catch below.
                            If parentForm.cts IsNot Nothing Then
                                Dim MyToken As System.Threading.CancellationToken = parentForm.cts.Token
                                MyToken.ThrowIfCancellationRequested()
                            End If

                            ' Selects dispensed rows (kind '0') dated by pham_jojeymd within the
                            ' range, plus cancelled or outage 2 rows of kinds '2' to '5' dated by
                            ' the first eight characters of pl_dcdate. A non-empty ysCodeList
                            ' replaces the batch filter. ys is left-joined with ys_yakgu = '3' in
                            ' the ON clause, but an hyList filter on ys_etc2 keeps only rows that
                            ' matched a ys row, because unmatched rows carry NULL there.
                            whereSql = $" 
            SELECT 
              pham_auto, pl_auto, pl_chart, pl_ymd, pl_yscode, pl_gubun, pl_outage, pl_ilto, pl_oilto, pl_chongto, pl_ochongto
            FROM pham A
            JOIN {phamTmpName} B
            ON A.pham_auto = B.pl_phamauto
            LEFT JOIN ys C
            ON B.pl_yscode = C.ys_code AND C.ys_yakgu = '3'
            WHERE pl_saup IN ('01', '02', '03', '04') 
            AND pl_weibgu IN ('1', '2')              
            AND pl_chk = '0' 
            AND (({dcSql} AND pl_gubun = '0' AND pham_jojeymd >= '{SqlText(symd)}' AND pham_jojeymd <= '{SqlText(eymd)}')  
            OR ((pl_dc = '1' OR pl_outage = 2) AND pl_gubun IN ('2', '3', '4', '5') AND LEFT(pl_dcdate, 8) >= '{SqlText(symd)}' AND LEFT(pl_dcdate, 8) <= '{SqlText(eymd)}') ) 
            AND pl_del <> 'D' 
            {If(ysCodeList.Count = 0, If(listYsCode.Count > 0, $" AND pl_yscode IN ('{SqlTextList(listYsCode)}')", ""), $" AND pl_yscode IN ('{SqlTextList(ysCodeList)}')")}
            {If(hyList.Count = 0, "", $"{vbCrLf}            AND ys_etc2 IN ('{SqlTextList(hyList)}')")} "

                            Dim p As IEnumerable(Of PhamPl2) = modCommon.DpQuery(Of PhamPl2)(modCommon.myCon, whereSql, Nothing, "cs2002")
                            Dim s As IEnumerable(Of SomoResult) = CalculateSomoResults(p)
                            Dim result2 As IEnumerable(Of SomoResult) = CalculateFinalResults(s)

                            For Each r As SomoResult In result2
                                Dim newYsCode As String = r.PlYscode
                                Dim calSomo As Decimal = r.Somo
                                Dim mGubun As String = r.PlGubun

                                ' Kinds '3' and '5' reach this point only when a code has no other
                                ' kind, and they then count as zero; other totals are negated so
                                ' that dispensing lowers stock, turning a total of 4 into −4.
                                If mGubun = "3" OrElse mGubun = "5" Then
                                    calSomo = 0
                                Else
                                    calSomo = -calSomo
                                End If

                                ' Totals from every year and batch accumulate under the same key.
                                If result.ContainsKey(newYsCode) Then
                                    result(newYsCode) += calSomo
                                Else
                                    result.Add(newYsCode, calSomo)
                                End If
                            Next
                        Next
                    End If
                Next

                ph.Progress(100, 100, "")
            Catch ex As OperationCanceledException
                ' On cancel, the shared token source is disposed and cleared, and the dictionary
                ' is emptied so the caller receives no partial totals.
                modCommon.Msg("조회가 취소되었습니다.", MessageBoxButtons.OK, 1, "")

                If parentForm.cts IsNot Nothing Then
                    parentForm.cts.Dispose()
                    parentForm.cts = Nothing
                End If

                result.Clear()
            Finally
                ' This runs after the 100% update as well, so on success the bar ends at 0.
                ph.Progress(0, 100, "")
            End Try

            ' All the work has already run synchronously, so the returned Task is complete.
            Return Task.FromResult(result)
        End Function

        ''' <summary>
        ''' Adds each sumDic value into baseDic in place and creates any missing keys: {A:10} merged
        ''' with {A:−4, B:3} becomes {A:6, B:3}, and sumDic is only read.
        ''' </summary>
        Friend Sub DictionarySummary(ByVal baseDic As Dictionary(Of String, Decimal), ByVal sumDic As Dictionary(Of String, Decimal))
            For Each key As String In sumDic.Keys
                Dim inputSu As Decimal = sumDic(key)

                If baseDic.ContainsKey(key) Then
                    baseDic(key) += inputSu
                Else
                    baseDic.Add(key, inputSu)
                End If
            Next
        End Sub

        Friend Function GetDictionaryJkCodeDanga(ByVal ymd As String) As Dictionary(Of String, Decimal)
            ' Selects rows dated on or before ymd, ordered newest first within each code.
            Dim query As String = $"AND jk_ymd <= '{SqlText(ymd)}' AND jk_code IN ('{SqlTextList(ysCodes)}') ORDER BY jk_code, jk_ymd DESC"
            Dim jks As List(Of JkModel) = JkData.GetList("jk_code, jk_bodanga", query, False)
            Dim result As New Dictionary(Of String, Decimal)

            If jks.Count = 0 Then Return result

            For Each jk As JkModel In jks
                ' Only the first numeric bodanga per code is kept; given the newest-first order of
                ' the returned rows, that is the latest price on or before ymd, and a non-numeric
                ' value falls back to the next older row.
                If IsNumeric(jk.bodanga) AndAlso Not result.ContainsKey(jk.code) Then
                    result.Add(jk.code, CDec(jk.bodanga))
                End If
            Next

            Return result
        End Function
    End Class

End Class
