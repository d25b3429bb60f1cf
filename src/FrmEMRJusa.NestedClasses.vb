Imports cspModCommon.modCommon
Imports cspModComRecord

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Every field here is Shared, so all code reading these selectors sees the same delegates no
    ''' matter which instance it holds.
    ''' </summary>
    <Serializable>
    Friend NotInheritable Class ChartDelegateCache
        Public Shared ReadOnly Instance As New ChartDelegateCache()
        ''' <summary>
        ''' These delegate fields hold Nothing until something assigns them, so invoking one before
        ''' that throws a NullReferenceException.
        ''' </summary>
        Public Shared ChartSelector As Func(Of chYakgukRecord, String)
        Public Shared GroupKeySelector As Func(Of IGrouping(Of String, chYakgukRecord), String)
        Public Shared AutoValueSelector As Func(Of chYakgukRecord, Double)
        Public Shared ChartTextSelector As Func(Of chYakgukRecord, String)

        ''' <summary>
        ''' Its signature matches ChartSelector, so Instance.GetChart can be assigned as that
        ''' delegate.
        ''' </summary>
        Friend Function GetChart(t As chYakgukRecord) As String
            Return t.Chart
        End Function
    End Class

    Friend NotInheritable Class ListLoadState
        Public CheckedCharts As List(Of String)
        Public WardStations As Dictionary(Of String, String)
        Public Owner As FrmEMRJusa

        ''' <summary>
        ''' Owner is not copied, so it has to be assigned separately before FillSheet runs.
        ''' </summary>
        Public Sub New(other As ListLoadState)
            If other IsNot Nothing Then
                CheckedCharts = other.CheckedCharts
                WardStations = other.WardStations
            End If
        End Sub

        ''' <summary>
        ''' Rows are written only when SheetIndex is the active sheet; otherwise just the tab label
        ''' changes. For example, a label L with 3 rows becomes "L(3)" and with 0 rows stays "L".
        ''' Owner, CheckedCharts and WardStations must be set before calling.
        ''' </summary>
        Friend Sub FillSheet(dR As DataRow(), SheetIndex As Integer, DaegiGubun As String)

            Owner.sprList.Sheets(SheetIndex).SheetName = IIf(dR.Length = 0, DaegiGubun, DaegiGubun & "(" & dR.Length & ")")

            If Owner.sprList.ActiveSheetIndex = SheetIndex Then
                With Owner.sprList.ActiveSheet

                    ' Existing rows are not cleared here, so with zero rows the sheet keeps
                    ' whatever it already showed.
                    If 0 < dR.Length Then
                        For row As Integer = 0 To UBound(dR)
                            Dim v_gdrecord As New modComRecord.gdRecord

                            ' Appending "" turns DBNull into an empty string before Trim. gd_auto
                            ' here and gd_jrauto below are assigned as they come, without that
                            ' conversion.
                            v_gdrecord.Auto = dR(row).Item("gd_auto")
                            v_gdrecord.Ymd = Trim(dR(row).Item("gd_ymd") & "")
                            v_gdrecord.Saup = Trim(dR(row).Item("gd_saup") & "")
                            v_gdrecord.Chart = Trim(dR(row).Item("gd_chart") & "")
                            v_gdrecord.Suname = Trim(dR(row).Item("gd_suname") & "")
                            v_gdrecord.Yuhyung = Trim(dR(row).Item("gd_yuhyung") & "")
                            v_gdrecord.Sex = Trim(dR(row).Item("gd_sex") & "")
                            v_gdrecord.Nai = Trim(dR(row).Item("gd_nai") & "")
                            v_gdrecord.Time = Trim(dR(row).Item("gd_time") & "")
                            v_gdrecord.Jinchal = Trim(dR(row).Item("gdjinchal") & "")
                            v_gdrecord.bsCode = Trim(dR(row).Item("gd_bscode") & "")
                            v_gdrecord.Weibgu = Trim(dR(row).Item("gd_weibgu") & "")
                            v_gdrecord.Gubun = Trim(dR(row).Item("gd_gubun") & "")
                            v_gdrecord.sebuGubun = Trim(dR(row).Item("gd_sebugubun") & "")
                            v_gdrecord.Chamgo = Trim(dR(row).Item("gd_chamgo") & "")
                            v_gdrecord.jrAuto = dR(row).Item("gd_jrauto")
                            Dim v_okChk As String = Trim(dR(row).Item("gd_okchk") & "")
                            Dim v_snChk As String = Trim(dR(row).Item("gd_snchk") & "")
                            Dim v_erChk As String = Trim(dR(row).Item("gd_erchk") & "")
                            Dim v_spChk As String = Trim(dR(row).Item("gd_spchk") & "")
                            Dim v_teChk As String = Trim(dR(row).Item("gd_techk") & "")
                            Dim v_orderDay As String = Trim(dR(row).Item("Orderday") & "")

                            ' Rows grow in blocks of 100 as needed. With 250 records on a sheet of
                            ' 0 rows, growth happens at row 0 (to 100), row 100 (to 200) and row
                            ' 200 (to 300).
                            If .RowCount <= row Then
                                .RowCount += 100
                            End If
                            ' The record is kept in the Tag of column 0 so later code can read the
                            ' whole gdRecord back from the row.
                            .Cells(row, 0).Tag = v_gdrecord
                            ' A matching chart only turns the checkbox on. CheckedCharts must not
                            ' be Nothing.
                            If CheckedCharts.Contains(v_gdrecord.Chart) Then
                                .Cells(row, 0).Value = True
                            End If

                            .Cells(row, 1).Value = v_gdrecord.Suname
                            .Cells(row, 2).Value = v_gdrecord.Yuhyung
                            .Cells(row, 3).Value = v_gdrecord.Sex
                            .Cells(row, 4).Value = v_gdrecord.Nai
                            .Cells(row, 5).Value = v_gdrecord.Jinchal
                            ' With btnAll checked, column 6 shows inpatient or outpatient by
                            ' Weibgu. Otherwise it shows payment status, with unpaid rows in red.
                            If Owner.btnAll.Checked = True Then
                                .Cells(row, 6).Value = IIf(v_gdrecord.Weibgu = "1", "입원", "외래")
                            Else
                                .Cells(row, 6).Value = IIf(v_snChk = "1", "수납", "미수납")
                                If v_snChk <> "1" Then
                                    .Cells(row, 6).ForeColor = Color.Red
                                End If
                            End If
                            .Cells(row, 7).Value = WardStationSeek(v_gdrecord.bsCode, WardStations)

                            If v_erChk = "1" Then
                                .Cells(row, 8).Value = "ER 환자"
                                .Cells(row, 8).ForeColor = System.Drawing.Color.FromArgb(192, 0, 192)
                            End If
                            .Cells(row, 9).Value = v_gdrecord.Time
                            .Cells(row, 10).Value = v_gdrecord.Ymd
                            ' The two codes are concatenated without a separator, so "02" and "1"
                            ' display as "021".
                            .Cells(row, 11).Value = v_gdrecord.Gubun & v_gdrecord.sebuGubun
                            .Cells(row, 12).Value = v_gdrecord.Chamgo
                            .Cells(row, 13).Value = Trim(dR(row).Item("gd_username") & "")
                            .Cells(row, 14).Value = v_gdrecord.Auto
                            .Cells(row, 15).Value = v_gdrecord.Saup
                            .Cells(row, 16).Value = v_gdrecord.jrAuto
                            .Cells(row, 17).Value = v_orderDay
                            .Cells(row, 18).Value = v_gdrecord.Chart


                            ' Only one highlight applies, in this priority: spChk gives orange on
                            ' columns 0-7, then teChk gives pink, then okChk gives blue text on
                            ' columns 0-5.
                            If v_spChk = "1" Then
                                .Cells(row, 0, row, 7).BackColor = Color.FromArgb(255, 128, 0)
                            ElseIf v_teChk = "1" Then            '예정음영
                                .Cells(row, 0, row, 7).BackColor = Color.FromArgb(255, 192, 192)
                            ElseIf v_okChk = "1" Then           '완료음영
                                .Cells(row, 0, row, 5).ForeColor = Color.Blue
                            End If
                        Next
                    End If
                End With
            End If

        End Sub
    End Class

    ''' <summary>
    ''' Query keeps the text of the last statement built, so after UpdateJyCheck with the second
    ''' update it holds the ji statement.
    ''' </summary>
    Friend NotInheritable Class CheckUpdater
        Public Query As String

        Public Sub New(other As CheckUpdater)
            If other IsNot Nothing Then
                Query = other.Query
            End If
        End Sub

        ''' <summary>
        ''' The first six characters of chRecord.Date (year and month) choose the monthly table. A
        ''' Date in yyyyMMdd form targets jyyyyyMM.
        ''' </summary>
        Friend Sub UpdateJyCheck(gschk As String, chRecord As chYakgukRecord, jyAutoStr As String)

            '약국자료 update
            Query = " UPDATE jy" & Mid(chRecord.Date, 1, 6) & " SET "

            Query = Query & " jy_gschk =  '" & gschk & "' "

            ' jyAutoStr goes straight into IN (...). It must be a non-empty comma-separated list
            ' of values, or the statement is not valid SQL.
            Query = Query & " WHERE jy_auto IN (" & jyAutoStr & ") "
            Query = Query & " AND jy_saup = '" & chRecord.Saup & "' "
            Query = Query & " AND jy_weibgu = '" & chRecord.WriteGroup & "' "
            Query = Query & " AND jy_chart = '" & chRecord.Chart & "' "
            Query = Query & " AND jy_yuhyung = '" & chRecord.InsuranceType & "' "
            Query = Query & " AND jy_jinchal = '" & chRecord.Jinchal & "' "
            Query = Query & " AND jy_ymd = '" & chRecord.Date & "'"
            ' Rows whose jy_dc is '1' are never updated.
            Query &= " AND jy_dc <> '1' "

            ' This runs against the database path for the record's Saup, not WSREC.DBDir.
            My_EXECUTE(myCon, Query, WSREC.JinryoDir & chRecord.Saup)

            ' The ji table is updated too, but only when Setup204 is "Y" and WriteGroup is "1". It
            ' matches jy_oauto against the same list, so the values in jyAutoStr must also be
            ' valid there.
            If UCase(WSREC.Setup204) = "Y" And
                Trim(chRecord.WriteGroup) = "1" Then
                Query = " UPDATE ji" & Mid(chRecord.Date, 1, 6) & " SET "
                Query = Query & " jy_gschk =  '" & gschk & "' "

                Query = Query & " WHERE jy_oauto IN (" & jyAutoStr & ") "

                Query = Query & " AND jy_saup = '" & chRecord.Saup & "' "
                Query = Query & " AND jy_weibgu = '" & chRecord.WriteGroup & "' "
                Query = Query & " AND jy_chart = '" & chRecord.Chart & "' "
                Query = Query & " AND jy_yuhyung = '" & chRecord.InsuranceType & "' "
                Query = Query & " AND jy_jinchal = '" & chRecord.Jinchal & "' "
                Query = Query & " AND jy_ymd = '" & chRecord.Date & "'"
                Query &= " AND jy_dc <> '1' "

                My_EXECUTE(myCon, Query, WSREC.JinryoDir & chRecord.Saup)

            End If
        End Sub


        Friend Sub UpdateChCheck(chchk As String, chRecord As chYakgukRecord, chAutoStr As String)

            Query = " UPDATE ch" & Mid(chRecord.Date, 1, 6) & " SET "
            ' ch_joje is set only when completing ("1"). Any other chchk leaves ch_joje as it was.
            If chchk = "1" Then
                Query &= " ch_joje = '1', "
            End If

            Query = Query & " ch_chk = '" & chchk & "' , "
            ' The timestamp comes from the database server's now() as 14 characters
            ' (yyyyMMddHHmmss), not from the client clock.
            Query &= " ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            ' These fields are reset on every call, whatever chchk is.
            Query &= " ch_submyung = '' ,"
            Query &= " ch_sutakchk = '' ,"
            Query &= " ch_jungsang = '0' ,"
            Query &= " ch_values = '0' ,"
            Query &= " ch_savechk = '' ,"
            Query = Query & " ch_opuser = '" & jUsrR.ID & "' "

            Query = Query & " WHERE ch_saup = '" & chRecord.Saup & "'"
            Query = Query & " AND ch_weibgu = '" & chRecord.WriteGroup & "'"
            Query = Query & " AND ch_chart = '" & chRecord.Chart & "'"
            Query = Query & " AND ch_yuhyung = '" & chRecord.InsuranceType & "'"
            Query = Query & " AND ch_jinchal = '" & chRecord.Jinchal & "'"
            ' Only rows with gubun '02' are touched, and the auto list narrows the update further.
            Query &= " AND ch_gubun = '02'"
            Query = Query & " AND ch_sebugubun = '" & chRecord.SebuGubun & "'"
            Query = Query & " AND ch_ymd = '" & chRecord.Date & "'"
            Query = Query & " AND ch_auto IN (" & chAutoStr & ") "


            ' Unlike UpdateJyCheck, this runs against WSREC.DBDir.
            My_EXECUTE(myCon, Query, WSREC.DBDir)

        End Sub
    End Class

    Friend NotInheritable Class CellClickHolder
        Public ClickArgs As FarPoint.Win.Spread.CellClickEventArgs

        Public Sub New(other As CellClickHolder)
            If other IsNot Nothing Then
                ClickArgs = other.ClickArgs
            End If
        End Sub
    End Class

    Friend NotInheritable Class ClickContext
        Public Sheet As FarPoint.Win.Spread.SheetView
        Public ClickHolder As CellClickHolder

        ''' <summary>
        ''' Only Sheet is copied. ClickHolder must be assigned before SetRowsEnabled, which reads
        ''' ClickHolder.ClickArgs.Row.
        ''' </summary>
        Public Sub New(other As ClickContext)
            If other IsNot Nothing Then
                Sheet = other.Sheet
            End If
        End Sub

        ''' <summary>
        ''' Starting below the clicked row, this sets column 1 on unlocked rows and stops after the
        ''' first unlocked row whose column 0 text is blue, including that row. Locked rows are
        ''' skipped and do not stop the loop. For example, with row 2 clicked, row 3 unlocked and
        ''' black, row 4 locked and blue, and row 5 unlocked and blue, rows 3 and 5 are set and the
        ''' loop ends.
        ''' </summary>
        Friend Sub SetRowsEnabled(Enabled As Boolean)
            For i As Integer = ClickHolder.ClickArgs.Row + 1 To Sheet.RowCount - 1
                If Sheet.Cells(i, 1).Locked = False Then
                    Sheet.Cells(i, 1).Value = Enabled

                    If Sheet.Cells(i, 0).ForeColor = Color.Blue Then
                        Exit For
                    End If
                End If
            Next
        End Sub
    End Class

End Class
