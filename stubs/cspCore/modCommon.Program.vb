' Stands in for the maker's shared library cspModCommon: the program helpers of modCommon
' (messages, error log, forms, strings, dates, ages, numbers, late-bound libraries).
' Written from the callers in src/.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Globalization

Namespace cspModCommon

    Partial Public Module modCommon

        ' ---- messages and the error log ---------------------------------------------------------
        Private Function IconOf(icon As Integer) As MessageBoxIcon
            Select Case icon
                Case 1 : Return MessageBoxIcon.Information
                Case 2 : Return MessageBoxIcon.Warning
                Case 3 : Return MessageBoxIcon.Error
                Case 4 : Return MessageBoxIcon.Question
                Case 16, 32, 48, 64 : Return CType(icon, MessageBoxIcon) ' a MessageBoxIcon passed as it is
                Case Else : Return MessageBoxIcon.None
            End Select
        End Function

        ''' <summary>Shows a message box. <paramref name="icon"/>: 1 information, 2 warning, 3 error, 4 question.</summary>
        Public Function Msg(ByVal text As Object, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK,
                            Optional ByVal icon As Integer = 1, Optional ByVal title As String = "") As DialogResult
            If String.IsNullOrEmpty(title) Then title = If(String.IsNullOrEmpty(WSREC.HosName), "알림", WSREC.HosName)
            Return MessageBox.Show(If(text, "").ToString(), title, buttons, IconOf(icon))
        End Function

        ''' <summary>A message with up to three buttons of the caller's own text; returns 1, 2 or 3
        ''' for the button pressed (0 when the box is closed).</summary>
        Public Function MyMsg(ByVal text As String, ByVal button1 As String, ByVal button2 As String, ByVal button3 As String,
                              Optional ByVal icon As Integer = 1, Optional ByVal title As String = "") As Integer
            Using f As New Form()
                f.Text = If(title, "")
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.StartPosition = FormStartPosition.CenterScreen
                f.MinimizeBox = False : f.MaximizeBox = False : f.ShowInTaskbar = False
                f.Width = 460 : f.Height = 200
                Dim lbl As New Label() With {.Text = text, .Left = 16, .Top = 16, .Width = 420, .Height = 90}
                f.Controls.Add(lbl)
                Dim result As Integer = 0
                Dim x = 16
                Dim n = 0
                For Each caption In New String() {button1, button2, button3}
                    n += 1
                    If String.IsNullOrEmpty(caption) Then Continue For
                    Dim k = n
                    Dim b As New Button() With {.Text = caption, .Left = x, .Top = 115, .Width = 120}
                    AddHandler b.Click, Sub()
                                            result = k
                                            f.Close()
                                        End Sub
                    f.Controls.Add(b)
                    x += 130
                Next
                f.ShowDialog()
                Return result
            End Using
        End Function

        ''' <summary>Appends a line to the error log (Log/ErrLogyyyyMMdd.txt in the program folder).
        ''' <paramref name="isSql"/> marks the text as the failing SQL.</summary>
        Public Sub ErrLog2(ByVal text As Object, Optional ByVal isSql As Boolean = False)
            Try
                Dim dir = Path.Combine(LocalPath(BasePath), "Log")
                Directory.CreateDirectory(dir)
                Dim line = $"[{Date.Now:yyyy-MM-dd HH:mm:ss}] {COMNAME} {If(isSql, "SQL ", "")}{If(text, "")}"
                File.AppendAllText(Path.Combine(dir, $"ErrLog{Date.Now:yyyyMMdd}.txt"), line & Environment.NewLine, Encoding.UTF8)
                Diagnostics.Debug.WriteLine(line)
            Catch
            End Try
        End Sub

        ' ---- forms ------------------------------------------------------------------------------
        ''' <summary>True if a form of that name is open; it is then brought to the front (restored when
        ''' <paramref name="restore"/>), so the caller opens no second copy.</summary>
        Public Function FormActing(ByVal formName As String, Optional ByVal restore As Boolean = False) As Boolean
            For Each f As Form In Application.OpenForms
                If String.Equals(f.Name, formName, StringComparison.OrdinalIgnoreCase) OrElse
                   String.Equals(f.GetType().Name, formName, StringComparison.OrdinalIgnoreCase) Then
                    If restore OrElse f.WindowState = FormWindowState.Minimized Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                    End If
                    f.Activate()
                    f.BringToFront()
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>Fills COMNAME with this computer's name.</summary>
        Public Function ComNameSeek() As String
            COMNAME = Environment.MachineName
            Return COMNAME
        End Function

        ' ---- late-bound libraries ----------------------------------------------------------------
        ''' <summary>Loads <paramref name="dllName"/> from the program folder and creates its class
        ''' <paramref name="className"/> (namespace = the dll name without ".dll").</summary>
        Public Function DllReflection(ByVal dllName As String, ByVal className As String) As Object
            Dim file = dllName
            If Not file.EndsWith(".dll", StringComparison.OrdinalIgnoreCase) Then file &= ".dll"
            Dim asmName = Path.GetFileNameWithoutExtension(file)
            Dim asm As Assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(
                Function(a) String.Equals(a.GetName().Name, asmName, StringComparison.OrdinalIgnoreCase))
            If asm Is Nothing Then
                Dim full = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, file)
                If Not IO.File.Exists(full) Then Throw New FileNotFoundException($"{file} is not in the program folder.", full)
                asm = Assembly.LoadFrom(full)
            End If
            Dim typeName = If(className.Contains("."), className, asmName & "." & className)
            Dim t = asm.GetType(typeName, False, True)
            If t Is Nothing Then t = asm.GetTypes().FirstOrDefault(Function(x) String.Equals(x.Name, className, StringComparison.OrdinalIgnoreCase))
            If t Is Nothing Then Throw New TypeLoadException($"{typeName} is not in {file}.")
            Return Activator.CreateInstance(t)
        End Function

        ''' <summary>Same as DllReflection.</summary>
        Public Function DllRef(ByVal dllName As String, ByVal className As String) As Object
            Return DllReflection(dllName, className)
        End Function

        ' ---- strings ----------------------------------------------------------------------------
        Private ReadOnly _ansi As Encoding = GetAnsiEncoding()

        Private Function GetAnsiEncoding() As Encoding
            Try
                Return Encoding.GetEncoding(949)
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>Width of a string in bytes of the Korean code page (a Hangul letter counts 2).</summary>
        Public Function HLen(ByVal s As String) As Integer
            If s Is Nothing Then Return 0
            If _ansi IsNot Nothing Then Return _ansi.GetByteCount(s)
            Return s.Sum(Function(c) If(AscW(c) > 127, 2, 1))
        End Function

        ''' <summary>The left <paramref name="width"/> bytes of a string (a Hangul letter counts 2, never cut
        ''' in half), padded with spaces to that width unless <paramref name="cutOnly"/>.</summary>
        Public Function HLeft(ByVal s As Object, ByVal width As Integer, Optional ByVal cutOnly As Boolean = False) As String
            Dim str = If(s Is Nothing OrElse IsDBNull(s), "", s.ToString())
            Dim sb As New StringBuilder()
            Dim used = 0
            For Each c In str
                Dim w = HLen(c.ToString())
                If used + w > width Then Exit For
                sb.Append(c)
                used += w
            Next
            If Not cutOnly AndAlso used < width Then sb.Append(" "c, width - used)
            Return sb.ToString()
        End Function

        ''' <summary>A string cleaned of NUL characters; cut to <paramref name="length"/> characters when it is above 0.</summary>
        Public Function GetStr(ByVal s As Object, ByVal length As Integer) As String
            Dim str = If(s Is Nothing OrElse IsDBNull(s), "", s.ToString()).Replace(vbNullChar, "")
            If length > 0 AndAlso str.Length > length Then str = str.Substring(0, length)
            Return str
        End Function

        ''' <summary>A date yyyyMMdd as yyyy-MM-dd; any other value trimmed to a string ("" for Nothing/DBNull).</summary>
        Public Function Dtrim(ByVal value As Object) As String
            Dim s = TrimStr(value)
            If s.Length = 8 AndAlso NumFormat(s) = s Then Return s.Insert(6, "-").Insert(4, "-")
            Return s
        End Function

        ''' <summary>A value trimmed to a string ("" for Nothing/DBNull).</summary>
        Friend Function TrimStr(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString().Trim()
        End Function

        ''' <summary>Text for SQL inside single quotes: quotes and backslashes escaped; cut to <paramref name="length"/> when above 0.</summary>
        Public Function SqlStr(ByVal value As Object, Optional ByVal length As Integer = 0) As String
            Dim s = GetStr(value, length)
            Return s.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>Text for SQL inside single quotes: quotes and backslashes escaped.</summary>
        Public Function SqlString(ByVal value As Object) As String
            Return SqlStr(value, 0)
        End Function

        ''' <summary>Formats digits by a mask of 0s: the digits fill its 0 and # places, its other characters are kept
        ''' ("20240102" with "0000-00-00" gives "2024-01-02", with "0000년 00월 00일" "2024년 01월 02일");
        ''' any other mask (no 0, or Latin letters in it) is a date/number format.</summary>
        Public Function sFormat(ByVal value As Object, ByVal mask As String) As String
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString().Trim())
            If s = "" Then Return ""
            If mask Is Nothing Then Return s
            If mask.All(Function(c) c = "0"c OrElse c = "#"c OrElse Not Char.IsLetterOrDigit(c) OrElse AscW(c) > 127) AndAlso mask.Contains("0"c) Then
                Dim digits = New String(s.Where(Function(c) Char.IsDigit(c)).ToArray())
                Dim places = mask.Count(Function(c) c = "0"c OrElse c = "#"c)
                Dim sb As New StringBuilder()
                Dim i = 0
                For Each m In mask
                    If m = "0"c OrElse m = "#"c Then
                        If i >= digits.Length Then Exit For
                        sb.Append(digits(i))
                        i += 1
                    Else
                        If i >= digits.Length AndAlso i < places Then Exit For
                        sb.Append(m)
                    End If
                Next
                Return sb.ToString()
            End If
            Dim d As Date
            If TryParseDate(s, d) Then Return d.ToString(mask)
            Dim n As Double
            If Double.TryParse(s, n) Then Return n.ToString(mask)
            Return s
        End Function

        ''' <summary>Digits of a text only (codes typed with dashes or spaces).</summary>
        Public Function NumFormat(ByVal value As Object) As String
            Dim s = If(value Is Nothing, "", value.ToString())
            Return New String(s.Where(Function(c) Char.IsDigit(c)).ToArray())
        End Function

        ''' <summary>A colour stored as the text of Color.ToArgb() (or a colour name); Black if empty.</summary>
        Public Function ColorFromArgb_Str(ByVal value As Object) As Color
            Dim s = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString().Trim())
            If s = "" Then Return Color.Black
            Dim n As Integer
            If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
            Dim parts = s.Split(","c)
            If parts.Length >= 3 AndAlso parts.All(Function(p) IsNumeric(p)) Then
                If parts.Length = 4 Then Return Color.FromArgb(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)), CInt(parts(3)))
                Return Color.FromArgb(CInt(parts(0)), CInt(parts(1)), CInt(parts(2)))
            End If
            Return Color.FromName(s)
        End Function

        ''' <summary>An image from stored bytes (a sign, a photo); Nothing when there are none.</summary>
        Public Function ImgLoad(ByVal data As Object) As Image
            If data Is Nothing OrElse IsDBNull(data) Then Return Nothing
            Dim bytes = TryCast(data, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(bytes)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>Lets only digits, control keys and one decimal point into a text box.</summary>
        Public Sub CheckNum(ByVal e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            If e.KeyChar = "."c OrElse e.KeyChar = "-"c Then Return
            e.Handled = True
        End Sub

        ' ---- dates ------------------------------------------------------------------------------
        Private ReadOnly _dateFormats As String() = {"yyyyMMddHHmmss", "yyyyMMddHHmm", "yyyyMMdd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm",
                                                     "yyyy-MM-dd", "yyyy/MM/dd", "yyyy.MM.dd", "yyyyMM", "HHmmss", "HH:mm:ss", "HHmm", "HH:mm"}

        Friend Function TryParseDate(s As String, ByRef d As Date) As Boolean
            If String.IsNullOrWhiteSpace(s) Then Return False
            Dim t = s.Trim()
            If Date.TryParseExact(t, _dateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            Return Date.TryParse(t, d)
        End Function

        ''' <summary>A date from text in yyyyMMdd[HHmmss], yyyy-MM-dd[ HH:mm:ss] or HHmmss form;
        ''' <paramref name="defaultValue"/> (else today) when it is not a date.</summary>
        Public Function getDate(ByVal value As Object, Optional ByVal defaultValue As Date? = Nothing) As Date
            Dim d As Date
            If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso TryParseDate(value.ToString(), d) Then Return d
            Return If(defaultValue, Date.Today)
        End Function

        ''' <summary>The same as getDate, written as text.getDate.</summary>
        <Extension()>
        Public Function getDate(ByVal value As String, Optional ByVal defaultValue As Date? = Nothing) As Date
            Return getDate(CObj(value), defaultValue)
        End Function

        ''' <summary>The same as sFormat, written as text.sFormat(mask).</summary>
        <Extension()>
        Public Function sFormat(ByVal value As String, ByVal mask As String) As String
            Return sFormat(CObj(value), mask)
        End Function

        ''' <summary>The number of days of a month.</summary>
        Public Function NalsuGaesan2(ByVal year As Object, ByVal month As Object) As Integer
            Dim y = CInt(Val(year)), m = CInt(Val(month))
            If y <= 0 Then y = Date.Today.Year
            If m < 1 OrElse m > 12 Then Return 31
            Return Date.DaysInMonth(y, m)
        End Function

        ''' <summary>The birth date from a resident number (yymmdd + the century digit).</summary>
        Friend Function BirthFromJumin(jumin As String, ByRef birth As Date) As Boolean
            Dim j = NumFormat(jumin)
            If j.Length < 6 Then Return False
            Dim century = 1900
            If j.Length >= 7 Then
                Select Case j(6)
                    Case "1"c, "2"c, "5"c, "6"c : century = 1900
                    Case "3"c, "4"c, "7"c, "8"c : century = 2000
                    Case "9"c, "0"c : century = 1800
                End Select
            End If
            Dim y = century + CInt(j.Substring(0, 2)), m = CInt(j.Substring(2, 2)), dd = CInt(j.Substring(4, 2))
            If m < 1 OrElse m > 12 OrElse dd < 1 OrElse dd > Date.DaysInMonth(y, m) Then Return False
            birth = New Date(y, m, dd)
            Return True
        End Function

        Private Function FullYears(birth As Date, onDate As Date) As Integer
            Dim age = onDate.Year - birth.Year
            If onDate.Month < birth.Month OrElse (onDate.Month = birth.Month AndAlso onDate.Day < birth.Day) Then age -= 1
            Return Math.Max(age, 0)
        End Function

        Private Function AgeText(birth As Date, onDate As Date) As String
            Dim years = FullYears(birth, onDate)
            If years > 0 Then Return Format(years, "000") & "세"
            Dim months = (onDate.Year - birth.Year) * 12 + onDate.Month - birth.Month
            If onDate.Day < birth.Day Then months -= 1
            If months > 0 Then Return Format(0, "000") & $"세({months}개월)"
            Return Format(0, "000") & $"세({Math.Max(0, (onDate - birth).Days)}일)"
        End Function

        ''' <summary>The age on <paramref name="ymd"/> of the holder of resident number <paramref name="jumin"/>,
        ''' as "NNN세" (three digits first, so callers take Left(…, 3)).</summary>
        Public Function NaiGaesan(ByVal ymd As Object, ByVal jumin As Object) As String
            Dim birth As Date
            If Not BirthFromJumin(If(jumin, "").ToString(), birth) Then Return ""
            Return AgeText(birth, getDate(If(ymd, "").ToString()))
        End Function

        ''' <summary>The age on <paramref name="ymd"/> of someone born on <paramref name="birthDay"/> (yyyyMMdd),
        ''' as "NNN세" (three digits first).</summary>
        Public Function AgeCalculate(ByVal ymd As Object, ByVal birthDay As Object) As String
            Dim birth As Date
            If Not TryParseDate(If(birthDay, "").ToString(), birth) Then Return ""
            Return AgeText(birth, getDate(If(ymd, "").ToString()))
        End Function

        ''' <summary>Full years on <paramref name="ymd"/> of someone born on <paramref name="birthDay"/>.</summary>
        Public Function AgeCalculate2(ByVal ymd As Object, ByVal birthDay As Object) As Integer
            Dim birth As Date
            If Not TryParseDate(If(birthDay, "").ToString(), birth) Then Return 0
            Return FullYears(birth, getDate(If(ymd, "").ToString()))
        End Function

        ''' <summary>"M" or "F" from the 7th digit of a resident number ("" when there is none).</summary>
        Public Function sexSeek(ByVal jumin As Object) As String
            Dim j = NumFormat(If(jumin, "").ToString())
            If j.Length < 7 Then Return ""
            Return If("13579".Contains(j(6)), "M", "F")
        End Function

        ''' <summary>The database server's clock as yyyyMMddHHmmss (the local clock if it can't be read).</summary>
        Public Function ServerTimeSeek() As String
            Try
                Dim dt = My_SELECT(myCon, "SELECT DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') AS t")
                If dt.Rows.Count > 0 Then Return dt.Rows(0)(0).ToString()
            Catch ex As Exception
                ErrLog2("ServerTimeSeek: " & ex.Message)
            End Try
            Return Date.Now.ToString("yyyyMMddHHmmss")
        End Function

        ' ---- numbers ----------------------------------------------------------------------------
        ''' <summary>Rounds half away from zero to <paramref name="digits"/> places.</summary>
        Public Function Round(ByVal value As Object, Optional ByVal digits As Integer = 0, Optional ByVal unused1 As Object = Nothing, Optional ByVal unused2 As Object = Nothing) As Double
            Return Math.Round(Val(If(value, 0).ToString()), Math.Max(0, Math.Min(15, digits)), MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>Rounds half away from zero to <paramref name="digits"/> places (default 2) and drops trailing zeros.</summary>
        Public Function RoundD(ByVal value As Object, Optional ByVal digits As Integer = 2, Optional ByVal unused1 As Object = Nothing, Optional ByVal unused2 As Object = Nothing) As String
            Dim d = Math.Round(Val(If(value, 0).ToString()), Math.Max(0, Math.Min(15, digits)), MidpointRounding.AwayFromZero)
            Return d.ToString("0.###############", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The value kept between <paramref name="min"/> and <paramref name="max"/>.</summary>
        Public Function Clamp(ByVal value As Single, ByVal min As Single, ByVal max As Single) As Single
            If value < min Then Return min
            If value > max Then Return max
            Return value
        End Function

        Public Function Clamp(ByVal value As Double, ByVal min As Double, ByVal max As Double) As Double
            If value < min Then Return min
            If value > max Then Return max
            Return value
        End Function

        ''' <summary>The value kept between <paramref name="min"/> and <paramref name="max"/> (any comparable type).</summary>
        Public Function Clamp(Of T As IComparable(Of T))(ByVal value As T, ByVal min As T, ByVal max As T) As T
            If value.CompareTo(min) < 0 Then Return min
            If value.CompareTo(max) > 0 Then Return max
            Return value
        End Function

        ''' <summary>The whole number kept between <paramref name="min"/> and <paramref name="max"/> (also as n.Clamp(min, max)).</summary>
        <Extension()>
        Public Function Clamp(ByVal value As Integer, ByVal min As Integer, ByVal max As Integer) As Integer
            If value < min Then Return min
            If value > max Then Return max
            Return value
        End Function


    End Module

End Namespace
