' Loading the form fills the cmbBD combo with one of two lists, station entries from bsbase or
' doctor entries from doctor, each headed by a fixed first entry that ends up selected. The load
' handler builds the table names from COMNAME, loads the station list and hides some grid columns.
' It then sets FormLoadChk, which lets the radio-button handler clear the grid and swap lists.
Imports cspCalculateStructure.StructureCalculate
Imports cspChPrint.modHangPrint
Imports cspCommonClass.CommonStruct
Imports cspDrawPrint.modPrinter
Imports cspModComRecord.modComRecord
Imports cspModCommon.modCommon
Imports cspModCommon.modConstWork
Imports cspModComSpread.modComSpread
Imports cspRefInterface.RelationInterface

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub frmhEMRTangjeAllPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComNameSeek()
        SpreadSetCursor(Me)

        ' Both table names are fixed prefixes plus COMNAME as it stands after ComNameSeek.
        _apTable = "hap" & COMNAME
        _aplTable = "hapl" & COMNAME

        ByungDongSeek()
        cmbMaesu.SelectedIndex = 0
        sprList.Sheets(0).Columns(6).Visible = False

        ' Hides columns 18 through 25 as one range.
        sprList.Sheets(0).Columns(18, 25).Visible = False
        ' Set last, so CheckedChanged events raised during loading are ignored.
        FormLoadChk = True
    End Sub
    Private Sub ByungDongSeek()
        Dim i As Integer
        Dim SqlStr As String, SqlDr As DataTable = Nothing

        ' Both loaders share cmbBD, so each one clears it before adding entries.
        cmbBD.Items.Clear()
        cmbBD.Items.Add("0 전체")

        SqlStr = " SELECT bsb_station, bsb_stationname FROM bsbase "
        SqlStr += " WHERE bsb_index = '0' "
        SqlStr += " ORDER BY bsb_station ASC "

        SqlDr = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If SqlDr.Rows.Count > 0 Then
            For Each dr As DataRow In SqlDr.Rows
                cmbBD.Items.Add(Trim(dr.Item("bsb_station")) & " " & Trim(dr.Item("bsb_stationname")))
            Next
        End If

        SqlDr = Nothing
        cmbBD.SelectedIndex = 0
    End Sub
    Private Sub JinchalSeek()
        Dim SqlStr As String, SqlDr As DataTable = Nothing
        Dim 진료과코드, 진료과명 As String

        cmbBD.Items.Clear()
        cmbBD.Items.Add("00 전체")

        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        If Symd = "" Then Symd = Format(Date.Now, "yyyyMMdd")

        SqlStr = " SELECT doctor_code, doctor_myung  FROM doctor "
        ' Keeps doctors started on or before Symd who either have no stop value or stop on or
        ' after Symd; yyyyMMdd strings compare in date order.
        SqlStr += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & Symd & "' ) "
        SqlStr += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & Symd & "' AND doctor_jungji >= '" & Symd & "' )) "
        SqlStr += " AND doctor_kwamok >= 80 "
        SqlStr += " ORDER BY doctor_code ASC, doctor_ymd DESC "

        SqlDr = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If SqlDr.Rows.Count > 0 Then
            For Each dr As DataRow In SqlDr.Rows

                진료과코드 = dr.Item("doctor_code") & ""
                진료과명 = 진료과코드 + " " & dr.Item("doctor_myung")

                ' Skips code "00" so it does not repeat the fixed first entry.
                If 진료과코드 <> "00" Then '00전체 제외
                    cmbBD.Items.Add(진료과명)
                End If

            Next
        End If

        SqlDr = Nothing
        cmbBD.SelectedIndex = 0
    End Sub
    Private Sub optBD_CheckedChanged(sender As Object, e As EventArgs) Handles optBD.CheckedChanged, optJinchal.CheckedChanged
        If Not FormLoadChk Then Exit Sub

        ' Both buttons raise this event on a switch, so only the newly checked one reloads.
        If sender.Checked = False Then Exit Sub
        sprList.Sheets(0).RowCount = 0

        Select Case sender.Name

            Case optBD.Name
                ByungDongSeek()
            Case optJinchal.Name
                JinchalSeek()

        End Select

    End Sub
End Class
