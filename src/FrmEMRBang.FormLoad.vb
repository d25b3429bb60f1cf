' Sets up and closes down the radiology-room form, and holds helpers it uses. The constructor
' restores the saved layout, hides the second sprPState row unless the common form is used, puts
' SlidePanel1 closed at the top-left of pnlMain, and creates TimerAutoJupsu. The Load handler runs
' ChogiLoad while FormLoad is True, then clears the flag and starts the timer last, so the timer
' starts only after loading ends. BangPrint draws one page of the reading report through clsDraw,
' and blockDataSet writes a value into the selected sprHis cells.
Imports System.Drawing.Printing
Imports cspControls.clsControls
Imports cspLogs.clsLogs
Imports System.Windows.Forms
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspRefInterface
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Data.SqlClient


Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form Designer에 필요합니다.

    Private clsDraw As New cspDrawPrint.clsDrawPrint
    Private WithEvents TimerAutoJupsu As Timer
    Private Const LAYOUT_KEY As String = "FrmEMRBangLayoutKey20240702"

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        'Layout 폼 설정 가져오기
        LoadLayout(Me, LAYOUT_KEY)

        If WSREC.UseCommonForm = False Then
            sprPState.Sheets(0).Rows(1).Visible = False
        End If

        SlidePanel1.Parent = pnlMain
        SlidePanel1.BringToFront()
        SlidePanel1.Location = New Point(0, 0)
        SlidePanel1.IsOpen = False

        ' The timer is added to Me.components and set to 6000 ms, and it is started only at the
        ' end of the Load handler.
        TimerAutoJupsu = New Timer(Me.components) With {.Interval = 6000}

    End Sub


    Private Sub FrmEMRBang_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The ?. call skips Dispose when Timer1 is Nothing.
        Timer1?.Dispose()

        callFormUnload()
        LoginLogInsert_Out(LogAuto, bUsrR, "방사선실")
    End Sub

    Private Sub FrmEMRBang_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' FormLoad stays True for the whole setup below and is set back to False only after
        ' ChogiLoad and the button visibility steps.
        FormLoad = True
        'Spread 전용 폰트 처리
        SpreadSetCursor(Me)

        Menubar.SetContextMenuEx(sprHis, 처방팝업)

        sprCal.Tag = "-f"
        sprHis.Tag = "-f"
        sprSk.Tag = "-f"
        BangChk = True


        '폼설정 및 기초자료 로드
        ChogiLoad()

        custTimeSave()

        btnViewer.Visible = (WSREC.Setup153 = "Y")
        cmdMeditong.Visible = BaseListR.MediTong.사용

        FormLoad = False
        FormLoadChk = True
        TimerAutoJupsu.Start()
    End Sub

    ' 방사선실 사용하는 Function 
    ' 2021-11-23

    Private Function AutoJupsuSeek() As String
        Dim USQL As String = ""
        Dim DT As DataTable = Nothing

        ' The result is "0" when no kt row matches. It is the first character of the first
        ' kt_username holding at least one comma, so "A,B" splits into two parts and gives "A". It
        ' stays "" when rows match but none has a comma, and also after an error.
        AutoJupsuSeek = ""
        Try
            USQL = " SELECT * FROM kt"
            USQL = USQL & " WHERE LEFT(kt_Code, 2) = '19' "
            USQL = USQL & " AND kt_kita = '05' "
            DT = My_SELECT(myCon, USQL, WSREC.DBDir) '해당조건에 일치하는 회원번호 검색
            If DT.Rows.Count = 0 Then
                AutoJupsuSeek = "0"
            Else
                For Each DR As DataRow In DT.Rows
                    If UBound(Split(DR("kt_username") & "", ",")) >= 1 Then
                        AutoJupsuSeek = Microsoft.VisualBasic.Left(DR("kt_username") & "", 1)
                        Exit For
                    End If
                Next
            End If
            DT = Nothing

        Catch ex As Exception
            ' The failing SQL text is logged and the function returns the "" it already holds.
            ErrLog2(USQL, True)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Draws a header, then items Si to Ei of Neyong, each 7 units below the last starting at 31.
    ''' With Si = 0 and Ei = 13, the last item sits at 31 + 13 × 7 = 122, above the footer line at
    ''' 131. The loop stops early once the index passes UBound(Neyong).
    ''' </summary>
    Private Sub BangPrint(Si As Long, Ei As Long, Page As Integer, MaxPage As Integer)

        Dim SQL As String = ""
        ' SQL is printed after the 진료과목 label once this call returns.
        Call KwamokQuery(SQL, ChartData.Ymd)

        clsDraw.Font("돋움", 20, FontStyle.Bold Or FontStyle.Underline, Drawing.GraphicsUnit.Point, 1, False)
        clsDraw.myCelText("방 사 선 판 독 소 견", 3, 10, 94, 20, "C", 0, 0, Nothing, -1, False, 0.45)

        clsDraw.Font("돋움", 11, FontStyle.Bold, Drawing.GraphicsUnit.Point, 1, False)
        clsDraw.myCelText("차트번호 : " & ChartData.Chart, 5, 20, 29, 23, "L", 0, 0, Nothing, -1, False, 0.45)
        clsDraw.myCelText("성     명 : " & ChartData.Suname, 29, 20, 51, 23, "L", 0, 0, Nothing, -1, False, 0.45)
        clsDraw.Font("돋움", 10, FontStyle.Bold, Drawing.GraphicsUnit.Point, 1, False)
        clsDraw.myCelText("성 / 나이 : " & ChartData.Sex & " / " & ChartData.Nai, 51, 20, 73, 23, "L", 0, 0, Nothing, -1, False, 0.45)
        clsDraw.myCelText("Page : " & Page & " / " & MaxPage, 73, 20, 96, 23, "L", 0, 0, Nothing, -1, False, 0.45)

        clsDraw.Pen(Brushes.Black, 1, Drawing.Drawing2D.DashStyle.Solid, Nothing)
        clsDraw.myDrawBox(3, 29, 96, 29)

        clsDraw.myCelText("진료과목 : " & SQL, 5, 25, 29, 28, "L", 0, 0, Nothing, -1, False, 0.45)
        If ChartData.bsCode <> "" Then
            ' Val drops any non-digits, and the mask groups nine digits, so 123456789 prints as
            ' 123/4567/89.
            clsDraw.myCelText("병동 : " & Format(Val(ChartData.bsCode), "000/0000/00"), 29, 25, 51, 28, "L", 0, 0, Nothing, -1, False, 0.45)
        Else
            clsDraw.myCelText("병동 : ", 29, 25, 51, 28, "L", 0, 0, Nothing, -1, False, 0.45)
        End If

        clsDraw.myCelText("진료일자 : " & Format(Val(ChartData.Ymd), "0000-00-00"), 51, 25, 73, 28, "L", 0, 0, Nothing, -1, False, 0.45)
        clsDraw.myCelText("판독일자 : " & Format(Date.Now, "yyyy-MM-dd"), 73, 25, 96, 28, "L", 0, 0, Nothing, -1, False, 0.45)


        Dim Pos As Integer
        Dim [If] As Boolean = False
        Dim Txt As String
        Dim iii As Long

        Pos = 31

        For iii = Si To Ei
            If UBound(Neyong) < iii Then Exit For

            ' Each line is the trimmed first GetStr field of Myung, plus Yongbup inside 『』 when
            ' Yongbup is not blank.
            Txt = Trim(GetStr(Neyong(iii).Myung, 0))
            If Trim(Neyong(iii).Yongbup) <> "" Then
                Txt = Txt & " ː『" & Trim(Neyong(iii).Yongbup) & "』"

            End If
            clsDraw.myCelText(Trim(Txt), 5, Pos, 96, Pos + 2, "L", 0, 0, Nothing, -1, False, 0.45)
            Pos = Pos + 7
        Next


        If [If] = False Then
            Si = Ei
        End If

        clsDraw.Pen(Brushes.Black, 1, Drawing.Drawing2D.DashStyle.Solid, Nothing)
        clsDraw.myDrawBox(3, 131, 94, 131)
        clsDraw.myCelText("병 원 명 : " & WKSREC(1).SangHo, 5, 132, 30, 135, "L", 0, 0, Nothing, -1, False, 0.45)
        clsDraw.myCelText("전화번호 : " & WKSREC(1).TelNo, 40, 132, 70, 135, "L", 0, 0, Nothing, -1, False, 0.45)
        ' Mid from position 3 drops the first two characters of the combo text, so "07 ABC" prints
        ' as "ABC" after Trim.
        clsDraw.myCelText("담당의사 : " & Trim(Mid(cmbJinchal.Text, 3)), 70, 132, 90, 135, "L", 0, 0, Nothing, -1, False, 0.45)

    End Sub

    ''' <summary>
    ''' This timer is set to 1500 ms here but is not started in this code.
    ''' </summary>
    Private WithEvents myTimer As Timer = New Windows.Forms.Timer With {.Interval = 1500}

    Private mEnter As Boolean = False

    ''' <summary>
    ''' Sets nValue only in the column Col cells that are selected, from row 0 to the last row
    ''' holding data. Selected cells below that row are left unchanged, and when the method returns
    ''' -1 the loop does not run.
    ''' </summary>
    Private Sub blockDataSet(ByVal Col As Integer, ByVal nValue As String)
        Dim iMax As Integer
        Dim i As Integer

        With sprHis.Sheets(0)
            iMax = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For i = 0 To iMax
                If .IsSelected(i, Col) Then
                    .Cells(i, Col).Value = nValue
                End If
            Next
        End With
    End Sub


End Class
