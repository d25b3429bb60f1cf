' Stand-in for the maker's shared nursing/history screens library ComPublic (frmHistorys,
' frmNurseRecords, frmVital, frmIOSheet, frmJdIb, clsComPublic). These are whole screens of another
' product part; here they are plain user controls that keep the patient context they are given and
' show it, so the hosting forms run. Written from the calls in src/, not from the original.
Namespace ComPublic

    ''' <summary>Common base: a user control that shows the current patient context as text.</summary>
    Public Class ComPublicPanel
        Inherits UserControl

        Protected ReadOnly Info As New Label With {.Dock = DockStyle.Fill, .AutoSize = False}
        Protected ReadOnly Values As New Dictionary(Of String, Object)

        Public Sub New()
            Controls.Add(Info)
        End Sub

        Protected Sub SetValues(ParamArray pairs() As Object)
            For i = 0 To pairs.Length - 2 Step 2
                Values(CStr(pairs(i))) = pairs(i + 1)
            Next
            ShowValues()
        End Sub

        Protected Sub ShowValues()
            Info.Text = String.Join(vbCrLf, Values.Select(Function(kv) kv.Key & " : " & CStr(If(kv.Value, "") & "")))
        End Sub

        ''' <summary>Clears the patient context.</summary>
        Public Sub HistoryClear()
            Values.Clear()
            Info.Text = ""
        End Sub
    End Class

    ''' <summary>Patient history list (stand-in).</summary>
    Public Class frmHistorys
        Inherits ComPublicPanel

        Private _searching As Boolean
        Public Property OperationMode As FarPoint.Win.Spread.OperationMode = FarPoint.Win.Spread.OperationMode.Normal

        Public Sub Environment_Setting()
        End Sub

        Public Sub ClickEventRemoveAll()
        End Sub

        Public Sub SetOperationMode(mode As FarPoint.Win.Spread.OperationMode)
            OperationMode = mode
        End Sub

        ''' <summary>Sets the patient whose history is shown.</summary>
        Public Sub FirstSetting(usr As Object, saup As String, chart As String, ymd As String, weibgu As String,
                                jinchal As String, Optional bAll As Boolean = False)
            SetValues("user", If(usr Is Nothing, "", CallByNameSafe(usr, "Name")), "saup", saup, "chart", chart,
                      "ymd", ymd, "weibgu", weibgu, "jinchal", jinchal)
        End Sub

        ''' <summary>Starts a history search from the date in args (an object with Ymd).</summary>
        Public Sub mSearch(args As Object)
            _searching = True
            If args IsNot Nothing Then SetValues("search", CallByNameSafe(args, "Ymd"))
            _searching = False
        End Sub

        ''' <summary>Cancels a running search.</summary>
        Public Sub mCancel()
            _searching = False
        End Sub

        Friend Shared Function CallByNameSafe(o As Object, name As String) As Object
            Try
                Return CallByName(o, name, CallType.Get)
            Catch
                Return ""
            End Try
        End Function
    End Class

    ''' <summary>Nursing records screen (stand-in). ganhoGubun is the nursing unit kind.</summary>
    Public Class frmNurseRecords
        Inherits ComPublicPanel

        Public Property ContextMenuDisplay As Boolean = True
        Public ReadOnly Property GanhoGubun As Integer

        Public Sub New(ganhoGubun As Integer)
            MyBase.New()
            Me.GanhoGubun = ganhoGubun
        End Sub

        Public Sub Environment_Setting(bEdit As Boolean, usr As Object, emrSign As Object, emrSignFile As Object,
                                       emrSignAuto As Object, mainLink As Object, saup As String, weibgu As String,
                                       chart As String, suname As String, yuhyung As String, ymd As String,
                                       jinchal As String, sex As String, age As Object, ibymd As String,
                                       teymd As String, bsCode As String, etc As String)
            SetValues("saup", saup, "weibgu", weibgu, "chart", chart, "suname", suname, "yuhyung", yuhyung,
                      "ymd", ymd, "jinchal", jinchal, "sex", sex, "age", age, "ibymd", ibymd, "teymd", teymd,
                      "bsCode", bsCode)
        End Sub

        ''' <summary>Shows the records of the date ymd.</summary>
        Public Sub History(ymd As String, b1 As Boolean, b2 As Boolean)
            SetValues("history", ymd)
        End Sub

        ''' <summary>History for the nursing unit kind 1.</summary>
        Public Sub History1(ymd As String, b1 As Boolean, b2 As Boolean, b3 As Boolean)
            SetValues("history", ymd)
        End Sub
    End Class

    ''' <summary>Vital signs screen (stand-in).</summary>
    Public Class frmVital
        Inherits ComPublicPanel

        Public Sub Environment_Setting(usr As Object, emrSign As Object, emrSignAuto As Object, saup As String,
                                       ymd As String, chart As String, suname As String, yuhyung As String,
                                       jinchal As String, ibymd As String, bsCode As String, age As Object,
                                       sex As String, etc As String)
            SetValues("saup", saup, "ymd", ymd, "chart", chart, "suname", suname, "yuhyung", yuhyung,
                      "jinchal", jinchal, "ibymd", ibymd, "bsCode", bsCode, "age", age, "sex", sex)
        End Sub

        Public Sub History(ymd As String, bReload As Boolean)
            SetValues("history", ymd)
        End Sub
    End Class

    ''' <summary>Intake/output sheet screen (stand-in).</summary>
    Public Class frmIOSheet
        Inherits ComPublicPanel

        Public Sub Environment_Setting(usr As Object, saup As String, ymd As String, chart As String, suname As String,
                                       yuhyung As String, jinchal As String, ibymd As String, bsCode As String,
                                       age As Object, sex As String, etc As String)
            SetValues("saup", saup, "ymd", ymd, "chart", chart, "suname", suname, "yuhyung", yuhyung,
                      "jinchal", jinchal, "ibymd", ibymd, "bsCode", bsCode, "age", age, "sex", sex)
        End Sub

        Public Sub IOSheetLoad_History(ymd As String, bReload As Boolean)
            SetValues("history", ymd)
        End Sub
    End Class

    Public Class frmJdIb
        ''' <summary>Splits an ich etc4 value "text|colour" into {text, Color}; the colour is an ARGB
        ''' number or a colour name, white when missing.</summary>
        Public Shared Function IchEtc4ToArray(etc4 As String) As Object()
            Dim parts = (etc4 & "").Split("|"c)
            Dim txt As String = parts(0).Trim()
            Dim col As Color = Color.White
            If parts.Length > 1 Then
                Dim c = parts(1).Trim()
                Dim n As Integer
                If Integer.TryParse(c, n) Then
                    col = Color.FromArgb(n)
                ElseIf c <> "" Then
                    Dim named = Color.FromName(c)
                    If named.IsKnownColor Then col = named
                End If
            End If
            Return New Object() {txt, col}
        End Function
    End Class

    Public Class clsComPublic
        ''' <summary>Opens the reading (pandok) screen for a test (stand-in: shows the request).</summary>
        Public Sub PandokShow(usr As Object, saup As String, weibgu As String, chart As String, yuhyung As String,
                              ymd As String, byungsil As String, jinchal As String, gubun As String, myung As String)
            MessageBox.Show($"{chart}-{yuhyung} {ymd} {myung}", "판독", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
    End Class

End Namespace
