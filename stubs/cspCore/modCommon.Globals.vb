' Stands in for the maker's shared library cspModCommon, module modCommon: the globals the host
' fills (connection, setup records, paths) and the database helpers on the real MariaDB
' connection. Written from the callers in src/.
Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    Partial Public Module modCommon

        ''' <summary>The hospital setup row (table surec); the host fills WSREC from it.</summary>
        Public Structure SuRec
            Public CapEtc As String
            Public DBDir As String
            Public DrugBogoGubun As String
            Public DrugPrint_InForm As String
            Public DrugPrint_InTrue As Boolean
            Public DrugPrint_Printer As String
            Public DrugPrint_Weibgu As String
            Public GanhoGubun As String
            Public GumsasilPrt As String
            Public HanbangYn As Boolean
            Public HosName As String
            Public HyPrint_InForm As String
            Public HyPrint_InTrue As Boolean
            Public HyPrint_Printer As String
            Public HyPrint_Weibgu As String
            Public IhakPrt As String
            Public IsPickupSend As Boolean
            Public JVMOnlyJusa As Boolean
            Public JVMWeyong As Boolean
            Public Jaboyn As Boolean
            Public JinryoDir As String
            Public JusaPrint_Printer As String
            Public JusaPrint_Weibgu As String
            Public JusasilPrt As String
            Public KichoGum0 As String
            Public KichoGum1 As String
            Public KichoGum2 As String
            Public KichoGum3 As String
            Public KichoGum4 As String
            Public KichoGum5 As String
            Public KichoGum6 As String
            Public KichoGum7 As String
            Public KichoGum8 As String
            Public KichoGum9 As String
            Public MisDir As String
            Public NewJinchal As String
            Public PandokPrt As String
            Public PandokYn As Boolean
            Public PassYn As Boolean
            Public SanjaeYn As Boolean
            Public Setup102 As String
            Public Setup103 As String
            Public Setup108 As String
            Public Setup109 As String
            Public Setup111 As String
            Public Setup114 As String
            Public Setup117 As String
            Public Setup123 As String
            Public Setup133 As String
            Public Setup136 As String
            Public Setup138 As String
            Public Setup139 As String
            Public Setup140 As String
            Public Setup143 As String
            Public Setup144 As String
            Public Setup145 As String
            Public Setup153 As String
            Public Setup165 As String
            Public Setup167 As String
            Public Setup175 As String
            Public Setup176 As String
            Public Setup177 As String
            Public Setup183 As String
            Public Setup188 As String
            Public Setup19 As String
            Public Setup194 As String
            Public Setup20 As String
            Public Setup202 As String
            Public Setup203 As String
            Public Setup204 As String
            Public Setup206 As String
            Public Setup21 As String
            Public Setup225 As String
            Public Setup232 As String
            Public Setup233 As String
            Public Setup237 As String
            Public Setup240 As String
            Public Setup241 As String
            Public Setup244 As String
            Public Setup30 As String
            Public Setup32 As String
            Public Setup42 As String
            Public Setup60 As String
            Public Setup75 As String
            Public Setup8 As String
            Public Setup64 As String
            Public Setup142 As String
            Public Setup84 As String
            Public TangjePrt_Form As String
            Public TangjePrt_Printer As String
            Public TangjePrt_Use As Boolean
            Public UseCommonForm As Boolean
            Public WeekChurbang As String
            Public XrayPrt As String
            Public YakukPrint_InForm As String
            Public YakukPrint_InTrue As Boolean
            Public YakukPrint_Printer As String
            Public YakukPrint_Weibgu As String
            Public YakukPrt As String
            Public notDrugInfo As Boolean
            Public JusaPrint_InForm As String
            Public JusaPrint_InTrue As String
        End Structure

        ''' <summary>The setup of one 사업장 (table kwasurec, one row per saup).</summary>
        Public Structure KwaSuRec
            Public Saup As String
            Public SangHo As String
            Public Yoyangno As String
            Public Address As String
            Public TelNo As String
            Public FaxNo As String
            Public kSetup10 As String
            Public kSetup11 As String
            Public kSetup28 As String
        End Structure

        ''' <summary>WKSREC: the KwaSuRec of every 사업장, indexed by the saup number.
        ''' Reads like the host's KwaSuRec() array (WKSREC(i), WKSREC.Item(i)) and converts to and from it.</summary>
        Public Class KwaSuRecList
            Implements IEnumerable(Of KwaSuRec)
            Private ReadOnly _items As KwaSuRec()

            Public Sub New(items As KwaSuRec())
                _items = If(items, New KwaSuRec() {})
            End Sub

            ''' <summary>The record of saup <paramref name="index"/>; an empty record past the end.</summary>
            Default Public ReadOnly Property Item(index As Integer) As KwaSuRec
                Get
                    If index < 0 OrElse index >= _items.Length Then Return New KwaSuRec With {.Saup = Format(index, "00")}
                    Return _items(index)
                End Get
            End Property

            Public ReadOnly Property Length As Integer
                Get
                    Return _items.Length
                End Get
            End Property

            Public Function ToArray() As KwaSuRec()
                Return _items
            End Function

            Public Shared Widening Operator CType(items As KwaSuRec()) As KwaSuRecList
                Return New KwaSuRecList(items)
            End Operator

            Public Shared Widening Operator CType(list As KwaSuRecList) As KwaSuRec()
                Return If(list Is Nothing, Nothing, list._items)
            End Operator

            Public Function GetEnumerator() As IEnumerator(Of KwaSuRec) Implements IEnumerable(Of KwaSuRec).GetEnumerator
                Return CType(_items, IEnumerable(Of KwaSuRec)).GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return _items.GetEnumerator()
            End Function
        End Class

        ' ---- globals the host fills -------------------------------------------------------------
        ''' <summary>The open connection to the MariaDB server.</summary>
        Public myCon As MySqlConnection
        ''' <summary>The hospital setup (WSREC.DBDir = the database name).</summary>
        Public WSREC As SuRec
        ''' <summary>The setup of each 사업장, indexed by saup.</summary>
        Public WKSREC As KwaSuRecList = New KwaSuRecList(Nothing)
        ''' <summary>The program folder (ini files, logs, layouts).</summary>
        Public BasePath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        ''' <summary>This computer's name (ComNameSeek).</summary>
        Public COMNAME As String = ""
        ''' <summary>The name of the user signed in last (LogIn).</summary>
        Public USERNAME As String = ""

        ' ---- program settings (db/database.conf beside the program) ----------------------------
        Private _programSettings As Dictionary(Of String, String)

        ''' <summary>A key=value setting from db/database.conf in the program folder ("" if absent).</summary>
        Public Function ProgramSetting(key As String, Optional defaultValue As String = "") As String
            If _programSettings Is Nothing Then
                Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each p In New String() {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db", "database.conf"),
                                            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database.conf")}
                    If File.Exists(p) Then
                        For Each line In File.ReadAllLines(p)
                            Dim t = line.Trim()
                            If t = "" OrElse t.StartsWith("#") Then Continue For
                            Dim i = t.IndexOf("="c)
                            If i > 0 Then d(t.Substring(0, i).Trim()) = t.Substring(i + 1).Trim()
                        Next
                        Exit For
                    End If
                Next
                _programSettings = d
            End If
            Dim v As String = Nothing
            If _programSettings.TryGetValue(key, v) Then Return v
            Return defaultValue
        End Function

        ''' <summary>For the host: fills WSREC from the surec row and WKSREC from the kwasurec rows (indexed by saup)
        ''' of database <paramref name="dbName"/>; WSREC.DBDir = <paramref name="dbName"/>. Columns carry the field names.</summary>
        Public Sub SetupLoad(ByVal con As MySqlConnection, ByVal dbName As String)
            myCon = con
            Dim su As New SuRec()
            Dim boxed As Object = su
            Dim dt = My_SELECT(con, "SELECT * FROM surec LIMIT 1", dbName)
            For Each f In GetType(SuRec).GetFields()
                If dt.Rows.Count > 0 AndAlso dt.Columns.Contains(f.Name) Then
                    boxed = DapperMapper.SetMember(boxed, f, DapperMapper.ConvertTo(dt.Rows(0)(f.Name), f.FieldType))
                ElseIf f.FieldType Is GetType(String) Then
                    boxed = DapperMapper.SetMember(boxed, f, "")
                End If
            Next
            su = CType(boxed, SuRec)
            su.DBDir = dbName
            ' This workstation's print settings, as the rooms' setting panels save them (suClient.ini, group 0002), stand
            ' over the hospital's; each holds its parts: print "Y", form, ... (the injection room and the pharmacy: printer,
            ' in/outpatient; the psychotropic and narcotic slips: copies, printer, in/outpatient). The form is the hospital's
            ' where the panel saved none (it saves the form it loaded).
            su.JusasilPrt = ClientSetupOr("42", su.JusasilPrt)
            su.YakukPrt = ClientSetupOr("41", su.YakukPrt)
            su.Setup109 = ClientSetupOr("40", su.Setup109)
            su.Setup165 = ClientSetupOr("39", su.Setup165)
            su.Setup233 = ClientSetupOr("122", su.Setup233)
            If su.JusasilPrt <> "" Then
                Dim p = (su.JusasilPrt & ",,,").Split(","c)
                su.JusaPrint_InTrue = p(0) : su.JusaPrint_InForm = If(p(1) = "", su.JusaPrint_InForm, p(1)) : su.JusaPrint_Printer = p(2) : su.JusaPrint_Weibgu = p(3)
            End If
            If su.YakukPrt <> "" Then
                Dim p = (su.YakukPrt & ",,,").Split(","c)
                su.YakukPrint_InTrue = UCase(p(0)) = "Y" : su.YakukPrint_InForm = If(p(1) = "", su.YakukPrint_InForm, p(1)) : su.YakukPrint_Printer = p(2) : su.YakukPrint_Weibgu = p(3)
            End If
            If su.Setup165 <> "" Then
                Dim p = (su.Setup165 & ",,,,").Split(","c)
                su.HyPrint_InTrue = UCase(p(0)) = "Y" : su.HyPrint_InForm = If(p(1) = "", su.HyPrint_InForm, p(1)) : su.HyPrint_Printer = p(3) : su.HyPrint_Weibgu = p(4)
            End If
            If su.Setup233 <> "" Then
                Dim p = (su.Setup233 & ",,,,").Split(","c)
                su.DrugPrint_InTrue = UCase(p(0)) = "Y" : su.DrugPrint_InForm = If(p(1) = "", su.DrugPrint_InForm, p(1)) : su.DrugPrint_Printer = p(3) : su.DrugPrint_Weibgu = p(4)
            End If
            ' Where none is set yet, the list comes with its parts empty: the panels rewrite the parts in place.
            If su.JusasilPrt = "" Then su.JusasilPrt = ",,,"
            If su.YakukPrt = "" Then su.YakukPrt = ",,,"
            If su.Setup109 = "" Then su.Setup109 = ","
            If su.Setup165 = "" Then su.Setup165 = ",,,,"
            If su.Setup233 = "" Then su.Setup233 = ",,,,"
            WSREC = su
            Dim kt = My_SELECT(con, "SELECT * FROM kwasurec ORDER BY saup", dbName)
            Dim count = If(kt.Rows.Count = 0, 1, kt.Rows.Cast(Of DataRow)().Max(Function(r) CInt(Val(TrimStr(r("saup"))))) + 1)
            Dim arr(Math.Max(count, 2) - 1) As KwaSuRec
            For i = 0 To arr.Length - 1
                Dim k As Object = New KwaSuRec()
                For Each f In GetType(KwaSuRec).GetFields()
                    k = DapperMapper.SetMember(k, f, If(f.Name = "Saup", Format(i, "00"), ""))
                Next
                arr(i) = CType(k, KwaSuRec)
            Next
            For Each r As DataRow In kt.Rows
                Dim i = CInt(Val(TrimStr(r("saup"))))
                Dim k As Object = arr(i)
                For Each f In GetType(KwaSuRec).GetFields()
                    If kt.Columns.Contains(f.Name) Then k = DapperMapper.SetMember(k, f, TrimStr(r(f.Name)))
                Next
                arr(i) = CType(k, KwaSuRec)
            Next
            WKSREC = arr
            If COMNAME = "" Then ComNameSeek()
        End Sub

        Private Function ClientSetupOr(item As String, hospital As String) As String
            Dim v = clientSetupRead("0002", item)
            Return If(String.IsNullOrEmpty(v), If(hospital, ""), v)
        End Function

        ''' <summary>A path under the program folder; "\" written by the callers is taken as the separator.</summary>
        Friend Function LocalPath(p As String) As String
            If p Is Nothing Then Return ""
            Return p.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

    End Module

End Namespace
