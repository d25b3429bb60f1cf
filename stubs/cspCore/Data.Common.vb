' Stands in for the maker's shared library cspModCommon: the XxxData table helpers. Each reads
' (GetList/GetModel) or changes (Update) rows of its table in WSREC.DBDir: the caller gives the
' columns and the SQL after WHERE (which starts with AND / ORDER BY / GROUP BY, as src writes it);
' rows come back as the matching XxxModel.
Imports System.Reflection
Imports System.Runtime.CompilerServices

Namespace cspModCommon

    Partial Public Module modCommon

        ''' <summary>A new T whose String properties are "" (what GetModel returns when no row matches).</summary>
        Friend Function EmptyModel(Of T)() As T
            If DapperMapper.IsScalar(GetType(T)) Then
                If GetType(T) Is GetType(String) Then Return CType(CObj(""), T)
                Return Nothing
            End If
            If GetType(T).GetConstructor(Type.EmptyTypes) Is Nothing AndAlso Not GetType(T).IsValueType Then Return Nothing
            Dim o = Activator.CreateInstance(GetType(T))
            For Each p In GetType(T).GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.PropertyType Is GetType(String) AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 Then o = DapperMapper.SetMember(o, p, "")
            Next
            Return CType(o, T)
        End Function

        Friend Function TableSql(table As String, columns As String, where As String) As String
            Dim c = If(String.IsNullOrWhiteSpace(columns), "*", columns.Trim())
            Return $"SELECT {c} FROM {table} WHERE 1 = 1 {If(where, "")}"
        End Function

        ''' <summary>Rows of <paramref name="table"/> as T.</summary>
        Friend Function TableRows(Of T)(table As String, columns As String, where As String, Optional dbName As String = Nothing) As List(Of T)
            Dim dt = My_SELECT(myCon, TableSql(table, columns, where), If(dbName, WSREC.DBDir))
            Return DapperMapper.MapTable(Of T)(dt)
        End Function

        ''' <summary>The first row of <paramref name="table"/> as T (an empty T when none).</summary>
        Friend Function TableFirst(Of T)(table As String, columns As String, where As String, Optional dbName As String = Nothing) As T
            Dim w = If(where, "")
            If Not Text.RegularExpressions.Regex.IsMatch(w, "\bLIMIT\s+\d", Text.RegularExpressions.RegexOptions.IgnoreCase) Then w &= " LIMIT 1"
            Dim list = TableRows(Of T)(table, columns, w, dbName)
            If list.Count > 0 Then Return list(0)
            Return EmptyModel(Of T)()
        End Function

        ''' <summary>UPDATE <paramref name="table"/> SET <paramref name="setClause"/> WHERE 1 = 1 <paramref name="where"/>; the rows changed.</summary>
        Friend Function TableUpdate(table As String, setClause As String, where As String, Optional dbName As String = Nothing) As Integer
            Return My_EXECUTE(myCon, $"UPDATE {table} SET {setClause} WHERE 1 = 1 {If(where, "")}", If(dbName, WSREC.DBDir))
        End Function

        ''' <summary>Item <paramref name="index"/> of a list or array; past its end "" for text, an empty
        ''' object for a model (so callers can read its fields).</summary>
        <Extension()>
        Public Function [get](Of T)(ByVal items As IList(Of T), ByVal index As Integer) As T
            If items IsNot Nothing AndAlso index >= 0 AndAlso index < items.Count Then
                Dim v = items(index)
                If v Is Nothing AndAlso GetType(T) Is GetType(String) Then Return CType(CObj(""), T)
                Return v
            End If
            Return EmptyModel(Of T)()
        End Function

    End Module

    ' ---- tables read with caller-given columns and WHERE ----------------------------------------
    ''' <summary>Table baselist (bl_gubun, bl_code, bl_myung, bl_etc1 …).</summary>
    Partial Public Class BaseListData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of BaseListModel)
            Return TableRows(Of BaseListModel)("baselist", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As BaseListModel
            Return TableFirst(Of BaseListModel)("baselist", columns, where)
        End Function
    End Class

    ''' <summary>Table besiklist (meal list).</summary>
    Public Class BesikListData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of BesikListModel)
            Return TableRows(Of BesikListModel)("besiklist", columns, where)
        End Function
    End Class

    ''' <summary>Table bsh (ward/bed history).</summary>
    Partial Public Class BshData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of BshModel)
            Return TableRows(Of BshModel)("bsh", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As BshModel
            Return TableFirst(Of BshModel)("bsh", columns, where)
        End Function
    End Class

    ''' <summary>Table bh (insurance holder): the latest row of a patient up to a date.</summary>
    Public Class BhData
        Public Shared Function GetModel_LastYmd(chart As String, ymd As String, columns As String) As BhModel
            Return TableFirst(Of BhModel)("bh", columns, $"AND bh_chart = '{SqlStr(chart)}' AND bh_ymd <= '{SqlStr(ymd)}' ORDER BY bh_ymd DESC")
        End Function
    End Class

    ''' <summary>Monthly order tables chYYYYMM (the table is given).</summary>
    Public Class ChData
        Public Shared Function GetList(table As String, columns As String, where As String, Optional unused As Boolean = False) As List(Of ChModel)
            Return TableRows(Of ChModel)(table, columns, where)
        End Function
        Public Shared Function GetModel(table As String, columns As String, where As String, Optional unused As Boolean = False) As ChModel
            Return TableFirst(Of ChModel)(table, columns, where)
        End Function
        Public Shared Function Update(table As String, setClause As String, where As String) As Integer
            Return TableUpdate(table, setClause, where)
        End Function
    End Class

    ''' <summary>Visit tables (gd01 …; the table is given).</summary>
    Public Class GdData
        Public Shared Function GetList(table As String, columns As String, where As String, Optional unused As Boolean = False) As List(Of GdModel)
            Return TableRows(Of GdModel)(table, columns, where)
        End Function
        Public Shared Function GetModel(table As String, columns As String, where As String, Optional unused As Boolean = False) As GdModel
            Return TableFirst(Of GdModel)(table, columns, where)
        End Function
        Public Shared Function Update(table As String, setClause As String, where As String) As Integer
            Return TableUpdate(table, setClause, where)
        End Function
    End Class

    ''' <summary>Monthly lab tables laYYYYMM (the table is given).</summary>
    Public Class LaData
        Public Shared Function GetList(table As String, columns As String, where As String, Optional unused As Boolean = False) As List(Of LaModel)
            Return TableRows(Of LaModel)(table, columns, where)
        End Function
        Public Shared Function GetModel(table As String, columns As String, where As String, Optional unused As Boolean = False) As LaModel
            Return TableFirst(Of LaModel)(table, columns, where)
        End Function
    End Class

    ''' <summary>Table doctor.</summary>
    Public Class DoctorData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of DoctorModel)
            Return TableRows(Of DoctorModel)("doctor", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As DoctorModel
            Return TableFirst(Of DoctorModel)("doctor", columns, where)
        End Function
        ''' <summary>The WHERE part for the doctors working on <paramref name="ymd"/> (one doctor when <paramref name="jinchal"/> is given).</summary>
        Public Shared Function GetWhereSql_InDoctor(ymd As String, jinchal As String) As String
            Dim d = SqlStr(ymd)
            Dim w = $"AND doctor_ymd <= '{d}' AND (doctor_jungji = '' OR doctor_jungji IS NULL OR doctor_jungji >= '{d}')"
            If Not String.IsNullOrEmpty(jinchal) Then w &= $" AND doctor_code = '{SqlStr(jinchal)}'"
            Return w & " ORDER BY doctor_code ASC, doctor_ymd DESC"
        End Function
        ''' <summary>The 사업장 of doctor <paramref name="jinchal"/> on <paramref name="ymd"/>.</summary>
        Public Shared Function GetSaup(jinchal As String, ymd As String) As String
            Return GetModel("doctor_saup", GetWhereSql_InDoctor(ymd, jinchal)).saup
        End Function
    End Class

    ''' <summary>Table dp (institutions).</summary>
    Public Class DpData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of DpModel)
            Return TableRows(Of DpModel)("dp", columns, where)
        End Function
    End Class

    ''' <summary>Table drugjojelist.</summary>
    Public Class DrugJojeListData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As DrugJojeListModel
            Return TableFirst(Of DrugJojeListModel)("drugjojelist", columns, where)
        End Function
    End Class

    ''' <summary>Table employee.</summary>
    Public Class EmployeeData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of EmployeeModel)
            Return TableRows(Of EmployeeModel)("employee", columns, where)
        End Function
    End Class

    ''' <summary>Table eyeexam.</summary>
    Public Class EyeExamData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As EyeExamModel
            Return TableFirst(Of EyeExamModel)("eyeexam", columns, where)
        End Function
    End Class

    ''' <summary>Table eyeexamcode: the code grid of the eye-exam screen.</summary>
    Public Class EyeExamCodeData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of EyeExamCodeModel)
            Return TableRows(Of EyeExamCodeModel)("eyeexamcode", columns, where)
        End Function
        ''' <summary>Removes every code (before the grid is saved again).</summary>
        Public Shared Sub Delete(usr As cspVarSetup.clsVarSetup.userRecord)
            ExecuteP("DELETE FROM eyeexamcode", WSREC.DBDir)
        End Sub
        ''' <summary>Stores one code with its place in the grid.</summary>
        Public Shared Sub Save(item As EyeExamCodeModel, usr As cspVarSetup.clsVarSetup.userRecord)
            ExecuteP("INSERT INTO eyeexamcode (eec_code, eec_rowindex, eec_colindex, eec_username, eec_indate) VALUES (@p0, @p1, @p2, @p3, @p4)",
                     WSREC.DBDir, If(item.code, ""), If(item.rowindex, ""), If(item.colindex, ""), If(usr.ID, ""), Date.Now.ToString("yyyyMMddHHmmss"))
        End Sub
    End Class

    ''' <summary>Table eyeexamorder: the orders an eye-exam code brings.</summary>
    Public Class EyeExamOrderData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of EyeExamOrderModel)
            Return TableRows(Of EyeExamOrderModel)("eyeexamorder", columns, where)
        End Function
        ''' <summary>The distinct codes that have orders.</summary>
        Public Shared Function GetCodeList() As List(Of String)
            Return TableRows(Of EyeExamOrderModel)("eyeexamorder", "DISTINCT eeo_code", "ORDER BY eeo_code").Select(Function(x) x.code).ToList()
        End Function
    End Class

    ''' <summary>Table glasses (glasses prescriptions).</summary>
    Public Class GlassesData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of GlassesModel)
            Return TableRows(Of GlassesModel)("glasses", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As GlassesModel
            Return TableFirst(Of GlassesModel)("glasses", columns, where)
        End Function
    End Class

    ''' <summary>Table instrorder.</summary>
    Public Class InstrorderData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As InstrorderModel
            Return TableFirst(Of InstrorderModel)("instrorder", columns, where)
        End Function
    End Class

    ''' <summary>Table it (inpatient stays).</summary>
    Public Class ItData
        ''' <summary>The stays that cover <paramref name="ymd"/> with the given columns of their ich rows
        ''' (joined on chart and admission day): (stay, ich row) pairs.</summary>
        Public Shared Function GetIbwonList(ymd As String, ichColumns As String, where As String) As List(Of Tuple(Of ItModel, IchModel))
            Dim d = SqlStr(Left(NumFormat(ymd), 8))
            Dim cols = If(String.IsNullOrWhiteSpace(ichColumns), "ich.*", ichColumns)
            Dim dt = My_SELECT(myCon, $"SELECT it.*, {cols} FROM it JOIN ich ON ch_chart = it_chart AND ch_ibymd = it_ibymd " &
                                      $"WHERE it_ibymd <= '{d}' AND (it_teymd = '' OR it_teymd IS NULL OR it_teymd >= '{d}') {where}", WSREC.DBDir)
            Dim firstCh = Enumerable.Range(0, dt.Columns.Count).FirstOrDefault(Function(i) dt.Columns(i).ColumnName.StartsWith("ch_", StringComparison.OrdinalIgnoreCase))
            Dim list As New List(Of Tuple(Of ItModel, IchModel))
            Using r = dt.CreateDataReader()
                While r.Read()
                    Dim itRow = CType(DapperMapper.MapRow(GetType(ItModel), r, 0, Math.Max(0, firstCh - 1)), ItModel)
                    Dim chRow = CType(DapperMapper.MapRow(GetType(IchModel), r, firstCh, r.FieldCount - 1), IchModel)
                    list.Add(Tuple.Create(itRow, chRow))
                End While
            End Using
            Return list
        End Function

        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As ItModel
            Return TableFirst(Of ItModel)("it", columns, where)
        End Function
    End Class

    ''' <summary>Table jd (the waiting list of a department).</summary>
    Public Class JdData
        Private Shared Function KeyWhere(saup As String, chart As String, ymd As String, yuhyung As String, jinchal As String) As String
            Dim w As New Text.StringBuilder()
            If Not String.IsNullOrEmpty(saup) Then w.Append($" AND jd_saup = '{SqlStr(saup)}'")
            If Not String.IsNullOrEmpty(chart) Then w.Append($" AND jd_chart = '{SqlStr(chart)}'")
            If Not String.IsNullOrEmpty(ymd) Then w.Append($" AND jd_ymd = '{SqlStr(ymd)}'")
            If Not String.IsNullOrEmpty(yuhyung) Then w.Append($" AND jd_yuhyung = '{SqlStr(yuhyung)}'")
            If Not String.IsNullOrEmpty(jinchal) Then w.Append($" AND jd_jinchal = '{SqlStr(jinchal)}'")
            Return w.ToString()
        End Function
        Public Shared Function GetList(columns As String, saup As String, chart As String, ymd As String, yuhyung As String, jinchal As String, Optional where As String = "") As List(Of JdModel)
            Return TableRows(Of JdModel)("jd", columns, KeyWhere(saup, chart, ymd, yuhyung, jinchal) & " " & where)
        End Function
        Public Shared Function Update(saup As String, ymd As String, chart As String, yuhyung As String, jinchal As String, setClause As String, Optional where As String = "") As Integer
            Return TableUpdate("jd", setClause, KeyWhere(saup, chart, ymd, yuhyung, jinchal) & " " & where)
        End Function
    End Class

    ''' <summary>Table jk (insurance prices of codes by date).</summary>
    Public Class JkData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of JkModel)
            Return TableRows(Of JkModel)("jk", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As JkModel
            Return TableFirst(Of JkModel)("jk", columns, where)
        End Function

        ''' <summary>Looks up many codes at once: the latest jk row of each code up to a date.</summary>
        Public Class Find
            Private _columns As String = "*"
            Private _codes As String() = {}
            Private _rows As List(Of JkModel) = New List(Of JkModel)
            Public Sub SetFromQuery(columns As String)
                _columns = columns
            End Sub
            Public Sub SetCodeArray(codes As String())
                _codes = If(codes, New String() {}).Where(Function(c) Not String.IsNullOrEmpty(c)).Distinct().ToArray()
            End Sub
            ''' <summary>Reads the rows of the codes given (<paramref name="unused"/>: the caller's 비급여 choice; all rows are read).</summary>
            Public Sub SetData(Optional unused As Boolean = False)
                If _codes.Length = 0 Then _rows = New List(Of JkModel) : Return
                Dim cols = _columns
                If cols.Trim() <> "*" AndAlso Not cols.ToLower().Contains("jk_ymd") Then cols &= ", jk_ymd"
                _rows = TableRows(Of JkModel)("jk", cols, $"AND jk_code IN ('{String.Join("','", _codes.Select(Function(c) SqlStr(c)))}') ORDER BY jk_code, jk_ymd DESC")
            End Sub
            ''' <summary>The row of <paramref name="code"/> valid on <paramref name="ymd"/> (an empty row when none).</summary>
            Public Function GetModel(code As String, ymd As String) As JkModel
                Dim r = _rows.FirstOrDefault(Function(x) x.code = code AndAlso String.CompareOrdinal(If(x.ymd, ""), If(ymd, "")) <= 0)
                Return If(r, EmptyModel(Of JkModel)())
            End Function
        End Class
    End Class

    ''' <summary>Table kt (code table).</summary>
    Public Class KtData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of KtModel)
            Return TableRows(Of KtModel)("kt", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As KtModel
            Return TableFirst(Of KtModel)("kt", columns, where)
        End Function
    End Class

    ''' <summary>Table labbase (lab codes and settings).</summary>
    Public Class LabBaseData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of LabBaseModel)
            Return TableRows(Of LabBaseModel)("labbase", columns, where)
        End Function
    End Class

    ''' <summary>Table mc.</summary>
    Public Class McData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As McModel
            Return TableFirst(Of McModel)("mc", columns, where)
        End Function
    End Class

    ''' <summary>Table member (users).</summary>
    Public Class MemberData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of MemberModel)
            Return TableRows(Of MemberModel)("member", columns, where)
        End Function
        ''' <summary>The stored sign image of user <paramref name="userId"/> (Nothing when there is none).</summary>
        Public Shared Function GetUserSignImage(userId As String) As Image
            Dim dt = SelectP("SELECT user_sign FROM member WHERE user_id = @p0", WSREC.DBDir, If(userId, ""))
            If dt.Rows.Count = 0 Then Return Nothing
            Return ImgLoad(dt.Rows(0)(0))
        End Function
    End Class

    ''' <summary>Table operationbase.</summary>
    Public Class OperationBaseData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of OperationBaseModel)
            Return TableRows(Of OperationBaseModel)("operationbase", columns, where)
        End Function
    End Class

    ''' <summary>Table operation.</summary>
    Public Class OperationData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As OperationModel
            Return TableFirst(Of OperationModel)("operation", columns, where)
        End Function
    End Class

    ''' <summary>Table operationsub.</summary>
    Public Class OperationSubData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of OperationSubModel)
            Return TableRows(Of OperationSubModel)("operationsub", columns, where)
        End Function
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As OperationSubModel
            Return TableFirst(Of OperationSubModel)("operationsub", columns, where)
        End Function
    End Class

    ''' <summary>Table ptcodelist.</summary>
    Public Class PtCodeListData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of PtCodeListModel)
            Return TableRows(Of PtCodeListModel)("ptcodelist", columns, where)
        End Function
    End Class

    ''' <summary>Table ptprogress.</summary>
    Public Class PtProgressData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of PtProgressModel)
            Return TableRows(Of PtProgressModel)("ptprogress", columns, where)
        End Function
    End Class

    ''' <summary>Table ptschedule.</summary>
    Public Class PtScheduleData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of PtScheduleModel)
            Return TableRows(Of PtScheduleModel)("ptschedule", columns, where)
        End Function
    End Class

    ''' <summary>Table sjc (a patient's main-complaint notes).</summary>
    Public Class SjcData
        Public Shared Function GetModel(columns As String, where As String, Optional unused As Boolean = False) As SjcModel
            Return TableFirst(Of SjcModel)("sjc", columns, where)
        End Function
        ''' <summary>Stores the note of a patient (replacing the one of the same index).</summary>
        Public Shared Sub Insert(m As SjcModel, Optional unused As Boolean = False)
            ExecuteP("DELETE FROM sjc WHERE sjc_index = @p0 AND sjc_chart = @p1", WSREC.DBDir, If(m.index, ""), If(m.chart, ""))
            ExecuteP("INSERT INTO sjc (sjc_index, sjc_chart, sjc_jc, sjc_rtf) VALUES (@p0, @p1, @p2, @p3)", WSREC.DBDir,
                     If(m.index, ""), If(m.chart, ""), If(m.jc, ""), If(m.rtf, ""))
        End Sub
    End Class

    ''' <summary>Table ys (drug and procedure codes).</summary>
    Public Class YsData
        Public Shared Function GetList(columns As String, where As String, Optional unused As Boolean = False) As List(Of YsModel)
            Return TableRows(Of YsModel)("ys", columns, where)
        End Function
    End Class

    ''' <summary>Table wj (patients).</summary>
    Public Class WjData
        Private Shared Function ChartWhere(chart As String, where As String) As String
            Dim w = If(String.IsNullOrEmpty(chart), "", $"AND wj_chart = '{SqlStr(chart)}' ")
            Return w & If(where, "")
        End Function
        Public Shared Function GetList(chart As String, columns As String, Optional where As String = "", Optional unused As Boolean = False) As List(Of WjModel)
            Return TableRows(Of WjModel)("wj", columns, ChartWhere(chart, where))
        End Function
        Public Shared Function GetModel(chart As String, Optional columns As String = "*", Optional where As String = "", Optional unused As Boolean = False) As WjModel
            Return TableFirst(Of WjModel)("wj", columns, ChartWhere(chart, where))
        End Function
        ''' <summary>The age (full years today) of patient <paramref name="chart"/> from the birthday.</summary>
        Public Shared Function GetAge(chart As String) As Integer
            Dim m = GetModel(chart, "wj_birthday")
            Return AgeCalculate2(Date.Today.ToString("yyyyMMdd"), m.birthday)
        End Function
    End Class

End Namespace

Namespace cspModCommon

    ''' <summary>Table optometry: the optometry (검안) visits of a day and their state.</summary>
    Public Class OptometryData
        ''' <summary>The visits matching the values given (Nothing/"" = any): row number, chart, day, 사업장, in/out,
        ''' state (bo), doctor; <paramref name="columns"/> to read. Cancelled rows (dc = '1') are left out.</summary>
        Public Shared Function GetList(auto As Object, chart As String, ymd As String, Optional saup As String = Nothing, Optional weibgu As String = Nothing,
                                       Optional bo As String = Nothing, Optional jinchal As String = Nothing, Optional columns As String = "*") As List(Of OptometryModel)
            Dim w As New Text.StringBuilder("AND dc <> '1'")
            If auto IsNot Nothing AndAlso Val(auto) > 0 Then w.Append($" AND auto = {CLng(Val(auto))}")
            If Not String.IsNullOrEmpty(chart) Then w.Append($" AND chart = '{SqlStr(chart)}'")
            If Not String.IsNullOrEmpty(ymd) Then w.Append($" AND ymd = '{SqlStr(ymd)}'")
            If Not String.IsNullOrEmpty(saup) Then w.Append($" AND saup = '{SqlStr(saup)}'")
            If Not String.IsNullOrEmpty(weibgu) Then w.Append($" AND weibgu = '{SqlStr(weibgu)}'")
            If Not String.IsNullOrEmpty(bo) Then w.Append($" AND bo = '{SqlStr(bo)}'")
            If Not String.IsNullOrEmpty(jinchal) Then w.Append($" AND jinchal = '{SqlStr(jinchal)}'")
            w.Append(" ORDER BY ymd, auto")
            Return TableRows(Of OptometryModel)("optometry", columns, w.ToString())
        End Function

        ''' <summary>Registers a visit; returns its row number.</summary>
        Public Shared Function Save(saup As String, chart As String, suname As String, ymd As String, weibgu As String, yuhyung As String, jinchal As String,
                                    kind As String, chk As String, userId As String, gdAuto As Long, bo As String, autoCheck As String) As Long
            Dim wj = WjData.GetModel(chart, "wj_sex, wj_birthday")
            Return ExecuteP("INSERT INTO optometry (saup, chart, suname, ymd, weibgu, yuhyung, jinchal, kind, chk, userid, gd_auto, bo, autocheck, sex, age, dc, indate) " &
                            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, '0', @p15)", WSREC.DBDir,
                            If(saup, ""), If(chart, ""), If(suname, ""), If(ymd, ""), If(weibgu, ""), If(yuhyung, ""), If(jinchal, ""), If(kind, ""),
                            If(chk, "0"), If(userId, ""), gdAuto, If(bo, "0"), If(autoCheck, "0"), If(wj.sex, ""),
                            AgeCalculate2(ymd, wj.birthday).ToString(), Date.Now.ToString("yyyyMMddHHmmss"))
        End Function

        ''' <summary>Changes the state of visit <paramref name="auto"/>.</summary>
        Public Shared Sub Update(auto As Long, userId As String, chk As String, bo As String, autoCheck As String)
            ExecuteP("UPDATE optometry SET userid = @p0, chk = @p1, bo = @p2, autocheck = @p3 WHERE auto = @p4", WSREC.DBDir,
                     If(userId, ""), If(chk, ""), If(bo, ""), If(autoCheck, ""), auto)
        End Sub

        ''' <summary>True if visit <paramref name="auto"/> exists (and is not cancelled).</summary>
        Public Shared Function Exists(auto As Long) As Boolean
            Return SelectP("SELECT 1 FROM optometry WHERE auto = @p0 AND dc <> '1'", WSREC.DBDir, auto).Rows.Count > 0
        End Function
    End Class

End Namespace
