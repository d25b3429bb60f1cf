''' <summary>
''' Calls members of clsBojo in cspBojo.dll by late binding: each shared method gets an object from
''' modCommon.DllReflection and passes it user-record data.
''' </summary>
Public Class ComMethod


    Friend Shared Sub ShowClickMessage(ByVal usrR As cspVarSetup.clsVarSetup.userRecord)

        Dim Reflect As Object = cspModCommon.modCommon.DllReflection("cspBojo.dll", "clsBojo")
        Dim [ParamArray](1) As Object
        [ParamArray](0) = True

        [ParamArray](1) = usrR.ID

        Dim bojo As Object = Reflect
        bojo.GetType.InvokeMember("clickmessageShow", System.Reflection.BindingFlags.InvokeMethod, Nothing, bojo, [ParamArray])
        ' InvokeMember writes ByRef argument values back into the array, so this picks up any ID
        ' the invoked member changed.
        usrR.ID = CType([ParamArray](1), String)
    End Sub

    Friend Shared Sub ShowOrder(ByVal usrR As cspVarSetup.clsVarSetup.userRecord)

        Dim bojo As Object = cspModCommon.modCommon.DllReflection("cspBojo.dll", "clsBojo")
        ' Late-bound call resolved by name at run time, with the whole record passed.
        bojo.OrderChangeInquiry(usrR)
    End Sub
End Class
