' Lets the user pick a result from two lookup lists and hands the choice back to the caller
' through public fields. ComboSet fills both combo boxes from labbase rows that match the code and
' subcode shown in two labels, so those labels must be set before it runs. On OK, the two picks
' are joined into ResultString, and the first pick is looked up again by abNormalResult to fill
' abNormal. Cancel clears both fields.
Imports cspModCommon.modCommon


Public Class frmRltSeek

    ''' <summary>
    ''' Holds the lb_enable value for the first pick after OK. It is "0" when no row matches, and
    ''' empty on Cancel or when a label is blank.
    ''' </summary>
    Public abNormal As String

    Friend ResultString As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ResultString = ""
        abNormal = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. Appending ""
    ''' turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value & "", "'", "''")
    End Function

    ''' <summary>
    ''' Finds the gubun '0' row whose lb_myung equals Result for the current code and subcode, and
    ''' returns its trimmed lb_enable. When several rows match, only the first one counts.
    ''' </summary>
    Public Function abNormalResult(ByVal Result As String) As String
        Dim sSql As String
        Dim YsCode, SubCode As String
        Dim DbRec As DataTable = Nothing
        Dim RtnResult As String

        YsCode = Trim(lblYsCode.Text)
        SubCode = Trim(lblSubCode.Text)

        If Trim(YsCode) = "" Or Trim(SubCode) = "" Then
            RtnResult = ""
        Else
            sSql = " SELECT lb_enable FROM labbase "
            sSql = sSql & " WHERE lb_index = 'D' "
            sSql = sSql & " AND lb_gubun = '0' "
            sSql = sSql & " AND lb_code = '" & SqlText(YsCode) & "' "
            sSql = sSql & " AND lb_subcode = '" & SqlText(SubCode) & "' "
            sSql = sSql & " AND lb_myung = '" & SqlText(Result) & "' "
            DbRec = My_SELECT(myCon, sSql, WSREC.DBDir)

            If DbRec.Rows.Count = 0 Then
                RtnResult = "0"
            Else
                RtnResult = Trim(DbRec.Rows(0)("lb_enable") & "")
            End If

            DbRec = Nothing
        End If
        Return RtnResult
    End Function

    Public Function ComboSet() As Boolean
        Dim sSql As String
        Dim YsCode, SubCode As String
        Dim DbRec As DataTable = Nothing
        Dim RtnVal As Boolean

        YsCode = Trim(lblYsCode.Text)
        SubCode = Trim(lblSubCode.Text)

        If Trim(YsCode) = "" Or Trim(SubCode) = "" Then
            RtnVal = False
            ' Exit Function leaves RtnVal unreturned, so the function yields the default False.
            Exit Function
        End If

        RtnVal = False

        cmbResult0.Items.Clear()
        sSql = " SELECT * FROM labbase "
        sSql = sSql & " WHERE lb_index = 'D' "
        sSql = sSql & " AND lb_gubun = '0' "
        sSql = sSql & " AND lb_code = '" & SqlText(YsCode) & "' "
        sSql = sSql & " AND lb_subcode = '" & SqlText(SubCode) & "' "
        sSql = sSql + " ORDER BY lb_dup ASC "
        DbRec = My_SELECT(myCon, sSql, WSREC.DBDir)
        If DbRec.Rows.Count > 0 Then
            RtnVal = True
            ' The blank first item lets the user leave this list unchosen, since cmdOK trims it to
            ' empty.
            cmbResult0.Items.Add(" ")
            For Each row As System.Data.DataRow In DbRec.Rows
                cmbResult0.Items.Add(Trim(row("lb_myung") & ""))
            Next
        End If

        DbRec = Nothing

        cmbResult1.Items.Clear()
        sSql = " SELECT * FROM labbase "
        sSql = sSql & " WHERE lb_index = 'D' "
        ' This repeats the query above with gubun '1' to fill the second list, so RtnVal ends True
        ' if either list got rows.
        sSql = sSql & " AND lb_gubun = '1' "
        sSql = sSql & " AND lb_code = '" & SqlText(YsCode) & "' "
        sSql = sSql & " AND lb_subcode = '" & SqlText(SubCode) & "' "
        sSql = sSql + " ORDER BY lb_dup ASC "
        DbRec = My_SELECT(myCon, sSql, WSREC.DBDir)
        If DbRec.Rows.Count > 0 Then
            RtnVal = True
            cmbResult1.Items.Add(" ")
            For Each row As System.Data.DataRow In DbRec.Rows
                cmbResult1.Items.Add(Trim(row("lb_myung") & ""))
            Next
        End If
        DbRec = Nothing

        Return RtnVal

    End Function


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sRlt0, sRlt1 As String

        sRlt0 = Trim(cmbResult0.Text)
        sRlt1 = Trim(cmbResult1.Text)
        ' For example, picks "A" and "B" give "A - B". A blank first pick gives "" even when the
        ' second is set.
        If Trim(sRlt0) = "" Then
            ResultString = ""
        Else
            ResultString = sRlt0

            If Trim(sRlt1) <> "" Then

                ResultString = Trim(ResultString & " - " & sRlt1)
            End If
        End If

        ' Only the first pick is checked. A blank pick still runs the query, with lb_myung = ''.
        abNormal = abNormalResult(sRlt0)

        Me.Dispose()
    End Sub

    Private Sub frmRltSeek_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
