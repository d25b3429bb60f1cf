' Loads a patient's demographics and codes into the reservation form, and handles the calendar
' grid's right-click menu and per-weekday checkbox toggles. PatInfoSet clears the shared dsInfoR
' record and fills it from the wj/bh tables through Injuk_wjbh. For inpatients, IbChk then
' replaces BsCode and Jinchal with the admission's values before everything is copied to the
' controls. The right-click handler stores the clicked day's date in btnResList.Tag, and the list
' button reads it from there. ResDisplay and sprDsDisplay redraw the reservations after a patient
' load or after the list dialog closes.
Imports cspModCommon.modCommon

Partial Public Class FrmEMRTooSeokRes
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub PatInfoSet(Chart As String, Ymd As String, Optional IbYmd As String = "")
        If Trim(Chart) = "" Then Return

        ' Cleared before each load so fields the queries leave unset, such as Jinchal for an
        ' inpatient without an admission row, don't carry over from the previous patient.
        dsInfoR = Nothing

        Init()

        Injuk_wjbh(Chart, Ymd)

        ' IbChk gets dsInfoR's BsCode and Jinchal ByRef and writes the admission values back over
        ' what Injuk_wjbh set. With no admission row, BsCode becomes empty and Jinchal keeps its
        ' prior value.
        If optIb.Checked = True Then
            '입원환자일때..
            IbChk(Chart, IbYmd, dsInfoR.BsCode, dsInfoR.Jinchal)
        End If
        With dsInfoR
            ' The outpatient option stores "2" and any other selection stores "1".
            .Weibgu = IIf(optWe.Checked, "2", "1")

            txtChart.Text = .Chart
            txtSuname.Text = .Suname
            txtYuhyung.Text = .Yuhyung
            txtSex.Text = .Sex
            txtNai.Text = .Age
            txtBscode.Text = .BsCode
            If .Jinchal <> "" Then
                ' The combo shows the code, then the name looked up for Ymd.
                cmbJinchal.Text = .Jinchal & " " & jinchalMyungSeek(.Jinchal, Ymd, "")
            End If
        End With

        ResDisplay()
        sprDsDisplay()
    End Sub

    Private Function Injuk_wjbh(Chart As String, Ymd As String)
        Dim Rs As DataTable
        Dim SQL As String

        SQL = ""
        SQL = " SELECT wj_suname, wj_birthday, wj_jinchal, wj_sex, bh_yuhyung FROM wj, bh "
        SQL = SQL & " WHERE wj_chart = bh_chart "
        SQL = SQL & " AND wj_chart = '" & Replace(Chart, "'", "''") & "' "
        SQL = SQL & " AND bh_chymd <= '" & Replace(Ymd, "'", "''") & "' "
        ' The newest bh record dated on or before Ymd sorts first, with ties going to the lowest
        ' bh_yuhyung; only row 0 is read.
        SQL = SQL & " ORDER BY bh_chymd DESC, bh_yuhyung ASC "
        Rs = My_SELECT(myCon, SQL, WSREC.DBDir)

        If Rs.Rows.Count > 0 Then
            With dsInfoR
                .Chart = Chart
                .Suname = Rs.Rows(0).Item("wj_suname") & ""
                .Yuhyung = Rs.Rows(0).Item("bh_yuhyung") & ""
                .Sex = Rs.Rows(0).Item("wj_sex") & ""
                ' Age is measured against the form's dtiYmd date, not the Ymd argument.
                .Age = GetNai(Format(dtiYmd.Value, "yyyyMMdd"), Val(Rs.Rows(0).Item("wj_birthday") & ""))
                .BsCode = ""
                ' Jinchal comes from wj only for outpatients; inpatients get it from IbChk.
                If optWe.Checked = True Then
                    .Jinchal = Trim(Rs.Rows(0).Item("wj_jinchal") & "")
                End If
            End With

            Injuk_wjbh = True
        Else
            Injuk_wjbh = False
        End If

        Rs = Nothing
    End Function


    Private Function IbChk(Chart As String, ibYmd As String, ByRef BsCode As String, ByRef Jinchal As String) As Boolean
        Dim SQL As String
        Dim Rs As DataTable

        '입원 Bscode
        SQL = " SELECT it_bscode, bsh_jinchal FROM it "
        SQL = SQL + " LEFT JOIN bsh "
        SQL = SQL + " ON it_chart = bsh_chart AND it_ibymd = bsh_ibymd "
        SQL = SQL + " WHERE it_chart = '" & Replace(Chart, "'", "''") & "' "
        SQL = SQL + " AND it_ibymd = '" & Replace(ibYmd, "'", "''") & "' "

        Rs = My_SELECT(myCon, SQL, WSREC.DBDir)

        If Rs.Rows.Count = 0 Then
            BsCode = ""
            Rs = Nothing
            Return False
        Else
            BsCode = Trim(Rs.Rows(0).Item("it_bscode") & "")
            Jinchal = Trim(Rs.Rows(0).Item("bsh_jinchal") & "")
            IbChk = True
        End If
    End Function

    Private Function GetNai(nYmd As String, BirthDay As String) As Integer
        If Val(BirthDay) = 0 Then Return 0
        ' Example: nYmd 20240315 with birthday 19900420 gives 2024-1990=34, and since 0420 > 0315
        ' the result drops to 33. A zero or blank birthday returns 0.
        GetNai = CInt(Mid(nYmd, 1, 4)) - CInt(Mid(BirthDay, 1, 4))
        If CInt(Mid(BirthDay, 5, 4)) > CInt(Mid(nYmd, 5, 4)) Then
            GetNai = GetNai - 1
        End If
    End Function

    Private Sub btnResList_Click(sender As Object, e As EventArgs) Handles btnResList.Click
        Dim f As New FrmEMRTooSeokResList
        f.tDate = sender.Tag
        f.Center = Get_Center()
        f.Equipment = Get_Equipment()
        f.txtYmd.Text = sender.Tag
        f.txtCentername.Text = txtCenterName.Text
        f.txtEquipmentname.Text = cmbEquipment.Text
        f.ShowDialog()

        ' Redrawn after the modal dialog closes so both displays reflect changes made there.
        sprDsDisplay()
        ResDisplay()
    End Sub

    Private Sub sprCal_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellClick
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Return
        End If

        ContextMenuBar1.SetContextMenuEx(sprCal, Nothing)
        With sprCal.Sheets(0)
            .SetActiveCell(e.Row, e.Column)

            ' Each day occupies an 8-row by 2-column block, and its date sits in the Tag of the
            ' block's top row, odd column. Example: row 13, column 4 gives R=8, C=5.
            Dim R As Integer = ((e.Row \ 8) * 8), C As Integer = (e.Column \ 2) * 2 + 1
            btnResList.Visible = False
            lblGroupLine.Visible = False

            ContextMenuBar1.SetContextMenuEx(sprCal, 달력우클릭)
            If IsDate(.Cells(R, C).Tag) Then
                Dim d As Date = .Cells(R, C).Tag
                btnResList.Visible = True
                lblGroupLine.Visible = True
                btnResList.Text = d.ToShortDateString & " 예약 리스트"
                btnResList.Tag = d.ToShortDateString
            End If
        End With
    End Sub

    Private Sub CheckSeek(Col As Integer, Bool As Boolean)
        With sprCal.Sheets(0)
            ' Visits rows 0, 8, …, 40, the top row of six week blocks, and changes only unlocked
            ' checkbox cells.
            For i As Integer = 0 To 5 * 8 Step 8
                If .Cells(i, Col).Locked = False Then
                    If TypeOf .Cells(i, Col).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                        .Cells(i, Col).Value = Bool
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub btnDayChk_Click(sender As Object, e As EventArgs) Handles btnSunChk.Click, btnMonChk.Click, btnTueChk.Click, btnThuChk.Click, btnWedChk.Click, btnFriChk.Click, btnSatChk.Click
        ' Each weekday button's Tag holds its calendar column.
        Call CheckSeek(sender.Tag, True)
    End Sub

    Private Sub btnDayCancel_Click(sender As Object, e As EventArgs) Handles btnSunCancel.Click, btnMonCancel.Click, btnTueCancel.Click, btnThuCancel.Click, btnWedCancel.Click, btnFriCancel.Click, btnSatCancel.Click
        Call CheckSeek(sender.Tag, False)
    End Sub
End Class
