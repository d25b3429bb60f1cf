' The token cache that the outside-lab web APIs keep their Authorization token in.
Public Class CacheServiceTests
    <Fact>
    Public Sub TokenIsKeptUntilRemovedAndNothingIsNotCached()
        miteNo.CacheService.Add("Authorization", "token-1", TimeSpan.FromMinutes(60))
        Assert.Equal("token-1", miteNo.CacheService.Get(Of String)("Authorization"))
        miteNo.CacheService.Remove("Authorization")
        Assert.Null(miteNo.CacheService.Get(Of String)("Authorization"))
        miteNo.CacheService.Add(Of String)("Authorization", Nothing, TimeSpan.FromMinutes(60))
        Assert.Null(miteNo.CacheService.Get(Of String)("Authorization"))
    End Sub
End Class
