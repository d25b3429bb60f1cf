' Stands in for the maker's shared library cspModCommon: helpers around screens and outside
' programs (progress bars, form closing, the shared current-chart, HTTP, the equipment chart
' link, the common-form and barcode hand-offs, the herbal prescription models). Controls of the
' vendor libraries are driven late-bound. Written from the callers in src/.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports cspVarSetup

Namespace cspModCommon

    ''' <summary>Drives a progress bar control of a screen (any control with Maximum/Value/Text/Visible).</summary>
    Public Class CsBarController
        Private ReadOnly _bar As Object

        Public Sub New(bar As Object)
            _bar = bar
        End Sub

        Public Sub Show()
            If _bar Is Nothing Then Return
            _bar.Visible = True
            Application.DoEvents()
        End Sub

        Public Sub Hide()
            If _bar Is Nothing Then Return
            _bar.Visible = False
        End Sub

        ''' <summary>Shows <paramref name="value"/> of <paramref name="maximum"/> and the text.</summary>
        Public Sub Progress(value As Integer, maximum As Integer, text As String)
            If _bar Is Nothing Then Return
            Try
                _bar.Maximum = Math.Max(1, maximum)
                _bar.Value = Math.Max(0, Math.Min(value, Math.Max(1, maximum)))
                _bar.Text = If(text, "")
                If Not CBool(_bar.Visible) Then _bar.Visible = True
            Catch ex As Exception
                ErrLog2("CsBarController.Progress: " & ex.Message)
            End Try
            Application.DoEvents()
        End Sub
    End Class

    ''' <summary>A small window with a progress bar, shown while a list loads (closed on Dispose).</summary>
    Public Class csBar
        Implements IDisposable
        Private ReadOnly _form As Form
        Private ReadOnly _bar As ProgressBar
        Private ReadOnly _label As Label

        Public Sub New(text As String)
            _form = New Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                                     .StartPosition = FormStartPosition.CenterScreen, .Width = 360, .Height = 90, .Text = If(text, ""), .ControlBox = False}
            _label = New Label() With {.Dock = DockStyle.Top, .Height = 22, .Text = If(text, ""), .TextAlign = ContentAlignment.MiddleCenter}
            _bar = New ProgressBar() With {.Dock = DockStyle.Fill}
            _form.Controls.Add(_bar)
            _form.Controls.Add(_label)
        End Sub

        Public Sub Show(Optional owner As IWin32Window = Nothing)
            If owner Is Nothing Then _form.Show() Else _form.Show(owner)
            Application.DoEvents()
        End Sub

        Public Sub Progress(value As Integer, maximum As Integer, text As String, Optional doEvents As Boolean = True)
            If Not _form.Visible Then Show()
            _bar.Maximum = Math.Max(1, maximum)
            _bar.Value = Math.Max(0, Math.Min(value, _bar.Maximum))
            _label.Text = If(text, "")
            If doEvents Then Application.DoEvents()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _form.Close()
            _form.Dispose()
        End Sub
    End Class

    ''' <summary>Moves between the tabs of a list screen (declared by the screens; no members are used).</summary>
    Public Class TabMoving
    End Class

    ''' <summary>Form helpers.</summary>
    Public NotInheritable Class CsForm
        ''' <summary>Closes every open form of that name.</summary>
        Public Shared Sub CloseByName(formName As String)
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) String.Equals(x.Name, formName, StringComparison.OrdinalIgnoreCase) OrElse
                                                                           String.Equals(x.GetType().Name, formName, StringComparison.OrdinalIgnoreCase)).ToList()
                f.Close()
            Next
        End Sub
    End Class

    ''' <summary>Shares values with the other programs of the workstation (the current chart ...):
    ''' one small file per key in the temp folder, which they read.</summary>
    Public NotInheritable Class CsMemory
        Public Enum Key
            Chart
        End Enum

        Public Shared Sub SetMappedFile(k As Key, value As String)
            Try
                File.WriteAllText(Path.Combine(Path.GetTempPath(), $"csp_{k}.txt"), If(value, ""), Encoding.UTF8)
            Catch ex As Exception
                ErrLog2("CsMemory.SetMappedFile: " & ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>Encrypts interface passwords (AES-256 with a key made from the text given; Base64 out).</summary>
    Public Class CsCrypto
        Public Function Encrypt(plain As String, key As String) As String
            Using sha = SHA256.Create(), aes = System.Security.Cryptography.Aes.Create()
                Dim k = sha.ComputeHash(Encoding.UTF8.GetBytes(If(key, "")))
                aes.Key = k
                aes.IV = k.Take(16).ToArray()
                aes.Mode = CipherMode.CBC
                aes.Padding = PaddingMode.PKCS7
                Using enc = aes.CreateEncryptor()
                    Dim data = Encoding.UTF8.GetBytes(If(plain, ""))
                    Return Convert.ToBase64String(enc.TransformFinalBlock(data, 0, data.Length))
                End Using
            End Using
        End Function
    End Class

    ''' <summary>HTTP calls of the outside-lab interfaces.</summary>
    Public Class CsHttp
        ''' <summary>POSTs <paramref name="payload"/> (JSON) to <paramref name="url"/>; the response text, "err" on failure.</summary>
        Public Function Post(url As String, payload As String) As String
            Try
                ServicePointManager.SecurityProtocol = ServicePointManager.SecurityProtocol Or SecurityProtocolType.Tls12
                Using wc As New WebClient()
                    wc.Encoding = Encoding.UTF8
                    wc.Headers(HttpRequestHeader.ContentType) = "application/json; charset=utf-8"
                    Return wc.UploadString(url, "POST", If(payload, ""))
                End Using
            Catch ex As Exception
                ErrLog2($"CsHttp.Post {url}: {ex.Message}")
                Return "err"
            End Try
        End Function
    End Class

    ''' <summary>The chart link with an equipment program: the chart of the screen is written to a shared file,
    ''' and a chart the equipment writes is handed to the screen. A plain stand-in for the vendor's network link.</summary>
    Public Class ZalriLixNetworks
        Implements IDisposable
        Protected ReadOnly OutFile As String
        Protected ReadOnly InFile As String
        Private _watcher As FileSystemWatcher
        Private ReadOnly _onChart As Action(Of String)

        Protected Sub New(name As String, onChart As Action(Of String))
            Dim dir = Path.Combine(LocalPath(BasePath), "Interface")
            Directory.CreateDirectory(dir)
            OutFile = Path.Combine(dir, name & "_out.txt")
            InFile = Path.Combine(dir, name & "_in.txt")
            _onChart = onChart
            If onChart IsNot Nothing Then
                _watcher = New FileSystemWatcher(dir, Path.GetFileName(InFile)) With {.NotifyFilter = NotifyFilters.LastWrite Or NotifyFilters.FileName}
                AddHandler _watcher.Changed, AddressOf OnIn
                AddHandler _watcher.Created, AddressOf OnIn
                _watcher.EnableRaisingEvents = True
            End If
        End Sub

        Private Sub OnIn(sender As Object, e As FileSystemEventArgs)
            Try
                Dim chart = File.ReadAllText(InFile, Encoding.UTF8).Trim()
                If chart = "" Then Return
                Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault()
                If f IsNot Nothing AndAlso f.InvokeRequired Then f.BeginInvoke(_onChart, chart) Else _onChart(chart)
            Catch ex As Exception
                ErrLog2("ZalriLixNetworks: " & ex.Message)
            End Try
        End Sub

        ''' <summary>Hands the chart of the screen to the equipment.</summary>
        Public Sub WriteText(chart As String)
            Try
                File.WriteAllText(OutFile, If(chart, ""), Encoding.UTF8)
            Catch ex As Exception
                ErrLog2("ZalriLixNetworks.WriteText: " & ex.Message)
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _watcher IsNot Nothing Then
                _watcher.EnableRaisingEvents = False
                _watcher.Dispose()
                _watcher = Nothing
            End If
        End Sub
    End Class

    ''' <summary>The chart link of the optometry equipment.</summary>
    Public Class SungMinNetworks
        Inherits ZalriLixNetworks

        Public Enum KindOfWrite
            Optometry
        End Enum

        Public Sub New(kind As KindOfWrite, onChart As Action(Of String))
            MyBase.New("SungMin_" & kind.ToString(), onChart)
        End Sub
    End Class

    ''' <summary>What Show공통서식 opens.</summary>
    Public Class Show공통서식Dto
        Public Property MUsrR As clsVarSetup.userRecord
        Public Property Chart As String = ""
        Public Property Jinchal As String = ""
        Public Property EmrSignAuto As Object
        Public Property Gubun As String = ""
        Public Property Weibgu As String = ""
        Public Property Ymd As String = ""
        Public Property Owner As Form
    End Class

    ''' <summary>Opens screens of the other libraries.</summary>
    Public NotInheritable Class FormManager
        ''' <summary>Opens the EMR form list for the patient of <paramref name="dto"/> (EMR viewer library), its arguments in the
        ''' order the project's own EMRFormList calls hand them.</summary>
        Public Shared Sub Show공통서식(dto As Show공통서식Dto)
            Dim wj = WjData.GetList(dto.Chart, "wj_suname, wj_sex").FirstOrDefault()
            DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer").EMRFormList(WSREC, WKSREC, myCon, dto.MUsrR, dto.Chart, dto.Ymd, If(wj?.suname, ""),
                                                                               If(wj?.sex, ""), "", "", Nothing, BasePath)
        End Sub

        ''' <summary>Prints the prescription barcode labels of a patient (label library).</summary>
        Public Shared Sub Show처방바코드출력(usr As clsVarSetup.userRecord, chart As String, gubun As String, flag As Boolean, place As String)
            DllReflection("cspChPrint.dll", "clsBarcode").QcBarcodePrint(chart, gubun, flag, place)
        End Sub
    End Class

    ''' <summary>The key of a signature request of a reading report.</summary>
    Public NotInheritable Class Cert
        Public Class RequestKey
            Public Property Num As Object
            Public Property gdAuto As Long
            Public Property jrAuto As Long
            Public Property chart As String = ""
            Public Property ymd As String = ""
            Public Property ysCode As String = ""
            Public Property jinchal As String = ""
            Public Property Myung As String = ""
            Public Property Result As String = ""
            Public Property DocName As String = ""
            Public Property MeonHeo As String = ""
            Public Property FilmDate As String = ""
            Public Property PdDate As String = ""
            Public Property PdTime As String = ""
            Public Sub New(num As Object)
                Me.Num = num
            End Sub
        End Class
    End Class

    ''' <summary>A herbal prescription (table herbsrx) with its herbs.</summary>
    Public Class HerbsRxModel
        Public Property Auto As Long
        Public Property Ymd As String = ""
        Public Property Code As String = ""
        Public Property Pr_name As String = ""
        Public Property Pr_doctype As String = ""
        Public Property Pack As String = ""
        Public Property Packs As String = ""
        Public Property Packcc As String = ""
        Public Property Chongto As String = ""
        Public Property Etc2 As String = ""
        Public Property Rxls As List(Of HerbsRxlModel) = New List(Of HerbsRxlModel)
    End Class

    ''' <summary>One herb of a herbal prescription.</summary>
    Public Class HerbsRxlModel
        Public Property Code As String = ""
        Public Property Sungbun As String = ""
        Public Property Amount As Double
        Public Property Gagam As String = ""
    End Class

End Namespace

Namespace cspModCommon

    ''' <summary>Writing files to a CD. A plain stand-in for the Windows disc burner: it reports no recordable
    ''' drive, so the screen offers none; files put in the staging folder stay there.</summary>
    Public Class ClsCDBurner
        Public Function HasRecordableDrive() As Boolean
            Return False
        End Function

        Public Function GetDriveLetter() As String
            Return ""
        End Function

        ''' <summary>The folder the files to burn are collected in.</summary>
        Public Function GetBurnStagingAreaFolder(owner As IntPtr) As String
            Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "CDBurning")
            IO.Directory.CreateDirectory(dir)
            Return dir
        End Function

        Public Sub Burn(owner As IntPtr)
            Msg("기록 가능한 CD 드라이브가 없습니다.", MessageBoxButtons.OK, 2, "")
        End Sub
    End Class

    ''' <summary>Inpatient-stay helpers of the eye-exam screens.</summary>
    Public NotInheritable Class clsIt
        ''' <summary>One inpatient stay (the same data as CodeUtility.Itch).</summary>
        Public Class Itch
            Inherits CodeUtility.Itch
        End Class
    End Class

End Namespace
