' Stand-in for GrapeCity InputMan cell types for Spread (GrapeCity.Win.Spread.InputMan.CellType): a text box cell
' and a date/time cell built from fields, both with shortcut keys, plugged into the stand-in FarPoint sheet.
Imports FarPoint.Win.Spread.CellType

Namespace GrapeCity.Win.Spread.InputMan.CellType

    ''' <summary>A key and the name of the action it runs while the cell is edited.</summary>
    Public Class ShortcutDictionaryEntry
        Friend ReadOnly Key As Keys
        Friend ReadOnly Value As String
        Public Sub New(key As Keys, value As String)
            Me.Key = key : Me.Value = value
        End Sub
    End Class

    Public Class ShortcutDictionary
        Inherits List(Of ShortcutDictionaryEntry)
        Public Overloads Sub AddRange(entries As ShortcutDictionaryEntry())
            If entries IsNot Nothing Then MyBase.AddRange(entries)
        End Sub
        Friend Function ActionFor(key As Keys) As String
            Dim e = Me.FirstOrDefault(Function(x) x.Key = key)
            Return If(e Is Nothing, Nothing, e.Value)
        End Function
    End Class

    Friend Module ShortcutRunner
        ''' <summary>Hooks the shortcut keys onto an editor; 'now' gives the text SetNow puts in.</summary>
        Public Sub Attach(editor As Control, keys As ShortcutDictionary, now As Func(Of String))
            If editor Is Nothing OrElse keys Is Nothing Then Return
            AddHandler editor.KeyDown,
                Sub(s, e)
                    Dim act = keys.ActionFor(e.KeyData)
                    If act Is Nothing Then Return
                    ' In this stub, keys mapped to any action other than clearing or setting the
                    ' current time do nothing, while InputMan's editors also run the other
                    ' shortcut actions they define.
                    Select Case act
                        Case "ShortcutClear", "Clear"
                            editor.Text = "" : e.Handled = True : e.SuppressKeyPress = True
                        Case "SetNow"
                            If now IsNot Nothing Then editor.Text = now() : e.Handled = True : e.SuppressKeyPress = True
                    End Select
                End Sub
        End Sub
    End Module

    Public Class GcTextBoxCellType
        Inherits TextCellType
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property ClearCollection As Boolean
        Public ReadOnly Property ShortcutKeys As New ShortcutDictionary()

        Protected Overrides Function CreateEditor() As Control
            Dim ed = MyBase.CreateEditor()
            ShortcutRunner.Attach(ed, ShortcutKeys, Nothing)
            Return ed
        End Function
    End Class

    Public Class GcDateTimeCellType
        Inherits DateTimeCellType
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property ClearCollection As Boolean
        Public Property PromptChar As Char = "_"c
        Public ReadOnly Property ShortcutKeys As New ShortcutDictionary()
        Public ReadOnly Property Fields As New Fields.DateFieldCollection()

        Protected Overrides ReadOnly Property FormatPattern As String
            Get
                If Fields.Count = 0 Then Return MyBase.FormatPattern
                Return String.Concat(Fields.Select(Function(f) f.Pattern))
            End Get
        End Property

        Protected Overrides Function CreateEditor() As Control
            Dim ed = MyBase.CreateEditor()
            ShortcutRunner.Attach(ed, ShortcutKeys, Function() Format(Date.Now))
            Return ed
        End Function

        ''' <summary>Digits typed into the fields (e.g. "0930" for HH:mm) fill them; the literals are the editor's own.</summary>
        Public Overrides Function Parse(text As String) As Object
            Dim d As Date
            Dim digits = String.Concat(Fields.Where(Function(f) TypeOf f IsNot Fields.DateLiteralFieldInfo).Select(Function(f) f.Pattern))
            If digits <> "" AndAlso Date.TryParseExact(text, digits, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) Then Return d
            Return MyBase.Parse(text)
        End Function
    End Class

End Namespace

Namespace GrapeCity.Win.Spread.InputMan.CellType.Fields

    ''' <summary>One part of a date/time display (hour, minute, a literal...).</summary>
    Public MustInherit Class DateFieldInfo
        Friend MustOverride ReadOnly Property Pattern As String
    End Class

    Public Class DateHourFieldInfo
        Inherits DateFieldInfo
        Friend Overrides ReadOnly Property Pattern As String
            Get
                Return "HH"
            End Get
        End Property
    End Class

    Public Class DateMinuteFieldInfo
        Inherits DateFieldInfo
        Friend Overrides ReadOnly Property Pattern As String
            Get
                Return "mm"
            End Get
        End Property
    End Class

    Public Class DateLiteralFieldInfo
        Inherits DateFieldInfo
        Public Property Text As String = ""
        Friend Overrides ReadOnly Property Pattern As String
            Get
                Return "'" & If(Text, "").Replace("'", "\'") & "'"
            End Get
        End Property
    End Class

    Public Class DateFieldCollection
        Inherits List(Of DateFieldInfo)
        Public Overloads Sub AddRange(fields As DateFieldInfo())
            If fields IsNot Nothing Then MyBase.AddRange(fields)
        End Sub
    End Class

End Namespace

Namespace GrapeCity.Win.PluginInputMan
    ''' <summary>Placeholder so the imported plug-in namespace exists.</summary>
    Friend Class NamespaceMarker
    End Class
End Namespace
