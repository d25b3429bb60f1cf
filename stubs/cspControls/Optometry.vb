' Stand-in for the maker's control library (cspControls): the optometry-room controls. The patient
' list (userOptometryList) shows the day's optometry visits (held ones too) from the core library's
' cspModCommon.OptometryData.GetList (found by name at run time); the exam inputs
' (UserInputWithTab, 안과검사.User안과검사) keep one value per exam item in table ctlinput
' (ci_chart, ci_ymd, ci_tab, ci_item, ci_value ...).
Imports System.Drawing.Printing
Imports System.Reflection

Namespace cspControls.검안실.Controller
    ''' <summary>What an optometry input is matched with.</summary>
    Public Enum InputMatchingKind
        None
        안경처방전
        Operation
        MyChart
    End Enum
End Namespace

Namespace cspControls.Controller.안과검사
    Public Class 안과검사Controller
        ''' <summary>Receives the exam chosen in the history list (a cspModCommon.EyeExamModel).</summary>
        Public Delegate Sub delgDataLoad(ee As Object)
    End Class
End Namespace

Namespace cspControls

    ''' <summary>Exam items laid out as label/text rows, read from and written to table ctlinput.</summary>
    Friend Class CtlInputPage
        Inherits TableLayoutPanel
        Friend ReadOnly Tab As String
        Private ReadOnly boxes As New Dictionary(Of String, TextBox)

        Friend Sub New(tab As String, items() As String)
            Me.Tab = tab
            Dock = DockStyle.Fill
            AutoScroll = True
            ColumnCount = 2
            ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 110))
            ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            For i = 0 To items.Length - 1
                Dim t As New TextBox With {.Dock = DockStyle.Fill}
                Controls.Add(New Label With {.Text = items(i), .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}, 0, i)
                Controls.Add(t, 1, i)
                boxes(items(i)) = t
            Next
        End Sub

        Friend Sub ClearValues()
            For Each b In boxes.Values
                b.Clear()
            Next
        End Sub

        Friend ReadOnly Property HasValues As Boolean
            Get
                Return boxes.Values.Any(Function(b) Trim(b.Text) <> "")
            End Get
        End Property

        Friend Function Values() As Dictionary(Of String, String)
            Return boxes.ToDictionary(Function(k) k.Key, Function(k) Trim(k.Value.Text))
        End Function

        Friend Sub SetValues(v As Dictionary(Of String, String))
            For Each kv In boxes
                Dim s As String = Nothing
                kv.Value.Text = If(v IsNot Nothing AndAlso v.TryGetValue(kv.Key, s), s, "")
            Next
        End Sub

        Friend Sub LoadFrom(chart As String, ymd As String)
            SetValues(CtlInputData.Read(chart, ymd, Tab))
        End Sub

        ''' <summary>Writes the values; returns False when nothing was entered or the write failed.</summary>
        Friend Function SaveTo(chart As String, ymd As String, user As Object) As Boolean
            If Not HasValues Then Return False
            Return CtlInputData.Write(chart, ymd, Tab, Values(), user)
        End Function
    End Class

    Friend Module CtlInputData
        Friend Function Read(chart As String, ymd As String, tab As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            For Each r As DataRow In CtlDb.Query("SELECT ci_item, ci_value FROM " & CtlDb.Q() & "ctlinput WHERE ci_chart = @c AND ci_ymd = @y AND ci_tab = @t", "@c", chart, "@y", ymd, "@t", tab).Rows
                d(CtlDb.Str(r, "ci_item")) = CtlDb.Str(r, "ci_value")
            Next
            Return d
        End Function

        Friend Function Write(chart As String, ymd As String, tab As String, values As Dictionary(Of String, String), user As Object) As Boolean
            Dim q = CtlDb.Q()
            If CtlDb.Execute("DELETE FROM " & q & "ctlinput WHERE ci_chart = @c AND ci_ymd = @y AND ci_tab = @t", "@c", chart, "@y", ymd, "@t", tab) < 0 Then Return False
            Dim stamp = Date.Now.ToString("yyyyMMddHHmmss")
            For Each kv In values
                If kv.Value = "" Then Continue For
                If CtlDb.Execute("INSERT INTO " & q & "ctlinput (ci_chart, ci_ymd, ci_tab, ci_item, ci_value, ci_user, ci_username, ci_time) VALUES (@c, @y, @t, @i, @v, @u, @n, @s)",
                                 "@c", chart, "@y", ymd, "@t", tab, "@i", kv.Key, "@v", kv.Value, "@u", CtlDb.MemberStr(user, "ID"), "@n", CtlDb.MemberStr(user, "Name"), "@s", stamp) < 0 Then Return False
            Next
            Return True
        End Function
    End Module

    ''' <summary>The day's optometry visits; double-clicking one raises CellDoubleClicked with its OptometryModel.</summary>
    Public Class userOptometryList
        Inherits UserControl
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 28}
        Private WithEvents tmr As New Timer With {.Interval = 30000}
        Private _items As New List(Of Object)
        Private _userId As String = ""
        Private _ymd As String = ""

        Public Event CellDoubleClicked(sender As Object, e As Object)
        Public Event CellDoubleClicked_Ibwon(sender As Object, e As Object)
        Public Event TabButtonClicked(buttonText As String)
        Public Event TimerTicked()

        Public Property GdListDiplay As Boolean = True

        Public Sub New()
            For Each t In {"검안", "처방"}
                Dim b As New Button With {.Text = t, .Width = 60}
                AddHandler b.Click, Sub(s, e) RaiseEvent TabButtonClicked(CType(s, Button).Text)
                bar.Controls.Add(b)
            Next
            grid.Columns.Add("chart", "차트번호")
            grid.Columns.Add("suname", "수진자명")
            grid.Columns.Add("sexage", "성별/나이")
            grid.Columns.Add("state", "상태")
            Controls.Add(grid)
            Controls.Add(bar)
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 If e.RowIndex >= 0 AndAlso e.RowIndex < _items.Count Then RaiseEvent CellDoubleClicked(Me, _items(e.RowIndex))
                                             End Sub
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            tmr.Start()
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            tmr.Stop()
            MyBase.OnHandleDestroyed(e)
        End Sub

        Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
            RaiseEvent TimerTicked()
        End Sub

        ''' <summary>Reads the visits of ymd through cspModCommon.OptometryData.GetList.</summary>
        Private Shared Function Fetch(ymd As String) As List(Of Object)
            Dim result As New List(Of Object)
            For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                Dim t = asm.GetType("cspModCommon.OptometryData", False)
                If t Is Nothing Then Continue For
                Dim m = t.GetMethods(BindingFlags.Public Or BindingFlags.Static).FirstOrDefault(Function(x) x.Name = "GetList" AndAlso x.GetParameters().Length = 8)
                If m Is Nothing Then Exit For
                Try
                    Dim list = TryCast(m.Invoke(Nothing, New Object() {Nothing, Nothing, ymd, Nothing, Nothing, Nothing, Nothing, "*"}), IEnumerable)
                    If list IsNot Nothing Then result.AddRange(list.Cast(Of Object)())
                Catch ex As Exception
                    Diagnostics.Trace.WriteLine("userOptometryList: " & ex.Message)
                End Try
                Exit For
            Next
            Return result
        End Function

        Public Sub ListLoad(userId As String, ymd As String)
            _userId = If(userId, "") : _ymd = If(ymd, "")
            Fill(Fetch(_ymd), Nothing)
        End Sub

        Private Function Fill(items As List(Of Object), statusArr As String()) As Integer
            If statusArr IsNot Nothing AndAlso statusArr.Length > 0 Then
                items = items.Where(Function(o) statusArr.Contains(CtlDb.MemberStr(o, "chk"))).ToList()
            End If
            _items = items
            grid.Rows.Clear()
            For Each o In items
                grid.Rows.Add(CtlDb.MemberStr(o, "chart"), CtlDb.MemberStr(o, "suname"), CtlDb.MemberStr(o, "sex") & "/" & CtlDb.MemberStr(o, "age"), If(CtlDb.MemberStr(o, "bo") = "2", "보류", CtlDb.MemberStr(o, "chk")))
            Next
            Return items.Count
        End Function

        ''' <summary>Reloads the list with a status filter; beeps when the list grew and the beep option is on.</summary>
        Public Sub TimerListLoad(beepOption As Object, statusArr As String())
            Dim before = _items.Count
            Dim n = Fill(Fetch(_ymd), statusArr)
            Dim opt = CStr(If(CtlDb.Member(beepOption, "Text"), ""))
            If n > before AndAlso opt <> "" AndAlso Not opt.StartsWith("0") Then Beep()
        End Sub

        Public Sub Beepcheck(beepOption As Object, statusArr As String())
            TimerListLoad(beepOption, statusArr)
        End Sub
    End Class

    ''' <summary>The optometry exam input tabs (basic exam, surgery, ARK) of one visit.</summary>
    Public Class UserInputWithTab
        Inherits UserControl
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly chkWait As New CheckBox With {.Text = "대기", .Dock = DockStyle.Bottom}
        Private _pages As New List(Of CtlInputPage)
        Private _user As Object
        Private _chart As String = ""
        Private _ymd As String = ""

        Public Sub New()
            Controls.Add(tabs)
            Controls.Add(chkWait)
            SetGroup()
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return tabs.SelectedIndex
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < tabs.TabCount Then tabs.SelectedIndex = value
            End Set
        End Property

        ''' <summary>Builds the input tabs.</summary>
        Public Sub SetGroup()
            tabs.TabPages.Clear()
            _pages = New List(Of CtlInputPage) From {
                New CtlInputPage("기초검사", {"나안시력 OD", "나안시력 OS", "교정시력 OD", "교정시력 OS", "안압 OD", "안압 OS", "메모"}),
                New CtlInputPage("수술", {"수술명", "수술안", "메모"}),
                New CtlInputPage("ARK", {"SPH OD", "CYL OD", "AXIS OD", "SPH OS", "CYL OS", "AXIS OS", "K1", "K2"})}
            For Each p In _pages
                Dim tp As New TabPage(p.Tab)
                tp.Controls.Add(p)
                tabs.TabPages.Add(tp)
            Next
        End Sub

        ''' <summary>Loads the values of a visit.</summary>
        Public Sub ListLoad(user As Object, chart As String, ymd As String, Optional editable As Boolean = True, Optional fromOptometry As Boolean = False)
            _user = user : _chart = If(chart, "") : _ymd = If(ymd, "")
            For Each p In _pages
                p.LoadFrom(_chart, _ymd)
                p.Enabled = editable
            Next
        End Sub

        Public ReadOnly Property IsPossibleSave As Boolean
            Get
                Return _chart <> "" AndAlso _ymd <> ""
            End Get
        End Property

        ''' <summary>Saves the basic exam: 0 nothing entered, 1 done, 2 waiting.</summary>
        Public Function Save() As Integer
            If Not IsPossibleSave OrElse Not _pages(0).SaveTo(_chart, _ymd, _user) Then Return 0
            Return If(chkWait.Checked, 2, 1)
        End Function

        ''' <summary>Saves the surgery tab: 1 when saved, else 0.</summary>
        Public Function SaveSusul() As Integer
            Return If(IsPossibleSave AndAlso _pages(1).SaveTo(_chart, _ymd, _user), 1, 0)
        End Function

        ''' <summary>Saves the ARK tab: 1 when saved, else 0.</summary>
        Public Function SaveARK() As Integer
            Return If(IsPossibleSave AndAlso _pages(2).SaveTo(_chart, _ymd, _user), 1, 0)
        End Function
    End Class
End Namespace

Namespace cspControls.안과검사

    ''' <summary>Eye exam input of one visit with save and print buttons.</summary>
    Public Class User안과검사
        Inherits UserControl
        Friend Const TabName As String = "안과검사"
        Friend Shared ReadOnly Items() As String = {"시력 OD", "시력 OS", "교정시력 OD", "교정시력 OS", "안압 OD", "안압 OS", "세극등", "안저", "소견"}
        Private ReadOnly page As New CtlInputPage(TabName, Items)
        Private ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft}
        Private _chart As String = ""
        Private _ymd As String = ""

        Public Event SaveClicked()
        Public Event PrintCalled(printerNameCallback As [Delegate])

        Public Property mUsrR As Object
        Public Property Jinchal As String = ""

        Public Sub New()
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnSave As New Button With {.Text = "저장"}
            Dim btnPrint As New Button With {.Text = "출력"}
            bar.Controls.Add(btnSave)
            bar.Controls.Add(btnPrint)
            Controls.Add(page)
            Controls.Add(bar)
            Controls.Add(lblTitle)
            AddHandler btnSave.Click, Sub(s, e)
                                          If _chart = "" Then Exit Sub
                                          Dim v = page.Values()
                                          v("진찰의") = Jinchal
                                          If CtlInputData.Write(_chart, _ymd, TabName, v, mUsrR) Then RaiseEvent SaveClicked()
                                      End Sub
            AddHandler btnPrint.Click, Sub(s, e) RaiseEvent PrintCalled(New Action(Of String)(AddressOf PrintTo))
        End Sub

        Public Sub SetProgramName(name As String)
            lblTitle.Text = name
        End Sub

        Public Sub DataLoad(chart As String, ymd As String)
            _chart = If(chart, "") : _ymd = If(ymd, "")
            Dim v = CtlInputData.Read(_chart, _ymd, TabName)
            page.SetValues(v)
            Dim j As String = Nothing
            Jinchal = If(v.TryGetValue("진찰의", j), j, "")
        End Sub

        ''' <summary>Prints the exam values on the named printer (the default printer when empty).</summary>
        Private Sub PrintTo(printerName As String)
            If _chart = "" Then Exit Sub
            Dim v = page.Values()
            Using doc As New PrintDocument
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim y = 40.0F
                                              Using f As New Font("Gulim", 11)
                                                  e.Graphics.DrawString(lblTitle.Text & "  " & _chart & "  " & _ymd, f, Brushes.Black, 40, y)
                                                  For Each kv In v
                                                      y += 24
                                                      e.Graphics.DrawString(kv.Key & " : " & kv.Value, f, Brushes.Black, 40, y)
                                                  Next
                                              End Using
                                          End Sub
                Try
                    If Not String.IsNullOrEmpty(printerName) Then doc.PrinterSettings.PrinterName = printerName
                    doc.Print()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "출력")
                End Try
            End Using
        End Sub
    End Class

    ''' <summary>One saved eye exam: its date and item values.</summary>
    Friend Class EeRecord
        Public chart As String = ""
        Public ymd As String = ""
        Public username As String = ""
        Public ReadOnly Values As New Dictionary(Of String, String)
    End Class

    ''' <summary>The saved eye exams of a patient; the selected one is selected_ee.</summary>
    Public Class User안과검사과거력
        Inherits UserControl
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private _list As New List(Of EeRecord)

        Public Sub New()
            grid.Columns.Add("ymd", "검사일자")
            For Each it In User안과검사.Items
                grid.Columns.Add(it, it)
            Next
            Controls.Add(grid)
        End Sub

        Private Shared Function Records(chart As String) As List(Of EeRecord)
            Dim list As New List(Of EeRecord)
            Dim dt = CtlDb.Query("SELECT ci_ymd, ci_item, ci_value, ci_username FROM " & CtlDb.Q() & "ctlinput WHERE ci_chart = @c AND ci_tab = @t ORDER BY ci_ymd DESC", "@c", If(chart, ""), "@t", User안과검사.TabName)
            For Each g In dt.Rows.Cast(Of DataRow).GroupBy(Function(r) CtlDb.Str(r, "ci_ymd"))
                Dim ee As New EeRecord With {.chart = chart, .ymd = g.Key, .username = CtlDb.Str(g.First(), "ci_username")}
                For Each r In g
                    ee.Values(CtlDb.Str(r, "ci_item")) = CtlDb.Str(r, "ci_value")
                Next
                list.Add(ee)
            Next
            Return list
        End Function

        ''' <summary>The exam as the core library's cspModCommon.EyeExamModel (chart, ymd, chk "1"); the record itself when that type is absent.</summary>
        Private Shared Function AsModel(ee As EeRecord) As Object
            Dim m = CtlDb.NewModel("cspModCommon.EyeExamModel")
            If m Is Nothing Then Return ee
            CtlDb.SetMember(m, "chart", ee.chart)
            CtlDb.SetMember(m, "ymd", ee.ymd)
            CtlDb.SetMember(m, "chk", "1")
            Return m
        End Function

        ''' <summary>All saved eye exams of a chart, newest first.</summary>
        Public Shared Function GetEeHistoryList(chart As String) As List(Of Object)
            Return Records(chart).Select(Function(r) AsModel(r)).ToList()
        End Function

        Public Sub DataLoad(chart As String)
            _list = Records(chart)
            grid.Rows.Clear()
            For Each ee In _list
                Dim cells As New List(Of Object) From {ee.ymd}
                For Each it In User안과검사.Items
                    Dim v As String = Nothing
                    cells.Add(If(ee.Values.TryGetValue(it, v), v, ""))
                Next
                grid.Rows.Add(cells.ToArray())
            Next
        End Sub

        ''' <summary>The selected exam (see GetEeHistoryList); Nothing when none is selected.</summary>
        Public ReadOnly Property selected_ee As Object
            Get
                If grid.CurrentRow Is Nothing OrElse grid.CurrentRow.Index >= _list.Count Then Return Nothing
                Return AsModel(_list(grid.CurrentRow.Index))
            End Get
        End Property
    End Class
End Namespace
