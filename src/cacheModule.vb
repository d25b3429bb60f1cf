Imports System.Runtime.Caching

Module CacheModule
    Sub Main(token as string)
        Dim cache As New CacheService()
        ' 문자열 데이터를 캐시에 저장 (60분 후 만료)
        cache.Add("Authorization", token, TimeSpan.FromMinutes(60))
        ' 캐시에서 데이터 가져오기
        Dim cachedData As String = cache.Get(Of String)("Authorization")
        Console.WriteLine("캐시에서 가져온 데이터: " & cachedData)
        ' 캐시 항목 제거
        cache.Remove("Authorization")
        cachedData = cache.Get(Of String)("Authorization")
        If cachedData Is Nothing Then
            Console.WriteLine("캐시 항목이 존재하지 않습니다.")
        Else
            Console.WriteLine("캐시에서 가져온 데이터: " & cachedData)
        End If
    End Sub
End Module

Public Class CacheService
    ''' <summary>
    ''' MemoryCache.Default is shared by the whole process, so every CacheService call reads and
    ''' writes the same entries and keys such as "Authorization" are global.
    ''' </summary>
    Private Shared ReadOnly _cache As MemoryCache = MemoryCache.Default

    ''' <summary>
    ''' 캐시에 항목을 추가 또는 업데이트합니다.
    ''' </summary>
    ''' <param name="key">캐시 항목의 키.</param>
    ''' <param name="value">저장할 값.</param>
    ''' <param name="expiration">만료 시간.</param>
    Public Shared Sub Add(Of T)(ByVal key As String, ByVal value As T, ByVal expiration As TimeSpan)
        ' The expiration is absolute from the moment of adding. With 60 minutes the entry expires
        ' 60 minutes later, however often it is read in between.
        Dim cacheItemPolicy As New CacheItemPolicy With {
            .AbsoluteExpiration = DateTimeOffset.Now.Add(expiration)
        }
        ' value가 null이 아닌 경우에만 캐싱을 수행
        If value IsNot Nothing Then
            ' Set replaces any entry with the same key and restarts its expiration.
            _cache.Set(key, value, cacheItemPolicy)
        End If
        ' value가 null이면 캐싱 등록이 되지 않음
    End Sub

    ''' <summary>
    ''' 캐시에서 항목을 가져옵니다. 항목이 없으면 null을 반환합니다.
    ''' </summary>
    ''' <typeparam name="T">반환할 데이터의 타입.</typeparam>
    ''' <param name="key">캐시 항목의 키.</param>
    ''' <returns>캐시된 데이터 또는 null.</returns>
    Public Shared Function [Get](Of T)(ByVal key As String) As T
        If _cache.Contains(key) Then
            ' CType throws InvalidCastException if the stored value is not a T.
            Return CType(_cache.Get(key), T)
        End If
        ' For a value-type T this returns its default, such as 0 or False, so a missing key cannot
        ' be told apart from a stored default.
        Return Nothing
    End Function

    ''' <summary>
    ''' 캐시에서 항목을 제거합니다.
    ''' </summary>
    ''' <param name="key">제거할 캐시 항목의 키.</param>
    Public Shared Sub Remove(ByVal key As String)
        If _cache.Contains(key) Then
            _cache.Remove(key)
        End If
    End Sub

    ''' <summary>
    ''' 캐시에 해당 키가 존재하는지 확인합니다.
    ''' </summary>
    ''' <param name="key">확인할 캐시 항목의 키.</param>
    ''' <returns>존재하면 True, 없으면 False.</returns>
    Public Shared Function Contains(ByVal key As String) As Boolean
        Return _cache.Contains(key)
    End Function
    Public Shared Function GetOrRefresh(Of T)(key As String, token As String, expiration As TimeSpan) As String
        ' A cached value wins over the passed token. The passed token is stored only when the key
        ' is absent or expired, and a null token is returned without being cached.
        Dim cachedToken = [Get](Of String)(key)

        ' 캐시된 토큰이 있으면 바로 사용
        If cachedToken IsNot Nothing Then
            Return cachedToken
        End If

        ' 토큰이 없다면 캐시에 저장
        Add(key, token, expiration) ' 만료 시간 설정

        Return token
    End Function
End Class
