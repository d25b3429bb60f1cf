' Fetches one day's outside-lab results from a configured server and stores each result item.
' bizLabResult receives the raw text, and bizResultSave splits it into blocks on "</MASTER>". For
' each block, bizResultToType splits it on "<Sub>", fills the master fields with bizMasterToType,
' and passes sR.bclR to bizSubToType for each sub segment. bizResultInsert then maps each code
' record to an outLabRecord for TestOutLabSave. Each level returns True if at least one item below
' it succeeded.
Option Explicit On
Option Strict Off

Imports cspAutoMySql.modMySql
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.csEnum
Imports cspModComSpread.modComSpread
Imports cspModels.Results

Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The setter changes the selection only when some combo item's first value equals the given
    ''' text; otherwise the current selection stays as it is.
    ''' </summary>
    Private Property SutakKiho As String
        Get
            Return csCombo.SelectedValue(cmbSutakKiho, 0)
        End Get
        Set(value As String)
            Dim CU As csCombo.ComboStructure
            For Each CU In cmbSutakKiho.Items
                If (CStr([get](Of Object)(CU.Value, 0)) = value) Then
                    csCombo.SelectedValue(cmbSutakKiho, 0) = value
                    Exit Property
                End If
            Next CU
        End Set
    End Property

    ''' <summary>
    ''' Both date properties give an eight-digit yyyyMMdd string from their date pickers.
    ''' </summary>
    Private ReadOnly Property Symd As String
        Get
            Return Format(dtpsYmd.Value, "yyyyMMdd")
        End Get
    End Property

    Private ReadOnly Property Eymd As String
        Get
            Return Format(dtpeYmd.Value, "yyyyMMdd")
        End Get
    End Property

    Private Function GetSutakKiho(text As String) As String
        ' Keeps only the first eight characters, trimmed, so "ABC12345 name" gives "ABC12345".
        Return Trim(Strings.Left(text, 8))
    End Function

    Private Sub FrmOutLab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        dtpsYmd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpeYmd.Value = Format(Date.Now, "yyyy-MM-dd")
        DpComboSet(cmbSutakKiho)
        SutakKiho = SettingUtils.위탁검사_기본의뢰기관
        SaupComboSet()
        optionShow()
        '폴더검사
        OutLabMakeDir()
        ' loadChk is set only after every setup step above has run.
        loadChk = True
    End Sub

    Private Function bizLabResult(Saup As String, Ymd As String, Optional sutakKiho As String = "", Optional uMethod As String = "") As Boolean
        Dim retSTR As String = ""
        ' The same Ymd is passed as start and end, so only one day is requested, using the server
        ' setting read under "001" for Saup.
        If HResultServerReceiveParse(ServerSetupRead(Saup, "001"), Ymd, Ymd, retSTR) = False Then
            Msg("검사결과가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Return bizResultSave(retSTR, Ymd, sutakKiho, uMethod)
    End Function

    Private Function bizMasterToType(listR As String, ByRef bllR As bizLabListRecord) As Boolean
        listR = Replace(listR, "<Sub>", "")
        If Trim(listR) = "" Then Return False
        Dim tmp() As String
        tmp = Split(listR, "|||")
        ' At least sixteen "|||" fields (indexes 0 to 15) are required; any extra fields are
        ' ignored.
        If UBound(tmp) < 15 Then Return False
        bllR.ChartId = tmp(0)
        bllR.hosNum = tmp(1)
        bllR.ChartNumber = tmp(2)
        bllR.WardNumber = tmp(3)
        bllR.OrderNumber = tmp(4)
        bllR.pName = tmp(5)
        bllR.PatientId = tmp(6)
        bllR.Sex = tmp(7)
        bllR.Age = tmp(8)
        bllR.AdmissionOrOutpatient = tmp(9)
        bllR.cText = tmp(10)
        bllR.barCode = tmp(11)
        bllR.emrCode = tmp(12)
        bllR.confFlag = tmp(13)
        bllR.confDate = tmp(14)
        bllR.jubsuDate = tmp(15)
        Return True
    End Function

    Private Function bizResultInsert(bllR As bizLabListRecord, bclR As bizCodeListRecord, Ymd As String, Optional sutakKiho As String = "", Optional uMethod As String = "") As Boolean
        Dim tR As outLabRecord = New outLabRecord
        outLabRecordClear(tR)
        ' The record date is taken from field 3 of the master line, and its first six characters
        ' later pick the la table.
        tR.Ymd = bllR.WardNumber
        tR.Chart = bllR.ChartNumber
        ' A numeric chart is zero-padded to eight digits, so "123" becomes "00000123".
        If IsNumeric(tR.Chart) Then tR.Chart = vbFormat(tR.Chart, "00000000")
        tR.Suname = bllR.pName
        tR.Jumin = bllR.PatientId
        tR.JupYmd = bllR.jubsuDate
        If IsNumeric(tR.JupYmd) = False Then tR.JupYmd = tR.Ymd
        ' The sequence is whatever follows the eighth character, so "ABCDEFGH42" gives 42;
        ' non-numeric text gives 0.
        tR.gdAuto = Val(Trim(Mid(bllR.OrderNumber, 9)))

        tR.ysCode = bclR.ocsCode
        tR.subCode = bclR.socsCode
        ' A sub code equal to the main code, ignoring case, is stored as empty.
        If UCase(tR.ysCode) = UCase(tR.subCode) Then tR.subCode = ""
        ' A yyyyMMdd date gives a table name of "la" plus yyyyMM.
        Dim tmp As String = "la" & Strings.Left(tR.Ymd, 6)
        tR.laAuto = Val(Trim(Mid(bclR.sCodeSeq, 9)))
        tR.chAuto = chAutoSeekFromLa(tmp, tR.gdAuto, tR.laAuto, tR.Chart, tR.Ymd)

        tR.ysMyung = bclR.ocsName
        tR.Values = bclR.valData

        ' The value falls back from valData to desData, then to tfData, using the first one that
        ' is not blank.
        If Trim(tR.Values) = "" Then tR.Values = bclR.desData
        If Trim(tR.Values) = "" Then tR.Values = bclR.tfData

        tR.Jungsang = bclR.refData
        tR.sutakKiho = sutakKiho
        tR.Endymd = bclR.resultDate
        ' A missing result date defaults to the requested day.
        If Trim(tR.Endymd) = "" Then tR.Endymd = Ymd
        ' Rows with no date, chart "0" or the missing-code marker are not saved. This check runs
        ' after chAutoSeekFromLa has already been called.
        If Trim(tR.Ymd) = "" Or Trim(tR.Chart) = "0" Or Trim(tR.ysCode) = "검사코드누락" Then Return False

        TestOutLabSave(tR, uMethod, "", "", "", "", "", "", "")
        Return True
    End Function

    Private Function bizResultSave(retMsg As String, Ymd As String, Optional sutakKiho As String = "", Optional uMethod As String = "") As Boolean
        Dim tRst() As String
        Dim i As Long
        Dim saveChk As Boolean = False
        ' Text after the last closing tag becomes a blank element, which the check below skips.
        tRst = Split(retMsg, "</MASTER>")
        For i = 0 To UBound(tRst)
            If Trim(tRst(i)) <> "" Then
                ' Every block is tried even after a failure.
                If bizResultToType(tRst(i), Ymd, sutakKiho, uMethod) = True Then saveChk = True
            End If
        Next i
        Return saveChk
    End Function

    Private Function bizResultToType(rstLine As String, Ymd As String, Optional sutakKiho As String = "", Optional uMethod As String = "") As Boolean
        Dim sR As bizListRecord = New bizListRecord
        Dim tmp() As String
        rstLine = Replace(rstLine, "<MASTER>", "")
        If Trim(rstLine) = "" Then Return False
        tmp = Split(rstLine, "<Sub>")
        ' A block needs at least one "<Sub>" segment after its master part.
        If UBound(tmp) < 1 Then Return False
        bzlRecordClear(sR)
        If bizMasterToType(tmp(0), sR.bllR) = False Then Return False
        Dim i As Long
        Dim saveChk As Boolean = False
        For i = 1 To UBound(tmp)
            If bizSubToType(tmp(i), sR.bllR, sR.bclR, Ymd) = True Then saveChk = True
        Next i
        ' No inserts are attempted unless at least one sub segment parsed.
        If saveChk = False Then Return saveChk

        '결과 insert
        Dim insertChk As Boolean = False
        ' Element 0 of sR.bclR is never inserted, because the loop starts at 1.
        For i = 1 To UBound(sR.bclR)
            If bizResultInsert(sR.bllR, sR.bclR(i), Ymd, sutakKiho, uMethod) = True Then insertChk = True
        Next i
        Return insertChk

    End Function

End Class
