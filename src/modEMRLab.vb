Imports System.ComponentModel
Imports cspChPrint
Imports cspModComRecord
Imports cspModCommon
Imports cspModCommon.clsSpread
Imports cspModels
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Module modEMRLab
    Private pfR As printFormRecord
    ''' <summary>
    ''' When not blank, EquipListLoad and EquipList keep only queue rows whose key holds this
    ''' two-character value at positions 33–34, where the SebuGubun part sits in the fixed-width key
    ''' described at BarCodeSave.
    ''' </summary>
    Public SBUSEO As String
    Public CHTABLE As String
    Public LATABLE As String
    Public LVTABLE As String
    Public LSTABLE As String
    Public CalculationCells() As CalSpr
    Public ReturnResult As String
    ''' <summary>
    ''' Source of every PrintType page handler: the header fields plus PLine, which the handlers
    ''' read from index 1 up to UBound, so PLine(0) is never printed.
    ''' </summary>
    Public pRec As PrtRec

    Public Structure LaRec
        Public Auto As Double
        Public gdAuto As Double
        Public chAuto As Double
        Public jrAuto As Double
        Public jyAuto As Double
        Public Key As String
        Public Dup As Integer
        Public BarNO As String
        Public ysCode As String
        Public ysMyung As String
        Public subCode As String
        Public subMyung As String
        Public chChk As String
        Public Chk As String
        Public Beginymd As String
        Public Finishymd As String
        Public Values As String
        Public Jungsang As String
        Public Chamgo As String
        Public abNormal As String
        Public Danwi As String
        Public equipNO As Integer
        Public EquipComputer As String
        Public EquipLink As Integer
        Public midCode As String
        Public SampleType As String
        Public Labs As String
        Public LinkNO As String
        Public BarType As String
        Public USERNAME As String
        Public maleHigh As String
        Public maleLow As String
        Public femaleHigh As String
        Public femaleLow As String
        Public childHigh As String
        Public childLow As String
        Public Sutak As String
        Public Ilto As Double
        Public Haesu As Integer
        Public Chongto As Integer
        Public Yongbup As String
        Public chDup As Long
        Public chDup1 As Long
        Public chChamgo As String
        Public chUser As String
        Public mCodeGubun As String
        Public Gumymd As String
        Public blChk As String

        Public Tester As String
        Public normalRange As String
        Public StatCode As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
        Public DC As String
        Public inDate As String
        Public acDate As String
        Public opDate As String
        Public acUser As String
        Public opUser As String
        Public opDateString As String
        Public acSign As String
        Public opSign As String
        Public acCert As String
        Public opCert As String
        Public Etc6 As String
        Public Etc7 As String
        Public Etc8 As String
        Public Etc9 As String
        Public Etc10 As String
        Public Col2 As String

        '결과치가 변경되었는지 확인하는 속성
        Public prevValues As String
        ''' <summary>
        ''' True whenever Values differs from prevValues, so a loader has to copy the loaded Values
        ''' into prevValues for this to mean edited; Visual Basic string comparison treats Nothing
        ''' and "" as equal, so an untouched empty pair reads as unchanged.
        ''' </summary>
        Public ReadOnly Property IsValueChanged As Boolean
            Get
                Return Values <> prevValues
            End Get
        End Property

        '결과치 또는 판정이 변경되었는지 확인하는 속성
        Public prevJungsang As String
        Public oacDate As String
        Public oopDate As String
        ''' <summary>
        ''' Widens IsValueChanged with Jungsang, acDate and opDate compared against their saved
        ''' copies prevJungsang, oacDate and oopDate, which also have to be set when the record is
        ''' loaded.
        ''' </summary>
        Public ReadOnly Property IsDataChanged As Boolean
            Get
                Return IsValueChanged OrElse Jungsang <> prevJungsang _
                    OrElse acDate <> oacDate OrElse opDate <> oopDate
            End Get
        End Property

        'eGFR 계산 관련 결과 등록 구분 (돌려주기 등 결과 계산 할 수 있는 구분)
        Public calTarget As String

        'eGFR 계산 관련 계산 가능 여부 (항목 설정), 계산 대상을 검사항목 설정에 최초 세팅할 수 있도록 함.
        Public autoCalculate As String

        'eGFR 계산 방식 (1: MDRD, 2: IDMS-MDRD, 3: CKD-EPI)
        Public eGFRType As String

    End Structure

    ''' <summary>
    ''' Identifies one registration by gdAuto and carries its patient details; gdCheck fills it from
    ''' gd03 and GKeyClear resets it. The eight fields the constructor sets are the ones joined with
    ''' commas into la_key and bar_key, and the barcode and result routines filter on gdAuto, so
    ''' that field must be filled before they run.
    ''' </summary>
    Public Structure GdKey
#Enable Warning BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Enable Warning BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Enable Warning BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
        Public gdAuto As Double
        Public jrAuto As Double
        Public jyAuto As Double
        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String
        Public Gubun As String
        Public SebuGubun As String
        Public Chamgo As String
        Public Byungsil As String
        Public Suname As String
        Public Sex As String
        Public Nai As String
        Public Jumin As String
        Public ErChk As String
        Public JupYmd As String
        Public chAuto As Double
        Public jyDup As Long
        Public LaKey As String
        Public birthDay As String
        Public BarNO As String

        ''' <summary>
        ''' Sets only the eight key fields; the numeric ids and patient fields keep their defaults
        ''' of 0 or Nothing until gdCheck or the caller fills them.
        ''' </summary>
        Public Sub New(saup As String, weibgu As String, chart As String, yuhyung As String,
                       jinchal As String, ymd As String, gubun As String, sebuGubun As String)
            Me.Saup = saup
            Me.Weibgu = weibgu
            Me.Chart = chart
            Me.Yuhyung = yuhyung
            Me.Jinchal = jinchal
            Me.Ymd = ymd
            Me.Gubun = gubun
            Me.SebuGubun = sebuGubun
        End Sub
    End Structure

    ''' <summary>
    ''' One printed result line; PrintType6 treats Gu "M", in any case, as a group heading that
    ''' shows only ysMyung.
    ''' </summary>
    Public Structure PrtLine
        Public ysCode As String
        Public Gu As String
        Public ysMyung As String
        Public subMyung As String
        Public SampleType As String
        Public Values As String
        Public Danwi As String
        Public Jungsang As String
        Public Sutak As String
        Public abNormal As String
    End Structure

    Public Structure PrtRec
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Ymd As String
        Public Suname As String
        Public Sex As String
        Public Nai As String
        Public Byungsil As String
        Public Doctor As String
        Public Kwamok As String
        Public Gymd As String
        Public Chamgo As String
        Public Tester As String
        Public Sangho As String
        Public PLine() As PrtLine
        Public nPage As Integer
        Public PrintDevice As String
    End Structure

    ''' <summary>
    ''' One barcode label being built: BarCodeSave and BarCodeReSave merge the sample types, mid
    ''' codes and Labs of its result rows into comma lists (Stype with SMyung, midCode with
    ''' midMyung, Slip), and BarCodePrint reads one back from barlist through column aliases that
    ''' match these field names.
    ''' </summary>
    Public Structure BarPrt
        Public gdAuto As Double
        Public BarNO As String
        Public Key As String
        Public BarType As String
        Public midCode As String
        Public midMyung As String
        Public Stype As String
        Public SMyung As String
        Public Slip As String
        Public barCode As String
    End Structure

    Public Structure CalSpr
        Public Row As Integer
        Public Col As Integer
    End Structure

    Public Structure EqIntf
        Public Ilyun As Integer
        Public Gubun As String
        Public InData As String
        Public OutData As String
    End Structure

    Public Structure Equips
        Public EquipUsing As Boolean
        Public NO As Integer
        Public Name As String
        Public Computer As String
        Public Port As String
        Public Speed As Integer
        Public Parity As String
        Public DataBit As Integer
        Public StopBit As Integer
        Public EndBit As String
        Public TextSize As Integer
        Public RTSEnable As String
        Public ReturnMode As String
        Public CrLf As String
        Public HostSend As String
        Public Chamgo As String
        Public OneByOne As String
        Public Column As String
        Public SendChar As String
        Public OrderSend As String
        Public SpChar As String
        Public barCode As String
        Public Format As String
        Public BarJust As String
        Public BarLen As Integer
        Public CheckSum As String
        Public CheckFomula As String
        Public IntfFomula As String
        Public midCode As String
        Public EIntf() As EqIntf
        Public AR As String
        Public rR As String
        Public ER As String
        Public rS As String
        Public RC As String
    End Structure

    Private Structure printFormRecord
        Public xS As Single
        Public yS As Single
        Public xTerm As Single
        Public yTerm As Single
        Public xGap As Single
        Public yGap As Single
    End Structure

    ''' <summary>
    ''' Resets every field except BarNO, which keeps its old value; selectedBwKey and selectedGdKey
    ''' call it first so a lookup that stops early hands back an empty key.
    ''' </summary>
    Sub GKeyClear(ByRef tGKey As GdKey)
        tGKey.gdAuto = 0
        tGKey.jrAuto = 0
        tGKey.jyAuto = 0
        tGKey.Saup = ""
        tGKey.Weibgu = ""
        tGKey.Chart = ""
        tGKey.Yuhyung = ""
        tGKey.Jinchal = ""
        tGKey.Ymd = ""
        tGKey.Gubun = ""
        tGKey.SebuGubun = ""
        tGKey.Chamgo = ""
        tGKey.Byungsil = ""
        tGKey.Suname = ""
        tGKey.Sex = ""
        tGKey.Nai = ""
        tGKey.Jumin = ""
        tGKey.ErChk = ""
        tGKey.JupYmd = ""
        tGKey.chAuto = 0
        tGKey.jyDup = 0
        tGKey.LaKey = ""
        tGKey.birthDay = ""
    End Sub

    ''' <summary>
    ''' Formats Str with a Format pattern and returns Object. Text whose Val is 0 (empty,
    ''' non-numeric or zero) gives the formatted zero only when that output is itself numeric, else
    ''' "", so style "0000" gives "0000". Text without a dot that IsDate accepts is formatted as a
    ''' date. Anything else goes through Val, so a digit string such as 20240305 that IsDate rejects
    ''' becomes 2024-03-05 with "0000-00-00", and a ten-digit bar number with "0000" keeps all its
    ''' digits.
    ''' </summary>
    Friend Function vbFormat(Str As String, Style As String)
        ' Val reads only the leading number, so "12A" is formatted as 12 and "A12" as zero.
        If Val(Str) = 0 Then
            vbFormat = IIf(IsNumeric(Format(Val(Str), Style)), Format(Val(Str), Style), "")
        Else
            If InStr(Str, ".") = 0 AndAlso IsDate(Str) = True Then
                vbFormat = Format(CDate(Str), Style)
            Else
                vbFormat = Format(Val(Str), Style)
            End If
        End If
    End Function

    ''' <summary>
    ''' Escapes text for a quoted MySQL literal and turns Nothing into ""; only text goes through
    ''' it, while numeric ids such as gdAuto are concatenated as they are.
    ''' </summary>
    Private Function SqlStr(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Takes the next bar number, writes its barlist row and returns the number as text. The number
    ''' is the highest bar_barno of the year of Ymd plus 1, so a year with no labels yet starts at
    ''' 2024000000 + 1 = 2024000001 for 2024. The label text is Chart, the number, the sample names,
    ''' the mid codes and the Labs, joined by hyphens.
    ''' </summary>
    Private Function BarCodeNumber(LKey As GdKey, Ymd As String, Bars As BarPrt) As String

        ' The eight key parts in registration order, stored as bar_key; BlWaitLoad and the
        ' equipment lists split such keys back in this same order.
        Dim sJinKey As String = Trim(LKey.Saup) & "," & Trim(LKey.Weibgu) & "," &
                Trim(LKey.Chart) & "," & Trim(LKey.Yuhyung) & "," &
                Trim(LKey.Jinchal) & "," & Trim(LKey.Ymd) & "," &
                Trim(LKey.Gubun) & "," & Trim(LKey.SebuGubun)
        ' BarDateMax returns text, and + 1 on it adds numerically under late binding, so
        ' "2024000007" becomes 2024000008; the sum is kept as text for both the SQL and the return
        ' value.
        Dim BarDayNo As String = BarDateMax(Ymd) + 1
        Dim BarCode As String = LKey.Chart & "-" & vbFormat(BarDayNo, "0000") & "-" & Trim(Bars.SMyung) &
                    "-" & Trim(Bars.midCode) & "-" & Trim(Bars.Slip)
        ' REPLACE INTO overwrites a barlist row that collides on a unique key instead of failing;
        ' bar_midcode receives the mid code names in midMyung, while the label text uses the codes
        ' in midCode.
        Dim bSQL As String = " REPLACE INTO barlist ( bar_barno, bar_ymd, bar_gdauto, bar_bartype, bar_sampletype, bar_samplemyung, bar_midcode, bar_barcode, bar_key, bar_labs, bar_etc1, bar_etc2 ) " & vbCrLf &
                    "                        VALUES ( "
        bSQL += " " & BarDayNo & ", '" & SqlStr(Ymd) & "', " & LKey.gdAuto & ", '" & SqlStr(Bars.BarType) & "', '" &
                    SqlStr(Bars.Stype) & "', '" & SqlStr(Bars.SMyung) & "', '" & SqlStr(Bars.midMyung) & "', '" & SqlStr(BarCode) & "', "
        bSQL += " '" & SqlStr(sJinKey) & "', '" & SqlStr(Bars.Slip) & "', ' ', ' ' ) "
        ' The insert runs before BarCodeSave stamps the result rows, so the next BarDateMax call
        ' in its loop already sees this number and hands out the following one.
        My_EXECUTE(myCon, bSQL, WSREC.DBDir)

        Return BarDayNo

    End Function

    ''' <summary>
    ''' Maps a query row to a laRecord by la_ column name. The lookup lambda returns Nothing for a
    ''' column the query did not select, so narrow SELECTs such as BarCodeSave's four columns still
    ''' produce a record: text fields come out as "" and numeric fields as 0.
    ''' </summary>
    Friend Function laReadFrom_dT(ByVal dR As DataRow) As laRecord
        Dim [get] =
            Function(Str As String) As Object
                If dR.Table.Columns.Contains(Str) Then
                    Return dR.Item(Str)
                Else
                    Return Nothing
                End If
            End Function

        Dim rec As New laRecord

        rec.gdAuto = [get]("la_gdauto")
        rec.chAuto = [get]("la_chauto")
        rec.jyAuto = [get]("la_jyauto")
        rec.Auto = [get]("la_auto")
        ' Appending "" turns Nothing or DBNull into text before Trim, so absent or null text
        ' columns read as "".
        rec.Key = Trim([get]("la_key") & "")
        rec.Dup = [get]("la_dup")
        rec.barNo = Trim([get]("la_barno") & "")
        rec.ysCode = Trim([get]("la_yscode") & "")
        rec.subCode = Trim([get]("la_subcode") & "")
        rec.subMyung = Trim([get]("la_submyung") & "")
        rec.Chk = Trim([get]("la_chk") & "")
        rec.Beginymd = Trim([get]("la_beginymd") & "")
        rec.Finishymd = Trim([get]("la_finishymd") & "")
        rec.Values = Trim([get]("la_values") & "")
        rec.Jungsang = Trim([get]("la_jungsang") & "")
        rec.Chamgo = Trim([get]("la_chamgo") & "")
        rec.abNormal = Trim([get]("la_abnormal") & "")
        rec.Danwi = Trim([get]("la_danwi") & "")
        rec.equipNO = [get]("la_equipno")
        rec.equipComputer = Trim([get]("la_equipcomputer") & "")
        rec.equipLink = [get]("la_equiplink")
        rec.midCode = Trim([get]("la_midcode") & "")
        rec.sampleType = Trim([get]("la_sampletype") & "")
        rec.Labs = Trim([get]("la_labs") & "")
        rec.linkNo = Trim([get]("la_linkno") & "")
        rec.barType = Trim([get]("la_bartype") & "")
        rec.Username = Trim([get]("la_username") & "")
        rec.Etc1 = Trim([get]("la_etc1") & "")
        rec.Etc2 = Trim([get]("la_etc2") & "")
        rec.Etc3 = Trim([get]("la_etc3") & "")
        rec.Etc4 = Trim([get]("la_etc4") & "")
        rec.Etc5 = Trim([get]("la_etc5") & "")
        rec.opDate = Trim([get]("la_opdate") & "")
        rec.opUser = Trim([get]("la_opuser") & "")

        Return rec

    End Function


    ''' <summary>
    ''' Gives a bar number to each undiscontinued result row of one registration that has none yet
    ''' (la_barno '' or '0'), one number per bar type. Rows are grouped by la_bartype, each group
    ''' gathers its distinct sample types, mid codes and Labs, BarCodeNumber writes the barlist row,
    ''' and an UPDATE stamps the number. Example: rows (A, S1, M1), (A, S2, M1), (B, S1, M2) make
    ''' two labels, A with Stype "S1,S2" and midCode "M1", then B.
    ''' </summary>
    Sub BarCodeSave(LKey As GdKey)

        Dim dT As DataTable = Nothing
        Dim sQL As String = ""
        ' Slot 0 is a placeholder: groups start at index 1 and the numbering loop runs 1 To
        ' UBound, so with no unnumbered rows nothing is numbered.
        Dim bCC() As BarPrt = New BarPrt(0) {}

        Dim oldBarType As String = ""
        Dim nBarNo As Integer = 0

        ' Result rows live in a monthly table named la plus the first six characters of Ymd, so
        ' Ymd 20240305 uses la202403.
        Dim laT As String = "la" & Left(LKey.Ymd, 6)
        Dim Myung As String = ""
        jinchalMyungSeek(LKey.Jinchal, LKey.Ymd, Myung)

        '검체출력구분 그룹핑
        sQL = " SELECT DISTINCT la_bartype, la_sampletype, la_midcode, la_labs FROM " & laT & " "
        sQL += " WHERE la_gdauto = " & LKey.gdAuto & " "
        ' The MID positions line up with a fixed-width key Saup(2), Weibgu(1), Chart(8),
        ' Yuhyung(2), Jinchal(2), Ymd(8), Gubun(2), SebuGubun(2) separated by commas: Weibgu is
        ' character 4, Chart 6–13, Ymd 21–28 and SebuGubun 33–34.
        sQL += " AND MID(la_key, 6, 8) = '" & SqlStr(LKey.Chart) & "' "
        sQL += " AND MID(la_key, 21, 8) = '" & SqlStr(LKey.Ymd) & "' "
        sQL += " AND (la_barno = '' OR la_barno = '0' ) "
        sQL += " AND la_dc <> '1' "
        ' Sorting by bar type first keeps all rows of one type adjacent, which the change-of-type
        ' test in the loop relies on; without it one type could be split over several labels.
        sQL += " ORDER BY la_bartype ASC, la_sampletype ASC, la_midcode ASC, la_labs ASC "
        dT = My_SELECT(myCon, sQL, WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            For Each dR As DataRow In dT.Rows
                Dim laR As laRecord = laReadFrom_dT(dR)
                '검체출력구분 변경되면
                If oldBarType <> laR.barType Then

                    nBarNo = nBarNo + 1

                    ReDim Preserve bCC(nBarNo)
                    bCC(nBarNo).BarType = laR.barType
                    oldBarType = laR.barType

                End If

                With bCC(nBarNo)

                    '검체구분 - 중복체크조건 변경
                    If Trim(.Stype) = "" Then
                        .Stype = laR.sampleType
                        ' LabBaseNameSeek with index "B" supplies the sample type name and with
                        ' "A" the mid code name; an unknown code adds an empty name, which keeps
                        ' SMyung's commas aligned with Stype.
                        .SMyung = LabBaseNameSeek("B", laR.sampleType)
                    ElseIf InStr(1, .Stype, laR.sampleType) = 0 Then
                        .Stype = .Stype & "," & laR.sampleType
                        .SMyung = .SMyung & "," & LabBaseNameSeek("B", laR.sampleType)
                    End If

                    '중도구분 - 중복체크조건 변경
                    If Trim(.midCode) = "" Then
                        .midCode = laR.midCode
                        .midMyung = LabBaseNameSeek("A", laR.midCode)
                    ElseIf InStr(1, .midCode, laR.midCode) = 0 Then
                        .midCode = .midCode & "," & laR.midCode
                        .midMyung = .midMyung & "," & LabBaseNameSeek("A", laR.midCode)
                    End If

                    ' Labs are merged the same way into Slip but have no matching name list.
                    If Trim(.Slip) = "" Then .Slip = laR.Labs Else If InStr(1, .Slip, laR.Labs) = 0 Then .Slip = .Slip & "," & laR.Labs
                End With
            Next
        End If

        '바코드 생성
        dT = Nothing

        ' Each group asks BarCodeNumber for its own number, so the labels of one call are numbered
        ' consecutively in bar-type order.
        For i As Integer = 1 To UBound(bCC)

            Dim iBarNO As String = BarCodeNumber(LKey, LKey.Ymd, bCC(i))

            ' Only rows still at '' or '0' are updated, so a number already given to a row is
            ' never overwritten.
            sQL = " UPDATE " & laT & " SET "
            sQL += " la_barno = '" & SqlStr(iBarNO) & "' "
            sQL += " WHERE la_gdauto = " & LKey.gdAuto & " "
            sQL += " AND la_bartype = '" & SqlStr(bCC(i).BarType) & "' "
            sQL += " AND ( la_barno = '' OR la_barno = '0' ) "
            sQL += " AND la_dc <> '1' "
            My_EXECUTE(myCon, sQL, WSREC.DBDir)

        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the barlist rows of bar numbers this registration already has, so a label follows
    ''' result rows added to or removed from its group later. Rows are grouped by la_barno, the
    ''' sample, mid code and Labs lists are rebuilt as in BarCodeSave, and the barlist row matching
    ''' gdAuto and number is updated; a number with no barlist row updates nothing.
    ''' </summary>
    Public Sub BarCodeReSave(LKey As GdKey)

        Dim dT As DataTable = Nothing
        Dim sQL As String = ""
        Dim bCC() As BarPrt

        Dim oldBarNo As String = ""
        Dim nBarNo As Integer = 0

        Dim laT As String = "la" & Left(LKey.Ymd, 6)
        Dim Myung As String = ""
        jinchalMyungSeek(LKey.Jinchal, LKey.Ymd, Myung)

        ' Nothing followed by ReDim Preserve (0) gives a one-element array whose slot 0 stays
        ' unused, as in BarCodeSave.
        bCC = Nothing
        ReDim Preserve bCC(0)

        sQL = " SELECT la_gdauto, la_barno, la_bartype, la_sampletype, la_midcode, la_labs FROM " & laT & " "
        sQL += " WHERE la_gdauto = " & LKey.gdAuto & " "
        sQL += " AND MID(la_key, 6, 8) = '" & SqlStr(LKey.Chart) & "' "
        sQL += " AND MID(la_key, 21, 8) = '" & SqlStr(LKey.Ymd) & "' "
        sQL += " AND NOT(la_barno = '' OR la_barno = '0' ) "
        sQL += " AND la_dc <> '1' "
        ' GROUP BY over every selected column drops duplicate combinations, and ordering by bar
        ' number keeps each number's rows together for the change test below.
        sQL += " GROUP BY la_gdauto, la_barno, la_bartype, la_sampletype, la_midcode, la_labs "
        sQL += " ORDER BY la_gdauto, la_barno ASC, la_bartype ASC, la_sampletype ASC, la_midcode ASC, la_labs ASC "
        dT = My_SELECT(myCon, sQL, WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            For Each dR As DataRow In dT.Rows
                Dim laR As laRecord = laReadFrom_dT(dR)

                ' A new bar number opens a new label, which takes gdAuto, the number and the bar
                ' type from its first row.
                If Trim(oldBarNo) <> Trim(laR.barNo) Then
                    nBarNo = nBarNo + 1

                    ReDim Preserve bCC(nBarNo)
                    With bCC(nBarNo)
                        .gdAuto = laR.gdAuto
                        .BarNO = laR.barNo
                        .BarType = laR.barType
                    End With

                    oldBarNo = laR.barNo

                End If

                With bCC(nBarNo)
                    If Trim(.Stype) = "" Then
                        .Stype = laR.sampleType
                        .SMyung = LabBaseNameSeek("B", laR.sampleType)
                    ElseIf InStr(1, .Stype, laR.sampleType) = 0 Then
                        .Stype = .Stype & "," & laR.sampleType
                        .SMyung = .SMyung & "," & LabBaseNameSeek("B", laR.sampleType)
                    End If

                    If Trim(.midCode) = "" Then
                        .midCode = laR.midCode
                        .midMyung = LabBaseNameSeek("A", laR.midCode)
                    ElseIf InStr(1, .midCode, laR.midCode) = 0 Then
                        .midCode = .midCode & "," & laR.midCode
                        .midMyung = .midMyung & "," & LabBaseNameSeek("A", laR.midCode)
                    End If

                    If Trim(.Slip) = "" Then .Slip = laR.Labs Else If InStr(1, .Slip, laR.Labs) = 0 Then .Slip = .Slip & "," & laR.Labs
                End With
            Next
        End If

        dT = Nothing

        For i As Integer = 1 To UBound(bCC)
            With bCC(i)
                ' Same layout as BarCodeNumber: chart 00012345 with number 2024000001 starts
                ' "00012345-2024000001-", followed by sample names, mid codes and Labs.
                .barCode = LKey.Chart & "-" & vbFormat(.BarNO, "0000") & "-" & Trim(.SMyung) &
                    "-" & Trim(.midCode) & "-" & Trim(.Slip)
                sQL = " UPDATE barlist SET "
                sQL += " bar_bartype = '" & SqlStr(.BarType) & "', "
                sQL += " bar_sampletype = '" & SqlStr(.Stype) & "', "
                sQL += " bar_samplemyung = '" & SqlStr(.SMyung) & "', "
                ' As in BarCodeNumber, bar_midcode receives the names in midMyung.
                sQL += " bar_midcode = '" & SqlStr(.midMyung) & "', "
                sQL += " bar_labs = '" & SqlStr(.Slip) & "', "
                sQL += " bar_barcode = '" & SqlStr(.barCode) & "' "
                sQL += " WHERE bar_gdauto = " & .gdAuto & " "
                sQL += " AND bar_barno = '" & SqlStr(.BarNO) & "' "
                My_EXECUTE(myCon, sQL, WSREC.DBDir)
            End With

        Next

    End Sub

    ''' <summary>
    ''' Returns the highest bar_barno whose bar_ymd starts with the year of Ymd. When the year has
    ''' no rows, the value is null or the query fails, it returns the year followed by six zeros,
    ''' e.g. "2024000000", so numbering restarts each year.
    ''' </summary>
    Function BarDateMax(Ymd As String) As String

        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Try
            Sql = " SELECT bar_barno AS maxno FROM barlist "
            Sql += " WHERE LEFT(bar_ymd, 4) = '" & SqlStr(Left(Ymd, 4)) & "' "
            Sql += " ORDER BY bar_barno DESC "
            Sql += " LIMIT 1 "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return Left(Ymd, 4) & "000000"
        End Try

        If dT.Rows.Count = 0 Then
            Return Left(Ymd, 4) & "000000"
        Else
            If IsDBNull(dT.Rows(0).Item("maxno")) Then
                Return Left(Ymd, 4) & "000000"
            Else
                Return Trim(dT.Rows(0).Item("maxno") & "")
            End If
        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Fills sheet nSheet with distinct blwait rows whose bw_beginymd lies between Fromymd and
    ''' Toymd, newest date first and by bar number within a date. Remember brackets the reload so
    ''' sort order, active cell and scroll position come back afterwards. Errors are logged with
    ''' ErrLog2 and leave the sheet as far as it was filled.
    ''' </summary>
    Public Sub BlWaitLoad(tWeibgu As String, Fromymd As String, Toymd As String,
                          sprObj As FpSpread,
                          Optional bGat As Boolean = False, Optional Ing As Integer = 0,
                          Optional tMidmyung As String = "",
                          Optional Doing As Boolean = False,
                          Optional InterfaceYn As Boolean = False,
                          Optional nSheet As Integer = 0,
                          Optional SebuBuseo As String = Nothing,
                          Optional listWard As List(Of String) = Nothing)

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""
        Dim Key As String
        Dim Chart As String
        Dim Sex As String
        Dim Nai As String
        Dim arrKey() As String
        Dim swjSuname As String
        Dim BirthDay As String

        Dim sYmd As String = ""
        Dim sSaup As String
        Dim sWeibgu As String
        Dim sYuhyung As String
        Dim sJinchal As String
        Dim sGymd As String
        Dim sGubun As String
        Dim sSebuGubun As String
        Dim sEtc As String = ""
        Dim Row As Integer
        Dim sUser As String
        Dim gdAuto As Double
        Dim chChk As String
        Dim sWard2 As String

        Dim sPrt As SheetView = sprObj.Sheets(nSheet)

        Dim sRmb As New Remember(sPrt, sPrt.Columns("gdAuto").Index)

        sRmb.SortRows_Start()

        sPrt.RowCount = 0

        Try
            ' @bshdata is a MySQL user variable that usf_bsh_latestdata sets from the key's Chart
            ' (characters 6–13) and Ymd (21–28) and that usf_bsh_conv reads in the next select
            ' expression to produce bw_etc1, later used by the ward filter and column 8.
            Sql = String.Format(" 
SELECT 
  DISTINCT bw_ymd, bw_gdauto, bw_key, bw_suname, bw_sex, bw_nai, bw_username, bw_etc3,
	@bshdata:= usf_bsh_latestdata( Mid(bw_key, 6, 8), Mid(bw_key, 21, 8), null),
	usf_bsh_conv('bscode', @bshdata) bw_etc1 FROM blwait
WHERE bw_beginymd >= '{0}' 
AND bw_beginymd <= '{1}' ", SqlStr(Fromymd), SqlStr(Toymd))

            ' With bGat False the bw_end filter applies: Doing with InterfaceYn keeps '1', Doing
            ' alone keeps '0' or '1', otherwise only the value Ing, 0 by default. With bGat True
            ' every bw_end is listed and the chart cells are coloured instead.
            If bGat = False Then
                If Doing = True Then
                    If InterfaceYn Then
                        Sql += " AND bw_end = '1' "
                    Else
                        Sql += " AND ( bw_end = '0' or bw_end = '1' ) "
                    End If
                Else
                    Sql += " AND bw_end = '" & Ing & "' "
                End If
            End If

            ' tWeibgu "3" lists every Weibgu; any other value, blank included, must equal the
            ' character at key position 4.
            If Trim(tWeibgu) <> "3" Then
                Sql += " AND MID(bw_key, 4, 1) = '" & SqlStr(tWeibgu) & "' "
            End If

            If Trim(tMidmyung) <> "" Then
                Sql += " AND bw_midcode LIKE '%" & SqlStr(tMidmyung) & "%' "
            End If

            ' Trim of Nothing is "" in Visual Basic, so the default Nothing skips this filter.
            If Trim(SebuBuseo) <> "" Then
                Sql += " AND MID(bw_key, 33, 2) = '" & SqlStr(SebuBuseo) & "' "
            End If

            ' Each ward is escaped and then joined with ',' inside IN ('…'), so wards 101 and 102
            ' give IN ('101','102'), compared with the first three characters of bw_etc1.
            If listWard IsNot Nothing AndAlso listWard.Count > 0 Then
                Sql +=
                String.Format(" AND LEFT(bw_etc1, 3) IN ('{0}')", Join(listWard.ConvertAll(Function(w) SqlStr(w)).ToArray(), "','"))
            End If

            Sql += " ORDER BY bw_ymd DESC, bw_barno ASC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dT.Rows.Count = 0 Then
                dT = Nothing
                Return
            End If

            Dim cp As CodeColorData = Nothing
            If bGat Then
                cp = New CodeColorData(Toymd)
            End If

            With sprObj.Sheets(nSheet)

                ' Returns "" for a missing key part, so a short key fills the later columns with
                ' blanks instead of raising.
                Dim GetValue = Function(KeyArr As String(), index As Integer) As String
                                   If UBound(KeyArr) >= index Then
                                       Return KeyArr(index)
                                   Else
                                       Return ""
                                   End If
                               End Function

                ' The sheet is sized for every row first; skipped rows leave blank rows at the
                ' end, which the GetLastNonEmptyRow trim after the loop removes.
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows

                    Key = Trim(dR.Item("bw_key") & "")
                    ' A row with an empty key is skipped without advancing Row.
                    If Trim(Key) = "" Then GoTo NextYmd

                    gdAuto = dR.Item("bw_gdauto")

                    sYmd = Trim(dR.Item("bw_ymd") & "")
                    swjSuname = Trim(dR.Item("bw_suname") & "")
                    Sex = Trim(dR.Item("bw_sex") & "")
                    Nai = Trim(dR.Item("bw_nai") & "")
                    sUser = Trim(dR.Item("bw_username") & "")

                    ' The parts follow the order written by BarCodeNumber: Saup, Weibgu, Chart,
                    ' Yuhyung, Jinchal, Ymd, Gubun, SebuGubun.
                    arrKey = Split(Key, ",")

                    sSaup = GetValue(arrKey, 0)
                    sWeibgu = GetValue(arrKey, 1)
                    Chart = GetValue(arrKey, 2)
                    sYuhyung = GetValue(arrKey, 3)
                    sJinchal = GetValue(arrKey, 4)
                    sGymd = GetValue(arrKey, 5)
                    sGubun = GetValue(arrKey, 6)
                    sSebuGubun = GetValue(arrKey, 7)

                    BirthDay = wjBirthSeek(Chart, sJinchal, "")

                    sWard2 = Trim(dR.Item("bw_etc1") & "")
                    chChk = Trim(dR.Item("bw_etc3") & "")

                    ' The date is written only on the first row of each bw_ymd; since rows arrive
                    ' ordered by date, later rows of that date leave column 0 empty and appear
                    ' grouped under it, and sEtc carries the last date across iterations.
                    If Trim(sEtc) <> Trim(sYmd) Then
                        .Cells(Row, 0).Value = vbFormat(sYmd, "0000-00-00")
                        sEtc = Trim(sYmd)
                    End If

                    .Cells(Row, 1).Value = Chart
                    .Cells(Row, 2).Value = CodeMyungSeek("유형", sYuhyung)
                    .Cells(Row, 3).Value = swjSuname
                    .Cells(Row, 4).Value = Sex
                    .Cells(Row, 5).Value = Val(Nai)
                    .Cells(Row, 6).Value = vbFormat(BirthDay, "0000-00-00")

                    ' Weibgu "1" shows 입원 with bw_etc1 formatted as 000/0000/00; any other value
                    ' shows 외래 and no ward.
                    If Trim(sWeibgu) = "1" Then
                        .Cells(Row, 7).Value = "입원"
                        .Cells(Row, 8).Value = vbFormat(sWard2, "000/0000/00")
                    Else
                        .Cells(Row, 7).Value = "외래"
                        .Cells(Row, 8).Value = ""
                    End If
                    .Cells(Row, 9).Value = sJinchal
                    .Cells(Row, 10).Value = sSaup
                    .Cells(Row, 11).Value = sGubun
                    .Cells(Row, 12).Value = sSebuGubun

                    .Cells(Row, 13).Value = sUser
                    .Cells(Row, 14).Value = sYmd
                    .Cells(Row, 16).Value = chChk
                    ' Column 17 holds gdAuto; selectedBwKey reads it back from there and also
                    ' needs column 1, the chart, to be non-blank.
                    .Cells(Row, 17).Value = gdAuto

                    If cp IsNot Nothing Then
                        ' cp exists only when bGat is set; it colours the chart cell for the state
                        ' 완료 using data built for Toymd.
                        .Cells(Row, 1).BackColor = cp.GetColorFromChart(Chart, sYuhyung, BloodDrawState.완료)
                    End If

                    Row = Row + 1

NextYmd:
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                sRmb.SortRows_End()
                sRmb.SortRows_SetActiveCell()
                sRmb.SortRows_SetViewPortTopRow()

            End With

        Catch ex As Exception
            ErrLog2(ex.Message)
        End Try

        dT = Nothing

    End Sub

    ''' <summary>
    ''' Returns bsb_station of the first bsbase row with index '2' for the ward, or "" when there is
    ''' none or the query fails.
    ''' </summary>
    Public Function bsStationSeek(Ward As String) As String

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT * FROM bsbase "
            Sql += " WHERE bsb_index = '2' "
            Sql += " AND bsb_ward = '" & SqlStr(Ward) & "' "
            Sql += " ORDER BY bsb_ward ASC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return ""
        End Try

        If dT.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dT.Rows(0).Item("bsb_station") & "")
        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Returns the first computer_name whose computer_bigo starts with Bu. When seBu is not blank,
    ''' Bu "06" also requires seBu at characters 3–4 and Bu "11" accepts it at 3–4, 5–6 or 7–8; any
    ''' other Bu ignores seBu. Returns "" when nothing matches or the query fails.
    ''' </summary>
    Public Function ComputerSeek(Bu As String, seBu As String) As String

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT computer_name FROM computer "
            Sql += " WHERE LEFT(computer_bigo, 2) = '" & SqlStr(Bu) & "' "

            If Trim(seBu) <> "" Then

                Select Case Trim(Bu)

                    Case "06"
                        Sql += " AND MID(computer_bigo, 3, 2) = '" & SqlStr(seBu) & "' "
                    Case "11"
                        Sql += " AND ( MID(computer_bigo, 3, 2) = '" & SqlStr(seBu) & "' "
                        Sql += " OR MID(computer_bigo, 5, 2) = '" & SqlStr(seBu) & "' "
                        Sql += " OR MID(computer_bigo, 7, 2) = '" & SqlStr(seBu) & "' ) "
                End Select

            End If

            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return ""
        End Try

        If dT.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dT.Rows(0).Item("computer_name") & "")
        End If

        dT = Nothing
    End Function

    ''' <summary>
    ''' The IPv4 address of the computer named Computer (name resolution of the network), or ""
    ''' when it cannot be resolved.
    ''' </summary>
    Public Function ComputerIPSeek(Computer As String) As String
        Try
            ' Only the first IPv4 address is used, so a host that resolves to IPv6 addresses alone
            ' also gives "".
            Dim ip = System.Net.Dns.GetHostAddresses(Trim(Computer)).FirstOrDefault(Function(a) a.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork)
            Return If(ip Is Nothing, "", ip.ToString())
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sends a completion notice for registration TKey to the computers of its ward (Byungsil) and
    ''' of its Jinchal code through MeMessageManager. EndChk "1" reads 부분완료 and "2" reads 완료, the
    ''' same codes LabEndCheck returns; any other value leaves that word blank.
    ''' </summary>
    Public Sub EndMessageSending(TKey As GdKey, EndChk As String, Optional MidMyung As String = "")

        Dim EndMyung As String = ""

        Select Case Trim(EndChk)
            Case "1"
                EndMyung = "부분완료"
            Case "2"
                EndMyung = "완료"
        End Select

        If Trim(MidMyung) <> "" Then
            ' A non-blank MidMyung is wrapped in parentheses so it follows 검사 directly, e.g.
            ' 검사(CBC)가.
            MidMyung = String.Format("({0})", MidMyung)
        End If

        ' TKey.Ymd passes through vbFormat, so a visit date of 20240305 taking the numeric path
        ' reads 2024년 03월 05일 in the message.
        Dim content As String = String.Format(" 차트번호 : {0} {1}님의 {2} 검사{3}가 {4}되었습니다.!!",
                     TKey.Chart, TKey.Suname, vbFormat(TKey.Ymd, "0000년 00월 00일"),
                     MidMyung, EndMyung)

        Dim MeMsg As MeMessageManager
        ' The message is stamped with today's date as yyyyMMdd, not with the visit date.
        MeMsg = New MeMessageManager(Date.Now.ToString("yyyyMMdd"), content)
        MeMsg.AddComputerNamesOfWard(TKey.Byungsil)
        MeMsg.AddComputerNamesOfJinchal(TKey.Jinchal)
        MeMsg.SendMessage()

    End Sub

    ''' <summary>
    ''' Lists eqwait queue rows sent between Fromymd and Elymd with ew_end '0' or '9' in the active
    ''' sheet, ordered by equipment and begin time. sEquipNO 0 lists every equipment and tWeibgu "3"
    ''' every Weibgu, and rows with ew_end '9' are drawn red across columns 0–17.
    ''' </summary>
    Public Sub EquipListLoad(sprObj As FpSpread, Elymd As String, Fromymd As String, Optional tWeibgu As String = "",
                             Optional sEquipNO As Integer = 0)
        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Dim Chart As String
        Dim Weibgu As String
        Dim Jinchal As String
        Dim Yuhyung As String
        Dim Ward As String
        Dim Room As String
        Dim SaupKiho As String
        Dim tUser As String
        Dim Ewymd As String
        Dim eKey() As String
        Dim Row As Integer
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim sYmd As String
        Dim stYmd As String

        Dim barNo As String
        Dim Sampletype As String
        Dim equipNo As Integer
        Dim EqwaitEnd As String
        Dim linkNo As String
        Dim gdAuto As Double

        With sprObj.ActiveSheet
            ' The sheet is emptied and given 9999 spare rows, then cut to Row + 1 after filling;
            ' Row starts at -1, so an empty result leaves 0 rows.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 9999

        End With

        Try
            Sql = " SELECT * FROM eqwait "
            ' Both bounds compare ew_sendymd as text, which orders correctly for same-width
            ' yyyymmdd values.
            Sql += " WHERE ew_sendymd <= '" & SqlStr(Elymd) & "' "
            Sql += " AND ew_sendymd >= '" & SqlStr(Fromymd) & "' "

            If sEquipNO <> 0 Then Sql += " AND ew_equipno = " & sEquipNO & " "

            Sql += " AND ( ew_end = '0' or ew_end = '9' ) "

            If Trim(tWeibgu) <> "3" Then
                Sql += " AND MID(ew_key,4,1) = '" & SqlStr(tWeibgu) & "' "
            End If

            If Trim(SBUSEO) <> "" Then
                Sql += " AND MID(ew_key, 33, 2) = '" & SqlStr(SBUSEO) & "' "
            End If

            Sql += " ORDER BY ew_equipno ASC, ew_beginymd ASC, ew_begintime ASC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return
        End Try

        Row = -1

        If dT.Rows.Count > 0 Then
            With sprObj.ActiveSheet

                For Each dR As DataRow In dT.Rows

                    gdAuto = dR.Item("ew_gdauto")
                    ' Parts 0–4 are Saup, Weibgu, Chart, Yuhyung and Jinchal; part 5 is replaced
                    ' by ew_ymd, and the seventh and eighth parts are read into Ward and Room.
                    eKey = Split(Trim(dR.Item("ew_key") & ""), ",")
                    SaupKiho = eKey(0)
                    Weibgu = eKey(1)
                    Chart = eKey(2)
                    Yuhyung = eKey(3)
                    Jinchal = eKey(4)
                    sYmd = Trim(dR.Item("ew_ymd") & "")
                    Ward = eKey(6)
                    Room = eKey(7)

                    Sampletype = Trim(dR.Item("ew_sampletype") & "")
                    equipNo = dR.Item("ew_equipno")
                    barNo = Trim(dR.Item("ew_barno") & "")

                    Suname = Trim(dR.Item("ew_suname") & "")
                    Sex = Trim(dR.Item("ew_sex") & "")
                    Nai = Trim(dR.Item("ew_nai") & "")

                    stYmd = Trim(dR.Item("ew_sendymd") & "")
                    tUser = Trim(dR.Item("ew_rack") & "")
                    Ewymd = Trim(dR.Item("ew_pos") & "")
                    EqwaitEnd = Trim(dR.Item("ew_end") & "")
                    linkNo = Trim(dR.Item("ew_linkno") & "")

                    Row = Row + 1
                    ' EquipNameSeek runs one extra query for every listed row.
                    .Cells(Row, 0).Value = EquipNameSeek(equipNo)
                    .Cells(Row, 1).Value = vbFormat(stYmd, "0000-00-00")
                    .Cells(Row, 2).Value = vbFormat(sYmd, "0000-00-00")
                    .Cells(Row, 3).Value = Trim(barNo)
                    .Cells(Row, 4).Value = Trim(Suname)
                    .Cells(Row, 5).Value = Sex
                    .Cells(Row, 6).Value = Val(Nai)

                    If Trim(Weibgu) = "1" Then
                        .Cells(Row, 7).Value = "입원"
                    Else
                        .Cells(Row, 7).Value = "외래"
                    End If

                    .Cells(Row, 8).Value = Trim(Sampletype)
                    .Cells(Row, 9).Value = Trim(Jinchal)
                    .Cells(Row, 10).Value = Trim(SaupKiho)
                    .Cells(Row, 11).Value = Trim(Chart)
                    .Cells(Row, 12).Value = CodeMyungSeek("유형", Trim(Yuhyung))
                    .Cells(Row, 13).Value = Trim(Ward)
                    .Cells(Row, 14).Value = Trim(Room)
                    .Cells(Row, 15).Value = Trim(linkNo)

                    .Cells(Row, 16).Value = Trim(tUser)
                    .Cells(Row, 17).Value = Trim(Ewymd)
                    .Cells(Row, 18).Value = gdAuto

                    If Trim(EqwaitEnd) = "9" Then
                        .Cells(Row, 0, Row, 17).ForeColor = Color.Red
                    End If

                Next

            End With

        End If

        dT = Nothing

        ' Cuts the spare rows back to the number actually written.
        sprObj.ActiveSheet.RowCount = Row + 1

    End Sub
    ''' <summary>
    ''' Returns eq_name for equipment number equipNO, or "" when it is absent or the query fails.
    ''' </summary>
    Public Function EquipNameSeek(equipNO As Integer) As String
        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Try
            Sql = " SELECT eq_name FROM equipment "
            Sql += " WHERE eq_no = " & equipNO & " "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return ""
        End Try

        If dT.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dT.Rows(0).Item("eq_name") & "")
        End If

        dT = Nothing
    End Function

    ''' <summary>
    ''' Lists eqwait rows with ew_end '1' that began on Elymd in the active sheet, joined to
    ''' equipment for its name, computer and port; equipNO 0 lists every equipment. Rows are ordered
    ''' by equipment, ew_chk, link number, bar number and time, and column 0 shows ew_chk '1' as a
    ''' ticked box.
    ''' </summary>
    Public Sub EquipList(sprObj As FpSpread, Elymd As String, equipNO As Integer)

        Dim sql As String = ""
        Dim dT As DataTable = Nothing

        Dim eKey() As String
        Dim Sampletype As String
        Dim barNo As String
        Dim linkNo As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim saveChk As String
        Dim SendYmd As String
        Dim eqName As String
        Dim Computer As String
        Dim eqPort As Integer
        Dim Row As Integer
        Dim Chart As String
        Dim Jinchal As String
        Dim SaupKiho As String
        Dim Ymd As String
        Dim Yuhyung As String
        Dim Weibgu As String
        Dim Ward As String
        Dim Room As String

        With sprObj.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 9999
        End With

        Row = -1

        Try
            sql = " SELECT w.*, eq_name, eq_computer, eq_port "
            sql += " FROM eqwait w, equipment e "
            sql += " WHERE ew_equipno = eq_no "
            sql += " AND ew_beginymd = '" & SqlStr(Elymd) & "' "
            If equipNO <> 0 Then sql += " AND ew_equipno = " & equipNO & " "
            sql += " AND ew_end = '1' "
            ' SBUSEO filters on the SebuGubun characters 33–34 of the key, as in EquipListLoad.
            If Trim(SBUSEO) <> "" Then sql += " AND MID(ew_key, 33, 2) = '" & SqlStr(SBUSEO) & "' "
            sql += " ORDER BY ew_equipno ASC, ew_chk ASC, ew_linkno ASC, ew_barno ASC, ew_begintime ASC "
            dT = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql)
            Return
        End Try

        If dT.Rows.Count > 0 Then
            With sprObj.ActiveSheet
                For Each dR As DataRow In dT.Rows
                    eKey = Split(Trim(dR.Item("ew_key") & ""), ",")
                    SaupKiho = eKey(0)
                    Weibgu = eKey(1)
                    Chart = eKey(2)
                    Yuhyung = eKey(3)
                    Jinchal = eKey(4)
                    Ymd = Trim(dR.Item("ew_ymd") & "")
                    Ward = eKey(6)
                    Room = eKey(7)

                    eqName = Trim(dR.Item("eq_name") & "")
                    Computer = Trim(dR.Item("eq_computer") & "")

                    ' A port that is blank or not numeric is shown as 0 rather than being assigned
                    ' to the Integer.
                    If IsNumeric(Trim(dR.Item("eq_port") & "")) Then
                        eqPort = dR.Item("eq_port")
                    Else
                        eqPort = 0
                    End If

                    Sampletype = Trim(dR.Item("ew_sampletype") & "")
                    barNo = Trim(dR.Item("ew_barno") & "")
                    linkNo = Trim(dR.Item("ew_linkno") & "")
                    Suname = Trim(dR.Item("ew_suname") & "")
                    Sex = Trim(dR.Item("ew_sex") & "")
                    Nai = Trim(dR.Item("ew_nai") & "")
                    saveChk = Trim(dR.Item("ew_chk") & "")
                    SendYmd = Trim(dR.Item("ew_sendymd") & "")

                    Row = Row + 1

                    If Trim(saveChk) = "1" Then
                        .Cells(Row, 0).Value = True
                    Else
                        .Cells(Row, 0).Value = False
                    End If

                    .Cells(Row, 1).Value = eqName
                    .Cells(Row, 2).Value = barNo
                    .Cells(Row, 3).Value = linkNo
                    .Cells(Row, 4).Value = Trim(Suname)
                    .Cells(Row, 5).Value = Trim(Sex)
                    .Cells(Row, 6).Value = Val(Nai)
                    .Cells(Row, 7).Value = dR.Item("ew_equipno")
                    .Cells(Row, 8).Value = Sampletype
                    .Cells(Row, 9).Value = Computer
                    .Cells(Row, 10).Value = eqPort

                    .Cells(Row, 11).Value = Trim(SaupKiho)

                    If Trim(Weibgu) = "1" Then
                        .Cells(Row, 12).Value = "입원"
                    Else
                        .Cells(Row, 12).Value = "외래"
                    End If

                    .Cells(Row, 13).Value = Trim(Chart)
                    .Cells(Row, 14).Value = CodeMyungSeek("유형", Trim(Yuhyung))
                    .Cells(Row, 15).Value = Trim(Jinchal)
                    .Cells(Row, 16).Value = Trim(Ward)
                    .Cells(Row, 17).Value = Trim(Room)
                    .Cells(Row, 18).Value = vbFormat(SendYmd, "0000-00-00")
                    .Cells(Row, 19).Value = vbFormat(Ymd, "0000-00-00")
                Next
            End With

        End If

        dT = Nothing

        sprObj.ActiveSheet.RowCount = Row + 1

    End Sub

    ''' <summary>
    ''' Adds one tab per equipment whose eq_used is not '1', in eq_no order, with the name as text
    ''' and eq_no in Tag; tabs already on the strip stay.
    ''' </summary>
    Public Sub EqListTab(tTab As SuperTabStrip)

        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Try
            Sql = " SELECT eq_no, eq_name FROM equipment "
            Sql += " WHERE eq_used <> '1' "
            Sql += " ORDER BY eq_no ASC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return
        End Try

        If dT.Rows.Count = 0 Then dT = Nothing : Return

        Dim newTab As SuperTabItem

        With tTab
            Dim itemMax As Integer = dT.Rows.Count + 1

            For Each dR As DataRow In dT.Rows

                newTab = New SuperTabItem
                newTab.Text = Trim(dR.Item("eq_name") & "")
                newTab.Tag = dR.Item("eq_no")

                .Tabs.Add(newTab)
            Next
        End With

        dT = Nothing

    End Sub

    ''' <summary>
    ''' Returns ev_link for the equipment, test code and sub-code, or 0 when there is no row or the
    ''' query fails; LaCodeSave stores it as la_equiplink.
    ''' </summary>
    Public Function EqValueSeek(equipNO As Integer, Code As String, subCode As String) As Integer

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT ev_link FROM eqvalue "
            Sql += " WHERE ev_equipno = " & equipNO & " "
            Sql += " AND ev_code= '" & SqlStr(Code) & "' "
            Sql += " AND ev_subcode = '" & SqlStr(subCode) & "' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return 0
        End Try

        If dT.Rows.Count = 0 Then
            Return 0
        Else
            Return dT.Rows(0).Item("ev_link")
        End If

        dT = Nothing

    End Function
    ''' <summary>
    ''' Loads registration gdAuto from gd03 (gubun '03') into SKey and returns True; no row or any
    ''' error returns False. Only the fields read here are written, so chAuto, jyAuto, jyDup, Jumin,
    ''' JupYmd, LaKey and BarNO keep what the caller had, which is why callers clear SKey with
    ''' GKeyClear first.
    ''' </summary>
    Public Function gdCheck(gdAuto As Double, ByRef SKey As GdKey) As Boolean

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT * FROM gd03 "
            Sql += " WHERE gd_gubun = '03' "
            Sql += " AND gd_auto = " & gdAuto & " "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dT.Rows.Count = 0 Then dT = Nothing : Return False

            ' gd_auto and gd_jrauto are assigned directly to Double, so a null in either raises
            ' and the Catch returns False.
            SKey.gdAuto = dT.Rows(0).Item("gd_auto")
            SKey.jrAuto = dT.Rows(0).Item("gd_jrauto")
            SKey.Saup = Trim(dT.Rows(0).Item("gd_saup") & "")
            SKey.Weibgu = Trim(dT.Rows(0).Item("gd_weibgu") & "")
            SKey.Chart = Trim(dT.Rows(0).Item("gd_chart") & "")
            SKey.Yuhyung = Trim(dT.Rows(0).Item("gd_yuhyung") & "")
            SKey.Jinchal = Trim(dT.Rows(0).Item("gd_jinchal") & "")
            SKey.Ymd = Trim(dT.Rows(0).Item("gd_ymd") & "")
            SKey.Gubun = Trim(dT.Rows(0).Item("gd_gubun") & "")
            SKey.SebuGubun = Trim(dT.Rows(0).Item("gd_sebugubun") & "")
            SKey.Suname = Trim(dT.Rows(0).Item("gd_suname") & "")
            SKey.birthDay = Trim(dT.Rows(0).Item("gd_birthday") & "")
            SKey.Sex = Trim(dT.Rows(0).Item("gd_sex") & "")
            SKey.Nai = Trim(dT.Rows(0).Item("gd_nai") & "")
            SKey.Byungsil = Trim(dT.Rows(0).Item("gd_bscode") & "")
            SKey.Chamgo = Trim(dT.Rows(0).Item("gd_chamgo") & "")
            SKey.ErChk = Trim(dT.Rows(0).Item("gd_erchk") & "")

        Catch ex As Exception
            ErrLog2(ex.Message)
            Return False
        End Try

        dT = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Looks up ysCode in kgs; Myung receives gs_myung of the first row, and the result is True
    ''' only when that row's gs_midcode equals midCode after trimming, two blanks counting as equal.
    ''' No row returns False and leaves Myung unchanged.
    ''' </summary>
    Public Function GsSeek(ysCode As String, ByRef Myung As String, Optional midCode As String = "") As Boolean

        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Sql = " SELECT gs_myung, gs_midcode FROM kgs "
        Sql += " WHERE gs_code = '" & SqlStr(ysCode) & "' "
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
            Return False
        Else
            Myung = Trim(dT.Rows(0).Item("gs_myung") & "")
            If Trim(midCode) = Trim(dT.Rows(0).Item("gs_midcode") & "") Then
                Return True
            Else
                Return False
            End If

        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Fills the display fields for registration TKey. Jinchal "99" takes the saup code and special
    ''' note from exampat by chart; otherwise the newest bh row on or before Ymd gives the saup code
    ''' and wjChamgoSeek the notes. A miss in either clears every output but SpecialRtf, shows a
    ''' message and returns False; otherwise the saup name, doctor and ward follow, and any error
    ''' returns False.
    ''' </summary>
    Public Function InjukDisp(TKey As GdKey, ByRef Chart As String, ByRef Yuhyung As String,
            ByRef Suname As String, ByRef BirthDay As String, ByRef Sex As String, ByRef Nai As String, ByRef SaupKiho As String,
            ByRef SaupMyung As String, ByRef Jinchal As String, ByRef Jinmyung As String,
            ByRef Kwamok As String, ByRef KwaMyung As String, ByRef Byungsil As String,
            ByRef Chamgo As String, ByRef Special As String, ByRef SpecialRtf As String) As Boolean


        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try

            If Trim(TKey.Jinchal) = "99" Then
                Sql = " SELECT ep_saupkiho, ep_chamgo FROM exampat "
                Sql += " WHERE ep_examno = '" & SqlStr(TKey.Chart) & "' "
                dT = My_SELECT(myCon, Sql, WSREC.DBDir)
                If dT.Rows.Count = 0 Then
                    Chart = ""
                    Yuhyung = ""
                    Suname = ""
                    Sex = ""
                    Nai = ""
                    BirthDay = ""
                    SaupKiho = ""
                    SaupMyung = ""
                    Jinchal = ""
                    Jinmyung = ""
                    Kwamok = ""
                    KwaMyung = ""
                    Byungsil = ""
                    Chamgo = ""
                    Special = ""
                    Msg("인적사항이 없습니다.!!")
                    dT = Nothing
                    Return False
                Else
                    SaupKiho = Trim(dT.Rows(0).Item("ep_saupkiho") & "")
                    Special = Trim(dT.Rows(0).Item("ep_chamgo") & "")
                    dT = Nothing
                End If
            Else
                Sql = " SELECT bh_saupkiho FROM bh "
                Sql += " WHERE bh_chart = '" & SqlStr(TKey.Chart) & "' "
                Sql += " AND bh_yuhyung = '" & SqlStr(TKey.Yuhyung) & "' "
                Sql += " AND bh_chymd <= '" & SqlStr(TKey.Ymd) & "' "
                Sql += " ORDER BY bh_chymd DESC "
                dT = My_SELECT(myCon, Sql, WSREC.DBDir)
                If dT.Rows.Count = 0 Then
                    Chart = ""
                    Yuhyung = ""
                    Suname = ""
                    Sex = ""
                    Nai = ""
                    BirthDay = ""
                    SaupKiho = ""
                    SaupMyung = ""
                    Jinchal = ""
                    Jinmyung = ""
                    Kwamok = ""
                    KwaMyung = ""
                    Byungsil = ""
                    Chamgo = ""
                    Special = ""
                    Msg("인적사항이 없습니다.!!")
                    dT = Nothing
                    Return False
                Else
                    SaupKiho = Trim(dT.Rows(0).Item("bh_saupkiho") & "")
                    dT = Nothing
                    ' Only this path reads Special and SpecialRtf from wj; the exampat path takes
                    ' Special from ep_chamgo and leaves SpecialRtf as passed.
                    wjChamgoSeek(TKey.Chart, Special, SpecialRtf)
                End If
            End If

            Sql = " SELECT jh_saupmyung FROM jh "
            Sql += " WHERE jh_saupkiho = '" & SqlStr(SaupKiho) & "' "
            Sql += " AND jh_yuhyung = '" & SqlStr(TKey.Yuhyung) & "' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)
            If dT.Rows.Count = 0 Then
                ' A missing saup name shows 미 등 록 instead of stopping the lookup.
                SaupMyung = "미 등 록"
            Else
                SaupMyung = Trim(dT.Rows(0).Item("jh_saupmyung") & "")
            End If

            dT = Nothing
            ' The doctor row must start on or before Ymd and have either no doctor_jungji or one
            ' on or after Ymd; the newest doctor_ymd wins, and its kwamok is matched against kt
            ' rows whose code is '16' followed by that kwamok.
            Sql = " SELECT doctor_myung, doctor_kwamok, kt_myung FROM doctor, kt "
            Sql += " WHERE doctor_code = '" & SqlStr(TKey.Jinchal) & "' "
            Sql += " AND doctor_saup = '" & SqlStr(TKey.Saup) & "' "
            Sql += " AND LEFT(kt_code, 2) = '16' "
            Sql += " AND doctor_kwamok = MID(kt_code, 3, 2) "
            Sql += " AND (( doctor_jungji = '' AND doctor_ymd <= '" & SqlStr(TKey.Ymd) & "' ) "
            Sql += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlStr(TKey.Ymd) & "' AND doctor_jungji >= '" & SqlStr(TKey.Ymd) & "' )) "
            Sql += " ORDER BY doctor_ymd DESC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)
            ' When no doctor matches, Kwamok and KwaMyung keep whatever the caller passed in.
            If dT.Rows.Count = 0 Then
                Jinmyung = "미 등 록"
            Else
                Jinmyung = Trim(dT.Rows(0).Item("doctor_myung") & "")
                Kwamok = Trim(dT.Rows(0).Item("doctor_kwamok") & "")
                KwaMyung = Trim(dT.Rows(0).Item("kt_myung") & "")
            End If

            dT = Nothing

            ' Only for Weibgu "1" with no ward on the key and Jinchal other than "99": an it row
            ' admitted on or before Ymd, with it_gubun '0' or an it_teymd on or after Ymd,
            ' supplies the ward. TKey is passed ByVal, so this changes only the local copy used
            ' for the Byungsil output below.
            If Trim(TKey.Weibgu) = "1" And Trim(TKey.Byungsil) = "" And Trim(TKey.Jinchal) <> "99" Then
                Sql = " SELECT it_bscode FROM it "
                Sql += " WHERE it_chart = '" & SqlStr(TKey.Chart) & "' "
                Sql += " AND it_ibymd <= '" & SqlStr(TKey.Ymd) & "' "
                Sql += " AND ( it_gubun = '0' "
                Sql += " OR ( it_gubun > '0' AND it_teymd >= '" & SqlStr(TKey.Ymd) & "' )) "
                dT = My_SELECT(myCon, Sql, WSREC.DBDir)
                If dT.Rows.Count > 0 Then
                    TKey.Byungsil = Trim(dT.Rows(0).Item("it_bscode") & "")
                End If

                dT = Nothing

            End If

            ' Identity outputs come straight from TKey; BirthDay is formatted as 0000-00-00.
            Chart = TKey.Chart
            Suname = TKey.Suname
            Sex = TKey.Sex
            Nai = TKey.Nai
            Jinchal = TKey.Jinchal
            BirthDay = vbFormat(TKey.birthDay, "0000-00-00")

            ' Codes 04 to 09 map to display words; any other code leaves the Yuhyung output as the
            ' caller passed it.
            Select Case Trim(TKey.Yuhyung)
                Case "04"
                    Yuhyung = "보험"
                Case "05"
                    Yuhyung = "의급"
                Case "06"
                    Yuhyung = "일반"
                Case "07"
                    Yuhyung = "자보"
                Case "08"
                    Yuhyung = "산재"
                Case "09"
                    Yuhyung = "보험100%"
            End Select
            ' The first seven characters of the ward are formatted with 000동 0000호, so 1010305 on
            ' the numeric path reads 101동 0305호.
            Byungsil = vbFormat(Left(TKey.Byungsil, 7), "000동 0000호")

            Chamgo = TKey.Chamgo

            Return True

        Catch ex As Exception
            ErrLog2(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Clears both outputs, then fills them from the wj row of the chart when one exists.
    ''' </summary>
    Private Sub wjChamgoSeek(Chart As String, ByRef Special As String, ByRef SpecialRtf As String)
        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Special = ""
        SpecialRtf = ""

        Sql = " SELECT wj_chamgo, wj_rtf FROM wj "
        Sql += " WHERE wj_chart = '" & SqlStr(Chart) & "' "
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            Special = Trim(dT.Rows(0).Item("wj_chamgo") & "")
            SpecialRtf = Trim(dT.Rows(0).Item("wj_rtf") & "")
        End If

        dT = Nothing

    End Sub

    ''' <summary>
    ''' Returns lb_myung for index Inx and the code, or "" when absent or on a query error;
    ''' BarCodeSave uses index "B" for sample types and "A" for mid codes.
    ''' </summary>
    Public Function LabBaseNameSeek(Inx As String, Code As String) As String

        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Try
            Sql = " SELECT lb_myung FROM labbase "
            Sql += " WHERE lb_index = '" & SqlStr(Inx) & "' "
            Sql += " AND lb_code = '" & SqlStr(Code) & "' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return ""
        End Try

        If dT.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dT.Rows(0).Item("lb_myung") & "")
        End If

        dT = Nothing

    End Function

    ''' <summary>
    ''' Returns the completion state of a registration's items in chTbl: "2" when no item with
    ''' ch_chk other than '1' remains, including when it has no items at all; "1" when open and
    ''' finished items both exist; "0" when items are open and none is finished. Rows with
    ''' ch_mcodegubun 'M' and discontinued rows are ignored, and a query error also returns "2".
    ''' </summary>
    Public Function LabEndCheck(gKey As GdKey, chTbl As String) As String

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT ch_chk FROM " & chTbl & " "
            Sql += " WHERE ch_gdauto = " & gKey.gdAuto & " "
            Sql += " AND ch_gubun = '03' "
            Sql += " AND ch_ymd = '" & SqlStr(gKey.Ymd) & "' "
            Sql += " AND ch_chk <> '1' "
            Sql += " AND ch_mcodegubun <> 'M' "
            ' For Weibgu "1" with WSREC.Setup206 "Y" and Setup177 "P", rows with ch_etc1 '2' are
            ' left out of both counts.
            If Trim(gKey.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                Sql += " AND ch_etc1 <> '2' "
            End If
            Sql += " AND ch_dc <> '1' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return "2"
        End Try

        If dT.Rows.Count = 0 Then
            dT = Nothing
            Return "2"
        End If

        dT = Nothing

        Try
            Sql = " SELECT ch_chk FROM " & chTbl & " "
            Sql += " WHERE ch_gdauto = " & gKey.gdAuto & " "
            Sql += " AND ch_gubun = '03' "
            Sql += " AND ch_ymd = '" & SqlStr(gKey.Ymd) & "' "
            Sql += " AND ch_chk = '1' "
            Sql += " AND ch_mcodegubun <> 'M' "
            If Trim(gKey.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then
                Sql += " AND ch_etc1 <> '2' "
            End If
            Sql += " AND ch_dc <> '1' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return "2"
        End Try

        Dim Chk As String = ""

        If dT.Rows.Count = 0 Then
            Chk = "0"
        Else
            Chk = "1" 'ing
        End If

        dT = Nothing
        Return Chk

    End Function

    ''' <summary>
    ''' Turns the orders of registration EKey in chTbl (gubun '03', mcodegubun 'J', not
    ''' discontinued, by ch_dup1) into result rows in laTbl through LaCodeSave, then updates labels.
    ''' BarCodeReSave touches only rows that already carry a number, so it rebuilds the existing
    ''' labels; BarCodeSave then numbers the rows still at '0', including the ones just written.
    ''' </summary>
    Public Sub labOrderSeek(EKey As GdKey, chTbl As String, laTbl As String, Optional isJinchal As Boolean = False)

        ' When isJinchal is False and the same inpatient setup holds as in LabEndCheck (Weibgu
        ' "1", Setup206 "Y", Setup177 "P"), orders with ch_etc3 '2' are skipped.
        Dim isExceptJysuChk As Boolean = Not isJinchal AndAlso Trim(EKey.Weibgu) = "1" AndAlso UCase(WSREC.Setup206) = "Y" AndAlso Trim(WSREC.Setup177) = "P"

        Dim dup As Integer
        Dim ysCode As String
        Dim ysMyung As String
        Dim Chamgo As String = ""

        ' The third argument holds the extra conditions, each starting with AND, plus the ORDER
        ' BY; Ymd is escaped while gdAuto is inserted as a number.
        Dim CHModels = ChData.GetList(chTbl,
                   "ch_auto, ch_gdauto, ch_jyauto, ch_yscode, ch_myung, ch_yongbup,
              ch_dup1, ch_sutakchk, ch_chamgo, ch_username",
              String.Format("
              AND ch_gubun = '03'
              AND ch_gdauto = {0}
              AND ch_ymd = '{1}'
              AND ch_mcodegubun = 'J'
              AND ch_dc <> '1' 
              {2}
              ORDER BY ch_dup1 ", EKey.gdAuto, SqlStr(EKey.Ymd), If(isExceptJysuChk, "
              AND ch_etc3 <> '2' ", "")))

        If CHModels.Count > 0 Then
            For Each chRow As ChModel In CHModels
                dup = chRow.dup1
                ysCode = chRow.yscode
                ysMyung = chRow.myung
                ' A blank ch_chamgo falls back to ch_yongbup as the note stored on the result
                ' rows.
                Chamgo = If(chRow.chamgo <> "", chRow.chamgo, chRow.yongbup)

                ' Each order row's own auto, gdauto and jyauto ids are passed through, so the
                ' result rows point back to their order line.
                Call LaCodeSave(EKey, chRow.auto, chRow.gdauto, chRow.jyauto, dup, ysCode, ysMyung, laTbl,
                           chRow.sutakchk, Chamgo, chRow.username)
            Next
        End If

        Call BarCodeReSave(EKey)
        Call BarCodeSave(EKey)

    End Sub

    ''' <summary>
    ''' Writes the result rows for one order (chAuto) into laTbl. Undiscontinued rows for it already
    ''' present make it return 0 at once. With no kgs entry for ysCode it writes one placeholder
    ''' row; otherwise one row per kgs sub-item in gs_dup order, carrying unit, normal text, ranges,
    ''' equipment and sample settings. It returns ErrDept as it stands after the last My_EXECUTE it
    ''' was passed to.
    ''' </summary>
    Public Function LaCodeSave(EKey As GdKey, chAuto As Double, gdAuto As Double, jyAuto As Double, Dup1 As Integer,
                                ysCode As String, ysMyung As String, laTbl As String, Sutak As String, Chamgo As String, Optional User As String = "") As Long

        Dim ErrDept As Long = 0
        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Dim jChk As String
        Dim sSql As String = ""

        ' This check makes registering the same order again a no-op, so labOrderSeek can be run
        ' repeatedly over all orders of a registration.
        If LaDataSeek(EKey, chAuto, gdAuto, laTbl) = True Then
            Return ErrDept
        End If

        ' la_key is the eight-part key followed by Dup1, so the third order line ends in ",3".
        jChk = Trim(EKey.Saup) & "," & Trim(EKey.Weibgu) & "," &
                Trim(EKey.Chart) & "," & Trim(EKey.Yuhyung) & "," &
                Trim(EKey.Jinchal) & "," & Trim(EKey.Ymd) & "," &
                Trim(EKey.Gubun) & "," & Trim(EKey.SebuGubun) & "," & Dup1

        Sql = " SELECT * FROM kgs "
        Sql += " WHERE gs_code = '" & SqlStr(ysCode) & "' "
        Sql += " ORDER BY gs_dup ASC "

        ' All kgs rows of the code, one per sub-item, ordered by gs_dup.
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Dim Bar99 As String

        ' Placeholder row: dup 1, sub-code equal to ysCode, la_labs 미등록, la_bartype "bar99" when
        ' Sutak is "1" and "empty" otherwise, Sutak in la_etc2, and bar number 0 so that
        ' BarCodeSave gives it a label.
        If dT.Rows.Count = 0 Then

            Bar99 = ""
            If Trim(Sutak) = "1" Then Bar99 = "bar99"
            If Bar99 = "" Then Bar99 = "empty"

            sSql = " REPLACE INTO " & laTbl & " "
            sSql += " ( la_auto, la_gdauto, la_chauto, la_jyauto, la_key, la_dup, la_barno, la_yscode, la_subcode, la_submyung, la_chk, la_beginymd, la_finishymd, la_values, la_jungsang, "
            sSql += " la_chamgo, la_abnormal, la_danwi, la_equipno, la_equipcomputer, la_equiplink, la_midcode, la_sampletype, la_labs, la_linkno, la_bartype, la_username, la_etc1, la_etc2, "
            sSql += " la_etc3, la_etc4, la_etc5, la_dc, la_indate, la_acdate, la_opdate, la_acuser, la_opuser, la_acsign, la_opsign, la_accert, la_opcert, la_etc6, la_etc7, la_etc8, la_etc9, "
            sSql += " la_etc10 ) "
            sSql += " VALUES ( "
            sSql += " NULL, " & gdAuto & ", " & chAuto & ", " & jyAuto & ", '" & SqlStr(jChk) & "', 1, 0, '" &
                        SqlStr(ysCode) & "', '" & SqlStr(ysCode) & "', "
            sSql += " '" & SqlStr(ysMyung) & "', '0', '" & SqlStr(EKey.Ymd) & "', '', '', '', '', '0', '', 0, ' ', ' ', ' ', ' ', '미등록', "
            sSql += " '', '" & SqlStr(Bar99) & "', '" & SqlStr(User) & "', '', '" & SqlStr(Sutak) & "', '', '', '', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            sSql += " '', '', '', '', NULL, NULL, '', '', '', '', '', '', '' ) "
            My_EXECUTE(myCon, sSql, WSREC.DBDir, ErrDept)
            dT.Dispose()
            Return ErrDept

        End If

        Dim dup As Integer
        Dim subCode As String
        Dim subMyung As String
        Dim danwi As String
        Dim jungSang As String
        Dim malehigh As String
        Dim maleLow As String
        Dim femaleHigh As String
        Dim femaleLow As String
        Dim childHigh As String
        Dim childLow As String
        Dim smeCode As String
        Dim Labs As String
        Dim barType As String
        Dim statCode As String
        Dim letc2 As String
        Dim equipNO As Integer
        Dim eValue As Integer
        Dim equipComputer As String
        Dim midCode As String
        Dim EqData As DataTable
        Dim jDup As String

        For Each dR As DataRow In dT.Rows

            dup = dR.Item("gs_dup")

            subCode = Trim(dR.Item("gs_subcode") & "")
            subMyung = Trim(dR.Item("gs_submyung") & "")
            ' A blank sub-code or sub-name falls back to the order's code and name, so a
            ' single-item test stores ysCode in both columns.
            If Trim(subCode) = "" Then subCode = ysCode
            If Trim(subMyung) = "" Then subMyung = ysMyung

            danwi = Trim(dR.Item("gs_danwi") & "")
            jungSang = GetStr(Trim(dR.Item("gs_jungsang") & ""), 0)
            malehigh = Trim(dR.Item("gs_malehigh") & "")
            maleLow = Trim(dR.Item("gs_malelow") & "")
            femaleHigh = Trim(dR.Item("gs_femalehigh") & "")
            femaleLow = Trim(dR.Item("gs_femalelow") & "")
            childHigh = Trim(dR.Item("gs_childhigh") & "")
            childLow = Trim(dR.Item("gs_childlow") & "")
            smeCode = Trim(dR.Item("gs_sampletype") & "")
            Labs = Trim(dR.Item("gs_labs") & "")
            barType = Trim(dR.Item("gs_bartype") & "")
            ' A blank bar type becomes "empty", so such rows still form a label group of their own
            ' in BarCodeSave.
            If Trim(barType) = "" Then barType = "empty"
            statCode = Trim(dR.Item("gs_statcode") & "")
            letc2 = Trim(dR.Item("gs_etc2") & "")
            equipNO = dR.Item("gs_equipno")
            ' EqValueSeek gives 0 when the equipment has no eqvalue row for this code pair; the
            ' value is stored quoted in la_equiplink.
            eValue = EqValueSeek(equipNO, ysCode, subCode)
            equipComputer = ""

            ' Equipment number 0 means no equipment, and la_equipcomputer stays blank.
            If equipNO > 0 Then

                sSql = " SELECT eq_computer FROM equipment "
                sSql += " WHERE eq_no = " & equipNO & " "
                EqData = My_SELECT(myCon, sSql, WSREC.DBDir)

                If EqData.Rows.Count > 0 Then
                    equipComputer = Trim(EqData.Rows(0).Item("eq_computer") & "")
                End If

                EqData = Nothing

            End If

            midCode = Trim(dR.Item("gs_midcode") & "")

            ' The six bounds go into la_etc5 as low|high pairs for male, female and child, e.g.
            ' 3.5|5.0|3.0|4.5||, which is the six-part layout normalRangeCheck splits back with
            ' part 0 as the male low.
            jDup = maleLow & "|" & malehigh & "|" & femaleLow & "|" & femaleHigh & "|" & childLow & "|" & childHigh

            sSql = " REPLACE INTO " & laTbl & " "
            sSql += " ( la_auto, la_gdauto, la_chauto, la_jyauto, la_key, la_dup, la_barno, la_yscode, la_subcode, la_submyung, la_chk, la_beginymd, la_finishymd, la_values, la_jungsang, "
            sSql += " la_chamgo, la_abnormal, la_danwi, la_equipno, la_equipcomputer, la_equiplink, la_midcode, la_sampletype, la_labs, la_linkno, la_bartype, la_username, la_etc1, la_etc2, "
            sSql += " la_etc3, la_etc4, la_etc5, la_dc, la_indate, la_acdate, la_opdate, la_acuser, la_opuser, la_acsign, la_opsign, la_accert, la_opcert, la_etc6, la_etc7, la_etc8, la_etc9, "
            sSql += " la_etc10 ) "
            sSql += " VALUES ( "
            ' Each sub-item gets its gs_dup as la_dup and bar number '0'; statCode goes to
            ' la_etc1, Sutak to la_etc2, the ranges to la_etc5 and gs_etc2 to la_etc6.
            sSql += " NULL, " & gdAuto & ", " & chAuto & ", " & jyAuto & ", '" & SqlStr(jChk) & "', " & dup & ", '0', '" &
                        SqlStr(ysCode) & "', '" & SqlStr(subCode) & "', "
            sSql += " '" & SqlStr(subMyung) & "', '0', '" & SqlStr(EKey.Ymd) & "', '', '', '" & SqlStr(jungSang) & "', '" & SqlStr(Chamgo) & "', '0', '" & SqlStr(danwi) & "', " & equipNO & ", "
            sSql += " '" & SqlStr(equipComputer) & "', '" & eValue & "', '" & SqlStr(midCode) & "', '" & SqlStr(smeCode) & "', '" & SqlStr(Labs) & "', '0', '" & SqlStr(barType) & "', "
            sSql += " '" & SqlStr(User) & "', '" & SqlStr(statCode) & "', '" & SqlStr(Sutak) & "', '', '', '" & SqlStr(jDup) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            sSql += " '', '', '', '', NULL, NULL, '', '', '" & SqlStr(letc2) & "', '', '', '', '' ) "
            My_EXECUTE(myCon, sSql, WSREC.DBDir, ErrDept)

        Next

        dT.Dispose()

        Return ErrDept

    End Function

    ''' <summary>
    ''' True when laTbl holds at least one undiscontinued row for this gdAuto and chAuto; a query
    ''' error returns False, so LaCodeSave then goes on to insert.
    ''' </summary>
    Public Function LaDataSeek(EKey As GdKey, chAuto As Double, gdAuto As Double, laTbl As String) As Boolean

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        Try
            Sql = " SELECT 1 FROM " & laTbl & " "
            Sql += " WHERE la_gdauto = " & gdAuto & " "
            Sql += " AND la_chauto = " & chAuto & " "
            Sql += " AND la_dc <> '1' "
            Sql += " ORDER BY la_dup ASC "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            Return IIf(dT.Rows.Count > 0, True, False)

        Catch ex As Exception
            ErrLog2(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns a LaRec holding the six normal bounds and the eGFR settings of one test item. A
    ''' stored range with exactly six '|' parts, as LaCodeSave writes to la_etc5, supplies the
    ''' bounds in low/high order; anything else, such as a blank or "3.5|5.0", takes all six from
    ''' kgs through KgsRead. The eGFR fields come from KgsRead in both cases.
    ''' </summary>
    Public Function normalRangeCheck(ysCode As String, subCode As String, normalRange As String) As LaRec

        Dim validArr() As String
        Dim rangeRec As LaRec

        validArr = Split(normalRange, "|")

        If UBound(validArr) <> 5 Then

            ' KgsRead fills only the arguments passed; the empty slots between childLow and
            ' calTarget skip unit, sample type, Labs, bar type and stat code.
            Call KgsRead(ysCode, subCode, rangeRec.maleHigh, rangeRec.maleLow, rangeRec.femaleHigh, rangeRec.femaleLow,
                            rangeRec.childHigh, rangeRec.childLow,
                            , , , , , rangeRec.calTarget, rangeRec.autoCalculate, rangeRec.eGFRType)

            Return rangeRec

        Else

            Call KgsRead(ysCode, subCode, , , , , , , , , , , , rangeRec.calTarget, rangeRec.autoCalculate, rangeRec.eGFRType)

            rangeRec.maleLow = validArr(0)
            rangeRec.maleHigh = validArr(1)
            rangeRec.femaleLow = validArr(2)
            rangeRec.femaleHigh = validArr(3)
            rangeRec.childLow = validArr(4)
            rangeRec.childHigh = validArr(5)

            Return rangeRec

        End If

    End Function

    ''' <summary>
    ''' Reads the registration on a BlWaitLoad row: column 1 must be non-blank and column 17 a
    ''' non-zero number, then gdCheck fills SKey. SKey is cleared first, so a False returned before
    ''' gdCheck runs leaves it empty.
    ''' </summary>
    Public Function selectedBwKey(sprObj As FpSpread, Row As Integer, ByRef SKey As GdKey, Optional nSheet As Integer = 0) As Boolean

        GKeyClear(SKey)

        Dim gdAuto As Double

        With sprObj.Sheets(nSheet)

            If Trim(.GetText(Row, 1)) = "" Then Return False

            gdAuto = 0

            ' A cell that is not numeric keeps gdAuto at 0, which fails the next test.
            If IsNumeric(.GetText(Row, 17)) Then gdAuto = CDec(.GetText(Row, 17))

            If gdAuto = 0 Then Return False

        End With

        If gdCheck(gdAuto, SKey) = False Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Works like selectedBwKey, but the registration comes from the gdRecord stored in the Tag of
    ''' column 0: a missing Tag is treated as a new gdRecord, its Chart must be non-blank and its
    ''' Auto non-zero before gdCheck runs, and DirectCast raises for a Tag of any other type.
    ''' </summary>
    Public Function selectedGdKey(sprObj As FpSpread, Row As Integer, ByRef SKey As GdKey, Optional nSheet As Integer = 0) As Boolean

        GKeyClear(SKey)

        Dim sPrt As SheetView = sprObj.Sheets(nSheet)

        With sprObj.Sheets(nSheet)

            Dim ref As Object = .Cells(Row, 0).Tag

            Dim gRec As gdRecord = If(ref Is Nothing, New gdRecord(), DirectCast(ref, gdRecord))

            Dim _gRec As gdRecord = gRec

            If _gRec.Chart = "" Then Return False

            Dim gdAuto As Double = _gRec.Auto

            If gdAuto = 0 Then Return False

            If gdCheck(gdAuto, SKey) = False Then Return False

        End With

        Return True

    End Function

    ''' <summary>
    ''' Reads client setup 0002/81 as a comma list: part 0 is the print flag for Weibgu "1", part 1
    ''' the flag for other Weibgu values, part 2 the copy count, then pMethod and the printer. Fewer
    ''' than four parts return False. A four-part value has the printer in part 3 and is saved back
    ''' with pMethod 1 inserted, so "Y,N,2,LBL" becomes "Y,N,2,1,LBL". The return value is PrtTrue,
    ''' which a caller's True forces.
    ''' </summary>
    Friend Function SetupChecking(ByRef pMethod As Short, ByRef Maesu As Integer, ByRef barPrinter As String, ByRef Weibgu As String, Optional ByRef PrtTrue As Boolean = False) As Boolean
        Dim Setup81 As String

        Setup81 = clientSetupRead("0002", "81")
        If Trim(Setup81) = "" Then Return False

        Dim setupArray As String() = Split(Setup81, ",")
        If UBound(setupArray) < 3 Then Return False

        Dim Setup206 As String = [get](setupArray, 0)
        Dim Setup207 As String = [get](setupArray, 1)
        Dim prtMaesu As String = [get](setupArray, 2)
        Maesu = 1
        ' A count that is not numeric leaves 1; BarCodePrint also prints at least one copy when
        ' the count is 0.
        If IsNumeric(prtMaesu) Then Maesu = Val(prtMaesu)

        If UBound(setupArray) < 4 Then
            pMethod = 1
            barPrinter = Trim([get](setupArray, 3))

            Setup81 = Setup206 & "," & Setup207 & "," & Maesu & "," & pMethod & "," & barPrinter
            clientSetupSave("0002", "81", Setup81)

        Else
            ' pMethod below 1, including a part Val reads as 0, becomes 1.
            pMethod = Val(setupArray(3))
            If pMethod < 1 Then pMethod = 1

            barPrinter = setupArray(4)

        End If

        ' Only when the caller did not force printing does the flag for the patient's Weibgu
        ' decide; "y" counts as "Y".
        If PrtTrue = False Then
            If Trim(Weibgu) = "1" Then
                PrtTrue = False
                If UCase(Setup206) = "Y" Then PrtTrue = True
            Else
                PrtTrue = False
                If UCase(Setup207) = "Y" Then PrtTrue = True
            End If

        End If

        Return PrtTrue

    End Function

    ''' <summary>
    ''' Prints the sample label of bar number BarNO (barlist of LKey.Ymd and LKey.gdAuto) on the
    ''' barcode printer of client setup 0002/81, as many copies as set there: patient, sample and
    ''' tests, and the bar number as a barcode. PrtTrue True prints whatever the outpatient and
    ''' inpatient print flags say (see SetupChecking); an unknown bar number prints nothing.
    ''' </summary>
    Public Sub BarCodePrint(BarNO As String, LKey As GdKey, Optional PrtTrue As Boolean = False)
        Dim pMethod As Short, Maesu As Integer, barPrinter As String = ""
        ' SetupChecking also supplies the copy count and printer; a False ends here before any
        ' query runs.
        If Not SetupChecking(pMethod, Maesu, barPrinter, LKey.Weibgu, PrtTrue) Then Exit Sub

        ' The query is parameterised, and its column aliases match the BarPrt field names that
        ' receive them.
        Dim Bar As BarPrt = DpQueryFirst(Of BarPrt)(myCon,
            "SELECT bar_barno AS BarNO, bar_samplemyung AS SMyung, bar_midcode AS midMyung, bar_labs AS Slip FROM barlist " &
            "WHERE bar_ymd = @ymd AND bar_gdauto = @gdauto AND bar_barno = @barno",
            New With {.ymd = LKey.Ymd, .gdauto = LKey.gdAuto, .barno = BarNO}, WSREC.DBDir)
        If Trim(Bar.BarNO) = "" Then Exit Sub
        ' A blank name on the key is looked up by chart in wj.
        Dim Suname As String = If(Trim(LKey.Suname) <> "", Trim(LKey.Suname), SuNameSeek(LKey.Chart))

        ' If ConnectPrinter fails nothing is opened; after it the label is started, sized,
        ' cleared, drawn, printed, ended and disconnected in that order.
        If Not ConnectPrinter(Trim(barPrinter)) Then Exit Sub
        StartLabel()
        SetPaper(0, 0, 400, 240, 0, 0, 0)
        ClearBuffer()
        ' Trim("/"c) drops a dangling slash, so Sex "M" with a blank Nai prints "M" and both blank
        ' print nothing.
        PrintDeviceFont(10, 5, 100, 1, 1, 0, True, LKey.Chart & "  " & Suname & " " & (LKey.Sex & "/" & LKey.Nai).Trim("/"c))
        PrintDeviceFont(10, 35, 99, 1, 1, 0, False, Trim(Bar.SMyung) & "  " & Trim(Bar.midMyung))
        PrintBarcode(10, 60, 80, Trim(Bar.BarNO))
        ' Format of Val(Ymd) with 0000-00-00 turns 20240305 into 2024-03-05.
        PrintDeviceFont(10, 145, 99, 1, 1, 0, False, Trim(Bar.BarNO) & "  " & Format(Val(LKey.Ymd), "0000-00-00"))
        PrintDeviceFont(10, 170, 99, 1, 1, 0, False, Trim(Bar.Slip))
        ' Math.Max keeps at least one copy even when the setup count is 0.
        Prints(1, Math.Max(1, Maesu))
        EndLabel()
        DisconnectPrinter()
    End Sub

    ''' <summary>
    ''' Returns wj_suname for the chart, or "" when absent or on a query error.
    ''' </summary>
    Public Function SuNameSeek(Chart As String) As String

        Dim Sql As String = ""
        Dim dT As DataTable = Nothing

        Try
            Sql = " SELECT wj_suname FROM wj "
            Sql += " WHERE wj_chart = '" & SqlStr(Chart) & "' "
            dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(Sql)
            Return ""
        End Try

        If dT.Rows.Count = 0 Then
            Return ""
        Else
            Return Trim(dT.Rows(0).Item("wj_suname") & "")
        End If

        dT = Nothing

    End Function

#Disable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Disable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Disable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Disable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
    ''' <summary>
    ''' One drawing helper shared by every PrintType handler; each page call sets its position again
    ''' with Set_Position before drawing.
    ''' </summary>
    Private clsDraw As cspDrawPrint.clsDrawPrint = New cspDrawPrint.clsDrawPrint()
#Enable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Enable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Enable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.
#Enable Warning BC42105, BC42105, BC42105 ' 함수의 모든 경로에서 값을 반환하지는 않습니다.

    ''' <summary>
    ''' Number of pages already drawn in the current job, shared by all PrintType handlers; each
    ''' call adds one, so it has to be 0 when a print job starts.
    ''' </summary>
    Public currentPage As Integer = 0
    Public Sub PrintType4(Sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineCount As Long
        Dim PageCount As Long
        Dim Page As Long

        Page = currentPage + 1

        LineCount = UBound(pRec.PLine)
        ' Integer division plus one for any remainder rounds up; with only PLine(0), LineCount and
        ' PageCount are 0, one header-only page is drawn and HasMorePages ends False.
        PageCount = LineCount \ 33
        If LineCount Mod 33 > 0 Then PageCount = PageCount + 1

        clsDraw.Set_Position(e, 52, 59, 0, 0)

        With pRec
            clsDraw.Font("돋움", 9, FontStyle.Bold, GraphicsUnit.Point)
            clsDraw.myCelText("외래/입원 : " & .Weibgu, 7, 1, 15, 2, "L")
            clsDraw.myCelText("진료 일자 : " & .Ymd, 21, 1, 31, 2, "L")
            clsDraw.myCelText("페이지 : " & Page, 39, 1, 44, 2, "L")

            clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 2, 52, 2)
            clsDraw.myCelText("차트번호", 7, 2, 13, 3, "C")
            clsDraw.myCelText("수진자명", 14, 2, 20, 3, "C")
            clsDraw.myCelText("성/나이", 21, 2, 25, 3, "C")
            clsDraw.myCelText("병실", 26, 2, 32, 3, "C")
            clsDraw.myCelText("담당의사", 33, 2, 38, 3, "C")
            clsDraw.myCelText("진료과목", 39, 2, 44, 3, "C")

            clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 3, 52, 3)
            clsDraw.myCelText(.Chart & "-" & .Yuhyung, 7, 3, 13, 4, "L")
            clsDraw.myCelText(.Suname, 14, 3, 20, 4, "L")
            clsDraw.myCelText(.Sex & "/" & .Nai, 21, 3, 25, 4, "C")
            clsDraw.myCelText(.Byungsil, 26, 3, 32, 4, "C")
            clsDraw.myCelText(.Doctor, 33, 3, 38, 4, "L")
            clsDraw.myCelText(.Kwamok, 39, 3, 44, 4, "L")

            clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 5, 52, 5)
            clsDraw.myCelText("코드", 7, 5, 11, 6, "C")
            clsDraw.myCelText("명칭", 11, 5, 20, 6, "C")
            clsDraw.myCelText("검사명칭", 20, 5, 25, 6, "C")
            clsDraw.myCelText("검체", 25, 5, 27, 6, "C")
            clsDraw.myCelText("결과", 27, 5, 34, 6, "C")
            clsDraw.myCelText("단위", 34, 5, 37, 6, "C")
            clsDraw.myCelText("정상범위", 37, 5, 42, 6, "C")
            clsDraw.myCelText("위탁", 42, 5, 44, 6, "C")

            clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 6, 52, 6)

            clsDraw.Font("돋움", 8, FontStyle.Regular, GraphicsUnit.Point)

            Dim lPos As Long = 5
            ' lineNo covers this page's 33 slots, (Page - 1) * 33 + 1 through (Page - 1) * 33 +
            ' 33, and stops past the last line; lPos starts at 5, so the first line sits on row 6
            ' under the title rule.
            For lineNo As Long = (Page - 1) * 33 + 1 To (Page - 1) * 33 + 1 + 32
                If lineNo > LineCount Then
                    Exit For
                Else
                    lPos = lPos + 1
                    clsDraw.myCelText(.PLine(lineNo).ysCode, 7, lPos, 11, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).ysMyung, 11, lPos, 20, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).subMyung, 20, lPos, 25, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).SampleType, 25, lPos, 28, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Values, 28, lPos, 35, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Danwi, 35, lPos, 38, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Jungsang, 38, lPos, 43, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Sutak, 43, lPos, 45, lPos + 1, "L")
                End If
            Next

            clsDraw.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            ' The closing rule at row 40 is fixed; a full page of 33 lines fills rows 6 to 38.
            clsDraw.myDrawBox(1, 40, 52, 40)

        End With


        ' Counted after drawing, so HasMorePages compares pages done with PageCount.
        currentPage = currentPage + 1

        ' If there are more pages, set HasMorePages to True, otherwise, false.
        e.HasMorePages = currentPage < PageCount

    End Sub

    ''' <summary>
    ''' Same layout, paging and 33 lines per page as PrintType4, drawn with 4-point rules instead of
    ''' 1-point.
    ''' </summary>
    Public Sub PrintType5(Sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineCount As Long
        Dim PageCount As Long
        Dim Page As Long

        Page = currentPage + 1

        LineCount = UBound(pRec.PLine)
        PageCount = LineCount \ 33
        If LineCount Mod 33 > 0 Then PageCount = PageCount + 1

        clsDraw.Set_Position(e, 52, 59, 0, 0)

        With pRec
            clsDraw.Font("돋움", 9, FontStyle.Bold, GraphicsUnit.Point)
            clsDraw.myCelText("외래/입원 : " & .Weibgu, 7, 1, 15, 2, "L")
            clsDraw.myCelText("진료 일자 : " & .Ymd, 21, 1, 31, 2, "L")
            clsDraw.myCelText("페이지 : " & Page, 39, 1, 44, 2, "L")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 2, 52, 2)
            clsDraw.myCelText("차트번호", 7, 2, 13, 3, "C")
            clsDraw.myCelText("수진자명", 14, 2, 20, 3, "C")
            clsDraw.myCelText("성/나이", 21, 2, 25, 3, "C")
            clsDraw.myCelText("병실", 26, 2, 32, 3, "C")
            clsDraw.myCelText("담당의사", 33, 2, 38, 3, "C")
            clsDraw.myCelText("진료과목", 39, 2, 44, 3, "C")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 3, 52, 3)
            clsDraw.myCelText(.Chart & "-" & .Yuhyung, 7, 3, 13, 4, "L")
            clsDraw.myCelText(.Suname, 14, 3, 20, 4, "L")
            clsDraw.myCelText(.Sex & "/" & .Nai, 21, 3, 25, 4, "C")
            clsDraw.myCelText(.Byungsil, 26, 3, 32, 4, "C")
            clsDraw.myCelText(.Doctor, 33, 3, 38, 4, "L")
            clsDraw.myCelText(.Kwamok, 39, 3, 44, 4, "L")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 5, 52, 5)
            clsDraw.myCelText("코드", 7, 5, 11, 6, "C")
            clsDraw.myCelText("명칭", 11, 5, 20, 6, "C")
            clsDraw.myCelText("검사명칭", 20, 5, 25, 6, "C")
            clsDraw.myCelText("검체", 25, 5, 27, 6, "C")
            clsDraw.myCelText("결과", 27, 5, 34, 6, "C")
            clsDraw.myCelText("단위", 34, 5, 37, 6, "C")
            clsDraw.myCelText("정상범위", 37, 5, 42, 6, "C")
            clsDraw.myCelText("위탁", 42, 5, 44, 6, "C")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 6, 52, 6)


            clsDraw.Font("돋움", 8, FontStyle.Regular, GraphicsUnit.Point)

            Dim lPos As Long = 5
            For lineNo As Long = (Page - 1) * 33 + 1 To (Page - 1) * 33 + 1 + 32
                If lineNo > LineCount Then
                    Exit For
                Else
                    lPos = lPos + 1
                    clsDraw.myCelText(.PLine(lineNo).ysCode, 7, lPos, 11, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).ysMyung, 11, lPos, 20, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).subMyung, 20, lPos, 25, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).SampleType, 25, lPos, 28, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Values, 28, lPos, 35, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Danwi, 35, lPos, 38, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Jungsang, 38, lPos, 43, lPos + 1, "L")
                    clsDraw.myCelText(.PLine(lineNo).Sutak, 43, lPos, 45, lPos + 1, "L")
                End If
            Next

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 40, 52, 40)

        End With


        currentPage = currentPage + 1

        ' If there are more pages, set HasMorePages to True, otherwise, false.
        e.HasMorePages = currentPage < PageCount

    End Sub

    ''' <summary>
    ''' Draws a titled result sheet: a patient and visit block, up to 30 lines per page in two
    ''' side-by-side halves of 15, and a footer with the note, the address, phone and name texts
    ''' from WSREC setup, and the reporter. 40 lines give 40 \ 30 = 1 page plus one more for the 10
    ''' left over.
    ''' </summary>
    Public Sub PrintType6(Sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineCount As Integer
        Dim PageCount As Integer
        Dim Page As Integer

        Page = currentPage + 1

        LineCount = UBound(pRec.PLine)
        PageCount = LineCount \ 30
        If LineCount Mod 30 > 0 Then PageCount = PageCount + 1

        clsDraw.Set_Position(e, 42, 60, 0, 0)

        With pRec

            clsDraw.Font("돋움", 14, FontStyle.Bold, GraphicsUnit.Point)
            clsDraw.myCelText("【 검 사 결 과 지 】", 1, 1, 40, 2, "C")

            clsDraw.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point)
            clsDraw.myCelText("차 트 번 호 :", 1, 3, 6, 4, "L")
            clsDraw.myCelText(.Chart & "-" & .Yuhyung, 6, 3, 20, 4, "L")
            clsDraw.myCelText("환 자 성 명 :", 20, 3, 25, 4, "L")
            clsDraw.myCelText(.Suname, 25, 3, 40, 4, "L")

            clsDraw.myCelText("성  /  나 이 :", 1, 4, 6, 5, "L")
            ' Val keeps only the leading number of Nai, so "45세" prints as 45.
            clsDraw.myCelText(.Sex & "/" & Val(.Nai), 6, 4, 20, 5, "L")
            clsDraw.myCelText("병 실 코 드 :", 20, 4, 25, 5, "L")
            clsDraw.myCelText(vbFormat(.Byungsil, "000/0000/00"), 25, 4, 40, 5, "L")

            clsDraw.myCelText("담 당 의 사 :", 1, 5, 6, 6, "L")
            clsDraw.myCelText(.Doctor, 6, 5, 20, 6, "L")
            clsDraw.myCelText("진 료 과 목 :", 20, 5, 25, 6, "L")
            clsDraw.myCelText(.Kwamok, 25, 5, 40, 6, "L")

            clsDraw.myCelText("진 료 일 자 :", 1, 6, 6, 7, "L")
            clsDraw.myCelText(vbFormat(.Ymd, "0000-00-00"), 6, 6, 20, 7, "L")
            clsDraw.myCelText("검 사 일 자 :", 20, 6, 25, 7, "L")
            clsDraw.myCelText(vbFormat(.Gymd, "0000-00-00"), 25, 6, 40, 7, "L")

            clsDraw.myCelText("의 뢰 기 관 :", 1, 7, 6, 8, "L")
            clsDraw.myCelText(.Sangho, 6, 7, 20, 8, "L")
            clsDraw.myCelText("페   이   지 :", 20, 7, 25, 8, "L")
            clsDraw.myCelText(Page, 25, 7, 40, 8, "L")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 8, 40, 8)
            clsDraw.myCelText("검사명칭", 1, 8, 7, 9, "C")
            clsDraw.myCelText("검사결과", 8, 8, 13, 9, "C")
            clsDraw.myCelText("단위", 13, 8, 16, 9, "C")
            clsDraw.myCelText("정상범위", 16, 8, 20, 9, "C")
            clsDraw.myCelText("검사명칭", 21, 8, 27, 9, "C")
            clsDraw.myCelText("검사결과", 28, 8, 33, 9, "C")
            clsDraw.myCelText("단위", 33, 8, 36, 9, "C")
            clsDraw.myCelText("정상범위", 36, 8, 40, 9, "C")

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 9, 40, 9)

            clsDraw.Font("돋움", 9, FontStyle.Regular, GraphicsUnit.Point)

            Dim lPos As Integer = 8
            Dim cPos As Integer = 0
            Dim zCnt As Integer = 0
            ' Slots (Page - 1) * 30 + 1 to (Page - 1) * 30 + 30 of PLine; lPos starts at 8, so the
            ' first line lands on row 9.
            For lineNo As Integer = ((Page - 1) * 30) + 1 To (Page - 1) * 30 + 1 + 29
                If lineNo > LineCount Then
                    Exit For
                Else
                    zCnt = zCnt + 1
                    ' The 16th line of a page returns to row 9 in the right half (cPos 20), so
                    ' each half holds 15 lines on rows 9–23, above the note row at 24.
                    If zCnt = 16 Then
                        lPos = 8
                        cPos = 20
                    End If

                    lPos = lPos + 1
                    ' Gu "M" in any case prints ysMyung bold and underlined across the whole half;
                    ' other lines print sub-name, abnormal mark, value, unit and normal text in
                    ' five cells offset by cPos. Each branch sets its own font, so a heading's
                    ' style does not carry into the next line.
                    If UCase(.PLine(lineNo).Gu) = "M" Then
                        clsDraw.Font("돋움", 10, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
                        clsDraw.myCelText(Trim(.PLine(lineNo).ysMyung), cPos + 1, lPos, cPos + 20, lPos + 1,
                                      "L", iJustThick:=1)
                    Else
                        clsDraw.Font("돋움", 9, FontStyle.Regular, GraphicsUnit.Point)
                        clsDraw.myCelText(Trim(.PLine(lineNo).subMyung), cPos + 1, lPos, cPos + 7, lPos + 1,
                                      "L", iJustThick:=1)
                        clsDraw.myCelText(Trim(.PLine(lineNo).abNormal), cPos + 7, lPos, cPos + 8, lPos + 1, "L")
                        clsDraw.myCelText(Trim(.PLine(lineNo).Values), cPos + 8, lPos, cPos + 13, lPos + 1, "L")
                        clsDraw.myCelText(Trim(.PLine(lineNo).Danwi), cPos + 13, lPos, cPos + 16, lPos + 1, "L")
                        clsDraw.myCelText(Trim(.PLine(lineNo).Jungsang), cPos + 16, lPos, cPos + 20, lPos + 1, "L")
                    End If
                End If
            Next

            clsDraw.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point)

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 24, 40, 24)
            clsDraw.myCelText("참고사항 : ", 1, 24, 6, 25, "L")
            clsDraw.myCelText(Trim(.Chamgo), 6, 24, 40, 25, "L")
            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 25, 40, 25)
            ' WSREC.Setup139, Setup140 and Setup138 supply the footer's address, phone and name
            ' texts.
            clsDraw.myCelText("주소 : " & Trim(WSREC.Setup139), 1, 25, 20, 26, "L")
            clsDraw.myCelText("전화번호 : " & Trim(WSREC.Setup140), 20, 25, 30, 26, "L")
            clsDraw.myCelText("보고자 : " & Trim(.Tester), 30, 25, 40, 26, "L")
            clsDraw.myCelText(Trim(WSREC.Setup138) & " 진단검사의학과", 1, 26, 40, 27, "C")

        End With

        currentPage = currentPage + 1

        ' If there are more pages, set HasMorePages to True, otherwise, false.
        e.HasMorePages = currentPage < PageCount
    End Sub

    ''' <summary>
    ''' Wider variant of PrintType4 with 50 lines per page across columns 1–51, centred unit and
    ''' normal-range cells and a closing rule at row 57; 120 lines make two full pages and a third
    ''' holding 20.
    ''' </summary>
    Public Sub PrintType7(Sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineCount As Long
        Dim PageCount As Long
        Dim Page As Integer

        Page = currentPage + 1

        LineCount = UBound(pRec.PLine)
        PageCount = LineCount \ 50
        If LineCount Mod 50 > 0 Then PageCount = PageCount + 1

        clsDraw.Set_Position(e, 52, 59, 0, 0)

        With pRec
            clsDraw.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point)
            clsDraw.myCelText("외래/입원 : " & .Weibgu, 1, 1, 10, 2, "L")
            clsDraw.myCelText("진료 일자 : " & .Ymd, 18, 1, 33, 2, "L")
            clsDraw.myCelText("페이지 : " & Page, 45, 1, 51, 2, "L")

            clsDraw.Pen(Brushes.Black, 2, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 2, 51, 2)
            clsDraw.myCelText("차트번호", 1, 2, 9, 3, "C")
            clsDraw.myCelText("수진자명", 9, 2, 17, 3, "C")
            clsDraw.myCelText("성/나이", 17, 2, 22, 3, "C")
            clsDraw.myCelText("병실", 22, 2, 30, 3, "C")
            clsDraw.myCelText("담당의사", 30, 2, 40, 3, "C")
            clsDraw.myCelText("진료과목", 40, 2, 51, 3, "C")

            clsDraw.myDrawBox(1, 3, 51, 3)
            clsDraw.myCelText(.Chart & "-" & .Yuhyung, 1, 3, 9, 4, "C")
            clsDraw.myCelText(.Suname, 9, 3, 17, 4, "C")
            clsDraw.myCelText(.Sex & "/" & .Nai, 17, 3, 22, 4, "C")
            clsDraw.myCelText(.Byungsil, 22, 3, 30, 4, "C")
            clsDraw.myCelText(.Doctor, 30, 3, 40, 4, "C")
            clsDraw.myCelText(.Kwamok, 40, 3, 51, 4, "C")

            clsDraw.myDrawBox(1, 5, 51, 5)
            clsDraw.myCelText("코드", 1, 5, 5, 6, "C")
            clsDraw.myCelText("명칭", 5, 5, 18, 6, "C")
            clsDraw.myCelText("검사명칭", 18, 5, 27, 6, "C")
            clsDraw.myCelText("검체", 27, 5, 30, 6, "C")
            clsDraw.myCelText("결과", 30, 5, 38, 6, "C")
            clsDraw.myCelText("단위", 38, 5, 41, 6, "C")
            clsDraw.myCelText("정상범위", 41, 5, 48, 6, "C")
            clsDraw.myCelText("위탁", 48, 5, 51, 6, "C")

            clsDraw.myDrawBox(1, 6, 51, 6)

            clsDraw.Font("돋움", 8, FontStyle.Regular, GraphicsUnit.Point)

            Dim lPos As Long = 5
            ' lPos starts at 5, so a full page fills rows 6 to 55 and leaves the rule at 57 clear.
            For lineNo As Long = (Page - 1) * 50 + 1 To (Page - 1) * 50 + 1 + 49
                If lineNo > LineCount Then
                    Exit For
                Else
                    lPos = lPos + 1
                    clsDraw.myCelText(.PLine(lineNo).ysCode, 1, lPos, 5, lPos + 1, "L", iJustThick:=0)
                    clsDraw.myCelText(.PLine(lineNo).ysMyung, 5, lPos, 18, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).subMyung, 18, lPos, 27, lPos + 1, "L", iJustThick:=1)
                    clsDraw.myCelText(.PLine(lineNo).SampleType, 27, lPos, 30, lPos + 1, "L", iJustThick:=0)
                    clsDraw.myCelText(.PLine(lineNo).Values, 30, lPos, 38, lPos + 1, "L", iJustThick:=0)
                    clsDraw.myCelText(.PLine(lineNo).Danwi, 38, lPos, 41, lPos + 1, "C", iJustThick:=0)
                    clsDraw.myCelText(.PLine(lineNo).Jungsang, 41, lPos, 48, lPos + 1, "C", iJustThick:=0)
                    clsDraw.myCelText(.PLine(lineNo).Sutak, 48, lPos, 51, lPos + 1, "L", iJustThick:=0)
                End If
            Next

            clsDraw.Pen(Brushes.Black, 4, Drawing2D.DashStyle.Solid)
            clsDraw.myDrawBox(1, 57, 51, 57)

        End With


        currentPage = currentPage + 1

        ' If there are more pages, set HasMorePages to True, otherwise, false.
        e.HasMorePages = currentPage < PageCount

    End Sub

    Public Sub PrintTypeR(Sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub

    ''' <summary>
    ''' Reads name, decrypted resident number, sex, age and birthday for a chart. Jinchal "99" reads
    ''' examlist by Ymd and exam number and takes the stored age; any other value reads wj by chart
    ''' and computes the age at Ymd from the birthday. A blank birthday is derived from the
    ''' decrypted number by BirthDaySeek, and the result is True only when a row was found.
    ''' </summary>
    Public Function wjRead(Chart As String, Ymd As String, ByRef Suname As String, ByRef Jumin As String, ByRef Sex As String, ByRef Nai As String, ByRef Jinchal As String, Optional ByRef birthDay As String = "") As Boolean

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""

        If Trim(Jinchal) = "99" Then

            Try
                ' The encrypted column comes back through the expression Decryptsql builds and is
                ' then passed with its enctype to DecryptValue.
                Sql = " SELECT el_name, " & Decryptsql("el_jumin", "el_jumin") & ", el_sex, el_nai, el_enctype, el_birthday FROM examlist "
                Sql += " WHERE el_ymd = '" & SqlStr(Ymd) & "' "
                Sql += " AND el_examno = '" & SqlStr(Chart) & "' "
                dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            Catch ex As Exception
                ErrLog2(Sql)
                Return False
            End Try

            If dT.Rows.Count = 0 Then
                wjRead = False
            Else
                wjRead = True
                Suname = Trim(dT.Rows(0).Item("el_name") & "")
                Jumin = DecryptValue(Trim(dT.Rows(0).Item("el_jumin") & ""), Trim(dT.Rows(0).Item("el_enctype") & ""))
                birthDay = Trim(dT.Rows(0).Item("el_birthday") & "")
                If Trim(birthDay) = "" Then
                    birthDay = BirthDaySeek(Jumin)
                End If
                Sex = Trim(dT.Rows(0).Item("el_sex") & "")
                Nai = Trim(dT.Rows(0).Item("el_nai") & "")
            End If

            dT = Nothing

        Else

            Try
                Sql = " SELECT wj_suname, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, wj_birthday, wj_sex FROM wj "
                Sql += " WHERE wj_chart = '" & SqlStr(Chart) & "' "
                dT = My_SELECT(myCon, Sql, WSREC.DBDir)

            Catch ex As Exception
                ErrLog2(Sql)
                Return False
            End Try

            If dT.Rows.Count = 0 Then
                wjRead = False
            Else
                wjRead = True
                Suname = Trim(dT.Rows(0).Item("wj_suname") & "")
                Jumin = DecryptValue(Trim(dT.Rows(0).Item("wj_jumin") & ""), Trim(dT.Rows(0).Item("wj_enctype") & ""))
                birthDay = Trim(dT.Rows(0).Item("wj_birthday") & "")
                If Trim(birthDay) = "" Then
                    birthDay = BirthDaySeek(Jumin)
                End If
                Sex = Trim(dT.Rows(0).Item("wj_sex") & "")
                ' Only the number at the start of AgeCalculate's first three characters is kept.
                Nai = Val(Left(AgeCalculate(Ymd, birthDay), 3))
            End If

            dT = Nothing

        End If

    End Function

    ''' <summary>
    ''' Returns "1" when a result falls outside the range for the patient, else "0", and sets oSign
    ''' to ▲ above or ▼ below. Ages under 8 use the child bounds, otherwise Sex "M" the male bounds
    ''' and any other sex the female ones. Example: a male of 45 with value 5.5 and male range
    ''' 3.5–5.0 gives "1" and ▲. Any conversion error, such as a non-numeric Nai, returns "0".
    ''' </summary>
    Public Function abNormalCheck(Nai As String, Sex As String, Values As String, maleHigh As String,
                                  maleLow As String, femaleHigh As String, femaleLow As String,
                                  childHigh As String, childLow As String, Optional ByRef oSign As String = "") As String

        Try
            Dim High As Single, Low As Single
            ' CInt rounds, so Nai "7.6" counts as 8 and takes the adult bounds.
            If CInt(Nai) < 8 Then
                High = If(IsNumeric(childHigh), CSng(childHigh), 0)
                Low = If(IsNumeric(childLow), CSng(childLow), 0)
            Else
                If Trim(Sex) = "M" Then
                    High = If(IsNumeric(maleHigh), CSng(maleHigh), 0)
                    Low = If(IsNumeric(maleLow), CSng(maleLow), 0)
                Else
                    High = If(IsNumeric(femaleHigh), CSng(femaleHigh), 0)
                    Low = If(IsNumeric(femaleLow), CSng(femaleLow), 0)
                End If
            End If

            Dim tValues As Single = 0
            ' A result that is not numeric counts as 0, which lies below any positive low bound
            ' and returns "1" with ▼.
            If IsNumeric(Values) Then tValues = CSng(Values)
            ' A bound that is not numeric counts as 0. When both bounds are 0 the check is off and
            ' the result is "0". A missing high bound leaves the top of the range open.
            If Not (High = 0 And Low = 0) And ((High <> 0 And tValues > High) Or tValues < Low) Then
                ' oSign is written only here, so a normal result leaves the caller's value in
                ' place. With no high bound, tValues > High holds for any positive value and sets
                ' ▲ first, but the low test then overwrites it, so a value below Low still ends as
                ' ▼.
                If tValues > High Then oSign = "▲"
                If tValues < Low Then oSign = "▼"
                abNormalCheck = "1"
                Exit Function
            End If
            abNormalCheck = "0"
        Catch
            abNormalCheck = "0"
        End Try

    End Function

    ''' <summary>
    ''' Blue for ▼ and red for anything else, an empty sign included.
    ''' </summary>
    Public Function GetLabResultColor(oSign As String) As Color
        Return If(oSign = "▼", Color.Blue, Color.Red)
    End Function

    ''' <summary>
    ''' Places the sign after the value when the setting 검사실_결과치방향표시우측표시 is on and before it
    ''' otherwise, e.g. 5.5▲ or ▲5.5.
    ''' </summary>
    Public Function GetLabResult(oSign As String, values As String) As String
        Return If(BaseListR.지원실.검사실_결과치방향표시우측표시,
               $"{values}{oSign}", $"{oSign}{values}")
    End Function

    ''' <summary>
    ''' Splits a stored range of six '|' parts into the outputs, low before high for male, female
    ''' and child; a blank text or any other part count, such as "3.5|5.0", returns False with all
    ''' six left blank.
    ''' </summary>
    Private Function normalRangeCheck(normalRange As String, ByRef maleHigh As String, ByRef maleLow As String, ByRef femaleHigh As String, ByRef femaleLow As String, ByRef childHigh As String, ByRef childLow As String) As Boolean

        maleHigh = ""
        maleLow = ""
        femaleHigh = ""
        femaleLow = ""
        childHigh = ""
        childLow = ""

        If Trim(normalRange) = "" Then
            Return False
        End If

        Dim vArr() As String = Split(normalRange, "|")

        If UBound(vArr) <> 5 Then
            Return False
        End If

        maleLow = vArr(0)
        maleHigh = vArr(1)
        femaleLow = vArr(2)
        femaleHigh = vArr(3)
        childLow = vArr(4)
        childHigh = vArr(5)

        Return True

    End Function

    ''' <summary>
    ''' Reads bounds, unit, sample type, Labs, bar type and stat code of one kgs item, chosen by
    ''' code and sub-code, into the ByRef arguments, plus three flags decoded from the first three
    ''' characters of gs_etc3. No row blanks every text output and sets the three flags to "0".
    ''' </summary>
    Public Sub KgsRead(ysCode As String, subCode As String, Optional ByRef maleHigh As String = "",
                       Optional ByRef maleLow As String = "", Optional ByRef femaleHigh As String = "",
                       Optional ByRef femaleLow As String = "", Optional ByRef childHigh As String = "",
                       Optional ByRef childLow As String = "", Optional ByRef Danwi As String = "",
                       Optional ByRef SampleType As String = "", Optional ByRef Labs As String = "",
                       Optional ByRef BarType As String = "", Optional ByRef StatCode As String = "",
                       Optional ByRef calTarget As String = "", Optional ByRef autoCalculate As String = "",
                       Optional ByRef eGFRType As String = "")

        Dim dT As DataTable = Nothing
        Dim Sql As String = ""
        Dim detail3 As String = ""

        Sql = " SELECT * FROM kgs "
        Sql += " WHERE gs_code = '" & SqlStr(ysCode) & "' "
        Sql += " AND gs_subcode = '" & SqlStr(subCode) & "' "
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
            maleHigh = ""
            maleLow = ""
            femaleHigh = ""
            femaleLow = ""
            childHigh = ""
            childLow = ""
            Danwi = ""
            SampleType = ""
            Labs = ""
            BarType = ""
            StatCode = ""
            calTarget = "0"
            autoCalculate = "0"
            eGFRType = "0"
        Else
            maleHigh = Trim(dT.Rows(0).Item("gs_malehigh") & "")
            maleLow = Trim(dT.Rows(0).Item("gs_malelow") & "")
            femaleHigh = Trim(dT.Rows(0).Item("gs_femalehigh") & "")
            femaleLow = Trim(dT.Rows(0).Item("gs_femalelow") & "")
            childHigh = Trim(dT.Rows(0).Item("gs_childhigh") & "")
            childLow = Trim(dT.Rows(0).Item("gs_childlow") & "")
            Danwi = Trim(dT.Rows(0).Item("gs_danwi") & "")
            SampleType = Trim(dT.Rows(0).Item("gs_sampletype") & "")
            Labs = Trim(dT.Rows(0).Item("gs_labs") & "")
            BarType = Trim(dT.Rows(0).Item("gs_bartype") & "")
            StatCode = Trim(dT.Rows(0).Item("gs_statcode") & "")
            detail3 = Trim(dT.Rows(0).Item("gs_etc3") & "")
            'detail3은 첫 번재 전산처리 사용, 두 번째 eGFR 계산 구분 필요하면 사용 예정, 세 번째 eGFR 계산 방식 등
            calTarget = Left(detail3, 1)
            ' Only "1" survives; any other first character, blank included, becomes "0". Example:
            ' gs_etc3 "113" yields calTarget 1, autoCalculate 1 and eGFRType 3, while "103" yields
            ' eGFRType 0 because its second character is not 1.
            If Trim(calTarget) <> "1" Then calTarget = "0"
            autoCalculate = Mid(detail3, 2, 1)
            If Trim(autoCalculate) <> "1" Then autoCalculate = "0"
            ' The range test below compares text, so "0", a blank or any character outside "1" to
            ' "3" becomes "0".
            eGFRType = Mid(detail3, 3, 1)
            '1: MDRD, 2: IDMS-MDRD, 3: CKD-EPI로 지정
            If Trim(eGFRType) < "1" Or Trim(eGFRType) > "3" Then eGFRType = "0"
            '일단 자동계산도 0으로 맞춰서 초기화
            If Trim(autoCalculate) <> "1" Then eGFRType = "0"
        End If

        dT = Nothing
    End Sub

    ''' <summary>
    ''' True only for a plain unsigned decimal after trimming: digits with at most one dot that is
    ''' not last. "12.5" and ".5" pass; "5.", ".", "1.2.3", "-3" and "1e3" fail.
    ''' </summary>
    Public Function NumericCheck(Value As String) As Boolean

        Dim isNumber As Boolean = False

        Value = Trim(Value)

        If Value = "" Then
            NumericCheck = False
            Exit Function
        End If

        If UBound(Split(Value, ".")) > 1 Then
            NumericCheck = False
            Exit Function
        End If

        If Right(Value, 1) = "." Then
            NumericCheck = False
            Exit Function
        End If

        ' Each character is tested on its own with IsNumeric; isNumber records that at least one
        ' digit was seen, so a string of dots alone cannot pass.
        For Each v As String In Value
            If v <> "." AndAlso Not IsNumeric(v) Then
                NumericCheck = False
                Exit Function
            Else
                If IsNumeric(v) Then isNumber = True
            End If
        Next

        NumericCheck = isNumber

    End Function
    ''' <summary>
    ''' Maps type "1" to "3" to the method name eGFRCalculate uses for that type; anything else
    ''' gives "".
    ''' </summary>
    Public Function eGFRTypeNameSeek(eGFRType As String) As String
        Select Case Trim(eGFRType)
            Case "1"
                eGFRTypeNameSeek = "MDRD"
            Case "2"
                eGFRTypeNameSeek = "IDMS-MDRD"
            Case "3"
                eGFRTypeNameSeek = "CKD-EPI"
            Case Else
                eGFRTypeNameSeek = "" 'eGFR계산 금지
        End Select
    End Function
    'neutralEGFRType(중립적 타입) 1:MDRD, 2: IDMS-MDRD, 3:CKD-EPI
    '2024년부터 3개 계산형태(MDRD, CKD-EPI, IDMS-MDRD)지만, 
    '하위 호환을 위해 계산 코드를 저장하지 않고(결과지 계산을 위해서는 필요), 
    '형태만 먼저 변환한 다음 type만 저장하는 이전 방식을 그대로 유지 함.
    Public Function eGFRCalculate(Crea As Double, Age As Integer, Sex As String, eGFRType As String) As Double

        'Age, Sex 값이 없으면 계산 불가
        If Age = 0 Then
            ' -1 marks a value that cannot be computed; only Age is tested, so a blank Sex still
            ' computes, counted as male by MDRD, while CKD-EPI returns 0 for any sex other than M
            ' or F.
            eGFRCalculate = -1
            Exit Function
        End If

        Select Case Trim(eGFRType)
            Case "1", "2"   'MDRD, IDMS-MDRD
                ' IIf picks 175 for type "2" and 186 for type "1". Example: creatinine 1.0, age
                ' 60, male, type "2": 175 × 1.0^-1.154 × 60^-0.203 ≈ 175 × 0.4355 ≈ 76.2 before
                ' RoundD; a female result is further multiplied by 0.742.
                eGFRCalculate = eGFRCalculateMDRD(Crea, Age, Sex, IIf(Trim(eGFRType) = "2", 175, 186))
            Case "3" 'CKD-EPI
                'CKD_EPI에는 175값이 없으므로, 차후 임의의 값 선언 해야 한다면 
                'CKD-EPI에 별개로 넣어 주어야 한다.                
                eGFRCalculate = eGFRCalculateCKD(Crea, Age, Sex)
            Case Else 'Nothing, ""
                ' Any other type, blank included, returns -1 like a zero age.
                Return -1
        End Select

    End Function
    ''' <summary>
    ''' Computes eGFRValue × Crea^-1.154 × Age^-0.203, times 0.742 for Sex "F" in any case, then
    ''' rounds with RoundD; a creatinine of 0 makes the power term infinite.
    ''' </summary>
    Private Function eGFRCalculateMDRD(Crea As Double, Age As Integer, Sex As String, eGFRValue As Integer) As Double

        eGFRCalculateMDRD = eGFRValue * (Crea ^ (-1.154)) * (Age ^ (-0.203)) _
                            * IIf(UCase(Sex) = "F", 0.742, 1)

        Return RoundD(eGFRCalculateMDRD)

    End Function

    'CKD-EPI에는 175값이 없으므로, 차후 임의의 값 선언 해야 한다면 
    'CKD-EPI에 별개로 넣어 주어야 한다.
    Private Function eGFRCalculateCKD(Crea As Double, Age As Integer, Sex As String) As Double

        ' Per sex: M uses 141, kappa 0.9 and alpha -0.411 up to kappa or -1.209 above it; F uses
        ' 144, 0.7 and -0.329 or -1.209. Any other sex leaves all three at 0, and since any number
        ' raised to 0 is 1, the product comes out 0.
        Dim Kappa As Double, Alpha As Double, Gender As Double
        Select Case UCase(Sex)
            Case "M"
                Gender = 141
                Kappa = 0.9     '/*남*/
                Alpha = IIf(Crea <= Kappa, -0.411, -1.209) '/*남*/
            Case "F"
                Gender = 144
                Kappa = 0.7    '/*여*/
                Alpha = IIf(Crea <= Kappa, -0.329, -1.209) '/*여*/
        End Select

        ' Example: male, creatinine 1.0, age 60: (1.0 / 0.9)^-1.209 ≈ 0.880 and 0.993^60 ≈ 0.656,
        ' so 141 × 0.880 × 0.656 ≈ 81.4 before RoundD.
        eGFRCalculateCKD = Gender * ((Crea / Kappa) ^ Alpha) * (0.993 ^ Age)

        Return RoundD(eGFRCalculateCKD)

    End Function

    ''' <summary>
    ''' Cuts text to at most maxByteLength UTF-8 bytes and decodes the rest; text already within the
    ''' limit comes back unchanged. Korean syllables take 3 bytes each, and a cut inside a multibyte
    ''' character leaves a partial sequence that UTF8.GetString decodes as the replacement character
    ''' U+FFFD.
    ''' </summary>
    Public Function TruncateTextToByteLength(text As String, maxByteLength As Integer) As String
        ' UTF-8 인코딩을 사용하여 바이트 배열로 변환
        Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(text)

        ' 바이트 배열의 길이가 최대 바이트 길이보다 크면 잘라냄
        If byteArray.Length > maxByteLength Then
            Array.Resize(byteArray, maxByteLength)
        End If

        ' 잘라낸 바이트 배열을 다시 문자열로 변환하여 반환
        Return System.Text.Encoding.UTF8.GetString(byteArray)
    End Function

End Module
