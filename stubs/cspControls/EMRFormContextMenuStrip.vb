' Stand-in for the maker's control library (cspControls): EMRFormContextMenuStrip, the menu of EMR
' record forms a user may write for the current patient. The forms come from database emr
' (mrform, emrusersform); choosing one opens it through the late-loaded record viewer
' (cspEMRNewViewer.dll, class clsEMRNewViewer, members EMRFormSave / EMRFormList).
Imports System.ComponentModel

Namespace cspControls

    Public Class EMRFormContextMenuStrip
        Inherits ContextMenuStrip

        Public Enum ePointerSide
            TopLeft
            TopRight
            BottomLeft
            BottomRight
            Left
            Right
            Top
            Bottom
        End Enum

        ''' <summary>Adds the "form list" entry that opens the viewer's form list for the patient.</summary>
        Public Property ButtonVisible_EditAndEnrollment As Boolean = True
        ''' <summary>The control (or tool item) the menu opens under.</summary>
        Public Property PointerComponent As Object
        Public Property PointerSide As ePointerSide = ePointerSide.TopLeft

        Private _user As Object
        Private _saup, _chart, _ymd, _weibgu, _yuhyung, _jinchal As String
        Private _signAuto As Object

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>Lists the forms of the user (all valid forms when the user has none assigned) for this visit and opens the menu.</summary>
        Public Overloads Sub Show(user As Object, saup As Object, chart As Object, ymd As Object, weibgu As Object, yuhyung As Object, jinchal As Object, signAuto As Object)
            _user = user : _saup = S(saup) : _chart = S(chart) : _ymd = S(ymd) : _weibgu = S(weibgu)
            _yuhyung = S(yuhyung) : _jinchal = S(jinchal) : _signAuto = signAuto
            If _ymd = "" Then _ymd = Date.Today.ToString("yyyyMMdd")
            Items.Clear()
            Dim forms = LoadForms(CtlDb.MemberStr(user, "ID"), _ymd)
            For Each r As DataRow In forms.Rows
                Dim code = CtlDb.Str(r, "code"), name = CtlDb.Str(r, "name")
                Items.Add(New ToolStripMenuItem(name, Nothing, Sub(s, e) OpenForm(code, name)) With {.Tag = code})
            Next
            If forms.Rows.Count = 0 Then Items.Add(New ToolStripMenuItem("등록된 서식이 없습니다.") With {.Enabled = False})
            If ButtonVisible_EditAndEnrollment Then
                Items.Add(New ToolStripSeparator)
                Items.Add(New ToolStripMenuItem("서식 목록", Nothing, Sub(s, e) OpenList(_chart, _ymd)))
            End If
            Dim target = TryCast(PointerComponent, Control)
            If target IsNot Nothing AndAlso target.IsHandleCreated Then
                Select Case PointerSide
                    Case ePointerSide.TopRight, ePointerSide.BottomRight, ePointerSide.Right
                        MyBase.Show(target, New Point(target.Width, If(PointerSide = ePointerSide.Right, 0, target.Height)), ToolStripDropDownDirection.BelowLeft)
                    Case Else
                        MyBase.Show(target, New Point(0, target.Height))
                End Select
            Else
                MyBase.Show(Cursor.Position)
            End If
        End Sub

        ''' <summary>Opens the viewer's form list for an inpatient stay (chart, admission date).</summary>
        Public Sub ShowFormList(user As Object, chart As Object, ibymd As Object, weibgu As Object)
            _user = user
            _weibgu = S(weibgu)
            OpenList(S(chart), S(ibymd))
        End Sub

        Private Shared Function S(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return Trim(CStr(v))
        End Function

        Private Shared Function LoadForms(userId As String, ymd As String) As DataTable
            ' The forms live in database emr; a clinic database holding the tables itself is used when there is none.
            Dim db = If(CtlDb.TableExists("mrform", "emr"), "emr", CtlDb.DbName())
            Dim emr = CtlDb.Q(db)
            Dim dt As New DataTable
            If CtlDb.TableExists("emrusersform", db) AndAlso userId <> "" Then
                dt = CtlDb.Query("SELECT DISTINCT euf_mrfcode AS code, euf_mrfname AS name, euf_seq FROM " & emr & "emrusersform, " & emr & "mrform " &
                                 "WHERE euf_mrfcode = mrf_code AND euf_user = @u AND NOT (mrf_kind IN ('SCAN', '차트서식')) " &
                                 "AND (mrf_symd = '' OR mrf_symd <= @y) AND (mrf_eymd = '' OR mrf_eymd >= @y) ORDER BY euf_seq", "@u", userId, "@y", ymd)
            End If
            If dt.Rows.Count = 0 AndAlso CtlDb.TableExists("mrform", db) Then
                dt = CtlDb.Query("SELECT mrf_code AS code, mrf_name AS name FROM " & emr & "mrform " &
                                 "WHERE NOT (mrf_kind IN ('SCAN', '차트서식')) AND (mrf_symd = '' OR mrf_symd <= @y) AND (mrf_eymd = '' OR mrf_eymd >= @y) ORDER BY mrf_code", "@y", ymd)
            End If
            Return dt
        End Function

        Private Sub PatientInfo(chart As String, ByRef suname As String, ByRef sex As String, ByRef age As String)
            Dim dt = CtlDb.Query("SELECT wj_suname, wj_sex, wj_birthday FROM " & CtlDb.Q() & "wj WHERE wj_chart = @c", "@c", chart)
            If dt.Rows.Count = 0 Then Exit Sub
            suname = CtlDb.Str(dt.Rows(0), "wj_suname")
            sex = CtlDb.Str(dt.Rows(0), "wj_sex")
            Dim b = CtlDb.Str(dt.Rows(0), "wj_birthday").Replace("-", "")
            Dim bd As Date
            If b.Length >= 8 AndAlso Date.TryParseExact(b.Substring(0, 8), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, bd) Then
                Dim a = Date.Today.Year - bd.Year
                If Date.Today < bd.AddYears(a) Then a -= 1
                age = CStr(a)
            End If
        End Sub

        Private Sub OpenForm(code As String, name As String)
            Dim viewer = CtlDb.LateObject("cspEMRNewViewer.dll", "clsEMRNewViewer")
            If viewer Is Nothing Then
                MessageBox.Show("기록지 작성 모듈을 찾을 수 없습니다.", "알림")
                Exit Sub
            End If
            Dim suname = "", sex = "", age = ""
            PatientInfo(_chart, suname, sex, age)
            Try
                viewer.EMRFormSave(CtlDb.CommonValue("WSREC"), CtlDb.CommonValue("WKSREC"), CtlDb.CommonValue("myCon"), _saup, _weibgu, _chart, _yuhyung, _jinchal, _ymd,
                                   suname, sex, age, "", "", "", _user, code, name, _signAuto, CtlDb.CommonValue("BasePath"))
            Catch ex As Exception
                MessageBox.Show(ex.Message, "알림")
            End Try
        End Sub

        Private Sub OpenList(chart As String, ymd As String)
            Dim viewer = CtlDb.LateObject("cspEMRNewViewer.dll", "clsEMRNewViewer")
            If viewer Is Nothing Then
                MessageBox.Show("기록지 작성 모듈을 찾을 수 없습니다.", "알림")
                Exit Sub
            End If
            Dim suname = "", sex = "", age = ""
            If chart <> "" Then PatientInfo(chart, suname, sex, age)
            Try
                viewer.EMRFormList(CtlDb.CommonValue("WSREC"), CtlDb.CommonValue("WKSREC"), CtlDb.CommonValue("myCon"), _user, chart, ymd, suname, sex, age, "", Nothing, CtlDb.CommonValue("BasePath"))
            Catch ex As Exception
                MessageBox.Show(ex.Message, "알림")
            End Try
        End Sub
    End Class
End Namespace
