' Stands in for the maker's shared library cspModCommon: small control helpers of modCommon.
' Written from the callers in src/.
Imports System.Runtime.CompilerServices

Namespace cspModCommon

    Partial Public Module modCommon

        ''' <summary>Runs <paramref name="work"/> with the control disabled, so a second click cannot start it again.</summary>
        <Extension()>
        Public Sub AutoLock(ByVal ctl As Control, ByVal work As Action)
            If ctl Is Nothing OrElse Not ctl.Enabled Then Return
            ctl.Enabled = False
            Try
                work()
            Finally
                ctl.Enabled = True
            End Try
        End Sub

        ''' <summary>Makes the text boxes select their whole text when they get the focus.</summary>
        Public Sub TxtSelectALL(ByVal ParamArray boxes As Control())
            For Each b In boxes
                Dim tb = TryCast(b, TextBoxBase)
                If tb Is Nothing Then Continue For
                AddHandler tb.Enter, Sub() tb.BeginInvoke(New Action(AddressOf tb.SelectAll))
                AddHandler tb.MouseUp, Sub()
                                           If tb.SelectionLength = 0 Then tb.SelectAll()
                                       End Sub
            Next
        End Sub

        ''' <summary>Lets a text box take Enter as a new line.</summary>
        Public Sub TextReturn(ByVal box As Control)
            Dim tb = TryCast(box, TextBoxBase)
            If tb Is Nothing Then Return
            tb.Multiline = True
            Dim t = TryCast(box, TextBox)
            If t IsNot Nothing Then t.AcceptsReturn = True
        End Sub

        ''' <summary>Lets the date inputs take dates up to 9999-12-31.</summary>
        Public Sub dtiSetMaxYear9999(ByVal ParamArray inputs As Object())
            For Each d In inputs
                Try
                    d.MaxDate = New Date(9999, 12, 31)
                Catch ex As Exception
                    ErrLog2("dtiSetMaxYear9999: " & ex.Message)
                End Try
            Next
        End Sub

        ''' <summary>The name of station/ward code <paramref name="code"/> of level <paramref name="index"/> (table bsbase).</summary>
        Public Function bsBaseNameSeek(ByVal index As Object, ByVal code As String) As String
            Try
                Dim dt = SelectP("SELECT bsb_stationname FROM bsbase WHERE bsb_index = @p0 AND bsb_station = @p1 LIMIT 1", WSREC.DBDir, If(index, "").ToString(), If(code, ""))
                Return If(dt.Rows.Count = 0, "", TrimStr(dt.Rows(0)(0)))
            Catch ex As Exception
                ErrLog2("bsBaseNameSeek: " & ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>The name of patient <paramref name="chart"/>.</summary>
        Public Function wjSunameSeek(ByVal chart As Object) As String
            Return cSunameSeek(chart)
        End Function

    End Module

End Namespace
