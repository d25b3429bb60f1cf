''' <summary>Lab items and their sub-items with reference ranges (the kgs table).</summary>
Public Class KgsRepository

    ''' <summary>Every item row, by code and order.</summary>
    Public Shared Function Find() As List(Of cspModels.Cs2002.Kgs)
        ' The rows come ordered by gs_code and then gs_dup, so all sub-items of one code arrive
        ' together in their gs_dup order. No parameters are bound.
        Return cspModCommon.modCommon.DpQuery(Of cspModels.Cs2002.Kgs)(cspModCommon.modCommon.myCon,
            "SELECT * FROM kgs ORDER BY gs_code, gs_dup", Nothing, cspModCommon.modCommon.WSREC.DBDir).ToList()
    End Function

    ''' <summary>Stores the turnaround time (TAT) of each given sub-item.</summary>
    Public Shared Sub Update(list As List(Of cspModels.Cs2002.Kgs))
        ' A Nothing or empty list returns before Transaction is called, so nothing is written.
        If list Is Nothing OrElse list.Count = 0 Then Return
        ' The connection and database name are read once, so every update in the loop uses the
        ' same connection that is handed to Transaction.
        Dim con = cspModCommon.modCommon.myCon
        Dim db As String = cspModCommon.modCommon.WSREC.DBDir
        cspModCommon.modCommon.Transaction(con,
            Sub()
                ' Each row is matched on gs_code and gs_subcode together, so a sub-item code
                ' shared by two item codes is updated only under its own item. A Nothing Tat, Code
                ' or Subcode is sent as an empty string, so a Nothing code matches only rows whose
                ' code is empty.
                For Each k In list
                    cspModCommon.modCommon.DpExecute(con,
                        "UPDATE kgs SET gs_tat = @tat WHERE gs_code = @code AND gs_subcode = @subcode",
                        New With {.tat = If(k.Tat, ""), .code = If(k.Code, ""), .subcode = If(k.Subcode, "")}, db)
                Next
            End Sub)
    End Sub

    ''' <summary>Removes the item code with all its sub-items.</summary>
    Public Shared Sub Delete(code As String)
        ' The statement filters on gs_code alone, so every gs_dup and gs_subcode row under that
        ' code is removed. A Nothing code becomes "" and matches only rows with an empty code.
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon, "DELETE FROM kgs WHERE gs_code = @code",
            New With {.code = If(code, "")}, cspModCommon.modCommon.WSREC.DBDir)
    End Sub

    ''' <summary>Adds one sub-item row.</summary>
    Public Shared Sub Save(m As cspModCommon.KgsModel)
        ' Twenty-six columns are bound by name from the model, each through S, so any Nothing
        ' property is stored as an empty string.
        cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
            "INSERT INTO kgs (gs_code, gs_dup, gs_midcode, gs_myung, gs_myung1, gs_subcode, gs_submyung, gs_danwi, gs_jungsang, " &
            "gs_malelow, gs_malehigh, gs_femalelow, gs_femalehigh, gs_childlow, gs_childhigh, gs_chamgo, gs_equipno, gs_link, " &
            "gs_sampletype, gs_labs, gs_bartype, gs_statcode, gs_tat, gs_etc1, gs_etc2, gs_etc3) VALUES (" &
            "@Code, @Dup, @Midcode, @Myung, @myung1, @Subcode, @Submyung, @Danwi, @Jungsang, " &
            "@Malelow, @Malehigh, @Femalelow, @Femalehigh, @Childlow, @Childhigh, @Chamgo, @Equipno, @Link, " &
            "@Sampletype, @Labs, @Bartype, @Statcode, @TAT, @Etc1, @Etc2, @Etc3)",
            New With {.Code = S(m.Code), .Dup = S(m.Dup), .Midcode = S(m.Midcode), .Myung = S(m.Myung), .myung1 = S(m.myung1),
                      .Subcode = S(m.Subcode), .Submyung = S(m.Submyung), .Danwi = S(m.Danwi), .Jungsang = S(m.Jungsang),
                      .Malelow = S(m.Malelow), .Malehigh = S(m.Malehigh), .Femalelow = S(m.Femalelow), .Femalehigh = S(m.Femalehigh),
                      .Childlow = S(m.Childlow), .Childhigh = S(m.Childhigh), .Chamgo = S(m.Chamgo), .Equipno = S(m.Equipno),
                      .Link = S(m.Link), .Sampletype = S(m.Sampletype), .Labs = S(m.Labs), .Bartype = S(m.Bartype),
                      .Statcode = S(m.Statcode), .TAT = S(m.TAT), .Etc1 = S(m.Etc1), .Etc2 = S(m.Etc2), .Etc3 = S(m.Etc3)},
            cspModCommon.modCommon.WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Nothing becomes "", and anything else becomes its CStr text; for example, the number 12
    ''' becomes "12".
    ''' </summary>
    Private Shared Function S(value As Object) As String
        Return If(value Is Nothing, "", CStr(value))
    End Function
End Class
