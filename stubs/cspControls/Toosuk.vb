' Stand-in for the maker's control library (cspControls): the dialysis-room controls (TooSeokBase,
' ToosukBaseKicho, ToosukRecord, ToosukChart, ToosukHistory, KichoGumsa). Values are kept one per
' item in table ctlinput, like the optometry inputs (tabs 투석기초설정_<gubun>, 투석기초검사, 투석기록).

Namespace cspControls

    ''' <summary>Title bar + body used by the dialysis panels.</summary>
    Public Class CtlTitledPanel
        Inherits UserControl
        Protected ReadOnly lblTitle As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Public Sub New()
            Controls.Add(lblTitle)
        End Sub
        Public Property Title As String
            Get
                Return lblTitle.Text
            End Get
            Set(value As String)
                lblTitle.Text = value
            End Set
        End Property
        Public Property TitleLableVisible As Boolean
            Get
                Return lblTitle.Visible
            End Get
            Set(value As Boolean)
                lblTitle.Visible = value
            End Set
        End Property
    End Class

    ''' <summary>Dialysis base settings of one kind (gubun), with save and close buttons.</summary>
    Public Class TooSeokBase
        Inherits CtlTitledPanel
        Private page As CtlInputPage
        Private _user As Object
        Private ReadOnly body As New Panel With {.Dock = DockStyle.Fill}

        Public Event BtnExitClick As EventHandler

        Public Sub New()
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnExit As New Button With {.Text = "닫기"}
            Dim btnSave As New Button With {.Text = "저장"}
            bar.Controls.Add(btnExit)
            bar.Controls.Add(btnSave)
            Controls.Add(body)
            Controls.Add(bar)
            body.BringToFront()
            AddHandler btnExit.Click, Sub(s, e) RaiseEvent BtnExitClick(Me, EventArgs.Empty)
            AddHandler btnSave.Click, Sub(s, e)
                                          If page IsNot Nothing AndAlso CtlInputData.Write("", "", page.Tab, page.Values(), _user) Then MessageBox.Show("저장되었습니다.", "알림")
                                      End Sub
        End Sub

        Public Sub FirstLoad(gubun As String, user As Object)
            _user = user
            Title = "투석 기초 설정 " & gubun
            body.Controls.Clear()
            page = New CtlInputPage("투석기초설정_" & gubun, {"투석기", "투석액", "혈류속도", "투석시간", "항응고제", "건체중", "메모"})
            body.Controls.Add(page)
            page.LoadFrom("", "")
        End Sub
    End Class

    ''' <summary>Dialysis basic exam: the input of one day (symd = eymd) or the list of a period.</summary>
    Public Class ToosukBaseKicho
        Inherits CtlTitledPanel
        Friend Const TabName As String = "투석기초검사"
        Friend Shared ReadOnly Items() As String = {"체중(전)", "체중(후)", "혈압(전)", "혈압(후)", "맥박", "체온"}
        Private ReadOnly page As New CtlInputPage(TabName, Items)
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .Visible = False}
        Private ReadOnly btnSave As New Button With {.Text = "저장", .Dock = DockStyle.Bottom}
        Private ReadOnly lblYmd As New Label With {.Dock = DockStyle.Top, .Height = 18}
        Private _chart As String = "", _ymd As String = ""
        Private _user As Object
        Private _locked As Boolean

        Public Property ShowHeader As Boolean
            Get
                Return grid.ColumnHeadersVisible
            End Get
            Set(value As Boolean)
                grid.ColumnHeadersVisible = value
            End Set
        End Property
        Public Property ShowSave As Boolean
            Get
                Return btnSave.Visible
            End Get
            Set(value As Boolean)
                btnSave.Visible = value
            End Set
        End Property
        Public Property ShowYmd As Boolean
            Get
                Return lblYmd.Visible
            End Get
            Set(value As Boolean)
                lblYmd.Visible = value
            End Set
        End Property
        Public Property IsLocked As Boolean
            Get
                Return _locked
            End Get
            Set(value As Boolean)
                _locked = value
                page.Enabled = Not value
                btnSave.Enabled = Not value
            End Set
        End Property

        Public Sub New()
            grid.Columns.Add("ymd", "일자")
            For Each it In Items
                grid.Columns.Add(it, it)
            Next
            Controls.Add(page)
            Controls.Add(grid)
            Controls.Add(btnSave)
            Controls.Add(lblYmd)
            page.BringToFront()
            grid.BringToFront()
            lblYmd.SendToBack()
            lblTitle.SendToBack()
            AddHandler btnSave.Click, Sub(s, e)
                                          If _chart <> "" AndAlso _ymd <> "" AndAlso page.SaveTo(_chart, _ymd, _user) Then MessageBox.Show("저장되었습니다.", "알림")
                                      End Sub
        End Sub

        Public Sub ListLoad(chart As String, user As Object, symd As String, eymd As String)
            _chart = If(chart, "") : _user = user
            symd = If(symd, "") : eymd = If(eymd, "")
            If symd <> "" AndAlso symd = eymd Then
                _ymd = symd
                lblYmd.Text = symd
                page.Visible = True : grid.Visible = False
                page.LoadFrom(_chart, _ymd)
                Exit Sub
            End If
            _ymd = ""
            page.Visible = False : grid.Visible = True : btnSave.Visible = False
            grid.Rows.Clear()
            Dim sql = "SELECT ci_ymd, ci_item, ci_value FROM " & CtlDb.Q() & "ctlinput WHERE ci_chart = @c AND ci_tab = @t"
            If symd <> "" Then sql &= " AND ci_ymd >= @s"
            If eymd <> "" Then sql &= " AND ci_ymd <= @e"
            Dim dt = CtlDb.Query(sql & " ORDER BY ci_ymd DESC", "@c", _chart, "@t", TabName, "@s", symd, "@e", eymd)
            For Each g In dt.Rows.Cast(Of DataRow).GroupBy(Function(r) CtlDb.Str(r, "ci_ymd"))
                Dim cells As New List(Of Object) From {g.Key}
                For Each it In Items
                    Dim r = g.FirstOrDefault(Function(x) CtlDb.Str(x, "ci_item") = it)
                    cells.Add(If(r Is Nothing, "", CtlDb.Str(r, "ci_value")))
                Next
                grid.Rows.Add(cells.ToArray())
            Next
        End Sub
    End Class

    ''' <summary>The dialysis record of one visit, with save.</summary>
    Public Class ToosukRecord
        Inherits CtlTitledPanel
        Private ReadOnly page As New CtlInputPage("투석기록", {"시작시간", "종료시간", "혈류량", "제수량", "투석기", "합병증", "메모"})
        Private ReadOnly btnSave As New Button With {.Text = "저장", .Dock = DockStyle.Bottom}
        Private _chart As String = "", _ymd As String = ""
        Private _user As Object

        Public Property ShowHistory As Boolean
        Public Property ShowKicho As Boolean

        Public Sub New()
            Title = "투석 기록"
            Controls.Add(page)
            Controls.Add(btnSave)
            page.BringToFront()
            AddHandler btnSave.Click, Sub(s, e)
                                          If _chart <> "" AndAlso page.SaveTo(_chart, _ymd, _user) Then MessageBox.Show("저장되었습니다.", "알림")
                                      End Sub
        End Sub

        ''' <summary>Loads the record of the visit (any object with Chart and Ymd).</summary>
        Public Sub DataLoad(user As Object, visit As Object, Optional locked As Boolean = False)
            _user = user
            _chart = CtlDb.MemberStr(visit, "Chart")
            _ymd = CtlDb.MemberStr(visit, "Ymd")
            page.LoadFrom(_chart, _ymd)
            page.Enabled = Not locked
            btnSave.Enabled = Not locked
        End Sub
    End Class

    ''' <summary>Titled panel of the dialysis screen (chart area).</summary>
    Public Class ToosukChart
        Inherits CtlTitledPanel
    End Class

    ''' <summary>Titled panel of the dialysis screen (history area).</summary>
    Public Class ToosukHistory
        Inherits CtlTitledPanel
    End Class

    ''' <summary>Titled panel of the dialysis screen (basic exam area).</summary>
    Public Class KichoGumsa
        Inherits CtlTitledPanel
    End Class
End Namespace
