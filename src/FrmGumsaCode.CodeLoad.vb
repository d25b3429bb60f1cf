' Fills the code-maintenance form's pick lists and grids with rows read through
' modCommon.My_SELECT on modCommon.myCon. ComboSet loads the equipment and labbase lists into
' combo boxes and into the cell types of sprSubCode columns 3 and 5. YsCodeLoad fills sprYsLabCode
' with rows from yj, and LabCodeLoad fills sprLabCode with rows from kgs. Each grid load first
' sets 99999 rows, writes rows by index and then trims RowCount to the rows written. ComboSet
' applies cell types only to rows sprSubCode already has, so that grid must be sized before
' ComboSet runs.
Imports FarPoint.Win.Spread
Imports cspModCommon

Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Runs six queries in a fixed order. A failed query is logged with its SQL and ends the
    ''' method, so every later list keeps its old contents. The lists cleared just before that query
    ''' stay empty.
    ''' </summary>
    Private Sub ComboSet()
        Dim SQL As String = "", DTi As DataTable = Nothing
        Dim EquipNo As Integer, EquipName As String = "", i As Integer
        ' One cell-type instance is given to every row of column 3, so all rows share one item
        ' list.
        Dim CellType As New CellType.ComboBoxCellType

        cmbEquip.Items.Clear()
        cmbEquip1.Items.Clear()
        cmbEquip2.Items.Clear()
        cmbEquip3.Items.Clear()
        Try
            SQL = " SELECT eq_no, eq_name FROM equipment "
            SQL += " WHERE eq_used <> '1' "
            SQL += " ORDER BY eq_no ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        ' The array starts with one slot and grows by one per row. With no equipment rows, column
        ' 3 keeps whatever cell type it had.
        Dim cboEquip(0) As String
        i = 0
        If DTi.Rows.Count > 0 Then
            With sprSubCode.ActiveSheet
                For Each DRi As DataRow In DTi.Rows
                    EquipNo = DRi("eq_no")
                    EquipName = Trim(DRi("eq_name") & "")
                    ReDim Preserve cboEquip(i)
                    ' The array and all four combos get the same text, so a column 3 cell value
                    ' matches a combo item character for character.
                    cboEquip(i) = modEMRLab.vbFormat(CStr(EquipNo), "00") & " " & EquipName
                    i += 1
                    cmbEquip.Items.Add(modEMRLab.vbFormat(CStr(EquipNo), "00") & " " & EquipName)
                    cmbEquip1.Items.Add(modEMRLab.vbFormat(CStr(EquipNo), "00") & " " & EquipName)
                    cmbEquip2.Items.Add(modEMRLab.vbFormat(CStr(EquipNo), "00") & " " & EquipName)
                    cmbEquip3.Items.Add(modEMRLab.vbFormat(CStr(EquipNo), "00") & " " & EquipName)
                Next
                CellType.Editable = True
                CellType.Items = cboEquip
                ' i is reused here as a row index and no longer counts items. Only rows present at
                ' this moment get the cell type.
                For i = 0 To .RowCount - 1
                    ' Called once per row, so other form events can run while the loop is still in
                    ' progress.
                    Application.DoEvents()
                    .Cells(i, 3).CellType = CellType
                Next
            End With
        End If
        DTi = Nothing

        cmbSampleType.Items.Clear()
        ' A blank first item is added in this and the next three combos. Entries read "code :
        ' name": lb_code "A1" with lb_myung "Name" gives "A1 : Name".
        cmbSampleType.Items.Add(" ")
        Dim SampleType As String = ""
        Try
            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL += " WHERE lb_index = 'B' "
            SQL += " ORDER BY lb_code ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        If DTi.Rows.Count > 0 Then
            For Each DRi As DataRow In DTi.Rows
                SampleType = Trim(DRi("lb_code") & "")
                ' Rows with a blank lb_code are skipped, so no second blank item appears.
                If Trim(SampleType) <> "" Then
                    cmbSampleType.Items.Add(SampleType & " : " & Trim(DRi("lb_myung") & ""))
                End If
            Next
        End If
        DTi = Nothing

        ' Same pattern as the sample-type list, filtered on lb_index 'E'.
        cmbLabs.Items.Clear()
        cmbLabs.Items.Add(" ")
        Dim Labs As String = ""
        Try
            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL += " WHERE lb_index = 'E' "
            SQL += " ORDER BY lb_code ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        If DTi.Rows.Count > 0 Then
            For Each DRi As DataRow In DTi.Rows
                Labs = Trim(DRi("lb_code") & "")
                If Trim(Labs) <> "" Then
                    cmbLabs.Items.Add(Labs & " : " & Trim(DRi("lb_myung") & ""))
                End If
            Next
        End If
        DTi = Nothing

        ' Same pattern, filtered on lb_index 'F'.
        cmbBarType.Items.Clear()
        cmbBarType.Items.Add(" ")
        Dim BarType As String = ""
        Try
            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL += " WHERE lb_index = 'F' "
            SQL += " ORDER BY lb_code ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        If DTi.Rows.Count > 0 Then
            For Each DRi As DataRow In DTi.Rows
                BarType = Trim(DRi("lb_code") & "")
                If Trim(BarType) <> "" Then
                    cmbBarType.Items.Add(BarType & " : " & Trim(DRi("lb_myung") & ""))
                End If
            Next
        End If
        DTi = Nothing

        ' Same pattern, filtered on lb_index 'G'.
        cmbStat.Items.Clear()
        cmbStat.Items.Add(" ")
        Dim Stat As String = ""
        Try
            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL += " WHERE lb_index = 'G' "
            SQL += " ORDER BY lb_code ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        If DTi.Rows.Count > 0 Then
            For Each DRi As DataRow In DTi.Rows
                Stat = Trim(DRi("lb_code") & "")
                If Trim(Stat) <> "" Then
                    cmbStat.Items.Add(Stat & " : " & Trim(DRi("lb_myung") & ""))
                End If
            Next
        End If
        DTi = Nothing

        Try
            ' Only lb_code is used. Column 5 items are bare codes with no name, and unlike the
            ' combos a blank code is not skipped.
            SQL = " SELECT * FROM labbase "
            SQL += " WHERE lb_index = 'C' "
            SQL += " ORDER BY lb_code ASC "
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        ' An empty 'C' list leaves column 5 with its old cell type, and cmbIntfCode below is
        ' still filled.
        If DTi.Rows.Count > 0 Then
        Dim cboGubun(0) As String
        i = 0
        With sprSubCode.ActiveSheet
            For Each DRi As DataRow In DTi.Rows
                ReDim Preserve cboGubun(i)
                cboGubun(i) = Trim(DRi("lb_code") & "")
                i += 1
            Next
        End With
        ' A separate instance, so column 5's item list is independent of column 3's.
        Dim CellType2 = New CellType.ComboBoxCellType
        CellType2.Editable = True
        CellType2.Items = cboGubun
        With sprSubCode.ActiveSheet
            For i = 0 To .RowCount - 1
                Application.DoEvents()
                .Cells(i, 5).CellType = CellType2
            Next
        End With
        End If
        DTi = Nothing

        ' A fixed list that no query supplies. Each item is a two-letter code, a space and a
        ' description.
        cmbIntfCode.Items.Clear()
        cmbIntfCode.Items.Add("OS OrderSend")
        cmbIntfCode.Items.Add("OD OrderDelete")
        cmbIntfCode.Items.Add("AR Accept Recieve")
        cmbIntfCode.Items.Add("RR Result Request")
        cmbIntfCode.Items.Add("ER Error Recieve")
        cmbIntfCode.Items.Add("RS Response Start")
        cmbIntfCode.Items.Add("RC Result Close")
        cmbIntfCode.Items.Add("OQ ENQ")
        cmbIntfCode.Items.Add("OH Message Header")
        cmbIntfCode.Items.Add("OP Patient Info")
        cmbIntfCode.Items.Add("OO Test Order")
        cmbIntfCode.Items.Add("OL Message Teminator")
        cmbIntfCode.Items.Add("OT EOT")

    End Sub

    ''' <summary>
    ''' LabSeek 0 loads every row sorted by ys_code. LabSeek 1 starts at ys_code &gt;= Code, sorted
    ''' by ys_code. LabSeek 2 keeps names containing Code, sorted by jk_kormyung. Any other LabSeek
    ''' value behaves like 0.
    ''' </summary>
    Private Sub YsCodeLoad(Optional LabSeek As Integer = 0, Optional Code As String = "")

        Dim SQL As String = "", DTi As DataTable = Nothing
        Dim i As Integer, YsCode As String = "", YsName As String = "", YakGu As String = ""
        Dim Su As Double = 0, JusaCode As String = ""
        Dim Jengdang As Double
        Dim objCal As Object = Nothing

        With sprYsLabCode.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 99999
        End With
        ' Today's date as yyyyMMdd. It is passed as the date to getJumdanga and to every
        ' JumsuDangGaesan call.
        JusaCode = Format(DateTime.Now(), "yyyyMMdd")
        ' Computed once before the query and reused for every row.
        Jengdang = clsCalcModule.getJumdanga(clsCalcModule.getBaseSaup(JusaCode), JusaCode, "04", 0, False)
        Try
            SQL = " SELECT ys_code, jk_kormyung, ys_yakgu, jk_bodanga FROM yj "
            SQL += " WHERE ys_hcode = '09' "
            SQL += " AND jk_bogasan = '2' "
            ' yyyyMMdd strings sort in date order, so a text compare keeps rows with ys_jungji
            ' empty or later than today.
            SQL += " AND ( ys_jungji = '' OR ys_jungji > '" & Format(DateTime.Now(), "yyyyMMdd") & "' ) "
            If LabSeek = 2 Then
                ' Backslashes are doubled first, then single quotes, so O'Neil becomes O''Neil
                ' inside the literal.
                SQL += " AND jk_kormyung LIKE '%" & Replace(Replace(Code, "\", "\\"), "'", "''") & "%' "
                SQL += " ORDER BY jk_kormyung ASC "
            Else
                If LabSeek = 1 Then
                    SQL += " AND ys_code >= '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "
                End If
                SQL += " ORDER BY ys_code ASC "
            End If
            DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Exit Sub
        End Try
        ' With no match the grid is left with zero rows rather than 99999 empty ones.
        If DTi.Rows.Count = 0 Then
            sprYsLabCode.ActiveSheet.RowCount = 0
            DTi = Nothing
            Exit Sub
        End If

        ' Loaded by reflection into an Object, so JumsuDangGaesan is late-bound and resolved at
        ' run time.
        objCal = modCommon.DllReflection("cspCalculate.dll", "clsCalculate")
        i = -1

        With sprYsLabCode.ActiveSheet
            For Each DRi As DataRow In DTi.Rows
                Application.DoEvents()
                YsCode = Trim(DRi("ys_code") & "")
                YsName = Trim(DRi("jk_kormyung") & "")
                YakGu = Trim(DRi("ys_yakgu") & "")
                ' A non-numeric or null jk_bodanga becomes 0. CDbl keeps the value at double
                ' precision before any conversion.
                Su = If(IsNumeric(DRi("jk_bodanga") & ""), CDbl(DRi("jk_bodanga")), 0)
                ' Only ys_yakgu "1" or "2" converts the value through JumsuDangGaesan. Other rows
                ' show jk_bodanga unchanged.
                If Trim(DRi("ys_yakgu") & "") = "1" Or Trim(DRi("ys_yakgu") & "") = "2" Then
                    Su = objCal.JumsuDangGaesan(JusaCode, Su, Jengdang)
                End If
                i += 1
                .Cells(i, 0).Value = YsCode
                .Cells(i, 1).Value = YsName
                ' Grouped and rounded to whole units: 1234567.6 shows as "1,234,568".
                .Cells(i, 2).Value = Format(Val(Su), "###,###,###")
            Next
            ' i is the last index written, so i + 1 rows remain.
            .RowCount = i + 1
        End With
        DTi = Nothing

        objCal = Nothing

    End Sub

    ''' <summary>
    ''' Index selects the filter column: 0 gs_midcode, 1 gs_sampletype, 2 gs_labs, 3 gs_equipno. A
    ''' blank Code, any other Index, or a non-numeric Code with Index 3 loads every row.
    ''' </summary>
    Private Sub LabCodeLoad(ByVal Index As Integer, ByVal Code As String)

        Dim SQL As String = "", DTi As DataTable = Nothing
        Dim i As Integer, GsCode As String = "", GsName As String = "", MidCode As String = ""
        Dim SampleType As String = "", Labs As String = ""

        sprLabCode.ActiveSheet.RowCount = 0
        sprLabCode.ActiveSheet.RowCount = 99999
        ' DISTINCT covers all five columns, so rows differing in any of them all appear.
        SQL = " SELECT DISTINCT gs_code, gs_myung, gs_midcode, gs_sampletype, gs_labs FROM kgs "
        If Trim(Code) <> "" Then
            Select Case Index
                Case 0
                    SQL += " WHERE gs_midcode = '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "
                Case 1
                    SQL += " WHERE gs_sampletype = '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "
                Case 2
                    SQL += " WHERE gs_labs = '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "
                Case 3
                    If IsNumeric(Code) Then
                        ' Inserted unquoted as a number, and only after IsNumeric passes.
                        SQL += " WHERE gs_equipno = " & Code & " "
                    End If
            End Select
        End If
        SQL += " ORDER BY gs_code ASC "
        ' This query has no Try, so an exception here reaches the caller with the grid still at
        ' 99999 rows.
        DTi = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)
        If DTi.Rows.Count = 0 Then
            sprLabCode.ActiveSheet.RowCount = 0
            DTi = Nothing
            Exit Sub
        End If
        i = -1
        With sprLabCode.ActiveSheet
            For Each DRi As DataRow In DTi.Rows
                Application.DoEvents()
                GsCode = Trim(DRi("gs_code") & "")
                GsName = Trim(DRi("gs_myung") & "")
                MidCode = Trim(DRi("gs_midcode") & "")
                SampleType = Trim(DRi("gs_sampletype") & "")
                Labs = Trim(DRi("gs_labs") & "")
                i += 1
                .Cells(i, 0).Value = GsCode
                .Cells(i, 1).Value = GsName
                .Cells(i, 2).Value = MidCode
                .Cells(i, 3).Value = SampleType
                .Cells(i, 4).Value = Labs
            Next
            ' Trims the 99999 preset rows down to the rows written.
            .RowCount = i + 1
        End With
        DTi = Nothing

    End Sub
End Class
