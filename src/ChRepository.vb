' Reads and updates prescription rows stored in monthly tables named ch plus a year and month, and
' for lab-linked queries the matching la table of the same month. Instance methods act on the
' table given to the constructor, while shared methods take the table name or build it from a date
' on each call. Most queries skip rows with ch_dc = '1'. GetYakgukCheckedAllByOrderday reaches
' across several monthly tables, caches which tables exist in this instance, and unions the
' per-month queries into one statement.
Imports cspDrawPrint
Imports System.Text
Imports ConvenientLib.Utils
Imports ConvenientLib.Utils.DbUtil
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Helper
Imports cspControls
Imports cspModCommon
Public Class ChRepository

    ''' <summary>
    ''' Table name spliced into the instance update and upload queries. Only the one-argument
    ''' constructor sets it.
    ''' </summary>
    Private ReadOnly _chTbl As String
    
    ''' <summary>
    ''' Created on first use. Maps a monthly table name to whether that table exists, so each table
    ''' is looked up once per instance.
    ''' </summary>
    Private _existTableDict As Dictionary(Of String, Boolean)
    Private ReadOnly Property ExistTableDict As Dictionary(Of String, Boolean)
        Get
            If _existTableDict Is Nothing Then
                _existTableDict = New Dictionary(Of String, Boolean)
            End If
            Return _existTableDict
        End Get
    End Property
    
    Public Sub New()        
    End Sub
    
    Public Sub New(chTbl as String)
        _chTbl = chTbl
    End Sub

    ''' <summary>
    ''' Marks one row as saved. A row with ch_dc = '1' is left unchanged because of the second
    ''' condition.
    ''' </summary>
    Public Sub UpdateSaveChk(chAuto as Long)
        Dim cSQL As String = $"
UPDATE {_chTbl} SET 
  ch_savechk = '1' 
