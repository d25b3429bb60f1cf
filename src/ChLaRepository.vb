' Reads chart rows joined to their lab rows for one visit over a range of days, taking the lab
' table name and deriving the chart table name from it. GetJoinReceipt returns one ChLaModel per
' joined row. GetJoinReceiptList instead folds the rows into one ChLaJoin per chart record, each
' holding its list of lab rows. Both apply the same visit, date and nProcess filters, and both
' skip rows whose dc flag is '1' on either side.
Imports System.Text
Imports cspModels.Cs2002
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class ChLaRepository

    Public Shared Function GetJoinReceipt(laTbl As String, symd As String, eymd As String,
                                          gd As VisitRecord, nProcess As String) As List(Of ChLaModel)

        ' Every "la" in the name becomes "ch", so a lab table pairs with the chart table carrying
        ' the same suffix; for example "laABC" gives "chABC".
        Dim chTbl = Replace(laTbl, "la", "ch")
        Dim sql As New StringBuilder
        ' Chart columns are listed first and la_auto opens the lab columns. Rows are split at
        ' la_auto, so a column moved across that boundary would be mapped onto the wrong object.
        sql.Append("SELECT ch_auto, ch_gdauto, ch_jrauto, ch_jyauto, ch_saup, ch_weibgu, ch_chart, ch_yuhyung, ch_jinchal, ch_ymd 
, ch_gubun, ch_sebugubun, ch_jupymd, ch_dup1, ch_dup, ch_yscode, ch_chk, ch_myung, ch_ilto, ch_chongto 
, ch_haesu, ch_gumymd, ch_subcode, ch_submyung, ch_sutakchk, ch_jungsang, ch_values, ch_mcodegubun, ch_savechk, ch_yongbup 
, ch_chamgo, ch_username, ch_dc, ch_orderday, ch_orderchongto, ch_oilto, ch_ohaesu, ch_ochongto, ch_oyongbup, ch_osutak 
, ch_progress, ch_progressrtf, ch_indate, ch_acdate, ch_opdate, ch_acuser, ch_opuser, ch_accert, ch_opcert, ch_etc1 
, ch_etc2, ch_etc3, ch_etc4, ch_etc5, ch_etc6, ch_etc7, ch_etc8, ch_etc9, ch_etc10, ch_ordernumber 
, ch_durnumber, ch_psymedi, ch_dursend, ch_etc11, ch_etc12, ch_etc13, ch_etc14, ch_etc15, ch_addorder, ch_hcode 
, ch_outage, ch_joje, ch_bubcode, ch_buchk, ch_buuser, ch_budate, ch_etc16, ch_etc17, ch_etc18, ch_etc19 
, ch_etc20, ch_jgubun, ch_ordercount, 
  la_auto, la_gdauto, la_chauto, la_jyauto, la_key, la_dup, la_barno, la_yscode, la_subcode, la_submyung 
, la_chk, la_beginymd, la_finishymd, la_values, la_jungsang, la_chamgo, la_abnormal, la_danwi, la_equipno, la_equipcomputer 
, la_equiplink, la_midcode, la_sampletype, la_labs, la_linkno, la_bartype, la_username, la_etc1, la_etc2, la_etc3 
, la_etc4, la_etc5, la_dc, la_indate, la_acdate, la_opdate, la_acuser, la_opuser, la_acsign, la_opsign 
, la_accert, la_opcert, la_etc6, la_etc7, la_etc8, la_etc9, la_etc10 
")

        sql.Append($"FROM {chTbl} 
                  INNER JOIN {laTbl}
                  ON ch_auto = la_chauto AND la_dc <> '1' AND ch_dc <> '1'")

        sql.Append(" 
    WHERE ch_gdauto = @auto
    AND ch_saup = @saup
    AND ch_weibgu = @weibgu
    AND ch_chart = @chart
    AND ch_yuhyung = @yuhyung
    AND ch_jinchal = @jinchal
    AND ch_gubun = @gubun
    AND ch_sebugubun = @SebuGubun")

        sql.Append(" and ch_ymd >= @symd")
        sql.Append(" and ch_ymd <= @eymd")

        ' Only "0" and "1" narrow by la_etc4: "0" drops lab rows flagged '1', and "1" keeps only
        ' those. Any other value, including empty, applies no la_etc4 filter.
        Select Case Trim(nProcess)
            Case "0"
                sql.Append(" AND la_etc4 <> '1'")
            Case "1"
                sql.Append(" AND la_etc4 = '1'")
        End Select

        DapperMapper.SetTypeMap({GetType(ChLaModel)})

        ' The anonymous object supplies gd's visit keys and the two date bounds as the @
        ' parameters. la_auto is named as the split column between ChartRecord and LabResult.
        Return DpQuery(Of ChartRecord, LabResult, ChLaModel)(myCon, sql.ToString,
            Function(ch, la) New ChLaModel With {
            .Chart = ch,
            .Lab = la
        },
        New With {gd.Auto, gd.Saup, gd.Weibgu, gd.Chart, gd.Yuhyung, gd.Jinchal, gd.Gubun, gd.SebuGubun, symd, eymd},
        "cs2002", "la_auto").ToList

    End Function

    Public Shared Function GetJoinReceiptList(laTbl As String, symd As String, eymd As String,
                                              gd As VisitRecord, nProcess As String) As List(Of ChLaJoin)
        Dim chTbl = Replace(laTbl, "la", "ch")

        Dim sql As New StringBuilder
        sql.AppendLine("SELECT * ")

        sql.AppendLine($"FROM {chTbl} AS ch ")
        sql.AppendLine($"INNER JOIN {laTbl} AS la ON ch.ch_auto = la.la_chauto ")
        sql.AppendLine("WHERE ch.ch_dc <> '1'")
        sql.AppendLine("And la.la_dc <> '1' ")
        sql.AppendLine("AND ch.ch_gdauto = @auto ")
        sql.AppendLine("AND ch.ch_saup = @saup ")
        sql.AppendLine("AND ch.ch_weibgu = @weibgu ")
        sql.AppendLine("AND ch.ch_chart = @chart ")
        sql.AppendLine("AND ch.ch_yuhyung = @yuhyung ")
        sql.AppendLine("AND ch.ch_jinchal = @jinchal ")
        sql.AppendLine("AND ch.ch_gubun = @gubun ")
        sql.AppendLine("AND ch_sebugubun = @SebuGubun ")
        ' BETWEEN is inclusive, so it gives the same bounds as the >= and <= pair in
        ' GetJoinReceipt.
        sql.AppendLine("AND ch.ch_ymd BETWEEN @symd AND @eymd ")

        Select Case Trim(nProcess)
            Case "0"
                sql.AppendLine("AND la.la_etc4 <> '1' ")
            Case "1"
                sql.AppendLine("AND la_etc4 = '1' ")
        End Select

        ' Sorting by barcode, then ch_dup1, fixes the order in which lab rows are appended to each
        ' LaList. It also fixes the order in which chart records first appear in the result.
        sql.AppendLine("ORDER BY la.la_barno, ch.ch_dup1")

        DapperMapper.SetTypeMap({GetType(ChLaJoin)})

        ' Local to each call and keyed by chart record auto, so each chart record gets one
        ' ChLaJoin however many lab rows join to it.
        Dim dict = New Dictionary(Of Integer, ChLaJoin)

        ' The mapper returns the same ChLaJoin for every lab row of a chart record, so the raw
        ' sequence repeats it; Distinct collapses those repeats to one entry per chart record.
        Return DpQuery(Of ChartRecord, LabResult, ChLaJoin)(myCon, sql.ToString,
        Function(ch, la)

            Dim groupKey = ch.Auto

            If Not dict.ContainsKey(groupKey) Then
                dict(groupKey) = New ChLaJoin With {.ChartRecord = ch, .LaList = New List(Of LabResult)}
            End If

            ' For example, with three lab rows for one chart record the mapper runs three times on
            ' one ChLaJoin, and its LaList ends with three entries.
            dict(groupKey).LaList.Add(la)

            Return dict(groupKey)

        End Function,
        New With {gd.Auto, gd.Saup, gd.Weibgu, gd.Chart, gd.Yuhyung, gd.Jinchal, gd.Gubun, gd.SebuGubun, symd, eymd},
        "cs2002", "la_auto").Distinct().ToList

    End Function

End Class
