' Stands in for the maker's shared library cspModCommon: further classes the screens use (basic
' exams kc, bed-history look-ups, meal-code colours, signature certificates, progress bars).
' Written from the callers in src/.
Imports cspVarSetup

Namespace cspModCommon

    ''' <summary>The latest bed rows (table bsh) of many patients, read once.</summary>
    Partial Public Class BshData
        Public Class Find
            Private _columns As String = "*"
            Private _charts As String() = {}
            Private _rows As List(Of BshModel) = Nothing

            Public Sub SetFromQuery(columns As String)
                _columns = columns
                _rows = Nothing
            End Sub
            Public Sub SetCodeArray(charts As String())
                _charts = If(charts, New String() {}).Where(Function(c) Not String.IsNullOrEmpty(c)).Distinct().ToArray()
                _rows = Nothing
            End Sub
            ''' <summary>Reads the rows of the charts given (once).</summary>
            Public Sub SetData()
                If _rows IsNot Nothing Then Return
                If _charts.Length = 0 Then _rows = New List(Of BshModel) : Return
                Dim cols = _columns
                If cols.Trim() <> "*" AndAlso Not cols.ToLower().Contains("bsh_ymd") Then cols &= ", bsh_ymd"
                If cols.Trim() <> "*" AndAlso Not cols.ToLower().Contains("bsh_chart") Then cols &= ", bsh_chart"
                _rows = TableRows(Of BshModel)("bsh", cols, $"AND bsh_chart IN ('{String.Join("','", _charts.Select(Function(c) SqlStr(c)))}') ORDER BY bsh_chart, bsh_ymd DESC")
            End Sub
            ''' <summary>The bed row of <paramref name="chart"/> valid on <paramref name="ymd"/> (an empty row when none).</summary>
            Public Function GetModel(chart As String, ymd As String) As BshModel
                If _rows Is Nothing Then SetData()
                Dim r = _rows.FirstOrDefault(Function(x) x.chart = chart AndAlso String.CompareOrdinal(If(x.ymd, ""), If(ymd, "")) <= 0)
                Return If(r, EmptyModel(Of BshModel)())
            End Function
        End Class
    End Class

    ''' <summary>The meal codes (table besikcode) and their colours.</summary>
    Public NotInheritable Class BesikCodeData
        ''' <summary>The colours of the meal codes (bc_secode → bc_etc2, a colour as ColorFromArgb_Str reads it).</summary>
        Public Class Display
            Private ReadOnly _colors As New Dictionary(Of String, Color)(StringComparer.OrdinalIgnoreCase)

            Public Sub New(Optional ymd As String = "")
                Try
                    For Each r As DataRow In My_SELECT(myCon, "SELECT bc_gubun, bc_secode, bc_etc2 FROM besikcode", WSREC.DBDir).Rows
                        Dim c = TrimStr(r("bc_etc2"))
                        If c <> "" Then _colors(TrimStr(r("bc_secode"))) = ColorFromArgb_Str(c)
                    Next
                Catch ex As Exception
                    ErrLog2("BesikCodeData.Display: " & ex.Message)
                End Try
            End Sub

            ''' <summary>Colours <paramref name="cell"/> with the colour of meal code <paramref name="code"/> (none: unchanged).</summary>
            Public Shared Sub SetCellBackColor(display As Display, cell As Object, code As String)
                If display Is Nothing OrElse cell Is Nothing Then Return
                Dim c As Color
                If display._colors.TryGetValue(If(code, "").Trim(), c) Then cell.BackColor = c
            End Sub
        End Class
    End Class

    ''' <summary>One basic-exam row (table kc): day, time, the ten exam values.</summary>
    Public Class KcModel
        Public Property chart As String = ""
        Public Property ymd As String = ""
        Public Property kctime As String = ""
        Public Property username As String = ""
        Public Property Values As String() = Enumerable.Repeat("", 11).ToArray()
    End Class

    ''' <summary>Basic exams (table kc: kc_chart, kc_ymd, kc_kctime, kc_1 … kc_10, kc_username) shown in a grid
    ''' whose columns are tagged 검사일자, 시간, kc1 … kc10, UserName.</summary>
    Public NotInheritable Class KcData
        Friend Shared Function ReadRows(chart As String) As List(Of KcModel)
            Dim list As New List(Of KcModel)
            For Each r As DataRow In SelectP("SELECT * FROM kc WHERE kc_chart = @p0 ORDER BY kc_ymd DESC, kc_kctime DESC", WSREC.DBDir, If(chart, "")).Rows
                Dim m As New KcModel With {.chart = TrimStr(r("kc_chart")), .ymd = TrimStr(r("kc_ymd")), .kctime = TrimStr(r("kc_kctime")), .username = TrimStr(r("kc_username"))}
                For i = 1 To 10
                    m.Values(i) = TrimStr(r("kc_" & i))
                Next
                list.Add(m)
            Next
            Return list
        End Function

        ''' <summary>The basic exams of a patient, newest first.</summary>
        Public Shared Function GetDisplayList(chart As String) As List(Of KcModel)
            Return ReadRows(chart)
        End Function

        Friend Shared Function ColumnByTag(sheet As Object, tag As String) As Integer
            For c = 0 To CInt(sheet.ColumnCount) - 1
                Dim t = sheet.Columns(c).Tag
                If t IsNot Nothing AndAlso String.Equals(t.ToString(), tag, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return -1
        End Function

        Friend Shared Function Signature(rows As IEnumerable(Of KcModel)) As String
            Return String.Join(vbLf, rows.Select(Function(m) m.ymd & "|" & m.kctime & "|" & String.Join("|", m.Values.Skip(1))))
        End Function

        Public NotInheritable Class View
            ''' <summary>Writes the rows into the grid from row <paramref name="startRow"/> - 1 on and remembers what was loaded.</summary>
            Public Shared Sub SetSheetData(sheet As Object, rows As List(Of KcModel), Optional startRow As Integer = 1)
                Dim r = Math.Max(0, startRow - 1)
                Dim cYmd = ColumnByTag(sheet, "검사일자"), cTime = ColumnByTag(sheet, "시간"), cUser = ColumnByTag(sheet, "UserName")
                For Each m In rows
                    If r >= CInt(sheet.RowCount) Then sheet.RowCount = r + 1
                    If cYmd >= 0 Then sheet.Cells(r, cYmd).Value = sFormat(m.ymd, "0000-00-00")
                    If cTime >= 0 Then sheet.Cells(r, cTime).Value = sFormat(m.kctime, "00:00")
                    If cUser >= 0 Then sheet.Cells(r, cUser).Value = m.username
                    For i = 1 To 10
                        Dim c = ColumnByTag(sheet, "kc" & i)
                        If c >= 0 Then sheet.Cells(r, c).Value = m.Values(i)
                    Next
                    r += 1
                Next
                sheet.Tag = "kc:" & Signature(rows)
            End Sub

            ''' <summary>Shows a value that is not a number in red (a typing slip), a number in black.</summary>
            Public Shared Sub SetDisplayFontColorAsOption(sheet As Object, row As Integer, col As Integer, label As String, value As String)
                sheet.Cells(row, col).ForeColor = If(IsNumeric(value) OrElse value.Contains("/"), Color.Black, Color.Red)
            End Sub
        End Class

        ''' <summary>Saves what the grid holds for a patient.</summary>
        Public Class SpreadSave
            Private ReadOnly _sheet As Object
            Private ReadOnly _rows As New List(Of KcModel)
            Private ReadOnly _loaded As String

            Public Sub New(sheet As Object)
                _sheet = sheet
                Dim t = If(sheet.Tag, "").ToString()
                _loaded = If(t.StartsWith("kc:"), t.Substring(3), "")
                Dim cYmd = ColumnByTag(sheet, "검사일자"), cTime = ColumnByTag(sheet, "시간")
                For r = 0 To CInt(sheet.RowCount) - 1
                    Dim ymd = If(cYmd >= 0, NumFormat(CStr(sheet.GetText(r, cYmd))), "")
                    If ymd = "" Then Continue For
                    Dim m As New KcModel With {.ymd = ymd, .kctime = If(cTime >= 0, NumFormat(CStr(sheet.GetText(r, cTime))), "")}
                    For i = 1 To 10
                        Dim c = ColumnByTag(sheet, "kc" & i)
                        m.Values(i) = If(c >= 0, Trim(CStr(sheet.GetText(r, c))), "")
                    Next
                    _rows.Add(m)
                Next
            End Sub

            ''' <summary>True when the grid differs from what was loaded.</summary>
            Public ReadOnly Property DataChange As Boolean
                Get
                    Return Signature(_rows) <> _loaded
                End Get
            End Property

            ''' <summary>True when the stored rows of the patient changed since the grid was loaded.</summary>
            Public Function DataChanged(chart As String) As Boolean
                Return Signature(ReadRows(chart)) <> _loaded
            End Function

            ''' <summary>Replaces the stored rows of the patient with the grid's.</summary>
            Public Function Save(chart As String, yuhyung As String, userId As String) As Boolean
                Try
                    Transaction(myCon, Sub()
                                           ExecuteP("DELETE FROM kc WHERE kc_chart = @p0", WSREC.DBDir, If(chart, ""))
                                           For Each m In _rows
                                               ExecuteP("INSERT INTO kc (kc_chart, kc_ymd, kc_kctime, kc_username, kc_1, kc_2, kc_3, kc_4, kc_5, kc_6, kc_7, kc_8, kc_9, kc_10) " &
                                                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)", WSREC.DBDir,
                                                        If(chart, ""), m.ymd, m.kctime, If(userId, ""), m.Values(1), m.Values(2), m.Values(3), m.Values(4),
                                                        m.Values(5), m.Values(6), m.Values(7), m.Values(8), m.Values(9), m.Values(10))
                                           Next
                                       End Sub)
                    _sheet.Tag = "kc:" & Signature(_rows)
                    Return True
                Catch ex As Exception
                    ErrLog2("KcData.Save: " & ex.Message)
                    Return False
                End Try
            End Function
        End Class
    End Class

    ''' <summary>What a signature request is for.</summary>
    Public Enum RequestKind
        요청_기본양식 = 0
    End Enum

    ''' <summary>Electronic-signature certificates of the users. A plain stand-in for the certificate service:
    ''' a user who signs in with his certificate is taken as signed in, and sign requests are logged.</summary>
    Public NotInheritable Class clsCert
        ''' <summary>Signs the user in with his certificate; True (certYes) when done.</summary>
        Public Shared Function Login(ByRef usr As clsVarSetup.userRecord, Optional silent As Boolean = False, Optional unused As Boolean = False) As Boolean
            usr.certYes = True
            Return True
        End Function

        ''' <summary>True when the user may sign (signed in with a certificate; asks him to sign in when he is not).</summary>
        Public Shared Function Permission(ByRef usr As clsVarSetup.userRecord) As Boolean
            If usr.certYes Then Return True
            Return Login(usr)
        End Function

        ''' <summary>Requests the signature of a record (written to the error/work log); True when requested.</summary>
        Public Shared Function RequestE(usr As clsVarSetup.userRecord, kind As SaveLogKind, request As RequestKind, key As Cert.RequestKey,
                                        Optional extra1 As Object = Nothing, Optional extra2 As Object = Nothing) As Boolean
            ErrLog2($"sign request {request} {kind}: chart {key.chart} ymd {key.ymd} code {key.ysCode} by {usr.ID}")
            Return True
        End Function
    End Class

    ''' <summary>Drives a DotNetBar progress bar (the same as CsBarController).</summary>
    Public Class CsProgressBarXController
        Inherits CsBarController
        Private ReadOnly _ctl As Object
        Private _done As Integer

        Public Sub New(bar As Object)
            MyBase.New(bar)
            _ctl = bar
        End Sub

        ''' <summary>Shows or hides the bar (and starts counting again when shown).</summary>
        Public Sub Visible(show As Boolean)
            If show Then _done = 0 : per = 0
            If show Then Me.Show() Else Me.Hide()
        End Sub

        ''' <summary>The percentage done after the last SetValue.</summary>
        Public Property per As Integer

        ''' <summary>Counts one more step of <paramref name="total"/>.</summary>
        Public Sub SetValue(total As Integer)
            _done += 1
            per = If(total <= 0, 100, Math.Min(100, CInt(_done * 100 \ total)))
            Progress(per, 100, $"{per}%")
        End Sub

        Public Sub SetText(text As String)
            If _ctl Is Nothing Then Return
            Try
                _ctl.Text = If(text, "")
            Catch ex As Exception
                ErrLog2("CsProgressBarXController.SetText: " & ex.Message)
            End Try
        End Sub
    End Class

    Partial Public Class clsPA
        ''' <summary>The time and user of one acting.</summary>
        Public Structure TimeStampRecord
            Public Chk As String
            Public Time As String
            Public User As String
        End Structure
    End Class

    Partial Public Class GdModel
        Public Sub New()
        End Sub
        ''' <summary>A visit from a row read with gd_ columns.</summary>
        Public Sub New(row As DataRow)
            FillFrom(Me, row)
        End Sub
    End Class

    Partial Public Class ChModel
        Public Sub New()
        End Sub
        ''' <summary>An order line from a row read with ch_ columns.</summary>
        Public Sub New(row As DataRow)
            FillFrom(Me, row)
        End Sub
    End Class

    Partial Public Module modCommon
        ''' <summary>Fills the members of a model from the columns of a row.</summary>
        Friend Sub FillFrom(target As Object, row As DataRow)
            If row Is Nothing Then Return
            For Each c As DataColumn In row.Table.Columns
                Dim m = DapperMapper.FindMember(target.GetType(), c.ColumnName)
                If m IsNot Nothing Then DapperMapper.SetMember(target, m, DapperMapper.ConvertTo(row(c), DapperMapper.MemberType(m)))
            Next
        End Sub
    End Module

End Namespace

Namespace cspModels.Cs2002
    Partial Public Class Labbase
        Public Property Code As String
            Get
                Return lb_code
            End Get
            Set(value As String)
                lb_code = value
            End Set
        End Property
        Public Property Myung As String
            Get
                Return lb_myung
            End Get
            Set(value As String)
                lb_myung = value
            End Set
        End Property
    End Class
End Namespace
