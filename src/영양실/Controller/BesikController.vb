' Drives the meal form: it fills its combo boxes, applies the chosen font size to both spreads,
' clears their sheets, and moves user settings between the form and a single My.MySettings
' instance. That instance is also passed to the nested DisplaySetting, which saves, resets and
' restores the form's control layout. LoadInit selects the first tab, sets today's date and copies
' the stored printer, margin, font size and checkbox values into the controls.
Imports cspModCommon

Namespace 영양실.Controller
Public Class BesikController

    Friend dispSetting As DisplaySetting
    Private ReadOnly view As FrmEMRBesik
    Private ReadOnly mySet As My.MySettings = New My.MySettings


    Public Sub New(view As FrmEMRBesik)
        Me.view = view
        Me.dispSetting = New DisplaySetting(view, mySet)
    End Sub

    Public Sub SetComboBox(kind As ComboKind)
        Select Case kind
            Case ComboKind.라벨출력구분
                view.cmbLabel.Items.AddRange({"0 통합출력", "1 환자식만", "2 보호자식만", "3 환자+보호자식"})
                view.cmbLabel.SelectedIndex = 0
            Case ComboKind.식이구분
                view.cmbGubun.Items.AddRange({"00 전체", "01 일반식", "02 치료식", "03 산모식", "04 완제품", "05 멸균식", "06 분유", "07 보호자식대", "08 기타"})
                view.cmbGubun.SelectedIndex = 0
            Case ComboKind.BottomMargin
                For li_tmp = 0 To 20
                    view.cmbMargin.Items.Add(li_tmp)
                Next
            Case ComboKind.FontSize
                view.cmbFontSize.Items.AddRange({9, 10, 11, 12, 13, 14})
        End Select
    End Sub

    Public Sub SetSpreadFont()
        ' Val turns non-numeric text into 0, so an empty font box becomes 0 before being bounded
        ' to 7..99.
        Dim fontSize As Single = Clamp(Val(view.cmbFontSize.Text), 7, 99)
        view.sprFood.Font = New Font("돋움", fontSize)
        view.sprFoodAll.Font = New Font("돋움", fontSize)
        Dim fn = Sub(spread As FarPoint.Win.Spread.FpSpread)
                     For li_sheet = 0 To spread.Sheets.Count - 1
                         Dim sheet = spread.Sheets(li_sheet)
                         ' Only rows up to the last one holding data are resized, each to 110% of
                         ' its preferred height after the font change.
                         Dim maxRow = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                         For liRow = 0 To maxRow
                             sheet.Rows(liRow).Height = sheet.GetPreferredRowHeight(liRow, False, False) * 1.1
                         Next
                     Next
                 End Sub
        fn(view.sprFood)
        fn(view.sprFoodAll)
    End Sub


    Public Sub LoadInit()
        view.tabFood.SelectedTabIndex = 0
        ' The date is assigned as a yyyy-MM-dd string rather than as a Date value.
        view.DatePicker.Value = Format$(Date.Now, "yyyy-MM-dd")
        LoadSetting()
    End Sub

    Private Sub LoadSetting()
        view.cmbBixPrinter.Text = mySet.Besik_BixPrinter
        view.cmbMargin.Text = mySet.Besik_LabelBottomMarign
        view.cmbFontSize.Text = mySet.Besik_FontSize
        view.chk출력시합계표시안함.Checked = mySet.Besik_출력시합계표시안함
    End Sub

    Friend Sub SaveSetting(kind As SettingKind)
        Select Case kind
            Case SettingKind.BottomMargin
                Dim bottomMargin As Integer = Val(view.cmbMargin.Text)
                ' Values outside 0..20, the same range the margin combo offers, are saved as 0, so
                ' "25" is stored as 0.
                If bottomMargin < 0 Or bottomMargin > 20 Then
                    bottomMargin = 0
                End If
                mySet.Besik_LabelBottomMarign = bottomMargin
                mySet.Save()
            Case SettingKind.FontSize
                mySet.Besik_FontSize = Clamp(Val(view.cmbFontSize.Text), 7, 99)
                mySet.Save()
            Case SettingKind.출력시_합계표시X
                mySet.Besik_출력시합계표시안함 = view.chk출력시합계표시안함.Checked
                mySet.Save()
        End Select
    End Sub

    Public Sub ClearSpreadSheet()
        For li_Row = 0 To view.sprFood.Sheets.Count - 1
            view.sprFood.Sheets(li_Row).RowCount = 0
        Next
        For li_Row = 0 To view.sprFoodAll.Sheets.Count - 1
            view.sprFoodAll.Sheets(li_Row).RowCount = 0
        Next
    End Sub

    Public ReadOnly Property SikiGubun As String
        Get
            Dim gubun = Left$(view.cmbGubun.Text, 2)
            ' This is a string comparison, so "00" (the all option) and any text that sorts at or
            ' below it, such as an empty box, return an empty filter.
            If gubun <= "00" Then
                Return ""
            Else
                Return gubun
            End If
        End Get
    End Property


    Friend Class DisplaySetting
        Private ReadOnly view As FrmEMRBesik
        Private ReadOnly mySet As My.MySettings
        Public Sub New(view As FrmEMRBesik, mySet As My.MySettings)
            Me.view = view
            Me.mySet = mySet
        End Sub
        Public Sub Save()
            ' The control sizes are collected into Besik_SizeSet before the settings are
            ' persisted.
            ControlsSize_MakeCollection(view, mySet.Besik_SizeSet)
            mySet.Save()
            Msg("화면설정이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
        End Sub
        Public Sub Reset()
            ' Setting this to Nothing means a later Load receives Nothing instead of a saved
            ' layout.
            mySet.Besik_SizeSet = Nothing
            mySet.Save()
            Msg("화면설정이 초기화되었습니다.", MessageBoxButtons.OK, 1, "")
        End Sub
        Public Sub Load()
            ControlsSize_Load(view, mySet.Besik_SizeSet)
        End Sub

    End Class

End Class
End Namespace
