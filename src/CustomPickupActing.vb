' Shows one patient's order rows for the date in dtiPA on a spread sheet, each with a single T1
' check, time and nurse, and writes those checks back. A public ListLoad stores the patient
' context in ijR and _jGubun, reads month tables named from the selected date, and keeps each
' row's JyStruct in the Tag of its column 0 cell. Save runs ExtractDataFromSheet, which rebuilds a
' JyStruct and an md record per sheet row, then SaveData, which writes the two lists pair by pair
' at matching indexes. Save then reloads through the private ListLoad from the stored context.
' ListLoad must run before Save, because Save exits while ijR.Chart is empty and relies on the
' stored context and row Tags.
Imports ComPublic.Glossary
Imports cspModCommon
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspDrawPrint.clsDraw
Imports cspHerbs.modHerbs
Imports cspModels

Public Class CustomPickupActing
    ''' <summary>
    ''' Patient context filled by SetInjuk and read by every load and save step, so it is the state
    ''' shared between ListLoad, ExtractDataFromSheet and SaveData.
    ''' </summary>
    Private Structure InjukRecord
        Dim gdAuto As Double
        Dim Saup As String
        Dim Chart As String
        Dim Suname As String
        Dim Weibgu As String
        Dim Jinchal As String
        Dim Yuhyung As String
        Dim Ibymd As String
        Dim Teymd As String
        Dim bsCode As String
        Dim UserID As String
        Dim UserName As String
    End Structure
    ''' <summary>
    ''' Per-row snapshot: fields mapped from a Jinryo.Jy by AutoMapper, plus the acting user and
    ''' date split from Etc1 and the md Auto, Dup and user found at load time.
    ''' </summary>
    Private Structure JyStruct
        Public Auto As Double
        Public JrAuto As Double
        Public Saup As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String
        Public ysCode As String
        Public Myung As String
        Public Gu As String
        Public WeCode As String
        Public ilto As Double
        Public Haesu As Integer
        Public Chongto As Integer
        Public Yongbup As String
        Public Chamgo As String
        Public Bs As String
        Public hCode As String
        Public mCode As String
        Public ActingTime As String
        Public Etc1 As String
        Public ActingUser As String
        Public ActingDate As String
        Public mdAuto As Double
        Public mdDup As Integer
        Public mdUser As String
    End Structure

    ''' <summary>
    ''' Setting this before ListLoad selects both the day read from the jy table and the month
    ''' suffix of the ch, jy and jr table names.
    ''' </summary>
    Public Property [Date] As Date
        Get
            Return dtiPA.Value
        End Get
        Set(value As Date)
            dtiPA.Value = value
        End Set
    End Property

    Public ReadOnly Property Hanbang As Boolean
        Get
            ' Saup is turned into a number with Val and used as the WKSREC index; the setting
            ' kSetup11 equal to "Y" makes it true.
            Return WKSREC(Val(ijR.Saup)).kSetup11 = "Y"
        End Get
    End Property
    Public ReadOnly Property DBName As String
        Get
            ' The database name is the Mis or Jinryo directory, chosen by Hanbang, followed
            ' directly by the Saup text.
            Return If(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & ijR.Saup
        End Get
    End Property
    Public ReadOnly Property Sv As SheetView
        Get
            Return sprPA.ActiveSheet()
        End Get
    End Property
    Dim _jGubun As String
    Dim ijR As InjukRecord
    ''' <summary>
    ''' Both check cell types are three-state with blue for checked; _chkCell shows blue and
    ''' _chkCell2 shows gray for unchecked.
    ''' </summary>
    Private _chkCell As CheckBoxCellType

    Private ReadOnly Property ChkCell As CheckBoxCellType
        Get
            Return _chkCell
        End Get
    End Property
    Private _chkCell2 As CheckBoxCellType
    Private ReadOnly Property ChkCell2 As CheckBoxCellType
        Get
            Return _chkCell2
        End Get
    End Property
    Public Sub New()


        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _chkCell = New CheckBoxCellType() With {
            .ThreeState = True, .Picture = New FarPoint.Win.CheckBoxPicture() With {
                .[True] = My.Resources.chkBlue1, .TrueDisabled = My.Resources.chkBlue1, .TruePressed = My.Resources.chkBlue1,
                .[False] = My.Resources.chkBlue0, .FalseDisabled = My.Resources.chkBlue0, .FalsePressed = My.Resources.chkBlue0,
                .Indeterminate = My.Resources.chkGray1, .IndeterminateDisabled = My.Resources.chkGray1, .IndeterminatePressed = My.Resources.chkGray1
            }}
        _chkCell2 = New CheckBoxCellType() With {
            .ThreeState = True, .Picture = New FarPoint.Win.CheckBoxPicture() With {
                .[True] = My.Resources.chkBlue1, .TrueDisabled = My.Resources.chkBlue1, .TruePressed = My.Resources.chkBlue1,
                .[False] = My.Resources.chkGray0, .FalseDisabled = My.Resources.chkGray0, .FalsePressed = My.Resources.chkGray0,
                .Indeterminate = My.Resources.chkGray1, .IndeterminateDisabled = My.Resources.chkGray1, .IndeterminatePressed = My.Resources.chkGray1
            }}
    End Sub
    ''' <summary>
    ''' Stores jGubun in _jGubun and overwrites ijR field by field, so the private ListLoad can
    ''' later repeat the same load.
    ''' </summary>
    Private Function SetInjuk(jGubun As String, gdAuto As Double, Saup As String, Chart As String, Suname As String, Weibgu As String, Jinchal As String, Yuhyung As String, ibymd As String, teYmd As String, bsCode As String,
                              userID As String, USERNAME As String) As InjukRecord
        _jGubun = jGubun
        With ijR
            .gdAuto = gdAuto
            .Saup = Saup
            .Chart = Chart
            .Suname = Suname
            .Weibgu = Weibgu
            .Jinchal = Jinchal
            .Yuhyung = Yuhyung
            .Ibymd = ibymd
            .Teymd = teYmd
            .bsCode = bsCode
            .UserID = userID
            .UserName = USERNAME
        End With
        Return ijR
    End Function
    Public Sub ListLoad(jGubun As String, gdAuto As Double, Saup As String, Chart As String, Suname As String, Weibgu As String, Jinchal As String, Yuhyung As String, ibymd As String, teYmd As String, bsCode As String, userID As String, userName As String)

        ijR = SetInjuk(jGubun, gdAuto, Saup, Chart, Suname, Weibgu, Jinchal, Yuhyung, ibymd, teYmd, bsCode, userID, userName)
        ' Weibgu "1" enables the md lookup below for rows whose Bs and Bilto are both "1".
        Dim preOpen = (ijR.Weibgu = "1")

        ' Clears all rows first, so an empty Chart or a missing month table leaves an empty sheet.
        Sv.RowCount = 0

        If Not String.IsNullOrWhiteSpace(ijR.Chart) Then
            Dim ymd = dtiPA.Value.ToString("yyyyMMdd")
            Dim ch = ($"ch{dtiPA.Value:yyyyMM}")
            ' Loading goes ahead only when the ch month table exists in WSREC.DBDir and the jy
            ' month table exists in DBName.
            If TableExists(WSREC.DBDir, ch) Then
                Dim jy = $"jy{dtiPA.Value:yyyyMM}"
                If TableExists(DBName, jy) Then
                    Dim jr = $"jr{dtiPA.Value:yyyyMM}"
                    TableCreate(myCon, If(Hanbang, "hjinryo", "jinryo"), DBName, jy)

                    Dim charts = ChRepository.FindbyGdAuto(ch, ijR.gdAuto, jGubun)

                    Dim jyd = JyRepository.GetJyData(jy, ymd, DBName, ijR.Chart, ijR.Jinchal, ijR.Yuhyung, ijR.Weibgu, jGubun)
                    ' The md list is queried here; rows below fetch their md record one at a time
                    ' with FindbyJyAuto.
                    Dim mds = MdRepository.Find(ymd, ijR.Chart, ijR.Saup, ijR.Yuhyung, ijR.Jinchal)

                    If jyd.Any Then
                        Dim ix As Integer = -1
                        For Each CurrentJy In jyd
                            ' A jy row gets a sheet row only when a chart record with the same
                            ' JyAuto exists, so ix counts shown rows, not jy rows.
                            Dim cs = charts.FirstOrDefault(Function(x) x.JyAuto = CurrentJy.Auto)

                            If cs IsNot Nothing Then
                                Dim jy5 As JyStruct = AutoMapperConfig.MapSingle(Of Jinryo.Jy, JyStruct)(CurrentJy)
                                ix += 1
                                Sv.RowCount += 1
                                ' Etc1 holds tab-separated acting data; with at least two parts
                                ' the first is the acting user and the second the acting date,
                                ' otherwise both keep their mapped values.
                                Dim jys = Split(Trim(If(jy5.Etc1, "").ToString), vbTab)
                                If UBound(jys) > 0 Then
                                    jy5.ActingUser = jys(0)
                                    jy5.ActingDate = jys(1)
                                End If

                                Sv.Cells(ix, Sv.Columns("코드").Index).Value = jy5.ysCode
                                Sv.Cells(ix, Sv.Columns("명칭").Index).Value = jy5.Myung
                                Sv.Cells(ix, Sv.Columns("G").Index).Value = jy5.Gu
                                Sv.Cells(ix, Sv.Columns("예").Index).Value = jy5.WeCode
                                Sv.Cells(ix, Sv.Columns("일투").Index).Value = jy5.ilto
                                Sv.Cells(ix, Sv.Columns("D").Index).Value = jy5.Haesu
                                Sv.Cells(ix, Sv.Columns("총").Index).Value = jy5.Chongto
                                Sv.Cells(ix, Sv.Columns("용법").Index).Value = jy5.Yongbup
                                ' P is shown as a number through Val; ExtractDataFromSheet reads
                                ' it back as text into Bs.
                                Sv.Cells(ix, Sv.Columns("P").Index).Value = Val(jy5.Bs)
                                Sv.Cells(ix, Sv.Columns("Nurse1").Index).Value = ijR.UserName
                                Dim yongZero = (CurrentJy.Bs = "1" AndAlso CurrentJy.Bilto = "1")

                                ' Every row's T1 uses the gray-unchecked cell type before any
                                ' value is set.
                                Sv.Cells(ix, Sv.Columns("T1").Index).CellType = ChkCell2

                                If preOpen AndAlso yongZero Then
                                    Dim mdJy = MdRepository.FindbyJyAuto(CurrentJy)
                                    If mdJy IsNot Nothing Then
                                        jy5.mdUser = mdJy.Username
                                        jy5.mdAuto = mdJy.Auto
                                        jy5.mdDup = mdJy.Dup
                                        ' The md record's check, time and nurse are shown first,
                                        ' then the chart record can override the time.
                                        Sv.Cells(ix, Sv.Columns("T1").Index).Value = mdJy.Chk1
                                        Sv.Cells(ix, Sv.Columns("Time1").Index).Value = mdJy.Time1
                                        Sv.Cells(ix, Sv.Columns("Nurse1").Index).Value = mdJy.User1
                                        Dim bT1 As DateTime
                                        ' When the chart record's Etc4 parses as a date, Time1
                                        ' shows its hours and minutes in HH:mm instead of the md
                                        ' time.
                                        If Date.TryParse(cs?.Etc4, bT1) Then

                                            Sv.Cells(ix, Sv.Columns("Time1").Index).Value = If(String.IsNullOrEmpty(Trim(cs?.Etc4)), Nothing, CDate(Trim(cs?.Etc4)).ToString("HH:mm"))

                                        End If
                                    End If
                                End If
                                ' The chart record's SaveChk decides the colour: 1 or 2 sets T1
                                ' and its Tag to that number and paints T1 and the two columns
                                ' after it green; anything else paints the same three cells red.
                                Dim t1 = Val(cs?.SaveChk)
                                If t1 = 1 OrElse t1 = 2 Then
                                    Sv.Cells(ix, Sv.Columns("T1").Index).Value = Val(cs.SaveChk)
                                    Sv.Cells(ix, Sv.Columns("T1").Index).Tag = Val(cs.SaveChk)
                                    Sv.Cells(ix, Sv.Columns("T1").Index, ix, Sv.Columns("T1").Index + 2).BackColor = Color.FromArgb(200, 255, 200)

                                Else
                                    Sv.Cells(ix, Sv.Columns("T1").Index, ix, Sv.Columns("T1").Index + 2).BackColor = Color.FromArgb(255, 200, 200)


                                End If
                                ' The Tag is written after every change to jy5, including the md
                                ' fields, so the stored copy carries them for the save.
                                Sv.Cells(ix, 0).Tag = jy5
                            End If
                        Next

                    End If

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saving works from the row Tags and the chart records of the current sheet, then reloads so
    ''' the colours reflect what was written.
    ''' </summary>
    Public Sub Save()
        If ijR.Chart = "" Then Exit Sub

        Dim pickupSheet As SheetView = sprPA.Sheets(0)

        ' 데이터 추출 후 저장 위치 분리
        Dim jyRs As List(Of JyStruct), mdRs As List(Of cspModCommon.clsPA.mdRecord)
        Dim result = ExtractDataFromSheet()
        jyRs = result.Item1
        mdRs = result.Item2

        ' 데이터 저장
        SaveData(jyRs, mdRs)

        ListLoad()
    End Sub
    'Sheet의 데이타를 추출함
    Private Function ExtractDataFromSheet() As Tuple(Of List(Of JyStruct), List(Of cspModCommon.clsPA.mdRecord))
        ' Returns two lists of equal length whose items at the same index belong to the same sheet
        ' row.
        Dim jyRs As New List(Of JyStruct)
        Dim mdRs As New List(Of cspModCommon.clsPA.mdRecord)

        For r1 = 0 To Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            Dim jyT = Sv.Cells(r1, 0).Tag
            ' A row with no Tag gets a default JyStruct, so its Auto, Ymd and other fields start
            ' empty or zero.
            Dim jy7 As JyStruct = If(IsNothing(jyT), New JyStruct, CType(jyT, JyStruct))
            ' The row's check and time come from this chart record's SaveChk and Etc5, not from
            ' the T1 cell shown on the sheet.
            Dim ch = ChRepository.FindbyjyAuto($"ch{Microsoft.VisualBasic.Left(jy7.Ymd, 6)}", "20", jy7.Auto, "di")

            jy7.Bs = Sv.Cells(r1, Sv.Columns("P").Index).Value.ToString
            jyRs.Add(jy7)

            ' 후속 작업을 위한 md 데이터 준비
            Dim md As New cspModCommon.clsPA.mdRecord(True)
            md.Saup = jy7.Saup
            md.Chart = ijR.Chart
            md.IbYmd = ijR.Ibymd
            md.Ymd = jy7.Ymd
            md.Dup = jy7.mdDup
            md.Teymd = ijR.Teymd
            md.Yuhyung = jy7.Yuhyung
            md.bsCode = ijR.bsCode
            md.Jinchal = jy7.Jinchal
            md.Suname = ijR.Suname
            md.ilto = jy7.ilto
            md.Haesu = jy7.Haesu
            md.hCode = jy7.hCode
            md.mCode = jy7.mCode
            md.Yongbup = jy7.Yongbup
            md.YongbupName = cspModCommon.modCommon.YongbupNameSeek(cspModCommon.modCommon.myCon, md.hCode, md.Yongbup, jy7.WeCode, False)
            md.Chamgo = jy7.Chamgo
            md.ysCode = jy7.ysCode
            md.Username = jy7.mdUser
            ' Keeps the md owner found at load time and falls back to the current user ID only
            ' when none was found.
            If md.Username = "" Then md.Username = ijR.UserID
            md.jyAuto = jy7.Auto
            md.Etc1 = jy7.Myung
            md.Auto = jy7.mdAuto

            ' 시간 정보 및 상태 정보 추출
            Dim allChecked = True, anyChecked = False, timeEntered = False
            Dim times(6) As cspModCommon.clsPA.TimeStampRecord

            ' Only slot 1 is filled, so times beyond slot 1 and the times array stay unused.
            For r2 = 1 To 1
                ' Only a SaveChk of "1" counts as checked here; a row shown green for SaveChk 2 is
                ' saved with Chk "0" and no time.
                If ch.SaveChk = CStr(1) Then
                    md.Chk(r2) = "1"
                    ' The time is Etc5 passed through sFormat with "HHmm", with any colons then
                    ' removed.
                    md.Time(r2) = Trim(Replace(cspModCommon.modCommon.sFormat(ch.Etc5, "HHmm"), ":", "", 1, -1, 0))
                Else
                    md.Chk(r2) = "0"
                    md.Time(r2) = ""
                End If

                md.User(r2) = Trim(Sv.Cells(r1, Sv.Columns("Nurse" & CStr(r2)).Index).Value)

                ' A check with no time is cleared, so a time is required for the slot to count.
                If Trim(md.Time(r2)) = "" Then
                    md.Chk(r2) = 0
                Else
                    timeEntered = True
                End If

                ' Chk is "1" or "0" at this point, so this text comparison passes only for "1";
                ' checked slots keep the sheet's nurse or fall back to the user name, and
                ' unchecked ones lose it.
                If Trim(md.Chk(r2)) >= "1" Then
                    If Trim(md.User(r2)) = "" Then
                        md.User(r2) = ijR.UserName
                    End If
                Else
                    md.User(r2) = ""
                End If

                ' Only slots with a time affect the flags; a checked slot adds one to actingHaesu.
                If Trim(md.Time(r2)) <> "" Then
                    If Val(md.Chk(r2)) >= 1 Then anyChecked = True
                    If Val(md.Chk(r2)) < 1 Then allChecked = False
                    If Val(md.Chk(r2)) = 1 Then md.actingHaesu += 1
                End If

                ' Caps the count at Haesu; with Haesu 0 and one checked slot actingHaesu ends at
                ' 0.
                If md.actingHaesu > md.Haesu Then md.actingHaesu = md.Haesu
            Next

            ' 상태 설정
            md.tActing = 0
            ' With one slot, Chk "1" and a time give tActing 1; no time gives 0, even though
            ' allChecked stayed true.
            If allChecked Then
                md.tActing = 1
            ElseIf anyChecked Then
                md.tActing = 2
            End If
            If Not timeEntered Then md.tActing = 0

            ' 사용자가 행동 목록을 갖고 있음이 확인되면, md에 actDate(기록일자) / actUser(기록간호사)를 지정해주고 있는 것을 확인할 수 있다.
            md.actUser = jy7.ActingUser
            md.actDate = jy7.ActingDate
            If md.tActing >= 1 Then  '행동 유
                ' When acting is set, blank user and date are filled with the user ID and the
                ' current time as yyyyMMddHHmmss; existing values from Etc1 are kept.
                md.actUser = IIf(Trim(md.actUser) = "", ijR.UserID, md.actUser)
                md.actDate = If(Trim(md.actDate) = "", Format(Now, "yyyyMMddHHmmss"), md.actDate)
            Else  '행동 무
                md.actUser = ""
                md.actDate = ""
            End If

            mdRs.Add(md)
        Next

        Return New Tuple(Of List(Of JyStruct), List(Of cspModCommon.clsPA.mdRecord))(jyRs, mdRs)
    End Function

    'Sheet중인 한사람의 데이타를 추출 후 데이타를 저장
    Private Sub SaveData(jyRs As List(Of JyStruct), mdRs As List(Of cspModCommon.clsPA.mdRecord))
        ' Items are paired by index, which relies on both lists coming from ExtractDataFromSheet.
        If jyRs.Count = 0 Then Exit Sub
        ' One timestamp is shared by the pickup saves of every row in this call.
        Dim dt = Format(Date.Now, "yyyyMMddHHmmss")
        For i = 0 To jyRs.Count - 1

            Dim jy7 = jyRs(i)
            Dim md = mdRs(i)

            Dim jrDics As New Dictionary(Of String, List(Of String))
            Dim jyDics As New Dictionary(Of String, List(Of String))


            ' The jr and jy table names use the first six characters of the row's Ymd, so each row
            ' writes to its own month tables.
            Dim tableNj = "jr" & Microsoft.VisualBasic.Left(jy7.Ymd, 6)
            Dim tableJy = "jy" & Microsoft.VisualBasic.Left(jy7.Ymd, 6)

            jrDics.Add(tableNj, New List(Of String) From {jy7.JrAuto})
            jyDics.Add(tableJy, New List(Of String) From {jy7.Auto})
            ' Saves the P value as the pickup state of this row's jy record and then its jr
            ' record, with the same user and timestamp.
            clsPA.JyPickupSave(False, DBName, jy7.Chart, jy7.ysCode, jyDics, Val(jy7.Bs), ijR.UserID, dt, False, "")
            clsPA.JrPickupSave(False, DBName, jrDics, jy7.Chart, ijR.UserID, dt)

            ' A row without an md Auto from load time gets one more lookup by Saup, Chart, Ymd and
            ' jy Auto before deciding between insert and update.
            If md.Auto = 0 Then md.Auto = clsPA.mdAutoSeek(md.Saup, md.Chart, md.Ymd, md.jyAuto, False)

            If md.Auto = 0 Then
                ' A new md record is written only when P is above zero; with P zero and no
                ' existing md record, nothing is inserted.
                If Val(jy7.Bs) > 0 Then
                    Dim mdAuto As Integer = clsPA.InsertMd("md", md, False, ijR.UserID, ijR.UserName, False, 0)
                    ' A second InsertMd call follows, passing whether the first returned a nonzero
                    ' Auto.
                    clsPA.InsertMd("md", md, False, ijR.UserName, False, mdAuto <> 0, 0)
                End If
            Else
                ' An existing md record is updated twice, with the last argument False and then
                ' True.
                clsPA.UpdateMd("md", md, False, False)
                clsPA.UpdateMd("md", md, False, True)

            End If

            ' Writes the acting count, state, user and date onto the jy record in its month table.
            clsPA.UpdateJy(tableJy, DBName, md.actingHaesu, md.tActing, md.actUser, md.actDate, md.jyAuto, md.Ymd)
            ' Setting 204 "Y" also copies the acting values to the ji record found for this jr
            ' Auto, Saup, day, code and jy Auto, when the month's ji table exists and a record is
            ' found.
            If UCase(WSREC.Setup204) = "Y" Then
                Dim tableJi = "ji" & Microsoft.VisualBasic.Left(md.Ymd, 6)
                ' ji is updated only when the month's ji table exists.
                If TableExists(DBName, tableJi) Then
                Dim jiA As Integer = clsPA.JiAutoSeek(DBName, tableJi, jy7.JrAuto, md.Saup, md.Ymd, md.ysCode, md.jyAuto, "")

                If jiA > 0 Then
                    clsPA.UpdateJy(tableJi, DBName, md.actingHaesu, md.tActing, md.actUser, md.actDate,
                           jiA, md.Ymd)
                End If
                End If
            End If

            ' Runs last for each row, after the jy and md writes, with the row's jr Auto, chart
            ' and day.
            clsPA.JrActingSave(False, DBName, jy7.JrAuto, md.Chart, md.Ymd)
        Next i
    End Sub
    ''' <summary>
    ''' Repeats the last public load with the stored _jGubun and ijR; the date comes from dtiPA as
    ''' it is now.
    ''' </summary>
    Private Sub ListLoad()
        ListLoad(_jGubun, ijR.gdAuto, ijR.Saup, ijR.Chart, ijR.Suname, ijR.Weibgu, ijR.Jinchal, ijR.Yuhyung, ijR.Ibymd, ijR.Teymd, ijR.bsCode, ijR.UserID, ijR.UserName)

    End Sub
    ''' <summary>
    ''' Takes gdAuto, Saup, Chart, Suname, Weibgu, Jinchal, Yuhyung and bsCode from the gdRecord and
    ''' forwards them to the full ListLoad.
    ''' </summary>
    Public Sub ListLoad(JGubun As String, gdR As cspModComRecord.modComRecord.gdRecord, ibYmd As String, tEymd As String, UserID As String, UserName As String)
        ListLoad(JGubun, gdR.Auto, gdR.Saup, gdR.Chart, gdR.Suname, gdR.Weibgu, gdR.Jinchal, gdR.Yuhyung, ibYmd, tEymd, gdR.bsCode, UserID, UserName)
    End Sub
End Class
