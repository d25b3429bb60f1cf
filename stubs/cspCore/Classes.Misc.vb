' Stands in for the maker's shared library cspModCommon: small helper classes used beside
' modCommon (colours, workstation settings, the baselist key store and the BaseListR options,
' combo items, strings, dates, and the Ref/CsRef hand-offs to the other libraries).
' Written from the callers in src/.
Imports System.Drawing.Printing
Imports System.Reflection

Namespace cspModCommon

    ''' <summary>Icons for Msg (the icon argument).</summary>
    Public Enum MsgIcon
        None = 0
        Information = 1
        Warning = 2
        [Error] = 3
        Question = 4
    End Enum

    ''' <summary>The colours that mark rows in patient and order lists.</summary>
    Public NotInheritable Class ClickColor
        Public Shared ReadOnly Property IbwonPatient As Color = Color.FromArgb(255, 230, 230)
        Public Shared ReadOnly Property TewonPatient As Color = Color.FromArgb(230, 230, 255)
        Public Shared ReadOnly Property SusulOrder As Color = Color.FromArgb(255, 240, 200)
        Public Shared ReadOnly Property ToosukOrder As Color = Color.FromArgb(220, 255, 220)
        Public Shared ReadOnly Property PojangColor As Color = Color.FromArgb(255, 255, 200)
        Public Shared ReadOnly Property HyangJung As Color = Color.FromArgb(0, 128, 0)
        Public Shared ReadOnly Property MaYak As Color = Color.Red
        Public Shared ReadOnly Property TewonYak As Color = Color.FromArgb(200, 200, 255)
        Public Shared ReadOnly Property YuhyungChange As Color = Color.FromArgb(255, 200, 255)
        Public Shared ReadOnly Property BackColor_Mc As Color = Color.FromArgb(235, 245, 255)
    End Class

    ''' <summary>A workstation setting of type T, kept in suClient.ini (section "Settings") under its key.</summary>
    Public NotInheritable Class SettingsBase(Of T)
        Public Shared Function GetValue(ByVal key As String) As T
            Dim s = IniFile_Read("suClient.ini", "Settings", key)
            If s = "" Then Return If(GetType(T) Is GetType(String), CType(CObj(""), T), Nothing)
            Try
                Return CType(DapperMapper.ConvertTo(s, GetType(T)), T)
            Catch
                Return Nothing
            End Try
        End Function

        Public Shared Sub SetValue(ByVal key As String, ByVal value As T)
            Dim o As Object = value
            IniFile_Write("suClient.ini", "Settings", key, If(o Is Nothing, "", If(TypeOf o Is Date, CDate(o).ToString("yyyy-MM-dd HH:mm:ss"), o.ToString())))
        End Sub
    End Class

    ''' <summary>Yes/no workstation settings.</summary>
    Public NotInheritable Class SettingsBool
        Public Shared Property 검안실_입력일시정렬 As Boolean
            Get
                Return SettingsBase(Of Boolean).GetValue("검안실_입력일시정렬")
            End Get
            Set(value As Boolean)
                SettingsBase(Of Boolean).SetValue("검안실_입력일시정렬", value)
            End Set
        End Property
        Public Shared Property 약국_OrderDayGroup As Boolean
            Get
                Return SettingsBase(Of Boolean).GetValue("약국_OrderDayGroup")
            End Get
            Set(value As Boolean)
                SettingsBase(Of Boolean).SetValue("약국_OrderDayGroup", value)
            End Set
        End Property
        Public Shared Property 영양실_치료식출력컬러 As Boolean
            Get
                Return SettingsBase(Of Boolean).GetValue("영양실_치료식출력컬러")
            End Get
            Set(value As Boolean)
                SettingsBase(Of Boolean).SetValue("영양실_치료식출력컬러", value)
            End Set
        End Property
        Public Shared Property 지원실결과리스트_복사TabToSpace As Boolean
            Get
                Return SettingsBase(Of Boolean).GetValue("지원실결과리스트_복사TabToSpace")
            End Get
            Set(value As Boolean)
                SettingsBase(Of Boolean).SetValue("지원실결과리스트_복사TabToSpace", value)
            End Set
        End Property
    End Class

    ''' <summary>Number workstation settings.</summary>
    Public NotInheritable Class SettingsInt
        Public Shared Property 영양실_치료식출력매수 As Integer
            Get
                Return SettingsBase(Of Integer).GetValue("영양실_치료식출력매수")
            End Get
            Set(value As Integer)
                SettingsBase(Of Integer).SetValue("영양실_치료식출력매수", value)
            End Set
        End Property
        Public Shared Property 영양실_치료식FontSize As Integer
            Get
                Return SettingsBase(Of Integer).GetValue("영양실_치료식FontSize")
            End Get
            Set(value As Integer)
                SettingsBase(Of Integer).SetValue("영양실_치료식FontSize", value)
            End Set
        End Property
    End Class

    ''' <summary>Text workstation settings.</summary>
    Public NotInheritable Class SettingsText
        Public Shared Property ForumId As String
            Get
                Return SettingsBase(Of String).GetValue("ForumId")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("ForumId", value)
            End Set
        End Property
        Public Shared Property ForumPwd As String
            Get
                Return SettingsBase(Of String).GetValue("ForumPwd")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("ForumPwd", value)
            End Set
        End Property
        Public Shared Property 약국_검색끝일자 As String
            Get
                Return SettingsBase(Of String).GetValue("약국_검색끝일자")
            End Get
            Set(value As String)
                SettingsBase(Of String).SetValue("약국_검색끝일자", value)
            End Set
        End Property
    End Class

    ''' <summary>The hospital's key store in table baselist: a (bl_gubun, bl_code) row exists or not,
    ''' with bl_myung and bl_etc1 as its values.</summary>
    Public NotInheritable Class clsBaseList
        Public Shared Function Exists(ByVal gubun As String, ByVal code As String) As Boolean
            Try
                Return SelectP("SELECT 1 FROM baselist WHERE bl_gubun = @p0 AND bl_code = @p1 LIMIT 1", WSREC.DBDir, If(gubun, ""), If(code, "")).Rows.Count > 0
            Catch ex As Exception
                ErrLog2("clsBaseList.Exists: " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>Writes the row (gubun, code) with its values, replacing the one there.</summary>
        Public Shared Sub Replace(ByVal gubun As String, ByVal code As String, Optional ByVal myung As Object = "", Optional ByVal etc1 As Object = "")
            ExecuteP("DELETE FROM baselist WHERE bl_gubun = @p0 AND bl_code = @p1", WSREC.DBDir, If(gubun, ""), If(code, ""))
            ExecuteP("INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) VALUES (@p0, @p1, @p2, @p3)", WSREC.DBDir,
                     If(gubun, ""), If(code, ""), If(myung, "").ToString(), If(etc1, "").ToString())
            BaseListOptions.Forget()
        End Sub

        ''' <summary>Removes the row (gubun, code), or every row of <paramref name="gubun"/> when no code is given.</summary>
        Public Shared Sub Delete(ByVal gubun As String, Optional ByVal code As String = Nothing)
            If code Is Nothing Then
                ExecuteP("DELETE FROM baselist WHERE bl_gubun = @p0", WSREC.DBDir, If(gubun, ""))
            Else
                ExecuteP("DELETE FROM baselist WHERE bl_gubun = @p0 AND bl_code = @p1", WSREC.DBDir, If(gubun, ""), code)
            End If
            BaseListOptions.Forget()
        End Sub
    End Class

    ''' <summary>A combo item: the text shown and the values kept with it.</summary>
    Public Class csCombo
        Public Class ComboStructure
            Public Property Text As String
            Public Property Value As Object()
            Public Sub New(text As String, values As Object())
                Me.Text = text
                Me.Value = If(values, New Object() {})
            End Sub
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        ''' <summary>Adds an item showing <paramref name="text"/> that keeps <paramref name="values"/> (the text itself when none).</summary>
        Public Shared Sub ItemsAdd(ByVal combo As Object, ByVal text As String, ByVal ParamArray values As Object())
            Dim v = values
            If v Is Nothing OrElse v.Length = 0 Then v = New Object() {text}
            If v.Length = 1 AndAlso TypeOf v(0) Is Array AndAlso Not TypeOf v(0) Is Byte() Then v = CType(v(0), Array).Cast(Of Object)().ToArray()
            combo.Items.Add(New ComboStructure(text, v))
        End Sub

        Public Shared Sub ItemsClear(ByVal combo As Object)
            combo.Items.Clear()
        End Sub

        ''' <summary>Value <paramref name="index"/> of the selected item ("" when none); setting it selects the
        ''' item whose value <paramref name="index"/> equals the value given.</summary>
        Public Shared Property SelectedValue(ByVal combo As Object, Optional ByVal index As Integer = 0) As Object
            Get
                Dim it = TryCast(combo.SelectedItem, ComboStructure)
                If it Is Nothing Then Return If(combo.SelectedItem Is Nothing, "", If(index = 0, combo.SelectedItem.ToString(), ""))
                If index < 0 OrElse index >= it.Value.Length Then Return ""
                Return If(it.Value(index), "")
            End Get
            Set(value As Object)
                Dim want = If(value, "").ToString()
                For i = 0 To CInt(combo.Items.Count) - 1
                    Dim it = TryCast(combo.Items(i), ComboStructure)
                    If it IsNot Nothing AndAlso index < it.Value.Length AndAlso If(it.Value(index), "").ToString() = want Then
                        combo.SelectedIndex = i
                        Return
                    End If
                Next
            End Set
        End Property
    End Class

    ''' <summary>String helpers.</summary>
    Public NotInheritable Class CsString
        ''' <summary>The text broken into lines no wider than <paramref name="width"/> pixels in <paramref name="font"/>
        ''' (at line breaks, then at spaces, then between letters).</summary>
        Public Shared Function SplitWidth(ByVal text As String, ByVal font As Font, ByVal width As Single) As List(Of String)
            Dim lines As New List(Of String)
            If String.IsNullOrEmpty(text) Then lines.Add("") : Return lines
            Dim w = Math.Max(1.0F, width)
            For Each para In text.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                Dim cur = ""
                For Each ch In para
                    Dim tryLine = cur & ch
                    If cur <> "" AndAlso TextRenderer.MeasureText(tryLine, font).Width > w Then
                        Dim cut = cur.LastIndexOf(" "c)
                        If cut > 0 AndAlso ch <> " "c Then
                            lines.Add(cur.Substring(0, cut))
                            cur = cur.Substring(cut + 1) & ch
                        Else
                            lines.Add(cur)
                            cur = If(ch = " "c, "", ch.ToString())
                        End If
                    Else
                        cur = tryLine
                    End If
                Next
                lines.Add(cur)
            Next
            Return lines
        End Function
    End Class

    ''' <summary>Date helpers.</summary>
    Public NotInheritable Class DateUtils
        ''' <summary>The first day of every month from the month of <paramref name="startDate"/> to that of <paramref name="endDate"/>.</summary>
        Public Shared Function LoopMonthRange(ByVal startDate As Date, ByVal endDate As Date) As List(Of Date)
            Dim list As New List(Of Date)
            Dim m = New Date(startDate.Year, startDate.Month, 1)
            Dim last = New Date(endDate.Year, endDate.Month, 1)
            While m <= last
                list.Add(m)
                m = m.AddMonths(1)
            End While
            Return list
        End Function
    End Class

    ''' <summary>Designer helpers.</summary>
    Public NotInheritable Class DesignUtils
        ''' <summary>True inside the Visual Studio designer.</summary>
        Public Shared ReadOnly Property IsDesignTime As Boolean
            Get
                Return ComponentModel.LicenseManager.UsageMode = ComponentModel.LicenseUsageMode.Designtime OrElse
                       Diagnostics.Process.GetCurrentProcess().ProcessName.Equals("devenv", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class

    ''' <summary>Hands calls on to classes of the program's own assembly (miteNo.dll), loaded by name.</summary>
    Public NotInheritable Class CsRef
        Public NotInheritable Class MiteNo
            Public NotInheritable Class Cls안과검사
                Public Shared Sub FormLoad(usr As cspVarSetup.clsVarSetup.userRecord, parentForm As Form, programName As String, chart As String, ymd As String, jinchal As String)
                    DllReflection("miteNo.dll", "Cls안과검사").FormLoad(usr, parentForm, programName, chart, ymd, jinchal)
                End Sub
            End Class
        End Class

        ''' <summary>The patient search library (cspSeek.dll).</summary>
        Public NotInheritable Class PelnodexSeek
            Public NotInheritable Class ClsSeek
                Public Shared Function InjukSearch(chart As String) As Object
                    Return DllReflection("cspSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, chart, "")
                End Function
            End Class
        End Class
    End Class

    Partial Public Module modCommon

        ''' <summary>Hand-offs to the other libraries of the program (loaded from the program folder by DllReflection);
        ''' the Async ones finish before they return.</summary>
        Public NotInheritable Class Ref
            Public NotInheritable Class CspSeek
                Public Shared Function MediInfo(code As Object, basePath As String, yoyangno As String) As Threading.Tasks.Task
                    DllReflection("cspSeek.dll", "clsSeek").MediInfo(code, basePath, yoyangno)
                    Return Threading.Tasks.Task.CompletedTask
                End Function
                Public Shared Function PatientMedicineGuide(data As Object, codes As Object, basePath As String, isRoute As Object) As Threading.Tasks.Task
                    DllReflection("cspSeek.dll", "clsSeek").PatientMedicineGuide(data, codes, basePath, isRoute)
                    Return Threading.Tasks.Task.CompletedTask
                End Function
            End Class

            Public NotInheritable Class CspLogs
                ''' <summary>Writes an error to the error log.</summary>
                Public Shared Function LoggingErrorAsync(err As Object) As Threading.Tasks.Task
                    ErrLog2(If(err, "").ToString(), False)
                    Return Threading.Tasks.Task.CompletedTask
                End Function
            End Class

            Public NotInheritable Class CspEMRNewViewer
                Public Shared Sub PatientInfoListLoad(usr As cspVarSetup.clsVarSetup.userRecord, flag As Boolean, signAuto As Object)
                    DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer").PatientInfoListLoad(usr, flag, signAuto)
                End Sub
            End Class

            Public NotInheritable Class CspEMRWardRecord
                Public Shared Sub MixPrint(usr As cspVarSetup.clsVarSetup.userRecord, chart As String, wardCode As String, place As String, flag As Boolean,
                                           sign As Object, signAuto As Object, signFile As Object, ymd As String)
                    DllReflection("cspEMRWardRecord.dll", "clsEMRWardRecord").MixPrint(usr, chart, wardCode, place, flag, sign, signAuto, signFile, ymd)
                End Sub
            End Class

            Public NotInheritable Class CspModCommon
                ''' <summary>Prints a patient label (chart number as a barcode text, name, ward) on the default printer.
                ''' A plain stand-in for the label printer.</summary>
                Public Shared Sub PatientBarCode(chart As String, suname As String, bsCode As String, Optional showError As Boolean = True)
                    Try
                        Using doc As New PrintDocument()
                            AddHandler doc.PrintPage, Sub(s, e)
                                                          Using big As New Font(FontFamily.GenericMonospace, 18, FontStyle.Bold), small As New Font(FontFamily.GenericSansSerif, 10)
                                                              e.Graphics.DrawString($"*{chart}*", big, Brushes.Black, 10, 10)
                                                              e.Graphics.DrawString($"{chart}  {suname}  {bsCode}", small, Brushes.Black, 10, 45)
                                                          End Using
                                                      End Sub
                            doc.Print()
                        End Using
                    Catch ex As Exception
                        ErrLog2("PatientBarCode: " & ex.Message)
                        If showError Then Msg("바코드를 출력하지 못했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                    End Try
                End Sub
            End Class
        End Class

    End Module

End Namespace
