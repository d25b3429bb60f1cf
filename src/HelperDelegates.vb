''' <summary>
''' Generic delegates the screens use for local callbacks (a lambda or a method bound once and
''' called several times). The "Ref" ones pass the record by reference, so the callee may change it.
''' </summary>
Public Delegate Sub BoolAction(Of T)(value As T)
Public Delegate Sub ClearAction(Of T)(value As T)
Public Delegate Sub ChRowAction(Of T)(value As T)
Public Delegate Sub EnabledAction(Of T)(value As T)
Public Delegate Sub HeaderFlagAction(Of T)(value As T)
Public Delegate Sub MinusTermAction(Of T)(value As T)
Public Delegate Sub TextAction(Of T)(value As T)
Public Delegate Sub X2Action(Of T)(value As T)
Public Delegate Sub NurseRecordsAction(Of T1, T2)(arg1 As T1, arg2 As T2)
Public Delegate Sub JyCheckAction(Of T1, T2, T3, T4, T5)(arg1 As T1, arg2 As T2, arg3 As T3, arg4 As T4, arg5 As T5)
Public Delegate Sub ChSaveAction(Of T1, T2, T3, T4, T5, T6)(arg1 As T1, arg2 As T2, arg3 As T3, arg4 As T4, arg5 As T5, arg6 As T6)
Public Delegate Sub RefAction(Of T)(ByRef record As T)
Public Delegate Sub RefYmdAction(Of T, T2)(ByRef record As T, arg2 As T2)
Public Delegate Sub RefIltoAction(Of T, T2, T3)(ByRef record As T, arg2 As T2, arg3 As T3)
Public Delegate Function CharFunc(Of T, TResult)(value As T) As TResult
Public Delegate Function StringFunc(Of T, TResult)(value As T) As TResult
Public Delegate Function HeadTagFunc(Of T, TResult)(value As T) As TResult
Public Delegate Function ValueFunc(Of T, TResult)(value As T) As TResult
Public Delegate Function EquipmentInterfaceFunc(Of T1, T2, TResult)(arg1 As T1, arg2 As T2) As TResult
Public Delegate Function ValueProvider(Of T)() As T
Public Delegate Sub ColumnAction(Of T)(value As T)
Public Delegate Sub ResultAction(Of T)(value As T)
