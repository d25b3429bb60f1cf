' Stand-in for the maker's control library (cspControls): TongGraph, the option bar of the statistics
' graph (graph on/off, period kind, class, value check list, value box, series kind). Its events pass
' the chosen text (or the checked values / check state) as sender, as the statistics screen expects.

Namespace cspControls

    Public Class TongGraph
        Inherits UserControl
        Private ReadOnly chkGraph As New CheckBox With {.Text = "그래프", .Location = New Point(3, 3), .AutoSize = True}
        Private ReadOnly cmbGubun As New ComboBox With {.Location = New Point(80, 1), .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly cmbGraph As New ComboBox With {.Location = New Point(205, 1), .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly cmbOption As New ComboBox With {.Location = New Point(330, 1), .Width = 90, .DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly cmkGraph As New ComboCheckList With {.Location = New Point(3, 29), .Width = 120}
        Private ReadOnly pnlTxt As New Panel With {.Location = New Point(129, 27), .Size = New Size(120, 24)}
        Private ReadOnly txtValue As New TextBox With {.Dock = DockStyle.Fill}
        Private _cmbGubunPrompt As String = "", _cmbGraphPrompt As String = "", _cmkPrompt As String = "", _optionPrompt As String = ""

        Public Event chkGraphChecked As EventHandler
        Public Event cmbGubunSelect As EventHandler
        Public Event cmbGraphMyungSelect As EventHandler
        Public Event cmkGraphValueCheckList As EventHandler
        Public Event cmbOptionSeries As EventHandler
        Public Event KeyDownValue(sender As Object)

        Public Sub New()
            pnlTxt.Controls.Add(txtValue)
            Controls.AddRange(New Control() {chkGraph, cmbGubun, cmbGraph, cmbOption, cmkGraph, pnlTxt})
            Size = New Size(430, 56)
            AddHandler chkGraph.CheckedChanged, Sub(s, e) RaiseEvent chkGraphChecked(chkGraph.Checked, EventArgs.Empty)
            AddHandler cmbGubun.SelectionChangeCommitted, Sub(s, e) RaiseEvent cmbGubunSelect(cmbGubun.Text, EventArgs.Empty)
            AddHandler cmbGraph.SelectionChangeCommitted, Sub(s, e) RaiseEvent cmbGraphMyungSelect(cmbGraph.Text, EventArgs.Empty)
            AddHandler cmbOption.SelectionChangeCommitted, Sub(s, e) RaiseEvent cmbOptionSeries(cmbOption.Text, EventArgs.Empty)
            AddHandler cmkGraph.Set_SelectedIndexChanged, Sub(s, e) RaiseEvent cmkGraphValueCheckList(cmkGraph.SelectedArr, EventArgs.Empty)
            AddHandler txtValue.KeyDown, Sub(s, e)
                                             If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : RaiseEvent KeyDownValue(txtValue.Text)
                                         End Sub
        End Sub

        ' Designer-set initial values.
        Public Property SharedChkChecked As Boolean
            Get
                Return chkGraph.Checked
            End Get
            Set(value As Boolean)
                chkGraph.Checked = value
            End Set
        End Property
        Public Property SharedCmbGubun As String
            Get
                Return GetCmbGubunTxt()
            End Get
            Set(value As String)
                SetCmbGubunTxt(value)
            End Set
        End Property
        Public Property SharedCmbGubunVisible As Boolean
            Get
                Return cmbGubun.Visible
            End Get
            Set(value As Boolean)
                cmbGubun.Visible = value
            End Set
        End Property
        Public Property SharedCmbOptionTxt As String
            Get
                Return GetCmbOptionTxt()
            End Get
            Set(value As String)
                SetCmbOptionTxt(value)
            End Set
        End Property
        Public Property SharedCmbOptionVisible As Boolean
            Get
                Return cmbOption.Visible
            End Get
            Set(value As Boolean)
                cmbOption.Visible = value
            End Set
        End Property
        Public Property SharedCmbTxt As String
            Get
                Return GetCmbTXT()
            End Get
            Set(value As String)
                SetCmbTxt(value)
            End Set
        End Property
        Public Property SharedCmkTxt As String
            Get
                Return GetCmkTxt()
            End Get
            Set(value As String)
                SetCmkTxt(value)
            End Set
        End Property
        Public Property SharedCmkVisible As Boolean
            Get
                Return cmkGraph.Visible
            End Get
            Set(value As Boolean)
                cmkGraph.Visible = value
            End Set
        End Property
        Public Property SharedTxt As String
            Get
                Return txtValue.Text
            End Get
            Set(value As String)
                txtValue.Text = value
            End Set
        End Property

        ''' <summary>Shows or hides the parts: value check list, class combo, value box, series combo, period combo.</summary>
        Public Sub SetDesignVisible(owner As Object, cmkVisible As Boolean, cmbVisible As Boolean, txtVisible As Boolean, optionVisible As Boolean, gubunVisible As Boolean)
            cmkGraph.Visible = cmkVisible
            cmbGraph.Visible = cmbVisible
            pnlTxt.Visible = txtVisible
            cmbOption.Visible = optionVisible
            cmbGubun.Visible = gubunVisible
        End Sub

        Public Sub chkGraphVisible(visible As Boolean)
            chkGraph.Enabled = visible
            If Not visible Then chkGraph.Checked = False
        End Sub

        Private Shared Function Shown(c As ComboBox, prompt As String) As String
            If c.SelectedIndex < 0 Then Return prompt
            Return c.Text
        End Function

        Private Shared Sub Prompt(c As ComboBox, ByRef store As String, value As String)
            store = If(value, "")
            Dim i = c.Items.IndexOf(store)
            c.SelectedIndex = i
        End Sub

        Public Function GetCmbGubunTxt() As String
            Return Shown(cmbGubun, _cmbGubunPrompt)
        End Function
        Public Sub SetCmbGubunTxt(value As String)
            Prompt(cmbGubun, _cmbGubunPrompt, value)
        End Sub
        Public Function GetCmbGubunVisible() As Boolean
            Return cmbGubun.Visible
        End Function
        Public Sub cmbGubunItemAdd(items As String())
            cmbGubun.Items.Clear()
            cmbGubun.Items.AddRange(items)
        End Sub

        Public Function GetCmbTXT() As String
            Return Shown(cmbGraph, _cmbGraphPrompt)
        End Function
        Public Sub SetCmbTxt(value As String)
            Prompt(cmbGraph, _cmbGraphPrompt, value)
        End Sub
        Public Sub cmbMyungItemClear()
            cmbGraph.Items.Clear()
        End Sub
        Public Sub cmbGraphItemsAdd(items As String())
            cmbGraph.Items.AddRange(items)
        End Sub

        Public Function GetCmbOptionTxt() As String
            Return Shown(cmbOption, _optionPrompt)
        End Function
        Public Sub SetCmbOptionTxt(value As String)
            Prompt(cmbOption, _optionPrompt, value)
        End Sub
        ''' <summary>Whether the series combo is shown.</summary>
        Public Function SetCmbOptionVisible() As Boolean
            Return cmbOption.Visible
        End Function
        Public Sub cmbOptionItemAdd(items As String())
            cmbOption.Items.Clear()
            cmbOption.Items.AddRange(items)
        End Sub

        Public Function GetCmkTxt() As String
            If cmkGraph.SelectedArr.Length = 0 Then Return _cmkPrompt
            Return cmkGraph.Text
        End Function
        Public Sub SetCmkTxt(value As String)
            _cmkPrompt = If(value, "")
            If cmkGraph.SelectedArr.Length = 0 Then cmkGraph.Text = _cmkPrompt
        End Sub
        Public Function GetcmkVisible() As Boolean
            Return cmkGraph.Visible
        End Function
        Public Sub cmkGraphItemAdd(text As String, values As Object())
            cmkGraph.Items.Add(text, values)
        End Sub
        Public Sub cmkValueItemClear()
            cmkGraph.Items.Clear()
            cmkGraph.Text = _cmkPrompt
        End Sub
        Public Sub SetCmkLocation(x As Integer, y As Integer)
            cmkGraph.Location = New Point(x, y)
        End Sub

        Public Function GetTxt() As String
            Return txtValue.Text
        End Function
        Public Sub SetpnlTxt(x As Integer, y As Integer)
            pnlTxt.Location = New Point(x, y)
        End Sub

        Public Sub SetMeSize(width As Integer, height As Integer)
            Size = New Size(width, height)
        End Sub
    End Class
End Namespace
