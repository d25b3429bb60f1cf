''' <summary>Items of the instruction orders (instrorderlist).</summary>
Public Class InstrOrderListRepository
    ''' <summary>
    ''' Ends the items iolAutos on lymd: their end date becomes lymd, stamped with the user and the
    ''' database server's clock as yyyyMMddHHmmss.
    ''' </summary>
    Friend Shared Sub UpdateLymd(userId As String, lymd As String, iolAutos As IEnumerable(Of Integer))
        If iolAutos Is Nothing OrElse Not iolAutos.Any() Then Return
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
            "UPDATE instrorderlist SET iol_lymd = @lymd, iol_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), iol_upuser = @user WHERE iol_auto IN @autos",
            New With {.lymd = If(lymd, ""), .user = If(userId, ""), .autos = iolAutos.ToArray()}, cspModCommon.modCommon.WSREC.DBDir)
    End Sub
End Class
