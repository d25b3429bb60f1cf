' Computes an estimated filtration rate from a numeric result on the lab result sheet and saves
' it. calculateCheck picks the source value and passes it to autoItemCalculate. autoItemCalculate
' uses calculateRowSeek to find the target row, gets the rate from modEMRLab.eGFRCalculate, gets a
' flag from NormalValue, writes the cells and calls LaValueSave. The nested helpers read equipment
' output text, return trimmed array elements, and find sheet columns by header tag. Equips holds
' one instrument's connection and parsing settings.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub calculateCheck(ByVal oKey As modEMRLab.GdKey)
        Dim i As Integer
        Dim sValue As String

        With sprInResult.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' A row qualifies when its 계산항목 cell is true and its C cell is not False. Rows
                ' whose result is not numeric are skipped, and the search moves on to the next
                ' row.
                If Trim(If(CBool(.CellX(i, "계산항목").Value), "1", "0")) = "1" AndAlso Not (.CellX(i, "C").Value = False) Then
                    sValue = CStr(.CellX(i, "결과").Value)
                    If IsNumeric(sValue) Then
                        ' Passing onSave True means a target row that already holds a numeric
                        ' result keeps it. Exit For then makes sure only the first qualifying row
                        ' triggers a calculation.
                        autoItemCalculate(CDbl(sValue), oKey, True)
                        Exit For
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns the index of the first row flagged for filtration rate calculation, or -1 when no row
    ''' is flagged. Values receives that row's current result, and eGFRType receives the first
    ''' character of its type column.
    ''' </summary>
    Private Function calculateRowSeek(Optional ByRef Values As String = "", Optional ByRef eGFRType As String = "0") As Long
        Dim iRow As Integer = -1
        Dim i As Integer

        With sprInResult.ActiveSheet
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' The search stops at the first flagged row. If several rows are flagged, later
                ' ones are never returned.
                If Trim(If(CBool(.CellX(i, "사구체여과율계산").Value), "1", "0")) = "1" Then
                    iRow = i
                    Values = CStr(.CellX(i, "결과").Value)
                    eGFRType = Strings.Left(CStr(.CellX(i, "eGFR 종류").Value), 1)
                    ' This is a string comparison, so only "1", "2" or "3" are kept. For example,
                    ' "5" becomes "0", and so does any text that sorts outside that range.
                    If Trim(eGFRType) < "1" Or Trim(eGFRType) > "3" Then
                        eGFRType = "0"
                    End If
                    Exit For
                End If
            Next
        End With

        ' The function returns Long, but the only caller narrows it with CInt.
        calculateRowSeek = iRow
    End Function

    Private Sub autoItemCalculate(ByVal Crea As Double, ByVal gKey As modEMRLab.GdKey, Optional ByVal onSave As Boolean = False)
        Dim iRow As Integer
        Dim dValue As Double
        Dim abNormal As String = ""
        Dim normalText As String = ""
        Dim sValues As String = ""
        Dim sType As String = ""

        ' A return of -1 means "no filtration rate row", so nothing is calculated or saved then.
        iRow = CInt(calculateRowSeek(sValues, sType))
        If iRow <> -1 Then
            ' When onSave is False, the rate is always recalculated. When onSave is True, it is
            ' recalculated only if the stored result is not numeric, so a value the user typed is
            ' not replaced during save.
            If Not onSave OrElse Not IsNumeric(sValues) Then
                ' The age is parsed with Val, so text that does not start with a number gives 0.
                ' The sex and the type digit from calculateRowSeek are passed on unchanged.
                dValue = modEMRLab.eGFRCalculate(Crea, CInt(Val(gKey.Nai)), gKey.Sex, sType)
                ' A negative rate is dropped, and the row and the stored data stay as they were.
                If Not (dValue < 0) Then
                    ' NormalValue gets the row, the constant 2 and the rate as text. Its return
                    ' value becomes the abNormal cell.
                    abNormal = NormalValue(gKey, iRow, 2, CStr(dValue), sprInResult, abNormal, normalText)

                    With sprInResult.ActiveSheet
                        ' Checking C marks the row as changed before it is saved.
                        .CellX(iRow, "C").Value = True
                        .CellX(iRow, "결과").Value = dValue
                        .CellX(iRow, "abNormal").Value = abNormal
                    End With

                    ' The first six characters of gKey.Ymd choose the monthly la/ch tables and the
                    ' jy/ji files under WSREC.JinryoDir. All four names must share the same
                    ' suffix.
                    Dim laTable As String = "la" & Strings.Left(gKey.Ymd, 6)
                    Dim chTable As String = "ch" & Strings.Left(gKey.Ymd, 6)
                    Dim jyFile As String = WSREC.JinryoDir & gKey.Saup & ".jy" & Strings.Left(gKey.Ymd, 6)
                    Dim jiFile As String = WSREC.JinryoDir & gKey.Saup & ".ji" & Strings.Left(gKey.Ymd, 6)
                    Dim tester As String = Trim(cmbTester.Text)
                    LaValueSave(gKey, iRow, laTable, chTable, jyFile, False, tester, jiFile, 0, False)
                End If
            End If
        End If
    End Sub

    Friend NotInheritable Class EquipQuery
        Public _sqlText As String
        Public _resultTable As DataTable

        ''' <summary>
        ''' The string and the DataTable reference are shared with the source and not duplicated. A
        ''' Nothing source leaves both fields empty.
        ''' </summary>
        Public Sub New(ByVal other As EquipQuery)
            If other IsNot Nothing Then
                _sqlText = other._sqlText
                _resultTable = other._resultTable
            End If
        End Sub

        Friend Function LoadOutData(ByVal equipNO As Integer, ByVal IntfCode As String) As String
            Dim outData As String = ""

            _sqlText = " SELECT eif_outdata FROM eqintf "
            _sqlText = _sqlText & " WHERE eif_equipno = " & CStr(equipNO) & " "
            ' Backslashes and single quotes are doubled before the code is placed between quotes
            ' in the SQL text.
            _sqlText = _sqlText & " AND eif_intfcode = '" & Replace(Replace(IntfCode, "\", "\\"), "'", "''") & "' "
            ' Ordering by eif_ilyun fixes the order in which the fragments are joined.
            _sqlText &= " ORDER BY eif_ilyun ASC "
            _resultTable = My_SELECT(myCon, _sqlText, WSREC.DBDir)

            If _resultTable.Rows.Count > 0 Then
                For Each row As DataRow In _resultTable.Rows
                    ' Each fragment is trimmed and appended with no separator. Appending "" turns
                    ' a null field into empty text.
                    outData &= Trim(row("eif_outdata") & "")
                Next
            End If

            ' The result table is released after use, but _sqlText keeps the last query.
            _resultTable = Nothing
            Return outData
        End Function
    End Class

    Friend NotInheritable Class BarKeyParts
        Public _values As String()

        Friend Function GetValue(ByVal Index As Integer) As String
            ' An index past the upper bound returns "" instead of raising. For example, with three
            ' elements, index 5 gives "".
            If UBound(_values, 1) >= Index Then
                Return Trim(_values(Index))
            Else
                Return ""
            End If
        End Function
    End Class

    Friend NotInheritable Class ColumnValues
        Public _columnValues As String()

        ''' <summary>
        ''' The array reference is shared, so changes made through one instance show in the other.
        ''' </summary>
        Public Sub New(ByVal other As ColumnValues)
            If other IsNot Nothing Then
                _columnValues = other._columnValues
            End If
        End Sub

        Friend Function GetColumnValue(ByVal Index As Integer) As String
            If UBound(_columnValues, 1) >= Index Then
                Return Trim(_columnValues(Index))
            Else
                Return ""
            End If
        End Function
    End Class

    Friend NotInheritable Class SheetColumnMap
        Public _sheet As FarPoint.Win.Spread.SheetView
        Public _columnIndexes As HeadTagFunc(Of String, Integer)

        ''' <summary>
        ''' Only the sheet is carried over; _columnIndexes stays Nothing in the new instance.
        ''' </summary>
        Public Sub New(ByVal other As SheetColumnMap)
            If other IsNot Nothing Then
                _sheet = other._sheet
            End If
        End Sub

        Friend Function FindColumnIndex(ByVal HeadTag As String) As Integer
            ' The column is looked up on the sheet by the given header tag string, and its
            ' position is returned.
            Return _sheet.Columns(HeadTag).Index
        End Function
    End Class

    Friend NotInheritable Class TokenRow
        Public _tokens As String()

        Public Sub New(ByVal other As TokenRow)
            If other IsNot Nothing Then
                _tokens = other._tokens
            End If
        End Sub

        Friend Function GetToken(ByVal Index As Integer) As String
            ' This is the same bounds rule as in the other wrappers: an out-of-range index yields
            ' empty text, and a found element is trimmed.
            If UBound(_tokens, 1) >= Index Then
                Return Trim(_tokens(Index))
            Else
                Return ""
            End If
        End Function
    End Class

    Friend NotInheritable Class SheetColumnLookup
        Public _sheet As FarPoint.Win.Spread.SheetView
        Public _headerIndexes As HeadTagFunc(Of String, Integer)

        ''' <summary>
        ''' As with the other column helpers, the copy carries over only _sheet.
        ''' </summary>
        Public Sub New(ByVal other As SheetColumnLookup)
            If other IsNot Nothing Then
                _sheet = other._sheet
            End If
        End Sub

        Friend Function LocateColumnIndex(ByVal HeadTag As String) As Integer
            Return _sheet.Columns(HeadTag).Index
        End Function
    End Class

    Friend NotInheritable Class SheetColumnResolver
        Public _sheet As FarPoint.Win.Spread.SheetView
        Public _headerIndexes As HeadTagFunc(Of String, Integer)

        Public Sub New(ByVal other As SheetColumnResolver)
            If other IsNot Nothing Then
                _sheet = other._sheet
            End If
        End Sub

        ''' <summary>
        ''' Its result depends only on _sheet; _headerIndexes is not consulted.
        ''' </summary>
        Friend Function ResolveColumnIndex(ByVal HeadTag As String) As Integer
            Return _sheet.Columns(HeadTag).Index
        End Function
    End Class

    ''' <summary>
    ''' The fields are plain values set elsewhere. Several string fields hold characters or text
    ''' that get sent to or stripped from instrument data, and numeric fields such as Speed, DataBit
    ''' and StopBit describe the serial link.
    ''' </summary>
    Friend Structure Equips
        Public Use As Boolean       '시용여부
        Public NO As Integer        '장비번호
        Public Type As String       '장비종류
        Public Name As String       '장비명
        Public Computer As String   '중계컴퓨터
        Public IP As String         '장비IP
        Public Port As String       '포트번호
        Public Speed As Integer     '전송속도
        Public Parity As String     '패리터비트
        Public DataBit As Integer   '데이타비트
        Public StopBit As Integer   '종료비트
        Public EndBit As String     '종료비트
        Public TextSize As Integer  '문자길이
        Public RTSEnable As String  'RTS Enable
        Public ReturnMode As String 'CR/LF Return 모드
        Public CrLf As String       '행바꿈문자
        Public HostSend As String   'SendChar 선행문자 사용여부
        Public Chamgo As String     '차번호
        Public OneByOne As String
        Public Column As String     '칼럼수
        Public SendChar As String   '조회 앞문자열
        Public OrderSend As String  'Order에서 장비로 보낼때 다음 생성된 항목에서 사용
        Public SpChar As String     '조회 뒷문자열
        Public BarCode As String    'SpChar 앞문자열
        Public Format As String     '검체번호 자리수 설정
        Public BarJust As String    '검체번호 정열방법
        Public BarLen As Integer    '검체번호길이
        Public CheckSum As String   '체크섬사용여부
        Public CheckFomula As String        '체크섬계산식
        Public IntfFomula As String '데이터 계산식
        Public MidCode As String    '검사항목 코드
        Public Orders As String     '검사장비에서 측정가능항목
        ''' <summary>
        ''' This array holds one modEMRLab.EqIntf entry per interface item for the instrument.
        ''' </summary>
        Public EIntf() As modEMRLab.EqIntf              '장비인테페이스
        Public AckReply As String         '데이타 앞부분에서 제거될 문자열
        Public RecvReply As String
        Public ErrorReply As String         '데이타 끝부분에서 제거될 문자열
        Public RecvStatus As String
        Public ReplyCode As String         '결과로부터 제거될 문자열
        Public Numerics As String   '숫자만으로 변환시킬 문자열
        Public ReChar As String     '바뀔문자열
        Public Connected As Boolean 'LIS접속 유무
        Public remoteHost As String '원격상대 시스템명
        Public remoteIP As String   '원격상대 IP
        Public remotePort As String '원격상대 Port
        Public upDir As String      '상대방 데이타 전송경로
        Public downDir As String    '상대방 서버에서 데이타 수신경로
        Public Log As String        '로그수령(또는 결과)을 위한 분석기시스템에의 전송경로 및 파일명
        Public StartCode As String
    End Structure

End Class
