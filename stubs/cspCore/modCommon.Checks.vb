' Stands in for the maker's shared library cspModCommon: further checks and look-ups of modCommon
' (whether a printer is installed; the patient states of a stay shown beside the order lists).
' A state is an item of code group "환자상태" of table kt (item number = index of the state);
' a stay has the states named in its latest "환자상태" record (table emrrecord, written with the
' EMR record writer) from the admission day on. Written from the callers in src/.
Imports System.Drawing.Printing

Namespace cspModCommon

    Partial Public Module modCommon

        ' ---- printers -----------------------------------------------------------------------------
        ''' <summary>True when printer <paramref name="printerName"/> is installed here. A blank name, or one that is
        ''' not installed, is replaced by the default printer (the latter is logged); False when it was not installed.</summary>
        Public Function PrinterCheck(ByRef printerName As String) As Boolean
            Dim wanted = Trim(If(printerName, ""))
            Try
                Dim installed = PrinterSettings.InstalledPrinters.Cast(Of String)().ToList()
                Dim found = installed.FirstOrDefault(Function(p) String.Equals(p, wanted, StringComparison.OrdinalIgnoreCase))
                If found IsNot Nothing Then
                    printerName = found
                    Return True
                End If
                printerName = New PrinterSettings().PrinterName
                If wanted = "" Then Return True
                ErrLog2($"PrinterCheck: printer '{wanted}' is not installed; '{printerName}' is used")
            Catch ex As Exception
                ErrLog2("PrinterCheck: " & ex.Message)
            End Try
            Return False
        End Function

        ' ---- patient states -------------------------------------------------------------------------
        Private Const PStateGroupName As String = "환자상태"

        ''' <summary>The names of the patient states by their item number in code group "환자상태" (index 0 and
        ''' unused numbers are ""); an empty array when the group is not set up.</summary>
        Public Function Get_PStateArr() As String()
            Try
                Dim g = CodeGroup(PStateGroupName)
                If g = "" Then Return New String() {}
                Dim dt = SelectP("SELECT kt_code, kt_myung FROM kt WHERE LEFT(kt_code, 2) = @p0 AND RIGHT(kt_code, 2) <> '00' ORDER BY kt_code",
                                 WSREC.DBDir, g)
                Dim byNo As New Dictionary(Of Integer, String)
                For Each r As DataRow In dt.Rows
                    Dim code = TrimStr(r("kt_code"))
                    If code.Length <> 4 OrElse Not IsNumeric(Right(code, 2)) Then Continue For
                    byNo(CInt(Right(code, 2))) = TrimStr(r("kt_myung"))
                Next
                If byNo.Count = 0 Then Return New String() {}
                Dim arr(byNo.Keys.Max()) As String
                For i = 0 To arr.Length - 1
                    arr(i) = If(byNo.ContainsKey(i), byNo(i), "")
                Next
                Return arr
            Catch ex As Exception
                ErrLog2("Get_PStateArr: " & ex.Message)
                Return New String() {}
            End Try
        End Function

        ''' <summary>Each state number of Get_PStateArr → "1" when the stay of <paramref name="chart"/> from
        ''' <paramref name="ibymd"/> has that state on <paramref name="ymd"/>, else "0".</summary>
        Public Function GetDic_PState(ByVal chart As String, ByVal ibymd As String, ByVal ymd As String) As Dictionary(Of Integer, String)
            Dim dic As New Dictionary(Of Integer, String)
            Try
                Dim states = Get_PStateArr()
                Dim d = Left(NumFormat(Trim(If(ymd, ""))), 8)
                If d = "" Then d = Date.Today.ToString("yyyyMMdd")
                Dim dt = SelectP("SELECT er_text FROM emrrecord WHERE er_chart = @p0 AND er_formname = @p1 AND er_ymd >= @p2 AND er_ymd <= @p3 " &
                                 "AND (er_dc IS NULL OR er_dc <> '1') ORDER BY er_ymd DESC, er_indate DESC LIMIT 1",
                                 WSREC.DBDir, Trim(If(chart, "")), PStateGroupName, Left(NumFormat(Trim(If(ibymd, ""))), 8), d)
                Dim named As New HashSet(Of String)
                If dt.Rows.Count > 0 Then
                    For Each part In TrimStr(dt.Rows(0)(0)).Split({","c, vbCr(0), vbLf(0), "/"c}, StringSplitOptions.RemoveEmptyEntries)
                        If Trim(part) <> "" Then named.Add(Trim(part))
                    Next
                End If
                For i = 1 To states.Length - 1
                    If states(i) <> "" Then dic(i) = If(named.Contains(states(i)), "1", "0")
                Next
            Catch ex As Exception
                ErrLog2("GetDic_PState: " & ex.Message)
            End Try
            Return dic
        End Function

    End Module

End Namespace
