' Sets up a three-sheet spread form: the constructor empties every sheet and activates sheet 1,
' and loading calls the loaders, sets both dates to today, creates the temporary table and shows
' only sheet 1. A helper reads one mc row and splits its fields into ByRef outputs.
Imports cspModComSpread
Imports cspModCommon

Partial Public Class FrmBangCount
    Inherits DevComponents.DotNetBar.OfficeForm

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Dim i As Integer
        For i = 0 To 2
            ListSpread.Sheets(i).RowCount = 0
        Next i

        ListSpread.ActiveSheetIndex = 1
    End Sub

    Private Sub FrmBangCount_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call modComSpread.SpreadSetCursor(Me)

        Call BuwiLoad()
        Call JangbiLoad()
        Call sBuCodeLoad()

        ListSpread.Tag = "-f"

        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' The end date is passed as yyyyMMdd text.
        Call JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")
        Call TmpTableCreate()

        ListSpread.Sheets(0).Visible = False
        ListSpread.Sheets(1).Visible = True
        ListSpread.Sheets(2).Visible = False

        IsChecked = True
    End Sub

    Private Sub BuwiJangbi(ByVal mcCode As String, ByRef Buwi As String, ByRef Jangbi As String, ByRef Maesu As String)
        Dim mpData As DataTable = Nothing
        Dim mStrSQL As String = ""

        Try
            mStrSQL = " SELECT mc_etc2, mc_etc3 FROM mc "
            ' Quotes are doubled so the code stays one SQL literal.
            mStrSQL += " WHERE mc_code = '" & Replace(mcCode, "'", "''") & "'  "
            mpData = My_SELECT(myCon, mStrSQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(mStrSQL, True)
            ' On a query error or no matching row, the ByRef arguments keep the caller's values.
            Exit Sub
        End Try

        If mpData.Rows.Count = 0 Then
            mpData = Nothing
            Exit Sub
        End If

        If mpData.Rows.Count > 0 Then
            With mpData.Rows(0)
                ' For mc_etc2 "AB12", Buwi is "AB" and Maesu 12; for "AB", Maesu is empty, not
                ' numeric, so 1.
                Buwi = Strings.Left(Trim(.Item("mc_etc2") & ""), 2)
                Maesu = Mid(Trim(.Item("mc_etc2") & ""), 3)
                If Trim(Buwi) = "" Then
                    Maesu = "0"
                Else
                    If IsNumeric(Maesu) Then
                        Maesu = CInt(Maesu)
                    Else
                        Maesu = 1
                    End If
                End If
                Jangbi = Trim(.Item("mc_etc3") & "")
            End With
        End If

        mpData = Nothing
    End Sub

End Class
