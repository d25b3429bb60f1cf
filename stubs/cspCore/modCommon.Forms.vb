' Stands in for the maker's shared library cspModCommon: the screen helpers of modCommon
' (layouts, control sizes, combo helpers, the patient-classification pop-up, the busy bar,
' the column search box). Controls of the vendor libraries are handled late-bound, so this
' library needs none of them at build time. Written from the callers in src/.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Text

Namespace cspModCommon

    Partial Public Module modCommon

        ' ---- control paths ----------------------------------------------------------------------
        Private Function ControlPath(root As Control, c As Control) As String
            Dim parts As New List(Of String)
            Dim x = c
            While x IsNot Nothing AndAlso x IsNot root
                parts.Insert(0, If(String.IsNullOrEmpty(x.Name), x.GetType().Name, x.Name))
                x = x.Parent
            End While
            Return String.Join("/", parts)
        End Function

        Private Iterator Function AllControls(root As Control) As IEnumerable(Of Control)
            For Each c As Control In root.Controls
                Yield c
                For Each d In AllControls(c)
                    Yield d
                Next
            Next
        End Function

        Private Function IsSpread(c As Object) As Boolean
            Return c IsNot Nothing AndAlso c.GetType().Name = "FpSpread"
        End Function

        ' ---- grid layouts (column widths/order of spreads and trees) -----------------------------
        Private Function LayoutFile(form As Control, key As String) As String
            Dim dir = Path.Combine(LocalPath(BasePath), "Layout")
            Dim name = $"{form.Name}_{key}"
            For Each ch In Path.GetInvalidFileNameChars()
                name = name.Replace(ch, "_"c)
            Next
            Return Path.Combine(dir, name & ".txt")
        End Function

        ''' <summary>Saves the column widths and visibility of every grid on <paramref name="form"/> under <paramref name="key"/>.</summary>
        Public Sub SaveLayout(ByVal form As Control, ByVal key As String)
            Try
                Dim lines As New List(Of String)
                For Each c In AllControls(form)
                    If IsSpread(c) Then
                        Dim sp As Object = c
                        For s = 0 To CInt(sp.Sheets.Count) - 1
                            Dim sh As Object = sp.Sheets(s)
                            For col = 0 To CInt(sh.ColumnCount) - 1
                                Dim cl As Object = sh.Columns(col)
                                lines.Add($"{ControlPath(form, c)}|{s}|{col}|{CSng(cl.Width)}|{CBool(cl.Visible)}")
                            Next
                        Next
                    End If
                Next
                Dim f = LayoutFile(form, key)
                Directory.CreateDirectory(Path.GetDirectoryName(f))
                File.WriteAllLines(f, lines, Encoding.UTF8)
            Catch ex As Exception
                ErrLog2("SaveLayout: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Restores what SaveLayout saved for <paramref name="form"/> under <paramref name="key"/>.</summary>
        Public Sub LoadLayout(ByVal form As Control, ByVal key As String)
            Try
                Dim f = LayoutFile(form, key)
                If Not File.Exists(f) Then Return
                Dim byPath = AllControls(form).Where(AddressOf IsSpread).ToDictionary(Function(c) ControlPath(form, c), Function(c) c)
                For Each line In File.ReadAllLines(f, Encoding.UTF8)
                    Dim p = line.Split("|"c)
                    If p.Length < 5 OrElse Not byPath.ContainsKey(p(0)) Then Continue For
                    Dim sp As Object = byPath(p(0))
                    Dim s = CInt(p(1)), col = CInt(p(2))
                    If s >= CInt(sp.Sheets.Count) Then Continue For
                    Dim sh As Object = sp.Sheets(s)
                    If col >= CInt(sh.ColumnCount) Then Continue For
                    sh.Columns(col).Width = CSng(Val(p(3)))
                    sh.Columns(col).Visible = CBool(p(4))
                Next
            Catch ex As Exception
                ErrLog2("LoadLayout: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Forgets the layout saved for <paramref name="form"/> under <paramref name="key"/> (the designer layout applies next time).</summary>
        Public Sub ClearLayout(ByVal form As Control, ByVal key As String)
            Try
                Dim f = LayoutFile(form, key)
                If File.Exists(f) Then File.Delete(f)
            Catch ex As Exception
                ErrLog2("ClearLayout: " & ex.Message)
            End Try
        End Sub

        ' ---- control sizes kept in a settings StringCollection -----------------------------------
        ''' <summary>Writes the size of every named control of <paramref name="form"/> (and splitter positions) into <paramref name="sizes"/>.</summary>
        Public Sub ControlsSize_MakeCollection(ByVal form As Control, ByRef sizes As StringCollection)
            If sizes Is Nothing Then sizes = New StringCollection()
            sizes.Clear()
            For Each c In AllControls(form)
                If String.IsNullOrEmpty(c.Name) Then Continue For
                Dim extra = ""
                Dim sc = TryCast(c, SplitContainer)
                If sc IsNot Nothing Then extra = sc.SplitterDistance.ToString()
                sizes.Add($"{ControlPath(form, c)}|{c.Width}|{c.Height}|{extra}")
            Next
        End Sub

        ''' <summary>Applies the sizes that ControlsSize_MakeCollection stored (nothing when there are none).</summary>
        Public Sub ControlsSize_Load(ByVal form As Control, ByVal sizes As StringCollection)
            If sizes Is Nothing OrElse sizes.Count = 0 Then Return
            Dim byPath As New Dictionary(Of String, Control)
            For Each c In AllControls(form)
                If Not String.IsNullOrEmpty(c.Name) Then byPath(ControlPath(form, c)) = c
            Next
            For Each entry As String In sizes
                Try
                    Dim p = entry.Split("|"c)
                    If p.Length < 3 OrElse Not byPath.ContainsKey(p(0)) Then Continue For
                    Dim c = byPath(p(0))
                    If c.Dock <> DockStyle.Fill Then
                        If c.Dock <> DockStyle.Top AndAlso c.Dock <> DockStyle.Bottom Then c.Width = CInt(p(1))
                        If c.Dock <> DockStyle.Left AndAlso c.Dock <> DockStyle.Right Then c.Height = CInt(p(2))
                    End If
                    Dim sc = TryCast(c, SplitContainer)
                    If sc IsNot Nothing AndAlso p.Length > 3 AndAlso p(3) <> "" Then sc.SplitterDistance = CInt(p(3))
                Catch
                End Try
            Next
        End Sub

        ' ---- combo boxes --------------------------------------------------------------------------
        ''' <summary>On leaving a code combo: selects the item whose text starts with the code typed
        ''' (or <paramref name="code"/>), e.g. "01" → "01 외래".</summary>
        Public Sub GubunAuto(ByVal combo As Object, ByVal code As String)
            Try
                Dim typed = Trim(If(String.IsNullOrEmpty(code), CStr(combo.Text), code))
                If typed = "" Then Return
                Dim key = typed.Split(" "c)(0)
                For i = 0 To CInt(combo.Items.Count) - 1
                    Dim t = Trim(combo.Items(i).ToString())
                    If t = typed OrElse t.StartsWith(key & " ") OrElse t = key Then
                        combo.SelectedIndex = i
                        Return
                    End If
                Next
            Catch ex As Exception
                ErrLog2("GubunAuto: " & ex.Message)
            End Try
        End Sub

        ' ---- ward / room ------------------------------------------------------------------------
        ''' <summary>The ward (part 0: the first 3 characters) or the room (part 1: the rest) of a bed code.</summary>
        Public Function Bstrim(ByVal bsCode As Object, ByVal part As Integer) As String
            Dim s = TrimStr(bsCode).Replace("-", "")
            If part = 0 Then Return Left(s, 3)
            Return If(s.Length > 3, s.Substring(3).Trim(), "")
        End Function

        ''' <summary>The number in a text (0 for none; Val with NULL taken as 0).</summary>
        Public Function myVal(ByVal value As Object) As Double
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return Val(value.ToString().Replace(",", ""))
        End Function


        ' ---- patient classification pop-up --------------------------------------------------------
        ''' <summary>Shows the classification notes (table wjbunryu) of patient <paramref name="chart"/> valid on
        ''' <paramref name="ymd"/>; nothing when there are none.</summary>
        Public Sub PopUp_WjBunryu(ByVal chart As Object, ByVal ymd As Object)
            Try
                Dim d = Left(NumFormat(Dtrim(ymd)), 8)
                If d = "" Then d = Date.Today.ToString("yyyyMMdd")
                Dim dt = SelectP("SELECT wb_myung, wb_memo FROM wjbunryu WHERE wb_chart = @p0 AND (wb_symd = '' OR wb_symd <= @p1) " &
                                 "AND (wb_eymd = '' OR wb_eymd >= @p1) ORDER BY wb_symd", WSREC.DBDir, TrimStr(chart), d)
                If dt.Rows.Count = 0 Then Return
                Dim sb As New StringBuilder()
                For Each r As DataRow In dt.Rows
                    sb.AppendLine($"[{TrimStr(r("wb_myung"))}] {TrimStr(r("wb_memo"))}".TrimEnd())
                Next
                Msg(sb.ToString(), MessageBoxButtons.OK, 2, $"수진자 분류 ({TrimStr(chart)})")
            Catch ex As Exception
                ErrLog2("PopUp_WjBunryu: " & ex.Message)
            End Try
        End Sub

        ' ---- busy bar -----------------------------------------------------------------------------
        Private _bar As Form
        Private _barLabel As Label
        Private _barProgress As ProgressBar

        ''' <summary>Shows a small "working" window with <paramref name="text"/> over <paramref name="owner"/> until BarDispose.</summary>
        Public Sub BarShow(ByVal owner As Object, ByVal text As String)
            BarDispose()
            Dim ctl = TryCast(owner, Control)
            _bar = New Form() With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .TopMost = True,
                                    .StartPosition = FormStartPosition.Manual, .Width = 320, .Height = 60, .BackColor = Color.White}
            _barLabel = New Label() With {.Text = text, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle}
            _barProgress = New ProgressBar() With {.Dock = DockStyle.Bottom, .Height = 14, .Minimum = 0, .Maximum = 1, .Value = 0}
            _bar.Controls.Add(_barLabel)
            _bar.Controls.Add(_barProgress)
            Dim area = If(ctl IsNot Nothing AndAlso ctl.IsHandleCreated, ctl.RectangleToScreen(ctl.ClientRectangle), Screen.PrimaryScreen.WorkingArea)
            _bar.Location = New Point(area.Left + (area.Width - _bar.Width) \ 2, area.Top + (area.Height - _bar.Height) \ 2)
            _bar.Show()
            Application.DoEvents()
        End Sub

        ''' <summary>Moves the window of BarShow to <paramref name="value"/> of <paramref name="max"/> and shows
        ''' <paramref name="text"/>; does nothing when no bar is shown.</summary>
        Public Sub BarValue(ByVal value As Integer, ByVal max As Integer, ByVal text As String)
            If _bar Is Nothing Then Return
            _barProgress.Maximum = Math.Max(1, max)
            _barProgress.Value = Math.Max(0, Math.Min(value, _barProgress.Maximum))
            _barLabel.Text = text
            Application.DoEvents()
        End Sub

        ''' <summary>Closes the window of BarShow.</summary>
        Public Sub BarDispose()
            If _bar IsNot Nothing Then
                _bar.Close()
                _bar.Dispose()
                _bar = Nothing
                _barLabel = Nothing
                _barProgress = Nothing
            End If
        End Sub

        ' ---- column search on a grid header --------------------------------------------------------
        ''' <summary>Asks for a text and moves to the next row of column <paramref name="column"/> of sheet
        ''' <paramref name="sheetIndex"/> whose text contains it (searching on from the active row).</summary>
        Public Sub SprSearchShow(ByVal spread As Object, ByVal sheetIndex As Integer, ByVal column As Integer, Optional ByVal header As Object = "")
            Try
                Dim what = InputBox($"[{header}] 에서 찾을 내용을 입력하세요.", "찾기")
                If String.IsNullOrEmpty(what) Then Return
                Dim sh As Object = spread.Sheets(sheetIndex)
                Dim n = CInt(sh.RowCount)
                Dim start = CInt(sh.ActiveRowIndex)
                For k = 1 To n
                    Dim r = (start + k) Mod n
                    Dim t = CStr(sh.GetText(r, column))
                    If t IsNot Nothing AndAlso t.IndexOf(what, StringComparison.OrdinalIgnoreCase) >= 0 Then
                        sh.SetActiveCell(r, column)
                        spread.ShowActiveCell(1, 1)
                        Return
                    End If
                Next
                Msg($"'{what}' 을(를) 찾지 못했습니다.", MessageBoxButtons.OK, 1, "")
            Catch ex As Exception
                ErrLog2("SprSearchShow: " & ex.Message)
            End Try
        End Sub

    End Module

End Namespace
