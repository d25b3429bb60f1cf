' Stand-in for the maker's control library (cspControls): ComboCheckList, a drop-down text box (a
' DotNetBar TextBoxDropDown, as the screens cast it) whose drop-down is a list of check boxes. Each
' item has a caption and an array of values; the Selected* members return the chosen value column
' of the checked items.
Imports System.ComponentModel

Namespace cspControls

    ''' <summary>
    ''' Imitates a drop-down check list by laying its own read-only TextBox and drop, clear and
    ''' custom Buttons over the base control; the CtlInputButton settings reach those buttons only
    ''' through their Changed callbacks into SyncButtons. Clicking the text or drop button opens a
    ''' CheckedListBox built fresh from Items each time. Each check writes back to its CheckItem,
    ''' rebuilds the text through RefreshText by the Set_AutoText mode and raises
    ''' Set_SelectedIndexChanged. The SelectedArr and SelectedValue members read one value column of
    ''' the checked items through ValuesAt, and the SelectedArr setters raise no change event.
    ''' </summary>
    Public Class ComboCheckList
        Inherits DevComponents.DotNetBar.Controls.TextBoxDropDown

        ''' <summary>What the text part shows for the checked items.</summary>
        Public Enum Set_AutoTextValues
            None
            Text
            First
            N_A
            Value2
        End Enum

        Public Class CheckItem
            Public Property Text As String
            Public Property Values As Object()
            Public Property Checked As Boolean
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Class ItemCollection
            Inherits System.Collections.ObjectModel.Collection(Of CheckItem)
            Friend Owner As ComboCheckList
            Public Overloads Function Add(text As String, values As Object()) As CheckItem
                Dim it As New CheckItem With {.Text = text, .Values = If(values, New Object() {text})}
                MyBase.Add(it)
                Return it
            End Function
            Public Overloads Function Add(text As String) As CheckItem
                Return Add(text, New Object() {text})
            End Function
            Protected Overrides Sub ClearItems()
                MyBase.ClearItems()
                Owner?.RefreshText()
            End Sub
        End Class

        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill, .ReadOnly = True, .BackColor = SystemColors.Window}
        Private ReadOnly btnDrop As New Button With {.Dock = DockStyle.Right, .Width = 20, .Text = "▼", .FlatStyle = FlatStyle.Flat, .TabStop = False}
        Private ReadOnly btnClear As New Button With {.Dock = DockStyle.Right, .Width = 20, .Text = "×", .FlatStyle = FlatStyle.Flat, .TabStop = False, .Visible = False}
        Private ReadOnly btnCustom As New Button With {.Dock = DockStyle.Right, .Width = 36, .FlatStyle = FlatStyle.Flat, .TabStop = False, .Visible = False}
        Private _autoText As Set_AutoTextValues = Set_AutoTextValues.Text

        Public Event ButtonCustomClick As EventHandler
        Public Event Set_SelectedIndexChanged As EventHandler
        Public Event Set_ButtonClearClick As CancelEventHandler

        Public ReadOnly Property Items As New ItemCollection
        Public ReadOnly Property BackgroundStyle As New CtlElementStyle
        Public ReadOnly Property ButtonDropDown As New CtlInputButton With {.Visible = True}
        Public ReadOnly Property ButtonClear As New CtlInputButton
        Public ReadOnly Property ButtonCustom As New CtlInputButton
        Public Property Style As Object
        Public Property Set_DropDownHeight As Integer = 200
        Public Property Set_TextSeparator As String = ","
        Public Property [ReadOnly] As Boolean

        Public Sub New()
            Items.Owner = Me
            Controls.Add(txt)
            Controls.Add(btnClear)
            Controls.Add(btnCustom)
            Controls.Add(btnDrop)
            Height = 21
            ButtonDropDown.Changed = AddressOf SyncButtons
            ButtonClear.Changed = AddressOf SyncButtons
            ButtonCustom.Changed = AddressOf SyncButtons
            AddHandler btnDrop.Click, Sub(s, e) ShowDropDown()
            AddHandler txt.Click, Sub(s, e) ShowDropDown()
            AddHandler btnCustom.Click, Sub(s, e) RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            AddHandler btnClear.Click, Sub(s, e)
                                           Dim ce As New CancelEventArgs
                                           RaiseEvent Set_ButtonClearClick(Me, ce)
                                           If Not ce.Cancel Then CheckAll(False)
                                       End Sub
        End Sub

        Private Sub SyncButtons()
            btnDrop.Visible = ButtonDropDown.Visible
            btnClear.Visible = ButtonClear.Visible
            btnCustom.Visible = ButtonCustom.Visible
            btnCustom.Text = ButtonCustom.Caption("…")
        End Sub

        Public Property Set_AutoText As Set_AutoTextValues
            Get
                Return _autoText
            End Get
            Set(value As Set_AutoTextValues)
                _autoText = value
                RefreshText()
            End Set
        End Property

        <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return txt.Text
            End Get
            Set(value As String)
                txt.Text = If(value, "")
            End Set
        End Property

        Private Sub ShowDropDown()
            If [ReadOnly] OrElse Items.Count = 0 Then Exit Sub
            Dim list As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None, .IntegralHeight = False}
            For Each it In Items
                list.Items.Add(it, it.Checked)
            Next
            list.Size = New Size(Math.Max(Width, 120), Math.Min(Set_DropDownHeight, Math.Max(40, Items.Count * 18 + 6)))
            AddHandler list.ItemCheck, Sub(s, e)
                                           Items(e.Index).Checked = (e.NewValue = CheckState.Checked)
                                           RefreshText()
                                           RaiseEvent Set_SelectedIndexChanged(Me, EventArgs.Empty)
                                       End Sub
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            dd.Items.Add(New ToolStripControlHost(list) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = list.Size})
            dd.Show(Me, New Point(0, Height))
        End Sub

        Friend Sub RefreshText()
            Dim chk = Items.Where(Function(i) i.Checked).ToList()
            Select Case _autoText
                Case Set_AutoTextValues.None
                    Exit Sub
                Case Set_AutoTextValues.First
                    txt.Text = If(chk.Count = 0, "", chk(0).Text & If(chk.Count > 1, " 외 " & (chk.Count - 1) & "건", ""))
                Case Set_AutoTextValues.N_A
                    txt.Text = If(chk.Count = 0, "", If(chk.Count = Items.Count, "전체", chk.Count & "개 선택"))
                Case Set_AutoTextValues.Value2
                    txt.Text = String.Join(Set_TextSeparator, chk.Select(Function(i) CStr(If(i.Values.Length > 1, i.Values(1), i.Values(0)))))
                Case Else
                    txt.Text = String.Join(Set_TextSeparator, chk.Select(Function(i) i.Text))
            End Select
        End Sub

        Private Function ValuesAt(index As Integer, allIfNone As Boolean) As Object()
            Dim src = Items.Where(Function(i) i.Checked)
            If allIfNone AndAlso Not src.Any() Then src = Items
            Return src.Select(Function(i) If(index < i.Values.Length, i.Values(index), Nothing)).ToArray()
        End Function

        ''' <summary>Checks or unchecks every item.</summary>
        Public Sub CheckAll(check As Boolean)
            For Each it In Items
                it.Checked = check
            Next
            RefreshText()
            RaiseEvent Set_SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>First value of each checked item; setting checks the items whose first value is in the array (Nothing clears).</summary>
        Public Property SelectedArr As String()
            Get
                Return ValuesAt(0, False).Select(Function(v) CStr(If(v, ""))).ToArray()
            End Get
            Set(value As String())
                For Each it In Items
                    it.Checked = value IsNot Nothing AndAlso value.Contains(CStr(it.Values(0)))
                Next
                RefreshText()
            End Set
        End Property

        ''' <summary>Get: the values in the given value column of the checked items. Set True/False: checks
        ''' or unchecks the item at that position; set an array: checks the items whose value is in it.</summary>
        Public Property SelectedArr(index As Integer) As Object
            Get
                Return ValuesAt(index, False).Select(Function(v) CStr(If(v, ""))).ToArray()
            End Get
            Set(value As Object)
                If TypeOf value Is Boolean Then
                    If index >= 0 AndAlso index < Items.Count Then Items(index).Checked = CBool(value)
                Else
                    Dim arr = TryCast(value, IEnumerable)
                    Dim wanted = If(arr Is Nothing, New List(Of String), arr.Cast(Of Object).Select(Function(v) CStr(v)).ToList())
                    For Each it In Items
                        it.Checked = index < it.Values.Length AndAlso wanted.Contains(CStr(it.Values(index)))
                    Next
                End If
                RefreshText()
            End Set
        End Property

        ''' <summary>The values in a value column of the checked items; with allIfNone, of every item when none is checked.</summary>
        Public ReadOnly Property SelectedArr(index As Integer, allIfNone As Boolean) As String()
            Get
                Return ValuesAt(index, allIfNone).Select(Function(v) CStr(If(v, ""))).ToArray()
            End Get
        End Property

        Public ReadOnly Property SelectedValue As Object()
            Get
                Return ValuesAt(0, False)
            End Get
        End Property

        Public ReadOnly Property SelectedValue(index As Integer, allIfNone As Boolean) As Object()
            Get
                Return ValuesAt(index, allIfNone)
            End Get
        End Property
    End Class

    Public Module ComboCheckListExtensions
        ''' <summary>The first value of each checked item (same as SelectedArr).</summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function Get_SelectedArr(c As ComboCheckList) As String()
            Return c.SelectedArr
        End Function
    End Module
End Namespace
