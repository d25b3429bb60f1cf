' Stands in for the maker's shared library cspModCommon: the grid helpers that work on the
' program's spreadsheets (keep the focused row over a reload; code entry in a grid column).
' The grids are driven late-bound (their members by name), so this library needs no grid
' library at build time. Written from the callers in src/.
Imports System.Reflection

Namespace cspModCommon

    Public NotInheritable Class clsSpread

        ''' <summary>Remembers the focused row of a sheet (by the value in its key column) and finds it again
        ''' after the sheet has been sorted or refilled.</summary>
        Public Class Remember
            Private ReadOnly _sheet As Object
            Private ReadOnly _keyColumn As Integer
            Private _key As String = Nothing
            Private _column As Integer
            Private _topRow As Integer = -1

            Public Sub New(sheet As Object, keyColumn As Integer, Optional unused As Boolean = False)
                _sheet = sheet
                _keyColumn = keyColumn
            End Sub

            Private Function KeyOf(row As Integer) As String
                Try
                    Return If(_sheet.GetText(row, _keyColumn), "").ToString()
                Catch
                    Return ""
                End Try
            End Function

            Private Sub Keep()
                Try
                    Dim r = CInt(_sheet.ActiveRowIndex)
                    _column = CInt(_sheet.ActiveColumnIndex)
                    _key = If(r >= 0 AndAlso r < CInt(_sheet.RowCount), KeyOf(r), Nothing)
                Catch
                    _key = Nothing
                End Try
            End Sub

            ''' <summary>Moves to the row whose key column holds the kept key; False when there is none.</summary>
            Private Function Restore() As Boolean
                If String.IsNullOrEmpty(_key) Then Return False
                Try
                    For r = 0 To CInt(_sheet.RowCount) - 1
                        If KeyOf(r) = _key Then
                            _sheet.SetActiveCell(r, Math.Max(0, _column))
                            Return True
                        End If
                    Next
                Catch ex As Exception
                    ErrLog2("Remember.Restore: " & ex.Message)
                End Try
                Return False
            End Function

            ''' <summary>True: keep the focused row now; False: go back to it.</summary>
            Public Sub FixRows(start As Boolean)
                If start Then Keep() Else Restore()
            End Sub

            Public Sub SortRows_Start(Optional unused As Boolean = False)
                Keep()
                Try
                    _topRow = CInt(_sheet.Parent.GetViewportTopRow(0))
                Catch
                    _topRow = -1
                End Try
            End Sub

            Public Sub SortRows_End(Optional unused As Boolean = False)
                Restore()
                SortRows_SetViewPortTopRow()
            End Sub

            Public Sub SortRows_SetActiveCell(Optional unused As Boolean = False)
                Restore()
            End Sub

            Public Sub SortRows_SetViewPortTopRow()
                If _topRow < 0 Then Return
                Try
                    _sheet.Parent.SetViewportTopRow(0, Math.Min(_topRow, Math.Max(0, CInt(_sheet.RowCount) - 1)))
                Catch
                End Try
            End Sub

            ''' <summary>Keeps <paramref name="key"/> (the focused row's key when empty) to focus after the reload.</summary>
            Public Sub FocusRow_Start(unused As Boolean, key As String)
                If String.IsNullOrEmpty(key) Then
                    Keep()
                Else
                    _key = key
                    _column = 0
                End If
            End Sub

            ''' <summary>Focuses the kept row in column <paramref name="column"/>.</summary>
            Public Sub FocusRow_End(unused As Boolean, column As Integer)
                _column = column
                Restore()
            End Sub
        End Class
    End Class

    ''' <summary>Code entry in a grid column: a code typed there (Enter) or picked from its list is looked up
    ''' and handed to the screen through SprKeyEnter / SprComboCloseUp.</summary>
    Public Class Event_SpreadCodeSearch

        Public Enum Kind
            코드 = 0
            약제구분 = 1
            예약코드 = 2
        End Enum

        ''' <summary>What the screen gets for a code.</summary>
        Public Structure DataStruct
            Public sprRow As Integer
            Public Code As String
            Public Myung As String
            Public Gu As String
            Public Yewe As String
            Public ilto As Double
            Public Haesu As Integer
            Public Chongto As Integer
            Public Yongbup As String
            Public Chamgo As String
        End Structure

        Public Event SprKeyEnter(e As DataStruct)
        Public Event SprComboCloseUp(e As DataStruct)

        Private ReadOnly _kind As Kind
        Private _spread As Object
        Private _sheetIndex As Integer
        Private _column As Integer = -1
        Private _ymd As String = Date.Today.ToString("yyyyMMdd")
        Private _gubun As String = ""

        Public Sub New()
            _kind = Kind.코드
        End Sub

        Public Sub New(kind As Integer)
            _kind = CType(kind, Kind)
        End Sub

        ''' <summary>For <paramref name="spread"/>: code column <paramref name="column"/> of sheet 0 (SetEvent_* may change it).</summary>
        Public Sub New(spread As Object, column As Integer)
            _kind = Kind.코드
            Setting(spread, 0, column, Date.Today.ToString("yyyyMMdd"), False, "")
        End Sub

        ''' <summary>Watches column <paramref name="column"/> of sheet <paramref name="sheetIndex"/> of <paramref name="spread"/>.</summary>
        Public Sub Setting(spread As Object, sheetIndex As Integer, column As Integer, ymd As String, isTong As Boolean, gubun As String)
            _sheetIndex = sheetIndex
            _column = column
            If Not String.IsNullOrEmpty(ymd) Then _ymd = ymd
            _gubun = If(gubun, "")
            Hook(spread)
            If _kind = Kind.약제구분 Then SetComboList(New String() {"", "1 내복", "2 외용", "3 주사"})
            If _kind = Kind.예약코드 Then SetComboList(New String() {""}.Concat(WeCodes()).ToArray())
        End Sub

        Public Sub SetEvent_YsCode(column As Integer, ymd As String, isTong As Boolean, unused As Object)
            _column = column
            If Not String.IsNullOrEmpty(ymd) Then _ymd = ymd
        End Sub

        Public Sub SetEvent_Gu(column As Integer)
            _column = column
            SetComboList(New String() {"", "1 내복", "2 외용", "3 주사"})
        End Sub

        Public Sub SetEvent_Yewe(column As Integer, Optional withEmpty As Boolean = True)
            _column = column
            SetComboList(If(withEmpty, New String() {""}, New String() {}).Concat(WeCodes()).ToArray())
        End Sub

        Private Function WeCodes() As IEnumerable(Of String)
            Try
                Return SelectP("SELECT lb_code, lb_myung FROM labbase WHERE lb_index = 'S' AND lb_gubun = '0' ORDER BY lb_code", WSREC.DBDir).
                    Rows.Cast(Of DataRow)().Select(Function(r) $"{TrimStr(r(0))} {TrimStr(r(1))}").ToList()
            Catch ex As Exception
                ErrLog2("Event_SpreadCodeSearch.WeCodes: " & ex.Message)
                Return New String() {}
            End Try
        End Function

        Private Sub SetComboList(items As String())
            If _spread Is Nothing OrElse _column < 0 Then Return
            Try
                Dim asm = _spread.GetType().Assembly
                Dim t = asm.GetType("FarPoint.Win.Spread.CellType.ComboBoxCellType")
                If t Is Nothing Then Return
                Dim ct As Object = Activator.CreateInstance(t)
                ct.Items = items
                ct.Editable = True
                _spread.Sheets(_sheetIndex).Columns(_column).CellType = ct
            Catch ex As Exception
                ErrLog2("Event_SpreadCodeSearch.SetComboList: " & ex.Message)
            End Try
        End Sub

        Private Sub Hook(spread As Object)
            If spread Is Nothing OrElse spread Is _spread Then Return
            _spread = spread
            AddEvent(spread, "KeyDown", NameOf(OnKeyDown))
            AddEvent(spread, "ComboCloseUp", NameOf(OnComboCloseUp))
        End Sub

        Private Sub AddEvent(target As Object, eventName As String, handlerName As String)
            Try
                Dim ev = target.GetType().GetEvent(eventName)
                If ev Is Nothing Then Return
                Dim m = Me.GetType().GetMethod(handlerName, BindingFlags.NonPublic Or BindingFlags.Instance)
                ev.AddEventHandler(target, [Delegate].CreateDelegate(ev.EventHandlerType, Me, m))
            Catch ex As Exception
                ErrLog2($"Event_SpreadCodeSearch: cannot watch {eventName}: {ex.Message}")
            End Try
        End Sub

        Private Function Sheet() As Object
            Return _spread.Sheets(_sheetIndex)
        End Function

        Private Sub OnKeyDown(sender As Object, e As EventArgs)
            Dim k = TryCast(e, KeyEventArgs)
            If k Is Nothing OrElse k.KeyCode <> Keys.Enter OrElse _kind <> Kind.코드 Then Return
            Try
                If CInt(_spread.ActiveSheetIndex) <> _sheetIndex Then Return
                Dim sh = Sheet()
                If CInt(sh.ActiveColumnIndex) <> _column Then Return
                Dim row = CInt(sh.ActiveRowIndex)
                Dim code = Trim(CStr(sh.GetText(row, _column)))
                If code = "" Then Return
                Dim d = YsCheck(code, _ymd)
                d.sprRow = row
                If d.Code = "" Then
                    Msg($"[{code}] 등록되지 않았거나 사용이 중지된 코드입니다.", MessageBoxButtons.OK, 2, "")
                    Return
                End If
                RaiseEvent SprKeyEnter(d)
            Catch ex As Exception
                ErrLog2("Event_SpreadCodeSearch.KeyDown: " & ex.Message)
            End Try
        End Sub

        Private Sub OnComboCloseUp(sender As Object, e As EventArgs)
            Try
                Dim row = CInt(CallByName(e, "Row", CallType.Get))
                Dim col = CInt(CallByName(e, "Column", CallType.Get))
                If col <> _column Then Return
                Dim text = Trim(CStr(Sheet().GetText(row, col)))
                Dim d As DataStruct
                If _kind = Kind.코드 Then
                    d = YsCheck(text.Split(" "c)(0), _ymd)
                Else
                    d = New DataStruct With {.Code = text.Split(" "c)(0), .Myung = text, .Gu = "", .Yewe = "", .Yongbup = "", .Chamgo = ""}
                End If
                d.sprRow = row
                RaiseEvent SprComboCloseUp(d)
            Catch ex As Exception
                ErrLog2("Event_SpreadCodeSearch.ComboCloseUp: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Code <paramref name="code"/> as of <paramref name="ymd"/> (table ys, name from the newest jk row up to that day);
        ''' an empty Code when it is unknown or stopped.</summary>
        Public Function YsCheck(code As String, ymd As String) As DataStruct
            Dim d As New DataStruct With {.Code = "", .Myung = "", .Gu = "", .Yewe = "", .Yongbup = "", .Chamgo = "", .ilto = 1, .Haesu = 1, .Chongto = 1}
            Try
                Dim day = If(String.IsNullOrEmpty(ymd), _ymd, ymd)
                Dim dt = SelectP("SELECT ys_code, ys_myung, ys_yakgu, ys_jungji, " &
                                 "(SELECT jk_kormyung FROM jk WHERE jk_code = ys_code AND jk_ymd <= @p1 ORDER BY jk_ymd DESC LIMIT 1) AS kormyung " &
                                 "FROM ys WHERE ys_code = @p0 LIMIT 1", WSREC.DBDir, If(code, ""), day)
                If dt.Rows.Count = 0 Then Return d
                Dim r = dt.Rows(0)
                Dim jungji = TrimStr(r("ys_jungji"))
                If jungji <> "" AndAlso jungji <= day Then Return d
                d.Code = TrimStr(r("ys_code"))
                d.Myung = If(TrimStr(r("kormyung")) <> "", TrimStr(r("kormyung")), TrimStr(r("ys_myung")))
                d.Gu = TrimStr(r("ys_yakgu"))
            Catch ex As Exception
                ErrLog2("Event_SpreadCodeSearch.YsCheck: " & ex.Message)
            End Try
            Return d
        End Function

        ''' <summary>YsCheck of code <paramref name="code"/> for row <paramref name="row"/>.</summary>
        Public Function GetYsData(code As String, ymd As String, row As Integer, Optional unused As Object = Nothing) As DataStruct
            Dim d = YsCheck(code, ymd)
            d.sprRow = row
            Return d
        End Function
    End Class

End Namespace
