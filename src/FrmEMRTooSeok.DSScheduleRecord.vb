' Shows dialysis list records in the sheets of the form's spreadsheet and saves their status back
' to the database by building UPDATE statements against tables named by prefix plus year-month.
' SheetFiller copies each DataRow into one sheet row, keeps the full gdRecord in column 0's Tag,
' and colours the row from its status flags. ChSaveContext.ProcessToosukRecord chooses flag and
' time values from MyChk, MyActChk and the form's 투석실오더사용여부 setting, then passes them to the
' _onJyUpdate and _onChUpdate delegates, whose signatures match UpdateJyRecords and
' UpdateChRecords. Both delegates must be assigned before a Gubun "20" record is processed.
' _sqlText is shared and overwritten by each update.
Imports cspChPrint
Imports cspControls
Imports cspHerbs
Imports cspModels
Imports cspModCommon
Imports cspModComRecord
Imports CefSharp
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.DateTimeAdv
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class FrmEMRTooSeok
    Inherits OfficeForm
    ''' <summary>
    ''' Values compared with OwnerForm.SelectedSheet in FillSheet to choose which blue-text rule
    ''' applies.
    ''' </summary>
    Public Enum ToosukSheetName
        대기 = 1
        완료 = 2
        처리 = 3
    End Enum
    ''' <summary>
    ''' Holds one schedule entry: start and end times are DateTime values, and the day is an Integer
    ''' rather than the string form used by the records below.
    ''' </summary>
    Public Structure DSScheduleRecord
        Dim Auto As Integer
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As Integer
        Dim sTime As DateTime
        Dim eTime As DateTime
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim BsCode As String
        Dim Operator_ As String
        Dim OperatorName As String
        Dim Center As String
        Dim CenterName As String
        Dim Equipment As String
        Dim EquipmentName As String
        Dim Kind As String
        Dim KindName As String
        Dim Chk As String
    End Structure
    Partial Friend NotInheritable Class SheetFiller
        Public WardStationMap As Dictionary(Of String, String)
        Public OwnerForm As FrmEMRTooSeok
        ''' <summary>
        ''' Always retitles the target sheet's tab, adding the row count only when there are rows: 3
        ''' rows with DaegiGubun "대기" gives "대기(3)". Cells are filled only when that sheet is the
        ''' active one, and only rows 0 to dR.Length-1 are written.
        ''' </summary>
        Friend Sub FillSheet(ByVal dR() As DataRow, ByVal SheetIndex As Integer, ByVal DaegiGubun As String)
            OwnerForm.sprList.Sheets(SheetIndex).SheetName = IIf(dR.Length = 0, DaegiGubun, DaegiGubun & "(" & CType(dR.Length, String) & ")")
            If OwnerForm.sprList.ActiveSheetIndex <> SheetIndex Then Exit Sub

            With OwnerForm.sprList.ActiveSheet
                If dR.Length > 0 Then
                    Dim RR As modComRecord.gdRecord
                    For lop As Integer = 0 To UBound(dR)
                        RR = New modComRecord.gdRecord
                        ' gd_auto and gd_jrauto are converted directly, so they must be non-null
                        ' numbers; the other columns get & "" first, so a DBNull becomes an empty
                        ' string before Trim.
                        RR.Auto = CType(dR(lop)("gd_auto"), Double)
                        RR.Ymd = Trim(dR(lop)("gd_ymd") & "")
                        RR.Saup = Trim(dR(lop)("gd_saup") & "")
                        RR.Chart = Trim(dR(lop)("gd_chart") & "")
                        RR.Suname = Trim(dR(lop)("gd_suname") & "")
                        RR.Yuhyung = Trim(dR(lop)("gd_yuhyung") & "")

                        RR.Sex = Trim(dR(lop)("gd_sex") & "")
                        RR.Nai = Trim(dR(lop)("gd_nai") & "")
                        RR.Time = Trim(dR(lop)("gd_time") & "")
                        RR.Jinchal = Trim(dR(lop)("gdjinchal") & "")
                        RR.jupChk = Trim(dR(lop)("gd_jupchk") & "")

                        RR.bsCode = Trim(dR(lop)("gd_bscode") & "")
                        RR.Weibgu = Trim(dR(lop)("gd_weibgu") & "")

                        RR.Gubun = Trim(dR(lop)("gd_gubun") & "")
                        RR.sebuGubun = Trim(dR(lop)("gd_sebugubun") & "")

                        RR.Chamgo = Trim(dR(lop)("gd_chamgo") & "")

                        RR.jrAuto = CDbl(dR(lop)("gd_jrauto"))

                        Dim okChk As String = Trim(dR(lop)("gd_okchk") & "")
                        Dim snChk As String = Trim(dR(lop)("gd_snchk") & "")
                        Dim erChk As String = Trim(dR(lop)("gd_erchk") & "")
                        Dim spChk As String = Trim(dR(lop)("gd_spchk") & "")
                        Dim techk As String = Trim(dR(lop)("gd_techk") & "")

                        ' The sheet grows in blocks of 100 rows: with RowCount 100, row index 100
                        ' raises it to 200.
                        If .RowCount <= lop Then
                            .RowCount += 100
                        End If

                        ' The whole record is kept in the Tag so later handlers can read every
                        ' field from column 0, not only the columns shown.
                        .Cells(lop, 0).Tag = RR
                        .Cells(lop, 1).Value = RR.Suname
                        .Cells(lop, 2).Value = RR.Yuhyung
                        .Cells(lop, 3).Value = RR.Sex
                        .Cells(lop, 4).Value = RR.Nai
                        .Cells(lop, 5).Value = RR.Jinchal

                        ' Column 6 shows payment status from gd_snchk; every value other than "1",
                        ' including empty, counts as unpaid and is shown in red.
                        If snChk = "1" Then
                            .Cells(lop, 6).Value = "수납"
                        Else
                            .Cells(lop, 6).Value = "미수납"
                        End If
                        If snChk <> "1" Then
                            .Cells(lop, 6).ForeColor = Color.Red
                        End If

                        ' Column 7 shows the ward station found for the record's bsCode in
                        ' WardStationMap.
                        .Cells(lop, 7).Value = WardStationSeek(RR.bsCode, WardStationMap)
                        ' The ER label is written only when erChk is "1"; otherwise the cell is
                        ' left unchanged.
                        If erChk = "1" Then
                            .Cells(lop, 8).Value = "ER 환자"
                            .Cells(lop, 8).ForeColor = Color.FromArgb(192, 0, 192)
                        End If

                        .Cells(lop, 9).Value = RR.Time
                        .Cells(lop, 10).Value = RR.Ymd
                        .Cells(lop, 11).Value = RR.Gubun & RR.sebuGubun
                        .Cells(lop, 12).Value = RR.Chamgo
                        .Cells(lop, 13).Value = Trim(dR(lop)("gd_username") & "")
                        .Cells(lop, 14).Value = RR.Auto

                        .Cells(lop, 15).Value = RR.Saup
                        .Cells(lop, 16).Value = RR.jrAuto

                        ' The checks run in order of precedence. spChk "1" paints columns 0-7
                        ' orange, otherwise techk "1" paints them pink. Only when neither flag is
                        ' set are columns 0-5 drawn in blue text, under the rule for the selected
                        ' sheet.
                        If OwnerForm.투석실오더사용여부 = True Then
                            If spChk = "1" Then
                                .Cells(lop, 0, lop, 7).BackColor = Color.FromArgb(255, 128, 0)
                            ElseIf techk = "1" Then
                                .Cells(lop, 0, lop, 7).BackColor = Color.FromArgb(255, 192, 192)
                            Else
                                ' 대기 marks jupChk "1"; 처리 needs jupChk "2" together with okChk
                                ' "1"; 완료 marks rows where neither jupChk nor okChk is "2".
                                If OwnerForm.SelectedSheet = ToosukSheetName.대기 Then
                                    If RR.jupChk = "1" Then
                                        .Cells(lop, 0, lop, 5).ForeColor = Color.Blue
                                    End If
                                ElseIf OwnerForm.SelectedSheet = ToosukSheetName.처리 Then
                                    If RR.jupChk = "2" AndAlso okChk = "1" Then
                                        .Cells(lop, 0, lop, 5).ForeColor = Color.Blue
                                    End If
                                ElseIf OwnerForm.SelectedSheet = ToosukSheetName.완료 Then
                                    If RR.jupChk <> "2" AndAlso okChk <> "2" Then
                                        .Cells(lop, 0, lop, 5).ForeColor = Color.Blue
                                    End If
                                End If
                            End If
                        Else
                            ' When the order setting is off, the sheet does not matter: okChk "1"
                            ' alone gives blue text.
                            If spChk = "1" Then
                                .Cells(lop, 0, lop, 7).BackColor = Color.FromArgb(255, 128, 0)
                            ElseIf techk = "1" Then
                                .Cells(lop, 0, lop, 7).BackColor = Color.FromArgb(255, 192, 192)
                            ElseIf okChk = "1" Then
                                .Cells(lop, 0, lop, 5).ForeColor = Color.Blue
                            End If
                        End If
                    Next
                End If
            End With
        End Sub
    End Class
    ''' <summary>
    ''' Carries the last SQL text, the two update callbacks and the owning form, whose order setting
    ''' decides which columns are written.
    ''' </summary>
    Friend NotInheritable Class ChSaveContext
        Public _sqlText As String
        Public _onJyUpdate As JyCheckAction(Of String, String, String, ToosukModel, String)
        Public _onChUpdate As ChSaveAction(Of String, String, ToosukModel, String, String, String)
        Public OwnerForm As FrmEMRTooSeok

        ''' <summary>
        ''' Copies the SQL text and both delegates but not OwnerForm. With Nothing, every field
        ''' stays Nothing.
        ''' </summary>
        Public Sub New(ByVal other As ChSaveContext)
            If other IsNot Nothing Then
                _sqlText = other._sqlText
                _onJyUpdate = other._onJyUpdate
                _onChUpdate = other._onChUpdate
            End If
        End Sub

        ''' <summary>
        ''' Turns Nothing into an empty string and escapes the value with MySqlHelper.EscapeString
        ''' so it can sit inside a single-quoted SQL literal.
        ''' </summary>
        Private Shared Function SqlValue(ByVal value As String) As String
            If value Is Nothing Then Return ""
            Return MySqlHelper.EscapeString(value)
        End Function

        ''' <summary>
        ''' The table name comes from the first six characters of Ymd, so a Ymd of YYYYMMDD targets
        ''' jyYYYYMM. jyAutoStr goes into the IN list unescaped and must already be a
        ''' comma-separated list of numbers, such as "12,15". Rows whose jy_dc is '1' are never
        ''' changed.
        ''' </summary>
        Friend Sub UpdateJyRecords(ByVal gschk As String, ByVal pickChk As String, ByVal actChk As String, ByVal chRR As ToosukModel, ByVal jyAutoStr As String)
            With chRR
                _sqlText = " UPDATE jy" & Mid(.Ymd, 1, 6) & " Set "
                ' With the order setting on, jy_bs and jy_bilto are written from pickChk and
                ' actChk as well; otherwise only jy_gschk changes.
                If OwnerForm.투석실오더사용여부 Then
                    _sqlText &= String.Format(" jy_gschk =  '{0}', ", SqlValue(gschk))
                    _sqlText &= String.Format(" jy_bs =  '{0}', ", SqlValue(pickChk))
                    _sqlText &= String.Format(" jy_bilto =  '{0}' ", SqlValue(actChk))
                Else
                    _sqlText &= String.Format(" jy_gschk =  '{0}' ", SqlValue(gschk))
                End If
                _sqlText &= String.Format(" WHERE jy_auto IN ({0}) ", jyAutoStr)
                _sqlText &= String.Format(" AND jy_saup = '{0}' ", SqlValue(.Saup))
                _sqlText &= String.Format(" AND jy_weibgu = '{0}' ", SqlValue(.Weibgu))
                _sqlText &= String.Format(" AND jy_chart = '{0}' ", SqlValue(.Chart))
                _sqlText &= String.Format(" AND jy_yuhyung = '{0}' ", SqlValue(.Yuhyung))
                _sqlText &= String.Format(" AND jy_jinchal = '{0}' ", SqlValue(.Jinchal))
                _sqlText &= String.Format(" AND jy_ymd = '{0}'", SqlValue(.Ymd))
                _sqlText &= " AND jy_dc <> '1' "
                ' Runs against the directory built from JinryoDir plus the record's Saup.
                My_EXECUTE(myCon, _sqlText, WSREC.JinryoDir & .Saup)

                ' When Setup204 is "Y" (case-insensitive) and Weibgu is "1", the same values are
                ' also written to the ji table of that month. There the match is on jy_oauto
                ' instead of jy_auto.
                If UCase(WSREC.Setup204) = "Y" AndAlso Trim(.Weibgu) = "1" Then
                    _sqlText = " UPDATE ji" & Mid(.Ymd, 1, 6) & " SET "
                    If OwnerForm.투석실오더사용여부 Then
                        _sqlText &= String.Format(" jy_gschk =  '{0}', ", SqlValue(gschk))
                        _sqlText &= String.Format(" jy_bs =  '{0}', ", SqlValue(pickChk))
                        _sqlText &= String.Format(" jy_bilto =  '{0}' ", SqlValue(actChk))
                    Else
                        _sqlText &= String.Format(" jy_gschk =  '{0}' ", SqlValue(gschk))
                    End If
                    _sqlText &= String.Format(" WHERE jy_oauto IN ({0}) ", jyAutoStr)
                    _sqlText &= String.Format(" AND jy_saup = '{0}' ", SqlValue(.Saup))
                    _sqlText &= String.Format(" AND jy_weibgu = '{0}' ", SqlValue(.Weibgu))
                    _sqlText &= String.Format(" AND jy_chart = '{0}' ", SqlValue(.Chart))
                    _sqlText &= String.Format(" AND jy_yuhyung = '{0}' ", SqlValue(.Yuhyung))
                    _sqlText &= String.Format(" AND jy_jinchal = '{0}' ", SqlValue(.Jinchal))
                    _sqlText &= String.Format(" AND jy_ymd = '{0}'", SqlValue(.Ymd))
                    _sqlText &= " AND jy_dc <> '1' "
                    My_EXECUTE(myCon, _sqlText, WSREC.JinryoDir & .Saup)
                End If
            End With
        End Sub

        ''' <summary>
        ''' Changes only ch rows with ch_gubun '20' that match the record's keys, its SebuGubun and
        ''' the ids in chAutoStr, which is inserted unescaped. ch_etc3 becomes "1" only when chchk
        ''' is "1". ch_etc2 is stamped with the server's current time as yyyymmddhhmmss. Several
        ''' result fields are reset, and ch_opuser is set to the current user's ID.
        ''' </summary>
        Friend Sub UpdateChRecords(ByVal chchk As String, ByVal savechk As String, ByVal chRR As ToosukModel, ByVal etc4 As String, ByVal etc5 As String, ByVal chAutoStr As String)
            With chRR
                _sqlText = " UPDATE ch" & Mid(.Ymd, 1, 6) & " SET "
                _sqlText &= " ch_chk = '" & SqlValue(chchk) & "' , "
                If OwnerForm.투석실오더사용여부 Then
                    _sqlText &= " ch_savechk = '" & SqlValue(savechk) & "' , "
                    _sqlText &= " ch_etc3 = '" & If(chchk = "1", "1", "") & "' , "
                Else
                    _sqlText &= " ch_savechk = '' ,"
                End If
                _sqlText &= " ch_etc4 = '" & SqlValue(etc4) & "', "
                _sqlText &= " ch_etc5 = '" & SqlValue(etc5) & "', "
                _sqlText &= " ch_etc2 = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                _sqlText &= " ch_submyung = '' ,"
                _sqlText &= " ch_sutakchk = '' ,"
                _sqlText &= " ch_jungsang = '0' ,"
                _sqlText &= " ch_values = '0' ,"
                _sqlText &= " ch_opuser = '" & SqlValue(tsUsrR.ID) & "' "
                _sqlText &= " WHERE ch_saup = '" & SqlValue(.Saup) & "'"
                _sqlText &= " AND ch_weibgu = '" & SqlValue(.Weibgu) & "'"
                _sqlText &= " AND ch_chart = '" & SqlValue(.Chart) & "'"
                _sqlText &= " AND ch_yuhyung = '" & SqlValue(.Yuhyung) & "'"
                _sqlText &= " AND ch_jinchal = '" & SqlValue(.Jinchal) & "'"
                _sqlText &= " AND ch_gubun = '20'"
                _sqlText &= " AND ch_sebugubun = '" & SqlValue(.SebuGubun) & "'"
                _sqlText &= " AND ch_ymd = '" & SqlValue(.Ymd) & "'"
                _sqlText &= " AND ch_auto IN (" & chAutoStr & ") "
                My_EXECUTE(myCon, _sqlText, WSREC.DBDir)
            End With
        End Sub

        ''' <summary>
        ''' Gubun "20" records are saved through both delegates. Format(Val(Ymd), "0000-00-00")
        ''' turns an eight-digit Ymd such as 12345678 into "1234-56-78", and Etc4 "09:00" then gives
        ''' the start "1234-56-78 09:00:00".
        ''' </summary>
        Friend Sub ProcessToosukRecord(ByVal chR As ToosukModel)
            If chR.Gubun = "20" Then
                If OwnerForm.투석실오더사용여부 Then
                    Dim nowTime As String = Format(Now, "HH:mm")
                    Dim startTime As String = ""
                    Dim endTime As String = ""
                    ' MyChk "1" with MyActChk "1" records both times; when Etc5 is empty the end
                    ' time falls back to the current HH:mm.
                    If chR.MyChk = "1" AndAlso chR.MyActChk = "1" Then
                        startTime = String.Format("{0} {1}:00", Format(Val(chR.Ymd), "0000-00-00"), chR.Etc4)
                        endTime = String.Format("{0} {1}:00", Format(Val(chR.Ymd), "0000-00-00"), If(String.IsNullOrEmpty(chR.Etc5), nowTime, chR.Etc5))
                        _onJyUpdate("Y", "1", "1", chR, CStr(chR.JyAuto))
                        _onChUpdate("1", "1", chR, startTime, endTime, CStr(chR.Auto))
                    ElseIf chR.MyChk = "1" AndAlso chR.MyActChk = "0" Then
                        startTime = String.Format("{0} {1}:00", Format(Val(chR.Ymd), "0000-00-00"), If(String.IsNullOrEmpty(chR.Etc4), nowTime, chR.Etc4))
                        _onJyUpdate("", "1", "0", chR, CStr(chR.JyAuto))
                        _onChUpdate("1", "0", chR, startTime, "", CStr(chR.Auto))
                    Else
                        _onJyUpdate("", "0", "0", chR, CStr(chR.JyAuto))
                        _onChUpdate("0", "0", chR, "", "", CStr(chR.Auto))
                    End If
                Else
                    ' With the order setting off, only MyChk counts, and Etc4 and Etc5 are used as
                    ' they are, with no fallback to the current time.
                    If chR.MyChk = "1" Then
                        Dim startTime As String = String.Format("{0} {1}:00", Format(Val(chR.Ymd), "0000-00-00"), chR.Etc4)
                        Dim endTime As String = String.Format("{0} {1}:00", Format(Val(chR.Ymd), "0000-00-00"), chR.Etc5)
                        _onJyUpdate("Y", "", "", chR, CStr(chR.JyAuto))
                        _onChUpdate("1", "", chR, startTime, endTime, CStr(chR.Auto))
                    Else
                        _onJyUpdate("", "", "", chR, CStr(chR.JyAuto))
                        _onChUpdate("0", "", chR, "", "", CStr(chR.Auto))
                    End If
                End If
            Else
                ' Records of any other Gubun skip both delegates and are passed to chBuUpdate with
                ' MyChk, Ymd, the current user's ID and the record's Auto.
                chBuUpdate(chR.MyChk, chR.Ymd, tsUsrR.ID, CStr(chR.Auto))
            End If
        End Sub
    End Class
End Class
