''' <summary>
''' The entry of the narcotic/psychotropic print screen (clsEMRGallevel.HyangJungPrint): the constructor
''' that keeps the order kind (일반/수술/투석), FirstSetting and the patient list sprList.
''' </summary>
Partial Public Class FrmEMRWardPrint

    ''' <summary>"일반", "수술" or "투석"; chHyangPrintQuerySql and the list filter ch_jgubun by it.</summary>
    Friend JGubunSearch As String

    Public Sub New(ByVal JGubunText As String)
        ' A constructor of its own replaces the one the designer attribute would add, so it calls
        ' InitializeComponent itself.
        InitializeComponent()
        JGubunSearch = JGubunText
    End Sub

    ''' <summary>
    ''' Prepares the screen for the day range set by the caller, lists the patients with narcotic or
    ''' psychotropic orders (only Chart when it is given) and loads the orders of all of them.
    ''' </summary>
    Friend Sub FirstSetting(ByVal Chart As String)
        FormLoadchk = False
        ListGdData = New List(Of cspModComRecord.modComRecord.gdRecord)
        SettingLoad()
        ' The printer list that GetPrinterName looks the set printers up in, as the other print rooms make it.
        If Not (BaseListR.지원실.출력_포트변환사용안함) Then modEMRYakGuk.InitializeWin32Printer()
        Init()
        modEMRYakGuk.WardComboset(cmbBD)
        modEMRYakGuk.JinComboset(cmbJin, Format(dtiYmd.Value, "yyyyMMdd"), False)
        ' Outpatients have no ward, and the end day is not used for them (chQuery).
        cmbBD.Visible = Not Were
        lblBD.Visible = Not Were
        dtiEymd.Enabled = Not Were

        ListLoad(Chart)

        ' As a double-click does for one row, the orders of every listed patient are loaded.
        With sprList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If TypeOf .Cells(i, 0).Tag Is cspModComRecord.modComRecord.gdRecord Then ListGdData.Add(.Cells(i, 0).Tag)
            Next
        End With
        chQuery()
        FormLoadchk = True
    End Sub

    ''' <summary>
    ''' Fills sprList with one row per patient (saup, 외래/입원, chart, type) that has narcotic (02) or
    ''' psychotropic (01) injection orders in the day range, newest visit shown; Chart "" lists all.
    ''' </summary>
    Private Sub ListLoad(ByVal Chart As String)
        Dim sDate As Date = dtiYmd.Value.Date
        Dim eDate As Date = If(Were, sDate, dtiEymd.Value.Date)
        Dim jin As String = Trim(cmbJin.SelectedValue & "")
        Dim station As String = If(Were, "", Trim(cmbBD.SelectedValue & ""))
        ' The same kinds as chHyangPrintQuerySql: 일반 is an empty ch_jgubun, anything else no filter.
        Dim jGubun As String = Nothing
        Select Case JGubunSearch
            Case "수술" : jGubun = "op"
            Case "투석" : jGubun = "di"
            Case "일반" : jGubun = ""
        End Select
        Dim tables As List(Of String) = modEMRYakGuk.SetTableList(WSREC.DBDir, "ch")
        Dim found As New Dictionary(Of String, cspModComRecord.modComRecord.gdRecord)

        Dim monthDate As New Date(sDate.Year, sDate.Month, 1)
        Do While monthDate <= eDate
            Dim tableName As String = "ch" & Format(monthDate, "yyyyMM")
            If tables.Contains(tableName, StringComparer.CurrentCultureIgnoreCase) Then
                Dim sql As String = ""
                For Each gubun As String In {"01", "02"}
                    If sql <> "" Then sql &= " UNION ALL "
                    ' The gd table has the order kind's number, as in chHyangPrintQuerySql.
                    sql &= " SELECT B.gd_auto, B.gd_jrauto, B.gd_saup, B.gd_weibgu, B.gd_chart, B.gd_yuhyung, B.gd_jinchal, B.gd_ymd, B.gd_time, " &
                           " B.gd_gubun, B.gd_sebugubun, B.gd_suname, B.gd_sex, B.gd_nai, B.gd_birthday, B.gd_bscode, B.gd_chamgo, B.gd_username, B.gd_erchk " &
                           " FROM " & tableName & " A JOIN gd" & gubun & " B ON A.ch_gdauto = B.gd_auto " &
                           " WHERE A.ch_gubun = '" & gubun & "' AND A.ch_weibgu = @weibgu AND A.ch_ymd BETWEEN @symd AND @eymd " &
                           " AND A.ch_mcodegubun = 'J' "
                    If jGubun IsNot Nothing Then sql &= " AND A.ch_jgubun = @jgubun "
                    If Trim(Chart) <> "" Then sql &= " AND A.ch_chart = @chart "
                    If jin <> "" Then sql &= " AND A.ch_jinchal = @jin "
                    If station <> "" Then
                        sql &= " AND LEFT(B.gd_bscode, 3) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station) "
                    End If
                Next
                sql &= " ORDER BY gd_ymd, gd_time "
                Dim rows = DpQuery(Of cspModComRecord.modComRecord.gdRecord)(myCon, sql,
                    New With {.weibgu = If(Were, "2", "1"), .symd = Format(sDate, "yyyyMMdd"), .eymd = Format(eDate, "yyyyMMdd"),
                              .jgubun = If(jGubun, ""), .chart = Trim(Chart), .jin = jin, .station = station}, WSREC.DBDir)
                For Each gdR In rows
                    ' Later visits overwrite earlier ones, so each patient shows the newest visit.
                    found(gdR.Saup & "|" & gdR.Weibgu & "|" & gdR.Chart & "|" & gdR.Yuhyung) = gdR
                Next
            End If
            monthDate = monthDate.AddMonths(1)
        Loop

        Dim wardStations = modEMRYakGuk.SetWardStation_Dictionary()
        Dim sv = sprList.Sheets(0)
        Dim list = found.Values.OrderBy(Function(r) r.Suname).ToList()
        sv.RowCount = 0
        sv.RowCount = list.Count
        For i As Integer = 0 To list.Count - 1
            Dim gdR = list(i)
            sv.Cells(i, 0).Tag = gdR
            sv.Cells(i, 0).Value = False
            sv.Cells(i, 1).Value = gdR.Suname
            sv.Cells(i, 2).Value = gdR.Yuhyung
            sv.Cells(i, 3).Value = gdR.Sex
            sv.Cells(i, 4).Value = gdR.Nai
            sv.Cells(i, 5).Value = gdR.Jinchal
            sv.Cells(i, 6).Value = modEMRYakGuk.WardStationSeek(gdR.bsCode, wardStations)
            If gdR.erChk = "1" Then sv.Cells(i, 7).Value = "ER 환자"
            sv.Cells(i, 8).Value = gdR.Time
            sv.Cells(i, 9).Value = Format(Val(gdR.Ymd), "0000-00-00")
            sv.Cells(i, 10).Value = gdR.Gubun & gdR.sebuGubun
            sv.Cells(i, 11).Value = gdR.Chamgo
            sv.Cells(i, 12).Value = gdR.Username
            sv.Cells(i, 13).Value = gdR.Auto
            sv.Cells(i, 14).Value = gdR.Saup
            sv.Cells(i, 15).Value = gdR.jrAuto
        Next
        sv.SheetName = If(list.Count = 0, "전체", $"전체({list.Count})")
    End Sub

End Class
