' Reads lab rows from la tables. In these rows, la_key holds the chart number in characters 6 to
' 13 and the day in characters 21 to 28, both read with MID. DrawBlood tests whether a matching
' row exists, GetLaData and GetReceiptData list one chart record's rows by key prefix, and the
' last two search a chart's rows over a range of days. Rows with la_dc '1' are excluded
' throughout.
Imports cspModels.Cs2002
Imports cspModCommon
Imports MySql.Data.MySqlClient
Imports cspModComRecord
Imports System.Text

Public Class LaRepository

    Public Shared Function DrawBlood(chart As String, ymd As String, gdAuto As Long, chAuto As Long) As Boolean
        ' The table is la plus the first six characters of ymd, so only rows stored in that one
        ' table are checked.
        Dim laTbl = $"la{Left(ymd, 6)}"
        Dim sql = $"
SELECT 1 FROM {laTbl}
WHERE la_gdauto = @gdAuto
AND la_chauto = @chAuto
AND MID(la_key, 6, 8) = @Chart
AND MID(la_key, 21, 8) = @Ymd
AND la_etc4 = '1'
AND la_dc <> '1' "
        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {gdAuto, chAuto, chart, ymd}, "cs2002")
    End Function

    ''' <summary>
    ''' This overload does not filter by chart record. It looks for rows whose la_etc4 is empty,
    ''' where the other overload requires '1'.
    ''' </summary>
    Public Shared Function DrawBlood(chart As String, ymd As String, gdAuto As Long) As Boolean
        Dim laTbl = $"la{Left(ymd, 6)}"
        Dim sql = $"
SELECT 1 FROM {laTbl}
WHERE la_gdauto = @gdAuto
AND MID(la_key, 6, 8) = @Chart
AND MID(la_key, 21, 8) = @Ymd
AND la_etc4 = ''
AND la_dc <> '1' "
        Return DpQueryFirst(Of Boolean)(myCon, sql, New With {gdAuto, chart, ymd}, "cs2002")
    End Function

    Public Shared Function GetLaData(laTbl As String, laKey As String, ch As ChartRecord) As List(Of LabResult)
        Dim sQuery As New StringBuilder

        Try
            sQuery.Append($"
    SELECT * 
    FROM {laTbl}
    WHERE la_key LIKE @LaKeyPattern
    AND la_chauto = @ChAuto
    AND la_dc <> '1'
    ORDER BY la_dup ASC")
            ' Only the first 34 characters of laKey form the LIKE prefix, so keys that share them
            ' but differ later all match; a shorter laKey is used whole. On any exception the SQL
            ' is logged and Nothing is returned, so callers must check for it.
            Return DpQuery(Of LabResult)(myCon, sQuery.ToString, New With {.LaKeyPattern = Left(laKey, 34) & "%", .ChAuto = ch.Auto}, "cs2002")

        Catch ex As Exception
            ErrLog2(sQuery.ToString, True)
            Return Nothing
        End Try

    End Function


    Public Shared Function GetReceiptData(laTbl As String, laKey As String, ch As ChartRecord, nProcess As String) As List(Of LabResult)
        Dim sQuery As New StringBuilder

        Try
            sQuery.Append($"
    SELECT * 
    FROM {laTbl}
    WHERE la_key LIKE @LaKeyPattern
    AND la_chauto = @ChAuto
    AND la_dc <> '1'")

            ' Here "0" requires la_etc4 to be empty, not merely different from '1' as in the join
            ' queries; other values add no filter.
            Select Case Trim(nProcess)
                Case "0" : sQuery.Append(" AND la_etc4 = ''")
                Case "1" : sQuery.Append(" AND la_etc4 = '1'")
            End Select

            sQuery.Append("Order BY la_dup ASC")

            Return DpQuery(Of LabResult)(myCon, sQuery.ToString, New With {.LaKeyPattern = Left(laKey, 34) & "%", .ChAuto = ch.Auto}, "cs2002")

        Catch ex As Exception
            ErrLog2(sQuery.ToString, True)
            Return Nothing
        End Try
    End Function

    Public Shared Function GetLaCollectionGallevelResult(chTbl As String, laTbl As String, chart As String, sYmd As String, eYmd As String, sLabs As String, codeList As List(Of String)) As IEnumerable(Of LabResult)
        Dim sql = $"
  Select 
  la_gdauto, la_jyauto, la_yscode, la_subcode, la_submyung, la_values,
  la_jungsang, la_midcode, la_labs, la_etc5, la_abnormal, la_dup, la_key
  FROM {laTbl}
  WHERE MID(la_key, 6, 8) = '{MySqlHelper.EscapeString(If(chart, String.Empty))}' 
  AND MID(la_key, 21, 8) >= '{MySqlHelper.EscapeString(If(sYmd, String.Empty))}'
  AND MID(la_key, 21, 8) <= '{MySqlHelper.EscapeString(If(eYmd, String.Empty))}'
  AND la_dc <> '1' 
  "
        ' sLabs "00", after trimming, means every la_labs value.
        If Trim(sLabs) <> "00" Then
            sql &= $"
                AND la_labs = '{MySqlHelper.EscapeString(If(sLabs, String.Empty))}' "
        End If

        ' Each codeList entry is a yscode and a subcode joined by a comma; for example, "A1,B2"
        ' matches a row with la_yscode A1 and la_subcode B2. An empty list applies no code filter.
        If codeList.Count > 0 Then
            sql &= $" AND CONCAT(la_yscode, ',',la_subcode) IN ('{String.Join("','", codeList.Select(Function(code) MySqlHelper.EscapeString(If(code, String.Empty))))}') "
        End If

        Return DpQuery(Of LabResult)(myCon, sql, Nothing, "cs2002")
    End Function

    Public Shared Function FindByLakey(laTbl As String, gdAuto As Long, chart As String, sYmd As String, eYmd As String, lakey As String) As List(Of LabResult)
        Dim sql = $"
SELECT *
FROM {laTbl}
WHERE MID(la_key, 6, 8) = @chart
AND la_gdauto = @gdAuto
AND MID(la_key, 21, 8) >= @sYmd
AND MID(la_key, 21, 8) <= @eYmd
AND la_key LIKE @lakey
AND la_etc4 = '1'
AND la_dc <> '1'
"
        ' lakey is used whole as the prefix, without the 34-character cut in GetLaData, and only
        ' rows with la_etc4 '1' are returned.
        Return DpQuery(Of LabResult)(myCon, sql, New With {gdAuto, chart, sYmd, eYmd, .lakey = lakey & "%"}, "cs2002").ToList
    End Function

End Class
