' Stand-in for the maker's late-loaded module cspPatientInfo.dll (class clsPatientInfo): the patient
' information window (form name FrmPatientInfo, which the caller closes by name): the patient's
' record in table wj and the visits of the last year (table gd01).

Namespace cspPatientInfo
    Public Class clsPatientInfo
        Public Sub patientInFormation(myCon As Object, WSREC As Object, chart As String, ymd As String, etc As Object, user As Object, Optional startupPath As String = "")
            LateDb.Init(myCon, WSREC)
            Dim f As New FrmPatientInfo(If(chart, ""), If(ymd, ""))
            f.Show()
        End Sub
    End Class

    Friend Class FrmPatientInfo
        Inherits Form
        Public Sub New(chart As String, ymd As String)
            Name = "FrmPatientInfo"
            Text = "수진자 정보 - " & chart
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(640, 520)
            Dim q = LateDb.Q()
            Dim info As New DataGridView With {.Dock = DockStyle.Top, .Height = 200, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .ColumnHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            info.Columns.Add("k", "") : info.Columns.Add("v", "")
            info.Columns(0).FillWeight = 30
            Dim wj = LateDb.Query("SELECT wj_chart, wj_suname, wj_sex, wj_birthday, wj_tel, wj_hptel, wj_post, wj_juso, wj_chamgo FROM " & q & "wj WHERE wj_chart = @c", "@c", chart)
            If wj.Rows.Count > 0 Then
                For Each kv In {"wj_chart|차트번호", "wj_suname|수진자명", "wj_sex|성별", "wj_birthday|생년월일", "wj_tel|전화", "wj_hptel|휴대폰", "wj_post|우편번호", "wj_juso|주소", "wj_chamgo|참고"}
                    Dim p = kv.Split("|"c)
                    info.Rows.Add(p(1), LateDb.Str(wj.Rows(0), p(0)))
                Next
            Else
                info.Rows.Add("차트번호", chart & " (등록되지 않은 수진자)")
            End If
            Dim since = If(ymd.Length = 8, DateTime.ParseExact(ymd, "yyyyMMdd", Nothing), Today).AddYears(-1).ToString("yyyyMMdd")
            Dim visits As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            visits.DataSource = LateDb.Query("SELECT gd_ymd AS 진료일, gd_weibgu AS 외입, gd_yuhyung AS 유형, gd_jinchal AS 진찰의 FROM " & q & "gd01 WHERE gd_chart = @c AND gd_ymd >= @s AND (gd_dc IS NULL OR gd_dc <> '1') ORDER BY gd_ymd DESC", "@c", chart, "@s", since)
            Controls.Add(visits)
            Controls.Add(info)
        End Sub
    End Class
End Namespace
