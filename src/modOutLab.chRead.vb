Partial Module modOutLab
    ''' <summary>
    ''' Reads one row of a chYYYYMM table into an order-line record. Columns missing from the row
    ''' keep the cleared value of chRecordClear, and NULL reads as 0 or "".
    ''' </summary>
    Public Function chReadFromRs(ByVal dR As DataRow) As modComRecord.chRecord
        ' The record is created and cleared before any column is read, so every field starts from
        ' the values chRecordClear sets.
        Dim chR As modComRecord.chRecord = New modComRecord.chRecord
        Call chRecordClear(chR)

        ' Returns the cell only when the table has the column and the cell is not DBNull; a
        ' missing column and a NULL cell both come back as Nothing, which the & "" below turns
        ' into an empty string.
        Dim ReadColumn = Function(Str As String) As Object
                             If dR.Table.Columns.Contains(Str) AndAlso Not IsDBNull(dR(Str)) Then
                                 Return dR(Str)
                             Else
                                 Return Nothing
                             End If
                         End Function

        ' Numeric columns go through Val, which reads the leading number of the text and skips
        ' spaces: "12.5kg" gives 12.5, and "" (from Nothing) gives 0.
        chR.Auto = Val(ReadColumn("ch_auto") & "")
        chR.gdAuto = Val(ReadColumn("ch_gdauto") & "")
        chR.jrAuto = Val(ReadColumn("ch_jrauto") & "")
        chR.jyAuto = Val(ReadColumn("ch_jyauto") & "")
        ' Text columns are made into a string by & "" and trimmed of outer spaces, so " A01 " is
        ' stored as "A01", and a missing or NULL value as "".
        chR.Saup = Trim(ReadColumn("ch_saup") & "")
        chR.Weibgu = Trim(ReadColumn("ch_weibgu") & "")
        chR.Chart = Trim(ReadColumn("ch_chart") & "")
        chR.Yuhyung = Trim(ReadColumn("ch_yuhyung") & "")
        chR.Jinchal = Trim(ReadColumn("ch_jinchal") & "")
        chR.Ymd = Trim(ReadColumn("ch_ymd") & "")
        chR.Gubun = Trim(ReadColumn("ch_gubun") & "")
        chR.SebuGubun = Trim(ReadColumn("ch_sebugubun") & "")
        chR.JupYmd = Trim(ReadColumn("ch_jupymd") & "")
        chR.Dup1 = Val(ReadColumn("ch_dup1") & "")
        chR.Dup = Val(ReadColumn("ch_dup") & "")
        chR.ysCode = Trim(ReadColumn("ch_yscode") & "")
        chR.Chk = Trim(ReadColumn("ch_chk") & "")
        chR.Myung = Trim(ReadColumn("ch_myung") & "")
        ' Ilto, Chongto and Haesu are read as numbers, while orderChongto further down is kept as
        ' trimmed text.
        chR.Ilto = Val(ReadColumn("ch_ilto") & "")
        chR.Chongto = Val(ReadColumn("ch_chongto") & "")
        chR.Haesu = Val(ReadColumn("ch_haesu") & "")
        chR.Gumymd = Trim(ReadColumn("ch_gumymd") & "")
        chR.subCode = Trim(ReadColumn("ch_subcode") & "")
        chR.subMyung = Trim(ReadColumn("ch_submyung") & "")
        chR.sutakChk = Trim(ReadColumn("ch_sutakchk") & "")
        chR.Jungsang = Trim(ReadColumn("ch_jungsang") & "")
        chR.Values = Trim(ReadColumn("ch_values") & "")
        chR.mCodeGubun = Trim(ReadColumn("ch_mcodegubun") & "")
        chR.SaveChk = Trim(ReadColumn("ch_savechk") & "")
        chR.Yongbup = Trim(ReadColumn("ch_yongbup") & "")
        chR.Chamgo = Trim(ReadColumn("ch_chamgo") & "")
        chR.Username = Trim(ReadColumn("ch_username") & "")
        chR.DC = Trim(ReadColumn("ch_dc") & "")
        chR.orderDay = Trim(ReadColumn("ch_orderday") & "")
        chR.orderChongto = Trim(ReadColumn("ch_orderchongto") & "")
        chR.orderNumber = Trim(ReadColumn("ch_ordernumber") & "")
        chR.durNumber = Trim(ReadColumn("ch_durnumber") & "")
        chR.psyMedi = Trim(ReadColumn("ch_psymedi") & "")
        ' The o-prefixed counts are read as numbers like Ilto, Haesu and Chongto, while oYongbup
        ' and oSutak stay text.
        chR.oIlto = Val(ReadColumn("ch_oilto") & "")
        chR.oHaesu = Val(ReadColumn("ch_ohaesu") & "")
        chR.oChongto = Val(ReadColumn("ch_ochongto") & "")
        chR.oYongbup = Trim(ReadColumn("ch_oyongbup") & "")
        chR.oSutak = Trim(ReadColumn("ch_osutak") & "")
        chR.Progress = Trim(ReadColumn("ch_progress") & "")
        chR.ProgressRtf = Trim(ReadColumn("ch_progressrtf") & "")
        chR.inDate = Trim(ReadColumn("ch_indate") & "")
        chR.acDate = Trim(ReadColumn("ch_acdate") & "")
        chR.opDate = Trim(ReadColumn("ch_opdate") & "")
        chR.acUser = Trim(ReadColumn("ch_acuser") & "")
        chR.opUser = Trim(ReadColumn("ch_opuser") & "")
        chR.acSign = Trim(ReadColumn("ch_acsign") & "")
        chR.opSign = Trim(ReadColumn("ch_opsign") & "")
        chR.acCert = Trim(ReadColumn("ch_accert") & "")
        chR.opCert = Trim(ReadColumn("ch_opcert") & "")
        chR.Etc1 = Trim(ReadColumn("ch_etc1") & "")
        chR.Etc2 = Trim(ReadColumn("ch_etc2") & "")
        chR.Etc3 = Trim(ReadColumn("ch_etc3") & "")
        chR.Etc4 = Trim(ReadColumn("ch_etc4") & "")
        chR.Etc5 = Trim(ReadColumn("ch_etc5") & "")
        chR.Etc6 = Trim(ReadColumn("ch_etc6") & "")
        chR.Etc7 = Trim(ReadColumn("ch_etc7") & "")
        chR.Etc8 = Trim(ReadColumn("ch_etc8") & "")
        chR.Etc9 = Trim(ReadColumn("ch_etc9") & "")
        chR.Etc10 = Trim(ReadColumn("ch_etc10") & "")

        ' The filled record is returned through the function name; a row with none of these
        ' columns still gives a record with 0 or "" in every field assigned above.
        chReadFromRs = chR
    End Function
End Module
