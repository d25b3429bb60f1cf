' Helpers for optometry screens. One builds a form caption from the user record, an optional phone
' number, an address and a name looked up by chart and date. The others open a settings dialog
' modally or fill combo boxes with fixed choices. No state is shared between them.
Namespace Optometry.Common
    Module ModOptometry
        Friend Sub SetTitle(mainForm As Form, baseName As String, mUsrR As cspVarSetup.clsVarSetup.userRecord, Optional chart As String = Nothing, Optional ymd As String = Nothing, Optional juso As String = Nothing, Optional hpTel As String = Nothing)
            Dim pibo = cspModCommon.BhData.GetModel_LastYmd(chart, ymd, "bh_piboname").piboname

            If Not String.IsNullOrEmpty(hpTel) Then
                hpTel = String.Format(" / 휴대폰번호:{0}", hpTel)
            End If

            ' VB's string "<>" treats Nothing as equal to "", so a missing name adds no segment.
            If pibo <> "" Then
                pibo = String.Format(" / 피보성명:{0}", pibo)
            End If

            If juso <> "" Then
                juso = String.Format(" / 주소:{0}", juso)
            End If

            ' Each optional part carries its own " / " prefix, so absent parts leave no stray
            ' separators; e.g. "Eye", ID "u1", Name "Kim", phone "010" gives "Eye[u1 Kim] /
            ' 휴대폰번호:010".
            mainForm.Text = String.Format("{0}[{1} {2}]", baseName, mUsrR.ID, mUsrR.Name) & hpTel & pibo & juso
        End Sub

        Public Sub Show검사결과출력설정()
            Dim frm As New Frm검사결과출력설정
            frm.ShowDialog()
        End Sub

        Public Sub SetComboBoxBeep(cmb As DevExpress.XtraEditors.ComboBoxEdit)
            Dim cbi As DevExpress.XtraEditors.Controls.ComboBoxItemCollection

            cbi = cmb.Properties.Items
            ' Clearing first lets repeated calls rebuild the list without duplicates.
            cbi.Clear()
            cbi.Add(" 해당없음")
            cbi.Add("0 추가시마다")
            cbi.Add("1 명대기시")
            cbi.Add("2 명대기시")
            cbi.Add("3 명대기시")
            cbi.Add("4 명대기시")
            cbi.Add("5 명이상 대기시")

        End Sub

        Public Sub SetComboBoxSearch(cmb As cspControls.ComboCheckList)
            Dim texts = {"【항목 없음】", "검사대기", "검사중★", "추가검사", "부분검사", "검사완료"}

            ' Unlike the beep list, this fills only an empty list, so existing items are never
            ' replaced.
            If cmb.Items.Count() <= 0 Then

                For Each txt In texts
                    cmb.Items.Add(txt, {txt})
                Next

            End If

        End Sub

    End Module
End Namespace
