''' <summary>
''' Shows one patient's nursing and progress records for a chosen date range. The constructor stores
''' the patient identifiers in ijR, sets both date pickers to the given day and embeds the two
''' record forms as borderless children of their panels. The search button then sends the stored
''' chart and the formatted dates to the form on the selected tab.
''' </summary>
Public Class frmChartData
    Private frmNs As frmWardNs
    Private frmProgress As frmWardProgress
    Private ijR As InjukRecord

    Private Structure InjukRecord
        Public Saup As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public bCode As String
    End Structure

    Public Sub New(nDate As Date, Saup As String, Chart As String, Yuhyung As String, Jinchal As String, bCode As String)
        InitializeComponent()
        ' 이 호출은 디자이너에 필요합니다.
        ijR.Saup = Saup
        ijR.Chart = Chart
        ijR.Yuhyung = Yuhyung
        ijR.Jinchal = Jinchal
        ijR.bCode = bCode
        ' Round-tripping through ToShortDateString drops the time of day, so both pickers start on
        ' the same date.
        dtiSymd.Value = CDate(nDate.ToShortDateString)
        dtiEymd.Value = CDate(nDate.ToShortDateString)
        lblChart.Text = SuNameSeek(Chart) & "(" & Chart & ")"

        '간호기록
        frmNs = New frmWardNs()
        With frmNs
            .FormBorderStyle = FormBorderStyle.None
            ' A form must stop being top-level before a panel can hold it as a child control.
            .TopLevel = False
            pnlNs.Controls.Add(frmNs)
            .Dock = DockStyle.Fill
            .Show()
        End With

        '경과기록
        frmProgress = New frmWardProgress()
        With frmProgress
            .FormBorderStyle = FormBorderStyle.None
            .TopLevel = False
            pnlProgress.Controls.Add(frmProgress)
            .Dock = DockStyle.Fill
            .Show()
        End With
    End Sub

    Private Sub frmChartData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Matching is on the exact tab caption, so any other caption falls to Case Else and
        ' searches nothing.
        Select Case tabSearch.SelectedTab.Text
            Case "경과기록"
                frmProgress.ProgressRead(ijR.Saup, ijR.Chart, Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"))
            Case "간호기록지"
                frmNs.nsList(ijR.Chart, Format(dtiSymd.Value, "yyyyMMdd"), Format(dtiEymd.Value, "yyyyMMdd"))
            Case Else

        End Select
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
