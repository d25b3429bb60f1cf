
''' <summary>
''' The counselling-code button and the psychotherapy (인지상담) panel of the social-work screen. The
''' psychotherapy records are kept by the psychotherapy module that btnPsyTongGye already opens.
''' </summary>
Partial Public Class frmSocialWork

    ''' <summary>Registers the selected (or whole) counselling text as a new counselling phrase code (cc, group 09).</summary>
    Private Sub btnCode_Click(sender As Object, e As EventArgs) Handles btnCode.Click
        ' Only a user whose trimmed aInsert flag is "1" may register codes.
        If Trim(_currentUser.aInsert) <> "1" Then
            Msg(_currentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A selection takes priority over the whole text, and either one is trimmed. Whitespace
        ' alone counts as empty.
        Dim text = Trim(If(txtNeyong.SelectionLength > 0, txtNeyong.SelectedText, txtNeyong.Text))
        If text = "" Then
            Msg("코드로 등록할 상담내용을 입력(선택)하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The text is cut to 255 characters before the confirmation, so the prompt shows exactly
        ' what will be stored.
        If text.Length > 255 Then text = text.Substring(0, 255)
        If Msg("선택한 내용을 상담코드로 등록하시겠습니까?" & vbCrLf & vbCrLf & text, MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        Dim last = DpQuery(Of String)(myCon, " SELECT IFNULL(MAX(cc_code), '') FROM cc WHERE cc_gubun = '09' ", Nothing, "").FirstOrDefault()
        ' The new code is the last group-09 code's numeric value plus one, padded to three digits,
        ' so "041" gives "042". An empty group returns "", or Nothing is turned into "", and Val
        ' gives 0, so the first code is "001".
        Dim code = Format(Val(If(last, "")) + 1, "000")
        DpExecute(myCon, " INSERT INTO cc (cc_gubun, cc_code, cc_myung, cc_bunryu, cc_jinchal, cc_etc1, cc_etc2, cc_etc3) VALUES ('09', @code, @myung, '', '', '', '', '') ",
                  New With {code, .myung = text}, "")
        ' The code list reloads so the new phrase is available at once.
        ConferCCLoad()
    End Sub

    ''' <summary>
    ''' kind is passed unchanged to the psychotherapy class, together with the patient and dtpWymd
    ''' as yyyyMMdd. The slide panel closes before the module opens.
    ''' </summary>
    Private Sub PsyTheraphyLoad(kind As String)
        If Trim(_patientInfo.Chart) = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        sPnlPsyThraphy.IsOpen = False
        ' The class is loaded from cspPsyTheraphy.dll by name at run time, so PsyTheraphy is
        ' called late-bound.
        Dim psy = DllReflection("cspPsyTheraphy.dll", "clsPsyTheraphy")
        psy.PsyTheraphy(_currentUser, kind, _patientInfo.Chart, _patientInfo.Suname, Format(dtpWymd.Value, "yyyyMMdd"), _patientInfo.Jinchal)
    End Sub

    ''' <summary>
    ''' The four NN buttons differ only in the code they pass.
    ''' </summary>
    Private Sub btnPsychiatry_NN021_Click(sender As Object, e As EventArgs) Handles btnPsychiatry_NN021.Click
        PsyTheraphyLoad("NN021")
    End Sub

    Private Sub btnPsychiatry_NN022_Click(sender As Object, e As EventArgs) Handles btnPsychiatry_NN022.Click
        PsyTheraphyLoad("NN022")
    End Sub

    Private Sub btnPsychiatry_NN023_Click(sender As Object, e As EventArgs) Handles btnPsychiatry_NN023.Click
        PsyTheraphyLoad("NN023")
    End Sub

    Private Sub btnPsychiatry_NN040_Click(sender As Object, e As EventArgs) Handles btnPsychiatry_NN040.Click
        PsyTheraphyLoad("NN040")
    End Sub

    ''' <summary>The patient's psychotherapy record history.</summary>
    Private Sub btnPsychiatry_History_Click(sender As Object, e As EventArgs) Handles btnPsychiatry_History.Click
        If Trim(_patientInfo.Chart) = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        sPnlPsyThraphy.IsOpen = False
        Dim psy = DllReflection("cspPsyTheraphy.dll", "clsPsyTheraphy")
        ' The history view gets only the user, chart and name, with no date.
        psy.PsyHistory(_currentUser, _patientInfo.Chart, _patientInfo.Suname)
    End Sub

End Class
