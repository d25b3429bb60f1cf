' Stand-in for the combo-box helpers src imports from the DevExpressLib namespaces, written from
' their callers: items carry a value and a text; AddItem adds one, GetValue/GetValues read the
' chosen values and SetValue chooses the item with a value.
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors

Namespace DevExpressLib.ComboBoxEditL

    ''' <summary>A combo box item: Value is what the code reads, Text what the list shows.</summary>
    Public Class ComboBoxEditItem
        Public Sub New(value As Object, text As String)
            Me.Value = value
            Me.Text = text
        End Sub

        Public ReadOnly Property Value As Object
        Public ReadOnly Property Text As String

        Public Overrides Function ToString() As String
            Return If(Text, "")
        End Function
    End Class

    ''' <summary>A ComboBoxEdit whose items are added with AddItem.</summary>
    Public Class ComboBoxEditL
        Inherits ComboBoxEdit
    End Class

    Public Module Extensions

        ''' <summary>Adds an item with a value and the text shown for it.</summary>
        <Extension>
        Public Sub AddItem(combo As ComboBoxEdit, value As Object, text As String)
            combo.Properties.Items.Add(New ComboBoxEditItem(value, text))
        End Sub

        ''' <summary>The value of the chosen item (for a plain item, its text); "" when none.</summary>
        <Extension>
        Public Function GetValue(combo As ComboBoxEdit) As String
            Dim item = combo.SelectedItem
            If item Is Nothing Then Return ""
            Dim vi = TryCast(item, ComboBoxEditItem)
            If vi IsNot Nothing Then Return If(vi.Value?.ToString(), "")
            Return item.ToString()
        End Function

        ''' <summary>Chooses the item whose value is value; none when there is no such item.</summary>
        <Extension>
        Public Sub SetValue(combo As ComboBoxEdit, value As Object)
            Dim wanted As String = If(value?.ToString(), "")
            For i = 0 To combo.Properties.Items.Count - 1
                Dim item = combo.Properties.Items(i)
                Dim vi = TryCast(item, ComboBoxEditItem)
                Dim v As String = If(vi IsNot Nothing, If(vi.Value?.ToString(), ""), If(item?.ToString(), ""))
                If v = wanted Then
                    combo.SelectedIndex = i
                    Return
                End If
            Next
            combo.SelectedIndex = -1
        End Sub

    End Module

End Namespace

Namespace DevExpressLib.CheckedComboBoxEditL

    Public Module Extensions

        ''' <summary>Adds an item with a value and the text shown for it.</summary>
        <Extension>
        Public Sub AddItem(combo As CheckedComboBoxEdit, value As Object, description As String)
            combo.Properties.Items.Add(value, description)
        End Sub

        ''' <summary>The values of the checked items, as text.</summary>
        <Extension>
        Public Function GetValues(combo As CheckedComboBoxEdit) As List(Of String)
            Return combo.Properties.Items.GetCheckedValues().Select(Function(v) If(v?.ToString(), "")).ToList()
        End Function

    End Module

End Namespace
