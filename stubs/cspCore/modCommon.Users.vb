' Stands in for the maker's shared library cspModCommon: users, rights and the login log
' (authReadFromID, AuthChk, LogIn, LoginLogInsert ...). The user sign-in itself is a plain
' stand-in: the user id the host passes (or the "login" setting) is taken as signed in.
Imports MySql.Data.MySqlClient
Imports cspVarSetup

Namespace cspModCommon

    Partial Public Module modCommon

        ''' <summary>Rows of a query whose values are passed as @p0, @p1 ... parameters.</summary>
        Friend Function SelectP(sql As String, dbName As String, ParamArray values As Object()) As DataTable
            PrepareConnection(myCon, dbName)
            Dim dt As New DataTable()
            Using cmd As New MySqlCommand(sql, myCon, CurrentTx(myCon))
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>Runs a statement whose values are passed as @p0, @p1 ...; returns the new AUTO_INCREMENT id.</summary>
        Friend Function ExecuteP(sql As String, dbName As String, ParamArray values As Object()) As Long
            PrepareConnection(myCon, dbName)
            Using cmd As New MySqlCommand(sql, myCon, CurrentTx(myCon))
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
                Return cmd.LastInsertedId
            End Using
        End Function

        Private Function Cell(dt As DataTable, col As String) As String
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse Not dt.Columns.Contains(col) Then Return ""
            Return TrimStr(dt.Rows(0)(col))
        End Function

        Private Function Flag(value As String) As String
            Return If(Trim(value) = "1", "1", "0")
        End Function

        ''' <summary>Fills the rights of <paramref name="usr"/> on screen <paramref name="formName"/> from table
        ''' memberauth (the row of that screen, else the row '*'); a user of part "9" or with ma_all = '1' has all.
        ''' True when the user may open the screen (select right); otherwise says so when <paramref name="showMsg"/>.</summary>
        Public Function authReadFromID(ByRef usr As clsVarSetup.userRecord, ByVal formName As String, Optional ByVal showMsg As Boolean = True) As Boolean
            Try
                If String.IsNullOrEmpty(usr.Name) OrElse String.IsNullOrEmpty(usr.Part) Then ReadMember(usr)
                Dim dt = SelectP("SELECT ma_form, ma_select, ma_insert, ma_update, ma_delete, ma_print, ma_all FROM memberauth " &
                                 "WHERE ma_id = @p0 AND (ma_form = @p1 OR ma_form = '*') ORDER BY (ma_form = '*') ASC LIMIT 1",
                                 WSREC.DBDir, If(usr.ID, ""), If(formName, ""))
                Dim all = Trim(usr.Part) = "9" OrElse Cell(dt, "ma_all") = "1"
                usr.All = If(all, "1", "0")
                usr.aSelect = If(all, "1", Flag(Cell(dt, "ma_select")))
                usr.aInsert = If(all, "1", Flag(Cell(dt, "ma_insert")))
                usr.aUpdate = If(all, "1", Flag(Cell(dt, "ma_update")))
                usr.aDelete = If(all, "1", Flag(Cell(dt, "ma_delete")))
                usr.aPrint = If(all, "1", Flag(Cell(dt, "ma_print")))
                usr.authIndex = usr.aSelect & usr.aInsert & usr.aUpdate & usr.aDelete & usr.aPrint & usr.All
            Catch ex As Exception
                ErrLog2("authReadFromID: " & ex.Message)
                usr.aSelect = "0" : usr.aInsert = "0" : usr.aUpdate = "0" : usr.aDelete = "0" : usr.aPrint = "0" : usr.All = "0"
                usr.authIndex = "000000"
            End Try
            If usr.aSelect = "1" Then Return True
            If showMsg Then Msg($"{usr.Name}님은 [{formName}] 사용 권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 2, "")
            Return False
        End Function

        ''' <summary>True when <paramref name="usr"/> holds right <paramref name="kind"/> (s select, i insert,
        ''' u update, d delete, p print) on screen <paramref name="formName"/>; otherwise says so when <paramref name="showMsg"/>.</summary>
        Public Function AuthChk(ByRef usr As clsVarSetup.userRecord, ByVal formName As String, ByVal kind As String, Optional ByVal showMsg As Boolean = True) As Boolean
            authReadFromID(usr, formName, False)
            Dim v As String, what As String
            Select Case LCase(Trim(kind))
                Case "i" : v = usr.aInsert : what = "입력"
                Case "u" : v = usr.aUpdate : what = "수정"
                Case "d" : v = usr.aDelete : what = "삭제"
                Case "p" : v = usr.aPrint : what = "출력"
                Case Else : v = usr.aSelect : what = "조회"
            End Select
            If v = "1" Then Return True
            If showMsg Then Msg($"{usr.Name}님은 `{what}`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 2, "")
            Return False
        End Function

        ''' <summary>Fills name, department, doctor code and part of <paramref name="usr"/> from table member.</summary>
        Friend Function ReadMember(ByRef usr As clsVarSetup.userRecord) As Boolean
            Dim dt = SelectP("SELECT user_id, user_name, user_bu, user_jinchal, user_part, user_jungji FROM member WHERE user_id = @p0",
                             WSREC.DBDir, If(usr.ID, ""))
            If dt.Rows.Count = 0 Then Return False
            usr.ID = Cell(dt, "user_id")
            usr.Name = Cell(dt, "user_name")
            usr.Bu = Cell(dt, "user_bu")
            usr.Jinchal = Cell(dt, "user_jinchal")
            usr.Part = Cell(dt, "user_part")
            Dim jungji = Cell(dt, "user_jungji")
            Return jungji = "" OrElse jungji > Date.Today.ToString("yyyyMMdd")
        End Function

        ''' <summary>Signs <paramref name="usr"/> in to screen <paramref name="formName"/>: the user the host passed
        ''' (else the "login" setting) is read from table member and its rights from memberauth.
        ''' False when the user is unknown, stopped, or may not open the screen.</summary>
        Public Function LogIn(ByVal formName As String, ByRef usr As clsVarSetup.userRecord, Optional ByVal mode As Integer = 0,
                              Optional ByVal arg1 As String = "", Optional ByVal arg2 As String = "", Optional ByVal showMsg As Boolean = False) As Boolean
            Try
                If String.IsNullOrWhiteSpace(usr.ID) Then usr.ID = ProgramSetting("login")
                If String.IsNullOrWhiteSpace(usr.ID) OrElse Not ReadMember(usr) Then
                    Msg("등록되지 않았거나 사용이 중지된 사용자입니다.", MessageBoxButtons.OK, 2, "")
                    Return False
                End If
            Catch ex As Exception
                ErrLog2("LogIn: " & ex.Message)
                Msg("사용자 정보를 읽을 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return False
            End Try
            USERNAME = If(usr.Name, "")
            Return authReadFromID(usr, formName, True)
        End Function

        ''' <summary>Writes the opening of screen <paramref name="formName"/> by <paramref name="usr"/> to table
        ''' loginlog; returns the row number (0 if it could not be written).</summary>
        Public Function LoginLogInsert(ByRef usr As clsVarSetup.userRecord, ByVal formName As String) As Long
            Try
                If COMNAME = "" Then ComNameSeek()
                Dim id = ExecuteP("INSERT INTO loginlog (ll_id, ll_name, ll_form, ll_com, ll_indate, ll_outdate) VALUES (@p0, @p1, @p2, @p3, @p4, '')",
                                  WSREC.DBDir, If(usr.ID, ""), If(usr.Name, ""), If(formName, ""), COMNAME, Date.Now.ToString("yyyyMMddHHmmss"))
                usr.plogAuto = id
                Return id
            Catch ex As Exception
                ErrLog2("LoginLogInsert: " & ex.Message)
                Return 0
            End Try
        End Function

        ''' <summary>Stamps the closing time on login-log row <paramref name="logAuto"/>.</summary>
        Public Sub LoginLogInsert_Out(ByVal logAuto As Long, Optional ByVal usr As clsVarSetup.userRecord = Nothing, Optional ByVal formName As String = "")
            If logAuto <= 0 Then Return
            Try
                ExecuteP("UPDATE loginlog SET ll_outdate = @p0 WHERE ll_auto = @p1", WSREC.DBDir, Date.Now.ToString("yyyyMMddHHmmss"), logAuto)
            Catch ex As Exception
                ErrLog2("LoginLogInsert_Out: " & ex.Message)
            End Try
        End Sub

    End Module

End Namespace
