' Stands in for the maker's shared library cspModCommon: the hand-written members of some row
' models (meal columns of besiklist, the right/left values of glasses). Written from the callers.
Imports System.Reflection

Namespace cspModCommon

    Partial Public Class BesikListModel
        Private Function Meal(which As String, name As String) As String
            Dim p = Me.GetType().GetProperty($"{which}_{name}", BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing Then Return ""
            Return If(p.GetValue(Me, Nothing), "").ToString()
        End Function

        ''' <summary>The check of meal <paramref name="meal"/> (b, l, d, k: columns bl_&lt;meal&gt;_chk …).</summary>
        Public ReadOnly Property chk(meal As String) As String
            Get
                Return Me.Meal(meal, "chk")
            End Get
        End Property
        Public ReadOnly Property name(meal As String) As String
            Get
                Return Me.Meal(meal, "name")
            End Get
        End Property
        Public ReadOnly Property bname(meal As String) As String
            Get
                Return Me.Meal(meal, "bname")
            End Get
        End Property
        Public ReadOnly Property calory(meal As String) As String
            Get
                Return Me.Meal(meal, "calory")
            End Get
        End Property
        Public ReadOnly Property memo(meal As String) As String
            Get
                Return Me.Meal(meal, "memo")
            End Get
        End Property
    End Class

    Partial Public Structure GlassesModel
        ''' <summary>The right-eye and left-eye parts of a stored value "right/left".</summary>
        Public Shared Function GetRightAndLeft(value As Object) As String()
            Dim s = If(value Is Nothing, "", value.ToString())
            Dim i = s.IndexOf("/"c)
            If i < 0 Then Return {s.Trim(), ""}
            Return {s.Substring(0, i).Trim(), s.Substring(i + 1).Trim()}
        End Function

        ''' <summary>The stored form "right/left" of the two values.</summary>
        Public Shared Function GetValue(right As Object, left As Object) As String
            Return $"{If(right, "").ToString().Trim()}/{If(left, "").ToString().Trim()}"
        End Function

        ''' <summary>True when both prescriptions hold the same values and sign (the row number aside).</summary>
        Public Shared Function IsEqual(a As GlassesModel, b As GlassesModel) As Boolean
            For Each p In GetType(GlassesModel).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 OrElse p.Name = "SignImage" OrElse p.Name.Equals("auto", StringComparison.OrdinalIgnoreCase) Then Continue For
                If p.PropertyType IsNot GetType(String) Then Continue For
                If Not String.Equals(If(CStr(p.GetValue(a, Nothing)), ""), If(CStr(p.GetValue(b, Nothing)), "")) Then Return False
            Next
            Return If(a.sign, New Byte() {}).SequenceEqual(If(b.sign, New Byte() {}))
        End Function
    End Structure

End Namespace

Namespace cspModCommon

    Partial Public Class YkModel
        ''' <summary>The bookings (table yk) of day <paramref name="ymd"/> that are not cancelled, by time.</summary>
        Public Shared Function GetOperations(ymd As String) As List(Of YkModel)
            Return TableRows(Of YkModel)("yk", "*", $"AND yk_ykymd = '{SqlStr(ymd)}' AND (yk_dc = '' OR yk_dc IS NULL OR yk_dc <> '1') ORDER BY yk_yktime")
        End Function
    End Class

    ''' <summary>Settings of the embedded web browser of the outside-lab screens.</summary>
    Public NotInheritable Class CsChromiumWebBrowser
        ''' <summary>Prepares the folder the browser's downloads go to (outlab\download beside the program).</summary>
        Public Shared Sub FileDownload()
            IO.Directory.CreateDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outlab", "download"))
        End Sub

        ''' <summary>Where a browser saves the files it downloads.</summary>
        Public Class DownLoadHandler
            Public ReadOnly Property Folder As String
            Public Sub New(folder As String)
                Me.Folder = folder
                IO.Directory.CreateDirectory(folder)
            End Sub
        End Class
    End Class

End Namespace
