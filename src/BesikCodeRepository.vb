Imports cspModCommon
Imports cspModels.Cs2002

Public Class BesikCodeRepository

    ''' <summary>
    ''' 질병 코드량이 많아 테이블 조회 대신 사용
    ''' 기호 딕셔너리 반환 - key: gubun + secode, value: etc2
    ''' etc2로 변환은 bc_index == "1"인 경우, etc2 값을 가져온다.
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetKihoDict() As Dictionary(Of String, String)
        ' GROUP BY keeps one row for each bc_gubun and bc_secode pair.
        Dim strSql As String =
"
SELECT bc_gubun, bc_secode, bc_etc2 FROM cs2002.besikcode
WHERE bc_index = '1'
AND bc_etc2 <> ''
GROUP BY bc_gubun, bc_secode"
        Dim data As List(Of Besikcode) = ModCommon.DpQuery(Of Besikcode)(ModCommon.myCon, strSql, Nothing, "cs2002").ToList()
        Dim dict As New Dictionary(Of String, String)
        For Each item In data
            ' The key is the two codes joined with no separator. Assigning through Item means a
            ' repeated key overwrites the earlier value instead of throwing.
            Dim key As String = item.Gubun & item.Secode
            Dim value As String = item.Etc2
            dict.Item(key) = Trim(If(value, ""))
        Next
        Return dict
    End Function


End Class
