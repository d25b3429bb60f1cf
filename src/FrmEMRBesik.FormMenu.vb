' Handlers for the meal-serving form's EMR menu: they open external EMR viewers, build per-user
' form menu buttons, and look up admission data for the selected patient row. Viewer objects come
' from DllReflection by DLL and class name and are called late-bound, passing the shared WSREC,
' WKSREC, myCon, eUsrR and BasePath. FormMenuAdd reads the user's registered forms, and
' AddmnuButton puts each one into two menus with a Tag that btnObj_Click later parses.
' btnObj_Click then calls ibwonRead and ibwonJinchalSeek to gather admission data before asking
' the viewer to save the form. The login and logout buttons clear the sheet and toggle login
' state.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports miteNo.영양실.Controller

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        Try
            ' Setup241 picks the viewer: "Y" opens the management viewer, and anything else opens
            ' the form list with every patient argument blank.
            If UCase(WSREC.Setup241) = "Y" Then
                With DllReflection("cspEMRManagement.dll", "clsEMRManagement")
                    .EMRViewer(Me, eUsrR, "", "")
                End With
            Else
                '기록지작성
                With DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
                    Call .EMRFormList(WSREC, WKSREC, myCon, eUsrR, "", "", "", "", "", "", , BasePath)
                End With
            End If
        Catch ex As Exception
            modCommon.ErrLog2(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the form list for the highlighted row. With no rows or a blank chart number, the date
    ''' and patient name are blanked, so the viewer opens without patient context.
    ''' </summary>
    Private Sub btnFormList_Click(sender As Object, e As EventArgs) Handles btnFormList.Click
        Dim WardName As String = ""
        Dim Asa As String = ""
        Dim Buse As String = ""
        Dim ViewerClass = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")

        Dim Chart As String = ""
        Dim Sayu As String = ""
        Dim Ympyr As String = Format(DatePicker.Value, "yyyyMMdd")
        With sprFood.ActiveSheet
            If .RowCount = 0 Then
                Ympyr = ""
                Sayu = ""
            Else
                ' Cells are located by column header name, so these headers must exist on sprFood
                ' or the lookup fails outside the Try.
                Chart = Trim(.GetText(.ActiveRowIndex, .Columns("차트번호").Index))
                Sayu = Trim(.GetText(.ActiveRowIndex, .Columns("수진자").Index))
                If Chart = "" Then
                    Ympyr = ""
                    Sayu = ""
                Else
                    WardName = Trim(.Cells(.ActiveRowIndex, .Columns("성").Index).Value)
                    Asa = Trim(.Cells(.ActiveRowIndex, .Columns("나이").Index).Value)
                    ' The ward value comes from column index 1 with "/" removed, while
                    ' btnObj_Click reads it from the "병실" column by name.
                    Buse = Replace(.Cells(.ActiveRowIndex, 1).Value, "/", "")
                End If
            End If
        End With

        Try
            With ViewerClass
                Call .EMRFormList(WSREC, WKSREC, myCon, eUsrR, Chart, Ympyr, Sayu, WardName, Asa, Buse, , BasePath)
            End With
            ViewerClass = Nothing
        Catch ex As Exception
            modCommon.ErrLog2(ex.Message, True)
            Exit Sub
        End Try
    End Sub

    Private Sub btnFormScan_Click(sender As Object, e As EventArgs) Handles btnFormScan.Click
        기록지스캔Load()
    End Sub

    ''' <summary>
    ''' Fills Yuhyung and Jinchal for a chart as of the picker date. When neither query returns a
    ''' row, the caller's ByRef values are left untouched.
    ''' </summary>
    Private Sub Get_YuhyungJinchal(Chart As String, ByRef Yuhyung As String, ByRef Jinchal As String)
        Dim SQL As String
        Dim dt As DataTable
        Dim Ymd As String = Format(DatePicker.Value, "yyyyMMdd")

        ' The subquery takes the latest bsh_jinchal on or before the date for the same admission.
        ' yyyyMMdd strings compare in date order, so these text comparisons act as date
        ' comparisons.
        SQL = " SELECT ch_yuhyung, (SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= '" & Ymd & "' ORDER BY bsh_ymd DESC LIMIT 1) Jinchal FROM it "
        SQL += " LEFT OUTER JOIN ich "
        SQL += " ON it_chart = ch_chart AND it_auto = ch_itauto AND ch_jabo < '2'"
        SQL += " WHERE it_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
        SQL += " AND it_dc <> '1' "
        ' For it_gubun other than '2', an empty ch_endymd counts as open-ended. For '2', the end
        ' date must be present and on or after the date. Because these ch_ conditions sit in
        ' WHERE, only rows with a matching ich record pass.
        SQL += "  AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ( ch_startymd <= '" & Ymd & "' AND ( ch_endymd = '' OR  ch_endymd >= '" & Ymd & "' )))"
        SQL += "  OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND  ch_endymd >= '" & Ymd & "' ))"
        dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Yuhyung = Trim(dt.Rows(0)("ch_yuhyung") & "")
            Jinchal = Trim(dt.Rows(0)("Jinchal") & "")
        End If

        dt.Dispose()
        dt = Nothing

        ' The fallback runs if either value is still empty. When it finds a row, it overwrites
        ' both values from the newest bh_chymd, not just the missing one.
        If Yuhyung = "" Or Jinchal = "" Then
            SQL = " SELECT wj_jinchal, bh_yuhyung FROM wj, bh WHERE wj_auto = bh_wjauto AND wj_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' ORDER BY bh_chymd DESC "
            dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Yuhyung = Trim(dt.Rows(0)("bh_yuhyung") & "")
                Jinchal = Trim(dt.Rows(0)("wj_jinchal") & "")
            End If
            dt.Dispose()
            dt = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Adds one button per registered form to two menus. The first form gets index 2, so indexes
    ''' run 2, 3, 4 and so on.
    ''' </summary>
    Private Sub FormMenuAdd()
        Dim i As Integer
        Dim btnObj(i) As DevComponents.DotNetBar.ButtonItem
        Dim Ymd As String = DatePicker.Value.ToString("yyyyMMdd")
        Dim SQL As String
        Dim RecordSet As DataTable

        ' Nothing is added unless both emr.mrform and emr.emrusersform exist.
        If TableExist(myCon, "", "emr", "mrform", False) Then
            If TableExist(myCon, "", "emr", "emrusersform", False) Then
                Try
                    ' SCAN and '차트서식' kinds are excluded, and only forms whose validity range
                    ' covers the picker date are listed.
                    SQL = String.Format(" " & vbCrLf & "SELECT DISTINCT euf_mrfcode, euf_mrfname FROM emr.emrusersform, emr.mrform " & vbCrLf & "WHERE euf_mrfcode = mrf_code " & vbCrLf & "AND NOT( mrf_kind IN ( 'SCAN', '차트서식' )) " & vbCrLf & "AND mrf_symd <= '{0}' " & vbCrLf & "And mrf_eymd >= '{1}' ", Ymd, Ymd)
                    ' With a blank user ID, no user filter is added, so every user's registered
                    ' forms are listed.
                    If Trim(eUsrR.ID) <> "" Then
                        SQL &= String.Format(vbCrLf & "AND euf_user = '{0}' ", MySqlHelper.EscapeString(If(eUsrR.ID, "")))
                    End If
                    SQL &= vbCrLf & "ORDER BY euf_seq ASC "
                    RecordSet = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
                    If RecordSet.Rows.Count = 0 Then
                        RecordSet = Nothing
                        Exit Sub
                    Else
                        If RecordSet.Rows.Count > 0 Then
                            i = 1
                            For Each row As DataRow In RecordSet.Rows
                                Dim mrfCode As String = Trim(row("euf_mrfcode") & "")
                                Dim mrfName As String = Trim(row("euf_mrfname") & "")
                                i = i + 1
                                ' The first row redimensions the array to hold index 2, and later
                                ' rows grow it with Preserve so earlier buttons stay referenced.
                                If i = 2 Then
                                    ReDim btnObj(i)
                                Else
                                    ReDim Preserve btnObj(i)
                                End If
                                btnObj(i) = New DevComponents.DotNetBar.ButtonItem
                                AddmnuButton(btnObj(i), i, mrfName, mrfCode)
                            Next
                        End If
                    End If
                Catch ex As Exception
                    modCommon.ErrLog2(ex.Message, True)
                    RecordSet = Nothing
                    Exit Sub
                End Try
                RecordSet = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tag is "index,F" + form code, for example "3,FABC". btnObj_Click reads the first character
    ''' and the text after the comma.
    ''' </summary>
    Private Sub AddmnuButton(btnObj As DevComponents.DotNetBar.ButtonItem, Index As Integer, mrfName As String, mrfCode As String)
        btnObj.Tag = CStr(Index) & ",F" & mrfCode
        btnObj.Text = mrfName
        ' Only the first form button starts a group, separating the forms from items already in
        ' the menus.
        If Index = 2 Then
            btnObj.BeginGroup = True
        End If
        ' A clone goes to grpForm at Index + 1 while the original goes to mnuEnding at Index. Both
        ' clicks route to the same handler.
        Dim Dup As DevComponents.DotNetBar.ButtonItem = btnObj.Clone
        mnuEnding.SubItems.Add(btnObj, Index)
        grpForm.SubItems.Add(Dup, Index + 1)
        AddHandler btnObj.Click, AddressOf btnObj_Click
        AddHandler Dup.Click, AddressOf btnObj_Click
    End Sub


    ''' <summary>
    ''' Saves the clicked form for the active row, but only when an admission covering the picker
    ''' date is found.
    ''' </summary>
    Private Sub btnObj_Click(sender As Object, e As EventArgs)
        With sprFood.ActiveSheet
            If .RowCount = 0 Then Exit Sub

            Dim btn As DevComponents.DotNetBar.ButtonItem = sender
            ' Only the first Tag character is checked, so a Tag starting with "0" does nothing.
            ' Buttons built by FormMenuAdd start at 2.
            If CInt(Val(Strings.Left(btn.Tag, 1))) = 0 Then
                Exit Sub
                '양식
            Else
                Dim bsCode As String
                Dim FormName As String
                Dim viewer = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
                Dim Row As Integer = .ActiveRowIndex
                Dim Buse As String = Replace(.GetText(Row, .Columns("병실").Index), "/", "")
                Dim Chart As String = Trim(.GetText(Row, .Columns("차트번호").Index))
                Dim Sayu As String = Trim(.GetText(Row, .Columns("수진자").Index))
                Dim Name As String = Trim(.GetText(Row, .Columns("성").Index))
                Dim Asa As String = Trim(.GetText(Row, .Columns("나이").Index))
                Dim Saup As String = Trim(.GetText(Row, .Columns("사").Index))
                Dim Ymd As String = Format(DatePicker.Value, "yyyyMMdd")
                Dim Yuhyung As String = ""
                Dim Ibymd As String = ""
                Dim Gubun As String = "1"
                Dim Jinchal As String = ""
                With btn
                    ' Splitting "3,FABC" gives "FABC", and Mid from position 2 drops the "F",
                    ' leaving "ABC".
                    bsCode = Mid(Split(btn.Tag, ",")(1), 2)
                    FormName = btn.Text
                End With
                If ibwonRead(Saup, Chart, Ymd, Yuhyung, Ibymd) Then
                    ' Buse is passed ByRef as bsCode, so after this call it holds the latest
                    ' bsh_bscode, or "" when there is no row. That value is what EMRFormSave
                    ' receives.
                    Jinchal = ibwonJinchalSeek(Chart, Ibymd, Ymd, Buse)
                    Try
                        Call viewer.EMRFormSave(WSREC, WKSREC, myCon, Saup, Gubun, Chart, Yuhyung, Jinchal, Ymd, Sayu, Name, Asa, "", Buse, Ibymd, eUsrR, bsCode, FormName, , BasePath)
                        viewer = Nothing
                    Catch ex As Exception
                        DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message)
                    End Try
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the newest bsh_jinchal for the admission on or before Ymd, and sets bsCode from the
    ''' same row. On a query error, it logs the SQL and returns "" without touching bsCode.
    ''' </summary>
    Private Function ibwonJinchalSeek(Chart As String, Ibymd As String, Ymd As String, ByRef bsCode As String) As String
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Try
            SQL = " SELECT bsh_jinchal, bsh_sayu, bsh_bscode FROM bsh "
            SQL += " WHERE bsh_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
            SQL += " AND bsh_ibymd = '" & MySqlHelper.EscapeString(If(Ibymd, "")) & "' "
            SQL += " AND bsh_ymd <= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' "
            SQL += " ORDER BY bsh_ymd DESC "
            dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            ibwonJinchalSeek = ""
            bsCode = ""
        Else
            Dim Jinchal As String = Trim(dt.Rows(0)("bsh_jinchal") & "")
            bsCode = Trim(dt.Rows(0)("bsh_bscode") & "")
            ibwonJinchalSeek = Jinchal
        End If
        dt = Nothing
    End Function
    ''' <summary>
    ''' Finds the admission covering Ymd for this site and chart, with ch_jabo below '1' and an end
    ''' date that is empty or not before Ymd. The latest start date wins, and it returns True with
    ''' Ibymd and Yuhyung filled.
    ''' </summary>
    Public Function ibwonRead(Saup As String, Chart As String, Ymd As String, ByRef Yuhyung As String, ByRef Ibymd As String) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable
        Try
            SQL = " SELECT ch_ibymd, ch_yuhyung FROM ich "
            SQL += " WHERE ch_saup = '" & MySqlHelper.EscapeString(If(Saup, "")) & "' "
            SQL += " AND ch_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
            SQL += " AND ch_jabo < '1' "
            SQL += " AND ch_startymd <= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' "
            SQL += " AND (( ch_endymd <> '' AND ch_endymd >= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' ) OR ch_endymd = '' )"
            SQL += " ORDER BY ch_startymd DESC "
            dt = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Return False
            Else
                Ibymd = Trim(dt.Rows(0)("ch_ibymd") & "")
                Yuhyung = Trim(dt.Rows(0)("ch_yuhyung") & "")
            End If
        Catch ex As Exception
            modCommon.ErrLog2(SQL, True)
            Return False
        End Try
        dt = Nothing
        Return True
    End Function

    Private Sub btnLOGIN_Click(sender As Object, e As EventArgs) Handles btnLOGIN.Click
        ' Login and logout act only when PassYn is set. A successful login clears the sheet and
        ' shows the user's ID and name in the title.
        If WSREC.PassYn = True Then
            Dim chk As Boolean = modCommon.LogIn("배식관리", eUsrR, 0, "", "", False)
            If chk = True Then
                Logchk(True)
                _besikController.ClearSpreadSheet()
                Me.Text = ""
                Me.Text = "배식관리[" & eUsrR.ID & "-" & eUsrR.Name & "]"
            End If
        End If
    End Sub

    Private Sub btnLOGOUT_Click(sender As Object, e As EventArgs) Handles btnLOGOUT.Click
        If WSREC.PassYn = True Then
            ' The sheet is cleared before the login state is switched off.
            _besikController.ClearSpreadSheet()
            Logchk(False)
        End If
    End Sub
End Class
