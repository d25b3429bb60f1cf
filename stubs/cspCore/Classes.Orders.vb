' Stands in for the maker's shared library cspModCommon: the order and acting engines used by the
' treatment-room screens (Jinryo.OrderSave/OrderDelete, clsPA). A plain stand-in for the maker's
' order/billing engine: an order is one row of the visit database's monthly jy table
' (WSREC.JinryoDir & saup), acting records are rows of table md; pick-up bookkeeping is not kept.
Imports MySql.Data.MySqlClient
Imports cspVarSetup

Namespace cspModCommon.Jinryo

    ''' <summary>The screen an order comes from (jy_jgubun).</summary>
    Public Enum OrderLocation
        Jinryo = 0
        Mulri = 1
        Jusa = 2
        Lab = 3
        Bang = 4
    End Enum

    ''' <summary>Common part: where the jy row of an order lives.</summary>
    Public MustInherit Class OrderBase
        Protected ReadOnly Location As OrderLocation
        Protected ReadOnly Record As Object
        Protected ReadOnly User As clsVarSetup.userRecord
        Protected ReadOnly Saup As String, Ymd As String, Chart As String, Weibgu As String, Yuhyung As String, Jinchal As String, YsCode As String
        Protected ReadOnly SignAuto As Object

        Protected Sub New(location As OrderLocation, record As Object, usr As clsVarSetup.userRecord, saup As String, ymd As String, chart As String,
                          weibgu As String, yuhyung As String, jinchal As String, ysCode As String, signAuto As Object)
            Me.Location = location : Me.Record = record : Me.User = usr
            Me.Saup = If(saup, "") : Me.Ymd = If(ymd, "") : Me.Chart = If(chart, "") : Me.Weibgu = If(weibgu, "")
            Me.Yuhyung = If(yuhyung, "") : Me.Jinchal = If(jinchal, "") : Me.YsCode = If(ysCode, "") : Me.SignAuto = signAuto
        End Sub

        Protected ReadOnly Property DbName As String
            Get
                Return If(WSREC.JinryoDir, "") & Saup
            End Get
        End Property

        Protected ReadOnly Property JyTable As String
            Get
                Return "jy" & Left(Ymd, 6)
            End Get
        End Property

        Protected Function Field(name As String, Optional fallback As Object = "") As Object
            If Record Is Nothing Then Return fallback
            Try
                Dim f = Record.GetType().GetField(name)
                If f IsNot Nothing Then Return If(f.GetValue(Record), fallback)
                Dim p = Record.GetType().GetProperty(name)
                If p IsNot Nothing Then Return If(p.GetValue(Record, Nothing), fallback)
            Catch
            End Try
            Return fallback
        End Function
    End Class

    ''' <summary>Saves the order of a schedule/visit as a jy row.</summary>
    Public Class OrderSave
        Inherits OrderBase

        Public Sub New(location As OrderLocation, record As Object, usr As clsVarSetup.userRecord, saup As String, ymd As String, chart As String,
                       weibgu As String, yuhyung As String, jinchal As String, ysCode As String, Optional signAuto As Object = Nothing)
            MyBase.New(location, record, usr, saup, ymd, chart, weibgu, yuhyung, jinchal, ysCode, signAuto)
        End Sub

        ''' <summary>The jy_auto of the order already saved for this record (0 when none).</summary>
        Public Function GetJyAuto() As Long
            Dim given = CLng(Val(Field("jyAuto", 0)))
            If given > 0 Then Return given
            If Not TableExist(myCon, "", DbName, JyTable, False) Then Return 0
            Dim dt = SelectP($"SELECT jy_auto FROM `{JyTable}` WHERE jy_chart = @p0 AND jy_ymd = @p1 AND jy_yscode = @p2 AND jy_jinchal = @p3 " &
                             "AND jy_jgubun = @p4 AND jy_dc <> '1' ORDER BY jy_auto LIMIT 1", DbName, Chart, Ymd, YsCode, Jinchal, CInt(Location).ToString())
            Return If(dt.Rows.Count = 0, 0, CLng(dt.Rows(0)(0)))
        End Function

        ''' <summary>Writes the order row; returns its jy_auto (0 when it could not be written).</summary>
        Public Function Save(Optional orderSave As String = "") As Long
            Try
                TableExist(myCon, "jinryo", DbName, JyTable, True)
                Dim dupT = SelectP($"SELECT IFNULL(MAX(jy_dup), 0) + 1 FROM `{JyTable}` WHERE jy_chart = @p0 AND jy_ymd = @p1", DbName, Chart, Ymd)
                Dim dup = CInt(dupT.Rows(0)(0))
                Dim ilto = Val(Field("Ilto", 1))
                If ilto = 0 Then ilto = 1
                Return ExecuteP($"INSERT INTO `{JyTable}` (jy_saup, jy_chart, jy_ymd, jy_weibgu, jy_yuhyung, jy_jinchal, jy_yscode, jy_myung, jy_ilto, " &
                                "jy_haesu, jy_chongto, jy_dup, jy_jgubun, jy_chamgo, jy_docuser, jy_dc) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, '1', '1', @p9, @p10, @p11, @p12, '0')",
                                DbName, Saup, Chart, Ymd, Weibgu, Yuhyung, Jinchal, YsCode, CStr(Field("ysMyung", "")), ilto.ToString(), dup,
                                CInt(Location).ToString(), CStr(Field("Chamgo", "")), If(User.ID, ""))
            Catch ex As Exception
                ErrLog2("OrderSave.Save: " & ex.Message)
                Msg("처방을 저장하지 못했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return 0
            End Try
        End Function

        ''' <summary>Makes sure the order of the schedule day exists (saves it when it does not).</summary>
        Public Function SaveSd() As Long
            Dim a = GetJyAuto()
            If a > 0 Then Return a
            Return Save()
        End Function
    End Class

    ''' <summary>Cancels (DC) the jy row of an order.</summary>
    Public Class OrderDelete
        Inherits OrderBase
        Private ReadOnly _jyAuto As Long

        Public Sub New(location As OrderLocation, record As Object, usr As clsVarSetup.userRecord, saup As String, ymd As String, chart As String,
                       weibgu As String, yuhyung As String, jinchal As String, ysCode As String, jyAuto As Object, Optional signAuto As Object = Nothing)
            MyBase.New(location, record, usr, saup, ymd, chart, weibgu, yuhyung, jinchal, ysCode, signAuto)
            _jyAuto = CLng(Val(If(jyAuto, 0)))
        End Sub

        ''' <summary>Marks the order cancelled (jy_dc = '1', with who and when).</summary>
        Public Sub Delete()
            If _jyAuto <= 0 OrElse Not TableExist(myCon, "", DbName, JyTable, False) Then Return
            ExecuteP($"UPDATE `{JyTable}` SET jy_dc = '1', jy_dcuser = @p0, jy_dcdate = @p1 WHERE jy_auto = @p2", DbName,
                     If(User.ID, ""), Date.Now.ToString("yyyyMMddHHmmss"), _jyAuto)
        End Sub

        ''' <summary>Writes the cancellation to the error/work log.</summary>
        Public Sub SaveHistory()
            ErrLog2($"order cancelled: {Chart} {Ymd} {YsCode} jy_auto={_jyAuto} by {User.ID}")
        End Sub
    End Class

End Namespace

Namespace cspModCommon

    ''' <summary>Pick-up and acting records of medications (table md; one row per order and day).</summary>
    Partial Public NotInheritable Class clsPA

        ''' <summary>One acting record: the order it belongs to and, per acting number 1…, the check, time and user.</summary>
        Public Class mdRecord
            Public Const Slots As Integer = 10
            Private ReadOnly _chk(Slots) As String
            Private ReadOnly _time(Slots) As String
            Private ReadOnly _user(Slots) As String

            Public Property Auto As Long
            Public Property jyAuto As Long
            Public Property Saup As String = ""
            Public Property Chart As String = ""
            Public Property Suname As String = ""
            Public Property Ymd As String = ""
            Public Property IbYmd As String = ""
            Public Property Teymd As String = ""
            Public Property Dup As Integer
            Public Property Yuhyung As String = ""
            Public Property Jinchal As String = ""
            Public Property bsCode As String = ""
            Public Property ysCode As String = ""
            Public Property hCode As String = ""
            Public Property mCode As String = ""
            Public Property ilto As Double
            Public Property Haesu As Double
            Public Property Yongbup As String = ""
            Public Property YongbupName As String = ""
            Public Property Chamgo As String = ""
            Public Property Etc1 As String = ""
            Public Property Username As String = ""
            ''' <summary>How many actings were done, when, by whom (the summary written to the order).</summary>
            Public Property actingHaesu As Integer
            Public Property tActing As String = ""
            Public Property actUser As String = ""
            Public Property actDate As String = ""

            Public Sub New(Optional init As Boolean = True)
                For i = 0 To Slots
                    _chk(i) = "" : _time(i) = "" : _user(i) = ""
                Next
            End Sub

            Public Property Chk(i As Integer) As String
                Get
                    Return If(i >= 0 AndAlso i <= Slots, _chk(i), "")
                End Get
                Set(value As String)
                    If i >= 0 AndAlso i <= Slots Then _chk(i) = If(value, "")
                End Set
            End Property

            Public Property Time(i As Integer) As String
                Get
                    Return If(i >= 0 AndAlso i <= Slots, _time(i), "")
                End Get
                Set(value As String)
                    If i >= 0 AndAlso i <= Slots Then _time(i) = If(value, "")
                End Set
            End Property

            Public Property User(i As Integer) As String
                Get
                    Return If(i >= 0 AndAlso i <= Slots, _user(i), "")
                End Get
                Set(value As String)
                    If i >= 0 AndAlso i <= Slots Then _user(i) = If(value, "")
                End Set
            End Property

            ''' <summary>The slots 1… joined by "," (how md_chk/md_time/md_user store them).</summary>
            Friend Function Joined(which As String) As String
                Dim a = If(which = "chk", _chk, If(which = "time", _time, _user))
                Return String.Join(",", Enumerable.Range(1, Slots).Select(Function(i) a(i)))
            End Function
        End Class

        ''' <summary>The md_auto of the acting record of an order and day (0 when none).</summary>
        Public Shared Function mdAutoSeek(saup As String, chart As String, ymd As String, jyAuto As Long, Optional unused As Boolean = False) As Long
            Dim dt = SelectP("SELECT md_auto FROM md WHERE md_saup = @p0 AND md_chart = @p1 AND md_ymd = @p2 AND md_jyauto = @p3 AND md_dc <> '1' LIMIT 1",
                             WSREC.DBDir, If(saup, ""), If(chart, ""), If(ymd, ""), jyAuto)
            Return If(dt.Rows.Count = 0, 0, CLng(dt.Rows(0)(0)))
        End Function

        ''' <summary>Writes a new acting record (unless <paramref name="onlyIfNew"/> and one exists); returns its md_auto.</summary>
        Public Shared Function InsertMd(table As String, md As mdRecord, flag As Boolean, user1 As Object, user2 As Object, Optional onlyIfNew As Boolean = False, Optional unused As Integer = 0) As Long
            If onlyIfNew Then Return md.Auto
            Dim t = If(String.IsNullOrEmpty(table), "md", table)
            Dim id = ExecuteP($"INSERT INTO `{t}` (md_saup, md_chart, md_ymd, md_jyauto, md_dup, md_jinchal, md_yuhyung, md_chk, md_time, md_user, md_dc) " &
                              "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, '0')", WSREC.DBDir,
                              md.Saup, md.Chart, md.Ymd, md.jyAuto, md.Dup, md.Jinchal, md.Yuhyung, md.Joined("chk"), md.Joined("time"), md.Joined("user"))
            md.Auto = id
            Return id
        End Function

        ''' <summary>Rewrites the acting slots of record md.Auto.</summary>
        Public Shared Sub UpdateMd(table As String, md As mdRecord, flag1 As Boolean, Optional flag2 As Boolean = False)
            If md.Auto <= 0 Then Return
            Dim t = If(String.IsNullOrEmpty(table), "md", table)
            ExecuteP($"UPDATE `{t}` SET md_chk = @p0, md_time = @p1, md_user = @p2 WHERE md_auto = @p3", WSREC.DBDir,
                     md.Joined("chk"), md.Joined("time"), md.Joined("user"), md.Auto)
        End Sub

        ''' <summary>The row number (jy_auto) of the order in a copy table (ji) of the visit database.</summary>
        Public Shared Function JiAutoSeek(dbName As String, table As String, jrAuto As Object, saup As String, ymd As String, ysCode As String, jyAuto As Object, Optional unused As String = "") As Long
            If Not TableExist(myCon, "", dbName, table, False) Then Return 0
            Dim dt = SelectP($"SELECT jy_auto FROM `{table}` WHERE jy_jrauto = @p0 AND jy_saup = @p1 AND jy_ymd = @p2 AND jy_yscode = @p3 LIMIT 1",
                             dbName, CLng(Val(If(jrAuto, 0))), If(saup, ""), If(ymd, ""), If(ysCode, ""))
            Return If(dt.Rows.Count = 0, 0, CLng(dt.Rows(0)(0)))
        End Function

        ''' <summary>Acting summary of an order (plain stand-in: kept in table md only, not copied to the order).</summary>
        Public Shared Sub UpdateJy(table As String, dbName As String, actingHaesu As Object, tActing As Object, actUser As Object, actDate As Object, jyAuto As Object, ymd As String)
        End Sub

        ''' <summary>Pick-up bookkeeping of visits (plain stand-in: not kept).</summary>
        Public Shared Sub JrPickupSave(flag As Boolean, dbName As String, tables As Object, chart As String, userId As String, dt As Object)
        End Sub

        ''' <summary>Pick-up bookkeeping of orders (plain stand-in: not kept).</summary>
        Public Shared Sub JyPickupSave(flag As Boolean, dbName As String, chart As String, ysCode As String, tables As Object, amount As Double, userId As String, dt As Object, flag2 As Boolean, etc As String)
        End Sub

        ''' <summary>Acting state of a visit (plain stand-in: not kept).</summary>
        Public Shared Sub JrActingSave(flag As Boolean, dbName As String, jrAuto As Object, chart As String, ymd As String)
        End Sub
    End Class

End Namespace
