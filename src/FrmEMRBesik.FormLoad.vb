' Sets up the diet-serving form and marks meals as served from a barcode. The constructor loads
' display settings and fills combo boxes through the controller. The Load handler creates the
' local tables and sets newEAT to choose between the besiklist layout and the older fd layout. It
' then shows the matching spread sheets and buttons, loads the lists and starts the food timer.
' barCodeInput reads newEAT, picks the meal from the clock, updates one row in the chosen table
' and reports each outcome in a toast.
Imports cspCalculateStructure
Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread
Imports DevComponents.DotNetBar

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The controller is built with this form, and the constructor uses it for display settings,
    ''' combo contents, initial state and spread fonts.
    ''' </summary>
    Dim _besikController As miteNo.영양실.Controller.BesikController = New miteNo.영양실.Controller.BesikController(Me)

    ''' <summary>
    ''' Holds the saved printer name, which the cmbBixPrinter TextChanged handler writes and
    ''' persists.
    ''' </summary>
    Dim mySet As My.MySettings = New My.MySettings

    Dim rRow As Integer = 0


    ''' <summary>
    ''' Fills the combo only once: once it has items, later drop-downs return early, so printer
    ''' names are never added twice. A failure while reading installed printers shows a message
    ''' instead of propagating.
    ''' </summary>
    Private Sub AddComboBoxBixPrinter()

        Try
            If cmbBixPrinter.Items.Count > 0 Then Exit Sub

            For Each PrinterName As String In Printing.PrinterSettings.InstalledPrinters
                cmbBixPrinter.Items.Add(PrinterName)
            Next

        Catch ex As Exception
            modCommon.Msg("프린터 설정을 불러오는데 오류가 발생하였습니다.!!", MessageBoxButtons.OK, 1, "")
        End Try



    End Sub

    Private Sub cmbBixPrinter_TextChanged(sender As Object, e As EventArgs) Handles cmbBixPrinter.TextChanged
        ' Saves only while the combo has focus, so text set by code does not overwrite the stored
        ' printer. The trimmed text is saved on every change.
        If cmbBixPrinter.Focused = False Then Exit Sub

        mySet.Besik_BixPrinter = cmbBixPrinter.Text?.Trim
        mySet.Save()
    End Sub

    Private Sub cmbBixPrinter_DropDown(sender As Object, e As EventArgs) Handles cmbBixPrinter.DropDown
        ' Printers are listed lazily, the first time the list is opened.
        AddComboBoxBixPrinter()
    End Sub
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        modCommon.TxtSelectALL(txtChart, txtSuname, txtBarcode)
        ' Display settings are loaded here, before the combos and spread fonts are set up from the
        ' controller.
        Me._besikController.dispSetting.Load()




        bgworker = New BackgroundWorker()
        bgworker.RunWorkerAsync()

        Me._besikController.SetComboBox(miteNo.영양실.Controller.ComboKind.라벨출력구분)
        Me._besikController.SetComboBox(miteNo.영양실.Controller.ComboKind.식이구분)
        Me._besikController.SetComboBox(miteNo.영양실.Controller.ComboKind.BottomMargin)
        Me._besikController.SetComboBox(miteNo.영양실.Controller.ComboKind.FontSize)

        Me._besikController.LoadInit()
        Me._besikController.SetSpreadFont()
    End Sub

    Private Sub FrmBesik_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '로그파일에 추가
        tmrFood?.Dispose()

        ' Records the logout for this screen before the form is disposed. The timer is disposed
        ' first because Load started it.
        modCommon.LoginLogInsert_Out(LogAuto, eUsrR, "영양실")
        MyBase.Dispose()
    End Sub
    Public Sub callFormUnload()
        ' A zero handle means no loading window is open; otherwise WM_CLOSE is sent to close it.
        If LoadingHwnd = 0 Then Exit Sub
        SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)        'LOADING창 도스창 없애기
    End Sub

    Private Sub FrmBesik_Load(sender As Object, e As EventArgs) Handles Me.Load
        modComSpread.SpreadSetCursor(Me)
        ' Makes sure both local tables exist before bsLoad and ListLoad read them further down.
        modCommon.TableCreate(myCon, "", WSREC.DBDir, "besiklist")
        modCommon.TableCreate(myCon, "", WSREC.DBDir, "besikcode")

        newEAT = False

        ' newEAT is true only when Setup202 is "Y" and the picker date, as yyyyMMdd text, is not
        ' before Setup203. The comparison is textual, so it orders correctly only when Setup203 is
        ' also eight yyyyMMdd digits.
        If UCase(WSREC.Setup202) = "Y" And Format(DatePicker.Value, "yyyyMMdd") >= Trim(WSREC.Setup203) Then
            newEAT = True
        End If

        ' In the new layout, only sheets 0–1 of sprFood and sheets 0–2 of sprFoodAll are visible.
        ' In the old layout exactly those sheets are hidden and the rest shown, so each layout
        ' sees only its own sheets.
        If newEAT = True Then
            Dim i As Integer
            'FOOD SPREAD SHEET
            For i = 0 To sprFood.Sheets.Count - 1
                sprFood.Sheets(i).Visible = IIf(i <= 1, True, False)
            Next
            'FOOD ALL SPREAD SHEET
            For i = 0 To sprFoodAll.Sheets.Count - 1
                sprFoodAll.Sheets(i).Visible = IIf(i <= 2, True, False)
            Next
        Else
            Dim i As Integer
            'FOOD SPREAD SHEET
            For i = 0 To sprFood.Sheets.Count - 1
                sprFood.Sheets(i).Visible = IIf(i <= 1, False, True)
            Next
            'FOOD ALL SPREAD SHEET
            For i = 0 To sprFoodAll.Sheets.Count - 1
                sprFoodAll.Sheets(i).Visible = IIf(i <= 2, False, True)
            Next
        End If

        ' These buttons are only ever shown here, never hidden.
        If UCase(WSREC.Setup202) = "Y" Then
            btnCount.Visible = True
            btnFoodManagement.Visible = True
        End If

        ' Either flag is enough to show the form group and build its menu.
        If UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y" Then
            grpForm.Visible = True
            FormMenuAdd()
        Else
            grpForm.Visible = False
        End If

        '바코드 사용설정을 체크 추가 2018.03.05
        If UCase(WSREC.Setup8) = "Y" Then txtBarcode.Visible = True

        ' The lists load only after the tables exist and newEAT has chosen the layout.
        bsLoad()
        ListLoad(False)

        modCommon.custTimeSave()

        MenuBar.SetContextMenuEx(sprFood, mnuEnding)
        MenuBar.SetContextMenuEx(sprFoodAll, mnuCountPrint)

        ' The timer starts after the lists are loaded; FormClosed disposes it.
        tmrFood.Enabled = True
        tmrFood.Start()

        btnViewer.Visible = WSREC.Setup153 = "Y"
        cmdMeditong.Visible = BaseListR.MediTong.사용


        ' Set only after every step above has run without an exception.
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes for a quoted SQL literal, and turns Nothing into an
    ''' empty string. For example, O'Brien becomes O''Brien and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function SqlEscape(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Ymd is expected as eight yyyyMMdd digits, because it is both matched against the date column
    ''' and formatted for messages. Suname is used only in the toast text.
    ''' </summary>
    Private Sub barCodeInput(Chart As String, Ymd As String, Optional Suname As String = "")


        Dim myDt As DataTable = Nothing
        Dim mySql As String = ""
        Dim AutoD As Double
        Dim AutoM As Double
        Dim myN As Integer
        Dim myH As String
        Dim mySql2 As String = ""
        Dim mySaup As String
        Dim FoodBM As String


        Try
            If newEAT = True Then
                ' Returns the rows for this chart and day where at least one meal (b, l, d or k)
                ' has a gubun or bgubun value and is not cancelled.
                mySql = " SELECT * FROM besiklist "
                mySql += " WHERE bl_chart = '" & SqlEscape(Chart) & "' "
                mySql += " AND bl_ymd = '" & SqlEscape(Ymd) & "' "
                mySql += " AND ( (( bl_b_gubun <> '' OR bl_b_bgubun <> '' ) AND  bl_b_cancel <> '1') "
                mySql += " OR (( bl_l_gubun <> '' OR bl_l_bgubun <> '' ) AND  bl_l_cancel <> '1') "
                mySql += " OR (( bl_d_gubun <> '' OR bl_d_bgubun <> '' ) AND  bl_d_cancel <> '1') "
                mySql += " OR (( bl_k_gubun <> '' OR bl_k_bgubun <> '' ) AND  bl_k_cancel <> '1') ) "
            Else
                ' The old layout takes every fd row for the chart and day, with no meal filter.
                mySql = " SELECT * FROM fd "
                mySql += " WHERE fd_chart = '" & SqlEscape(Chart) & "' "
                mySql += " AND fd_ymd = '" & SqlEscape(Ymd) & "' "
            End If

            myDt = modCommon.My_SELECT(myCon, mySql, WSREC.DBDir)

        Catch EX As Exception
            ' A failed query is logged and the method ends without any toast.
            modCommon.ErrLog2(mySql, True)
            Exit Sub
        End Try

        If myDt.Rows.Count = 0 Then
            myDt = Nothing
            ' Val turns the eight digits into a number, and the format string splits it into year,
            ' month and day text.
            DevComponents.DotNetBar.ToastNotification.Show(Me, vbCrLf & Suname & "(" & Chart & ") 님의 " & Format(Val(Ymd), "0000년 00월 00일") & " 식이가 없습니다.!!" & vbCrLf, Nothing, 3000, eToastGlowColor.Blue, eToastPosition.MiddleCenter)
            Exit Sub
        End If


        ' The fixed four-digit HHmm text compares correctly as a string. The windows are 0500–0959
        ' for breakfast, 1100–1459 for lunch and 1600–2059 for dinner. For example, "1030" matches
        ' none of them and falls to the not-serving-time toast.
        myH = Format(Date.Now(), "HHmm")
        If Trim(myH) >= "0500" And Trim(myH) < "1000" Then
            myN = 0
            FoodBM = "아침"
        ElseIf Trim(myH) >= "1100" And Trim(myH) < "1500" Then
            myN = 1
            FoodBM = "점심"
        ElseIf Trim(myH) >= "1600" And Trim(myH) < "2100" Then
            myN = 2
            FoodBM = "저녁"
        Else
            DevComponents.DotNetBar.ToastNotification.Show(Me, vbCrLf & "지금은 배식시간이 아닙니다.!!" & vbCrLf & "배식시간을 확인하세요.!!" & vbCrLf & vbCrLf & "  아침 : 5시부터 10시이전" & vbCrLf & "  점심 : 11시부터 15시이전" & vbCrLf & "  저녁 : 16시부터 21시이전" & vbCrLf, Nothing, 3000, eToastGlowColor.Blue, eToastPosition.MiddleCenter)
            myDt = Nothing
            Exit Sub
        End If


        If newEAT = True Then
            ' When several rows match, only the first row that has the current meal, with a diet
            ' code and not cancelled, is marked served.
            Dim mealKey As String = New String() {"b", "l", "d", "k"}(myN)
            Dim mealRow As DataRow = Nothing
            For Each r As DataRow In myDt.Rows
                ' Appending "" turns DBNull into an empty string before Trim and the comparison.
                If (Trim(r.Item("bl_" & mealKey & "_gubun") & "") <> "" Or Trim(r.Item("bl_" & mealKey & "_bgubun") & "") <> "") And Trim(r.Item("bl_" & mealKey & "_cancel") & "") <> "1" Then
                    mealRow = r
                    Exit For
                End If
            Next
            If mealRow Is Nothing Then
                myDt = Nothing
                DevComponents.DotNetBar.ToastNotification.Show(Me, vbCrLf & Suname & "(" & Chart & ") 님의 " & Format(Val(Ymd), "0000년 00월 00일") & " `" & FoodBM & "` 식이가 없습니다.!!" & vbCrLf, Nothing, 3000, eToastGlowColor.Blue, eToastPosition.MiddleCenter)
                Exit Sub
            End If
            ' bl_auto is the key that the UPDATE below uses.
            AutoD = mealRow.Item("bl_auto")

            Try
                ' Sets the meal's check flag to '1' and records the user ID and a yyyyMMddHHmmss
                ' timestamp. Breakfast also sets etc1 to '0' and clears etc5; lunch does this with
                ' etc2 and etc6, dinner with etc3 and etc7.
                mySql2 = " UPDATE besiklist SET "
                Select Case myN
                    Case 0
                        mySql2 += " bl_b_chk = '1', "
                        mySql2 += " bl_b_user = '" & SqlEscape(eUsrR.ID) & "', "
                        mySql2 += " bl_b_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        mySql2 += " bl_etc1 = '0', "
                        mySql2 += " bl_etc5 = '' "
                    Case 1
                        mySql2 += " bl_l_chk = '1', "
                        mySql2 += " bl_l_user = '" & SqlEscape(eUsrR.ID) & "', "
                        mySql2 += " bl_l_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        mySql2 += " bl_etc2 = '0', "
                        mySql2 += " bl_etc6 = '' "
                    Case 2
                        mySql2 += " bl_d_chk = '1', "
                        mySql2 += " bl_d_user = '" & SqlEscape(eUsrR.ID) & "', "
                        mySql2 += " bl_d_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        mySql2 += " bl_etc3 = '0', "
                        mySql2 += " bl_etc7 = '' "
                    Case 3
                        mySql2 += " bl_k_chk = '1', "
                        mySql2 += " bl_k_user = '" & SqlEscape(eUsrR.ID) & "', "
                        mySql2 += " bl_k_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        mySql2 += " bl_etc4 = '0', "
                        mySql2 += " bl_etc8 = '' "
                End Select
                ' Only the single row chosen above is updated.
                mySql2 = mySql2 & " WHERE bl_auto = " & AutoD & " "

                modCommon.My_EXECUTE(myCon, mySql2, WSREC.DBDir)

            Catch EX As Exception
                modCommon.ErrLog2(mySql2, True)
                Exit Sub
            End Try
        Else
            ' Unlike the new path, this always uses the first returned row; its fd_saup and
            ' fd_auto, plus Ymd, identify the row to update.
            AutoM = myDt.Rows(0).Item("fd_auto")
            mySaup = Trim(myDt.Rows(0).Item("fd_saup") & "")

            Try
                mySql2 = " UPDATE fd SET "
                Select Case myN
                    Case 0
                        mySql2 += " fd_Bchk = '1'"
                    Case 1
                        mySql2 += " fd_Lchk = '1' "
                    Case 2
                        mySql2 += " fd_Dchk = '1' "
                    Case 3
                        mySql2 += " fd_Kchk = '1' "
                End Select
                mySql2 = mySql2 & " WHERE fd_saup = '" & SqlEscape(mySaup) & "'"
                mySql2 = mySql2 & " AND fd_ymd = '" & SqlEscape(Ymd) & "'"
                mySql2 = mySql2 & " AND fd_auto = '" & AutoM & "' "

                modCommon.My_EXECUTE(myCon, mySql2, WSREC.DBDir)

            Catch EX As Exception
                ' A failed update is logged and the method ends before the success toast.
                modCommon.ErrLog2(mySql2, True)
                Exit Sub
            End Try
        End If

        myDt = Nothing
        ' Reached only when the UPDATE ran without an exception.
        DevComponents.DotNetBar.ToastNotification.Show(Me, vbCrLf & Suname & "(" & Chart & ") 님의 " & Format(Val(Ymd), "0000년 00월 00일") & " `" & FoodBM & "` 식이를 처리완료 하였습니다.!!" & vbCrLf, Nothing, 3000, eToastGlowColor.Blue, eToastPosition.MiddleCenter)
    End Sub

End Class
