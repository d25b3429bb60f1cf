' Stand-in for the maker's late-loaded module cspEMRNewViewer.dll: the EMR record writer and its image
' editor. The maker's form engine (designed record forms) is not here: a record is the text written
' for a form (database emr: mrform) on a visit, kept in table emrrecord of the clinic database.
' The image editor lets the user draw over an image and step through the caller's images.
Imports System.Drawing.Drawing2D

Namespace cspEMRNewViewer

    Public Class clsEMRNewViewer

        ''' <summary>The form list: the forms that can be written and the patient's written records.</summary>
        Public Sub EMRFormList(WSREC As Object, WKSREC As Object, myCon As Object, user As Object, chart As String, ymd As String, suname As String, sex As String, age As String, buse As String,
                               Optional etc As Object = Nothing, Optional basePath As String = "")
            LateDb.Init(myCon, WSREC)
            Dim f As New FormListForm(user, If(chart, ""), If(ymd, ""), If(suname, ""), If(sex, ""), If(age, ""), If(buse, ""))
            f.Show()
        End Sub

        ''' <summary>Opens the writing window of one form for a visit.</summary>
        Public Sub EMRFormSave(WSREC As Object, WKSREC As Object, myCon As Object, saup As String, gubun As String, chart As String, yuhyung As String, jinchal As String, ymd As String,
                               suname As String, sex As String, age As String, etc As String, buse As String, ibymd As String, user As Object, formCode As String, formName As String,
                               Optional signAuto As Object = Nothing, Optional basePath As String = "")
            LateDb.Init(myCon, WSREC)
            Dim v As New Visit With {.Saup = If(saup, ""), .Weibgu = If(gubun, ""), .Chart = If(chart, ""), .Yuhyung = If(yuhyung, ""), .Jinchal = If(jinchal, ""), .Ymd = If(ymd, ""),
                                     .Suname = If(suname, ""), .Sex = If(sex, ""), .Age = If(age, ""), .Buse = If(buse, "")}
            Dim f As New RecordForm(user, v, If(formCode, ""), If(formName, ""))
            f.Show()
        End Sub

        ''' <summary>Lets the user draw over an image; returns the edited image (the original when cancelled).</summary>
        Public Function ImageEdit(img As Image) As Bitmap
            If img Is Nothing Then Return Nothing
            Using f As New DrawForm(img, False)
                If f.ShowDialog() = DialogResult.OK Then Return f.Result
            End Using
            Return New Bitmap(img)
        End Function
    End Class

    ''' <summary>Image editor window: draw over the image, save it, or step to the previous/next image of the caller.</summary>
    Public Class ImageEditor
        Private form As DrawForm

        ''' <summary>Shows the image; the callback gets (edited image or Nothing, step): Save = 0, previous = -1, next = +1.</summary>
        Public Sub ShowEditor(image As Image, Optional callbackIndex As Integer = 0, Optional callback As Action(Of Image, Integer) = Nothing)
            If form Is Nothing OrElse form.IsDisposed Then
                form = New DrawForm(image, True)
                AddHandler form.Stepped, Sub(edited, stepBy) callback?.Invoke(edited, stepBy + callbackIndex)
                form.Show()
            Else
                form.SetImage(image)
                form.Activate()
            End If
        End Sub

        ''' <summary>Shows another image in the open editor.</summary>
        Public Sub ReLoadImage(image As Image)
            If form IsNot Nothing AndAlso Not form.IsDisposed AndAlso image IsNot Nothing Then form.SetImage(image)
        End Sub
    End Class

    Friend Class Visit
        Public Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, Suname, Sex, Age, Buse As String
    End Class

    Friend Class DrawForm
        Inherits Form
        Private ReadOnly box As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private bmp As Bitmap
        Private last As Point?
        Private changed As Boolean
        Public Event Stepped(edited As Image, stepBy As Integer)

        Public ReadOnly Property Result As Bitmap
            Get
                Return bmp
            End Get
        End Property

        Public Sub New(img As Image, stepping As Boolean)
            Text = "이미지 편집"
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(900, 700)
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnClose As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
            Dim btnSave As New Button With {.Text = "저장"}
            bar.Controls.Add(btnClose)
            bar.Controls.Add(btnSave)
            If stepping Then
                Dim btnNext As New Button With {.Text = "다음 ▶"}
                Dim btnPrev As New Button With {.Text = "◀ 이전"}
                bar.Controls.Add(btnNext)
                bar.Controls.Add(btnPrev)
                AddHandler btnNext.Click, Sub(s, e) StepTo(1)
                AddHandler btnPrev.Click, Sub(s, e) StepTo(-1)
                AddHandler btnSave.Click, Sub(s, e) StepTo(0)
                AddHandler btnClose.Click, Sub(s, e) Close()
            Else
                AddHandler btnSave.Click, Sub(s, e) DialogResult = DialogResult.OK
            End If
            Controls.Add(box)
            Controls.Add(bar)
            SetImage(img)
            AddHandler box.MouseDown, Sub(s, e) If e.Button = MouseButtons.Left Then last = ToImage(e.Location)
            AddHandler box.MouseUp, Sub(s, e) last = Nothing
            AddHandler box.MouseMove, AddressOf Draw
        End Sub

        Public Sub SetImage(img As Image)
            bmp = New Bitmap(img)
            changed = False
            box.Image = bmp
        End Sub

        Private Sub StepTo(stepBy As Integer)
            RaiseEvent Stepped(If(changed OrElse stepBy = 0, CType(New Bitmap(bmp), Image), Nothing), stepBy)
            changed = False
        End Sub

        ''' <summary>Maps a point of the zoomed picture box to image coordinates.</summary>
        Private Function ToImage(p As Point) As Point
            Dim r = Math.Min(box.Width / bmp.Width, box.Height / bmp.Height)
            Dim ox = (box.Width - bmp.Width * r) / 2, oy = (box.Height - bmp.Height * r) / 2
            Return New Point(CInt((p.X - ox) / r), CInt((p.Y - oy) / r))
        End Function

        Private Sub Draw(sender As Object, e As MouseEventArgs)
            If last Is Nothing OrElse e.Button <> MouseButtons.Left Then Exit Sub
            Dim p = ToImage(e.Location)
            Using g = Graphics.FromImage(bmp), pen As New Pen(Color.Red, Math.Max(2, bmp.Width \ 300))
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.DrawLine(pen, last.Value, p)
            End Using
            last = p
            changed = True
            box.Invalidate()
        End Sub
    End Class

    Friend Class RecordForm
        Inherits Form
        Private ReadOnly user As Object
        Private ReadOnly v As Visit
        Private ReadOnly code As String, name As String
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Left, .Width = 260, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False}
        Private editing As Object = Nothing

        Public Sub New(user As Object, v As Visit, code As String, name As String)
            Me.user = user : Me.v = v : Me.code = code : Me.name = name
            Text = name & " - " & v.Chart & " " & v.Suname
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(860, 600)
            Dim head As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft,
                                        .Text = String.Format("{0}  {1} {2} {3}/{4}  진료일 {5}  {6}", name, v.Chart, v.Suname, v.Sex, v.Age, v.Ymd, v.Buse)}
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "er_ymd", .HeaderText = "일자", .Width = 80})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "er_username", .HeaderText = "작성자", .Width = 70})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "er_indate", .HeaderText = "작성시각", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim btnClose As New Button With {.Text = "닫기"}
            Dim btnSave As New Button With {.Text = "저장"}
            Dim btnNew As New Button With {.Text = "새 기록"}
            Dim btnDel As New Button With {.Text = "삭제"}
            bar.Controls.AddRange(New Control() {btnClose, btnSave, btnNew, btnDel})
            Controls.Add(txt)
            Controls.Add(grid)
            Controls.Add(bar)
            Controls.Add(head)
            AddHandler btnClose.Click, Sub(s, e) Close()
            AddHandler btnSave.Click, Sub(s, e) Save()
            AddHandler btnNew.Click, Sub(s, e)
                                         editing = Nothing
                                         txt.Clear()
                                     End Sub
            AddHandler btnDel.Click, Sub(s, e) Delete()
            AddHandler grid.CellClick, Sub(s, e) Pick()
            Reload()
        End Sub

        Private Sub Reload()
            grid.DataSource = LateDb.Query("SELECT er_auto, er_ymd, er_username, er_indate, er_text FROM " & LateDb.Q() & "emrrecord WHERE er_chart = @c AND er_formcode = @f AND (er_dc IS NULL OR er_dc <> '1') ORDER BY er_ymd DESC, er_indate DESC",
                                           "@c", v.Chart, "@f", code)
        End Sub

        Private Sub Pick()
            Dim r = TryCast(grid.CurrentRow?.DataBoundItem, DataRowView)
            If r Is Nothing Then Exit Sub
            editing = r.Row("er_auto")
            txt.Text = LateDb.Str(r.Row, "er_text")
        End Sub

        Private Sub Save()
            Dim q = LateDb.Q(), stamp = Now.ToString("yyyyMMddHHmmss")
            Dim n As Integer
            If editing IsNot Nothing Then
                n = LateDb.Execute("UPDATE " & q & "emrrecord SET er_text = @t, er_upuser = @u, er_update = @d WHERE er_auto = @a", "@t", txt.Text, "@u", LateDb.UserId(user), "@d", stamp, "@a", editing)
            Else
                n = LateDb.Execute("INSERT INTO " & q & "emrrecord (er_saup, er_chart, er_ymd, er_weibgu, er_yuhyung, er_jinchal, er_formcode, er_formname, er_text, er_user, er_username, er_indate, er_dc) " &
                                   "VALUES (@s, @c, @y, @w, @h, @j, @f, @n, @t, @u, @un, @d, '0')",
                                   "@s", v.Saup, "@c", v.Chart, "@y", v.Ymd, "@w", v.Weibgu, "@h", v.Yuhyung, "@j", v.Jinchal, "@f", code, "@n", name, "@t", txt.Text,
                                   "@u", LateDb.UserId(user), "@un", LateDb.UserName(user), "@d", stamp)
            End If
            If n <= 0 Then
                MessageBox.Show("저장하지 못했습니다.", "기록지")
                Exit Sub
            End If
            If editing Is Nothing Then
                Dim last = LateDb.Query("SELECT MAX(er_auto) FROM " & q & "emrrecord WHERE er_chart = @c AND er_formcode = @f", "@c", v.Chart, "@f", code)
                If last.Rows.Count > 0 Then editing = last.Rows(0)(0)
            End If
            Reload()
            MessageBox.Show("저장되었습니다.", "기록지")
        End Sub

        Private Sub Delete()
            If editing Is Nothing Then Exit Sub
            If MessageBox.Show("선택한 기록을 삭제하시겠습니까?", "기록지", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
            LateDb.Execute("UPDATE " & LateDb.Q() & "emrrecord SET er_dc = '1', er_dcuser = @u, er_dcdate = @d WHERE er_auto = @a", "@u", LateDb.UserId(user), "@d", Now.ToString("yyyyMMddHHmmss"), "@a", editing)
            editing = Nothing
            txt.Clear()
            Reload()
        End Sub
    End Class

    Friend Class FormListForm
        Inherits Form
        Private ReadOnly user As Object
        Private ReadOnly v As Visit
        Private ReadOnly forms As New DataGridView With {.Dock = DockStyle.Left, .Width = 300, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoGenerateColumns = False}
        Private ReadOnly records As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

        Public Sub New(user As Object, chart As String, ymd As String, suname As String, sex As String, age As String, buse As String)
            Me.user = user
            v = New Visit With {.Chart = chart, .Ymd = If(ymd = "", Today.ToString("yyyyMMdd"), ymd), .Suname = suname, .Sex = sex, .Age = age, .Buse = buse, .Saup = "", .Weibgu = "", .Yuhyung = "", .Jinchal = ""}
            Text = "기록지 목록" & If(chart = "", "", " - " & chart & " " & suname)
            StartPosition = FormStartPosition.CenterScreen
            Size = New Size(860, 560)
            forms.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "mrf_code", .HeaderText = "서식코드", .Width = 80})
            forms.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "mrf_name", .HeaderText = "서식명", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            Controls.Add(records)
            Controls.Add(forms)
            Dim db = If(LateDb.TableExists("mrform", "emr"), "emr", LateDb.DbName)
            forms.DataSource = LateDb.Query("SELECT mrf_code, mrf_name FROM " & LateDb.Q(db) & "mrform WHERE NOT (mrf_kind IN ('SCAN', '차트서식')) ORDER BY mrf_code")
            If chart <> "" Then
                records.DataSource = LateDb.Query("SELECT er_ymd AS 일자, er_formname AS 서식, er_username AS 작성자, er_indate AS 작성시각 FROM " & LateDb.Q() & "emrrecord WHERE er_chart = @c AND (er_dc IS NULL OR er_dc <> '1') ORDER BY er_ymd DESC, er_indate DESC", "@c", chart)
            End If
            AddHandler forms.CellDoubleClick, Sub(s, e)
                                                  If e.RowIndex < 0 OrElse v.Chart = "" Then Exit Sub
                                                  Dim r = CType(forms.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                                                  Dim f As New RecordForm(user, v, LateDb.Str(r, "mrf_code"), LateDb.Str(r, "mrf_name"))
                                                  f.Show()
                                              End Sub
        End Sub
    End Class
End Namespace