WHERE ch_auto = {chAuto}  
AND ch_dc <> '1' "
        My_EXECUTE(myCon, cSQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' barNo is escaped with SqlString and written as a quoted literal. chAuto is inlined as a
    ''' number.
    ''' </summary>
    Public Sub UpdateDurNumber(chAuto As Long, barNo As String)
        Dim cSQL As String = $"
UPDATE {_chTbl} SET 
  ch_durnumber = '{SqlString(barNo)}' 
WHERE ch_auto = {chAuto} 
AND ch_dc <> '1' "
        My_EXECUTE(myCon, cSQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Builds only a condition tail that begins with AND, and ChData.GetList combines it with the
    ''' table and "*". An ending of "0" keeps unsaved rows, "1" keeps saved rows, and any other
    ''' value adds no save filter.
    ''' </summary>
    Public Function GetModelsOutlabUpload(sYmd As String, eYmd As String, ending As String, yoyangkiho As String) As List(Of ChModel)
        Dim cSQL As String = $"
AND ch_gubun = '03' 
AND ch_sutakchk = '1' 
AND ch_ymd >= '{SqlString(sYmd)}' 
AND ch_ymd <= '{SqlString(eYmd)}'
AND ch_mcodegubun = 'J' 
AND ch_dc <> '1' "

        Select Case ending
            Case "0"
                cSQL += "
AND ch_savechk <> '1' "

            Case "1"
                cSQL += "
AND ch_savechk = '1' "

        End Select
        '// 2016-05-12 각 사별로 정렬순서로 처리해야 한다는 얘기가 있어서 추가
        '// 2016-08-23 수정, 순서는 유형(약국/주사/중앙공급실)순이므로 YScode로 추가
        Select Case yoyangkiho
            ' For these two yoyangkiho values, ch_yscode is added to the sort just before ch_auto.
            ' Every other value sorts without it.
            Case "41344502", "41388127"
                cSQL += "
ORDER BY ch_ymd ASC, ch_chart ASC, ch_saup ASC, ch_weibgu ASC, ch_yuhyung ASC, ch_yscode ASC, ch_auto ASC "
            Case Else
                cSQL += "
ORDER BY ch_ymd ASC, ch_chart ASC, ch_saup ASC, ch_weibgu ASC, ch_yuhyung ASC, ch_auto ASC "
        End Select

        Return ChData.GetList(_chTbl, "*", cSQL)
    End Function

    ''' <summary>
    ''' Summarizes ch_chk over rows with ch_gubun '01' for one saup, chart, weibgu and yuhyung. It
    ''' covers every month from sYmd to eYmd and returns the pair (etc1, etc2).
    ''' </summary>
    Public Function GetYakgukCheckedAllByOrderday(saup As String, chart As String, weibgu As String, yuhyung As String, orderdays As List(Of String),
                                                  sYmd As String, eYmd As String) As (String, String)
        Dim tables As New List(Of String)
        For Each ym As Date In DateUtils.LoopMonthRange(getDate(sYmd), getDate(eYmd))
            Dim table As String = $"ch{ym:yyyyMM}"
            Dim exist = False
            ' The first answer for a table is cached. Later calls on this instance reuse it, so a
            ' table created after that first check stays skipped for the life of the instance.
            If ExistTableDict.TryGetValue(table, exist) = False Then
                exist = TableExists(WSREC.DBDir, table)
                ExistTableDict.Item(table) = exist
            End If

            If exist = False Then
                Continue For
            End If
            ' Rows with ch_dc = '1' still count when ch_outage is '3' and ch_joje is '1'.
            Dim cSql As String = $"SELECT ch_chk FROM {table}
WHERE ch_gubun = '01'
AND ch_saup = @Saup
AND ch_chart = @Chart
AND ch_weibgu = @Weibgu
AND ch_yuhyung = @Yuhyung
AND ch_ymd >= @Symd
AND ch_ymd <= @Eymd
AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_outage = '3' AND ch_joje = '1'))"
            ' An empty orderdays list adds no order-day filter. Otherwise each value is escaped
            ' and inlined into a literal IN list.
            If orderdays.Count > 0 Then
                cSql += $"
AND ch_orderday IN ('{String.Join("','", orderdays.Select(Function(orderday) SqlString(orderday)))}')"
            End If

            ' 중앙공급실 처방 중 인수완료 처방은 제외한다.
            If WSREC.IsPickupSend Then
                cSql &= "
AND ch_etc3 <> '2' "
            End If
            tables.Add(cSql)
        Next

        ' When none of the monthly tables exists, the method returns ("0","0") without querying.
        If tables.Count = 0 Then
            Return ("0", "0")
        End If

        Dim hasRecord = False
        Dim notcheckAll = False
        ' Every month's query uses the same named parameters, so the single anonymous object binds
        ' all of them after the UNION ALL join.
        Dim sSql = String.Join(vbCrLf + "UNION ALL" + vbCrLf, tables)
        Dim viewChList = DpQuery(Of ChartRecord)(myCon, sSql, New With {saup, chart, weibgu, yuhyung, sYmd, eYmd}).ToList()
        ' The loop stops as soon as both a '0' and a '1' have been seen, because after that the
        ' result cannot change.
        For Each ch As ChartRecord In viewChList
            If ch.Chk = "0" Then
                hasRecord = True
            End If
            If ch.Chk = "1" Then
                notcheckAll = True
            End If

            If hasRecord AndAlso notcheckAll Then
                Exit For
            End If
        Next

        Dim etc1 as String = "0"
        Dim etc2 as String = "0"
        ' Traced outcomes: seeing both '0' and '1' gives ("0","1"); seeing only '1' gives
        ' ("1","2"); seeing only '0', or no rows at all, gives ("0","0").
        If hasRecord AndAlso notcheckAll Then
            etc2 = "1"
        Else If hasRecord = False Then
            If notcheckAll Then
                etc1 = "1"
                etc2 = "2"
            End If
        End If

        Return (etc1, etc2)
    End Function

    Public Shared Function GetPacsModel(ymd as String, jrAuto As Long,jyAuto as Long,chAuto as Long, chGubun as String, sebuGubun As String) As ChartRecord
        ' The table is chosen from the first six characters of ymd, which are the year and month.
        Dim chTbl As String = $"ch{Left(ymd,6)}"
        ' Matches only rows with ch_mcodegubun 'M' and returns the first one.
        Dim sSql = $"
  SELECT ch_yscode, ch_myung, ch_chamgo, ch_indate FROM {chTbl}
  WHERE ch_auto = @chAuto  
  AND ch_jrauto = @jrAuto  
  AND ch_jyauto = @jyAuto
  AND ch_gubun = @chGubun 
  AND ch_sebugubun = @sebuGubun  
  AND ch_mcodegubun = 'M'  
  AND ch_dc <> '1' "

        Dim parameters = New With {chAuto, jrAuto, jyAuto, chGubun, sebuGubun}
        Return DpQueryFirst(Of ChartRecord)(myCon, sSql, parameters)
    End Function

    Public Shared Function GetChAndLa(gd As VisitRecord) As List(Of ChLaModel)
        Dim chTbl = "ch" & Left(gd.Ymd, 6)
        Dim laTbl = "la" & Left(gd.Ymd, 6)
        ' The left join keeps ch rows that have no lab row. Because la_dc is tested in the ON
        ' clause, a canceled lab row only empties the lab side of the result instead of removing
        ' the ch row.
        Dim sSql As String = $" SELECT * FROM {chTbl} LEFT JOIN {laTbl} ON ch_gdauto = la_gdauto AND ch_auto = la_chauto AND la_dc <> '1' 
                        WHERE ch_gdauto = @Auto
                        AND ch_chart = @Chart
                        AND ch_ymd = @Ymd 
                        AND ch_gubun = '03'
                        AND ch_sebugubun = @SebuGubun
                        AND ( ch_mcodegubun = 'J' or ch_mcodegubun = 'M' ) 
                        AND ch_dc <> '1' 
                        ORDER BY ch_yuhyung ASC, ch_jinchal ASC, ch_gubun ASC, ch_dup1 ASC, la_dup ASC "
        DapperUtil.FormatSql(sSql, New With {gd.Auto, gd.Chart, gd.Ymd, gd.SebuGubun})
        ' Each result row is mapped to a ChartRecord and a LabResult, with la_auto given as the
        ' split column between them, and the two are paired in one ChLaModel.
        Return DpQuery(Of ChartRecord, LabResult, ChLaModel)(myCon, sSql, Function(ch, la) New ChLaModel() With {
                                            .Chart = ch,
                                            .Lab = la
                                            }, New With {gd.Auto, gd.Chart, gd.Ymd, gd.SebuGubun}, "cs2002", "la_auto")
    End Function

    ''' <summary>
    ''' Same query as the overload above, except ch_gubun comes from the gubun argument instead of
    ''' being fixed to '03'.
    ''' </summary>
    Public Shared Function GetChAndLa(gd As VisitRecord, gubun As String) As List(Of ChLaModel)
        Dim chTbl = "ch" & Left(gd.Ymd, 6)
        Dim laTbl = "la" & Left(gd.Ymd, 6)
        Dim sSql As String = $" SELECT * FROM {chTbl} LEFT JOIN {laTbl} ON ch_gdauto = la_gdauto AND ch_auto = la_chauto AND la_dc <> '1' 
                        WHERE ch_gdauto = @Auto
                        AND ch_chart = @Chart
                        AND ch_ymd = @Ymd 
                        AND ch_gubun = @Gubun
                        AND ch_sebugubun = @SebuGubun
                        AND ( ch_mcodegubun = 'J' or ch_mcodegubun = 'M' ) 
                        AND ch_dc <> '1' 
                        ORDER BY ch_yuhyung ASC, ch_jinchal ASC, ch_gubun ASC, ch_dup1 ASC, la_dup ASC "
        DapperUtil.FormatSql(sSql, New With {gd.Auto, gd.Chart, gd.Ymd, gubun, gd.SebuGubun})
        Return DpQuery(Of ChartRecord, LabResult, ChLaModel)(myCon, sSql, Function(ch, la) New ChLaModel() With {
                                            .Chart = ch,
                                            .Lab = la
                                            }, New With {gd.Auto, gd.Chart, gd.Ymd, gubun, gd.SebuGubun}, "cs2002", "la_auto")
    End Function

    ''' <summary>
    ''' On any exception the SQL is logged through ErrLog2 and Nothing is returned. Callers
    ''' therefore have to handle Nothing as well as an empty list.
    ''' </summary>
    Public Shared Function GetChData(chTbl As String, gd As VisitRecord, ysCodes As List(Of String), nProcess As String) As List(Of ChartRecord)

        Dim sSql As New StringBuilder
        Try
            sSql.Append($"
    SELECT * 
    FROM {chTbl}
    WHERE ch_saup = @Saup
    AND ch_weibgu = @Weibgu
    AND ch_chart = @Chart
    AND ch_yuhyung = @Yuhyung
    AND ch_jinchal = @Jinchal
    AND ch_ymd = @Ymd
    AND ch_gubun = @Gubun
    AND ch_sebugubun = @SebuGubun")
            ' The null-conditional check treats both Nothing and an empty ysCodes list as no code
            ' filter.
            If ysCodes?.Count > 0 Then
                sSql.Append($" AND ch_yscode IN ('{String.Join("','", ysCodes.Select(Function(ysCode) SqlString(ysCode)))}')")
            End If
            sSql.Append(" AND (ch_mcodegubun = 'J' OR ch_mcodegubun = 'M')")

            ' nProcess is trimmed first. "0" or "1" filters on ch_chk, and any other value returns
            ' rows of both states.
            Select Case Trim(nProcess)
                Case "0"
                    sSql.Append(" AND ch_chk = '0'")
                Case "1"
                    sSql.Append(" AND ch_chk = '1'")
            End Select

            sSql.Append(" AND ch_dc <> '1'")
            sSql.Append(" ORDER BY ch_dup1 ASC")
            Return DpQuery(Of ChartRecord)(myCon, sSql.ToString, New With {gd.Saup, gd.Weibgu, gd.Chart, gd.Yuhyung, gd.Jinchal, gd.Ymd, gd.Gubun, gd.SebuGubun}).ToList()
        Catch ex As Exception
            ErrLog2(sSql.ToString, True)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns every non-canceled row of the visit that has the given jgubun.
    ''' </summary>
    Public Shared Function FindbyGdAuto(chTbl As String, gdAuto As Double, jgubun As String) As List(Of ChartRecord)
        Dim sSql = $"   
    SELECT * 
    FROM {chTbl}
    WHERE ch_gdauto = @GdAuto 
    AND ch_jgubun = @Jgubun 
    AND ch_dc <> '1' "
        Return DpQuery(Of ChartRecord)(myCon, sSql, New With {gdAuto, jgubun}).ToList()
    End Function
    
    Public Shared Function GetChListByGdAuto(ymd As String, gdAuto As Double, Optional isDc As Boolean = False) As List(Of ChartRecord)
        Dim chTbl As String = $"ch{Left(ymd,6)}"
        Dim sSql = $"   
    SELECT * 
    FROM {chTbl}
    WHERE ch_gdauto = @GdAuto "

        ' With isDc set to True, canceled rows are returned too.
        If isDc = False Then 
            sSql &= " AND ch_dc <> '1' "
        End If
        
        Return DpQuery(Of ChartRecord)(myCon, sSql, New With {gdAuto}).ToList()
    End Function

    Public Shared Function FindbyjyAuto(chTbl As String, gubun As String, jyAuto As Double, jgubun As String) As ChartRecord
        Dim sSql = $"   
    SELECT * 
    FROM {chTbl}
    WHERE ch_jyAuto = @JyAuto
    AND ch_gubun = @Gubun
    AND ch_jgubun = @Jgubun 
    AND ch_dc <> '1' "
        ' Returns only the first match, with no ORDER BY deciding which row that is.
        Return DpQueryFirst(Of ChartRecord)(myCon, sSql, New With {jyAuto, gubun, jgubun})
    End Function

    Public Shared Function GetChAutoList(chTbl As String, gubun As String, gdAuto As Integer) As List(Of Integer)
        Dim sSql = $"   
    SELECT ch_auto 
    FROM {chTbl}
    WHERE ch_gdauto = @gdAuto 
    AND ch_gubun = @Gubun
    AND ch_dc <> '1' "
        ' Returns only the ch_auto values of non-canceled rows with the given gdauto and ch_gubun.
        Return DpQuery(Of Integer)(myCon, sSql, New With {gdAuto, gubun})
    End Function

End Class
