' Stand-in for the maker's herbal-medicine library (cspHerbs: the prescription/herb repositories,
' ConvertHerbsUtils, clsHerbs with its prescription list screen, CallPlace) and its prescription
' reader HerbsRxRepository (reached through cspModCommon, where the herbal models are).
' Works over the tables herbsrx (prescriptions, rx_*), herbsrxl (their herbs, rxl_*, joined by
' rxl_rxauto), herbspres (prescription names, pres_*) and herbsmed (herbs, med_*) in the database
' WSREC.DBDir. Written from the calls in src/, not from the original.
Imports cspVarSetup
Imports cspModCommon.modCommon

Namespace cspModCommon

    ''' <summary>Reads herbal prescriptions (herbsrx) with their herbs (herbsrxl).</summary>
    Public NotInheritable Class HerbsRxRepository
        Private Sub New()
        End Sub

        ''' <summary>The prescription rx_auto = auto with its herbs in Rxls (in entry order);
        ''' Nothing when there is no such prescription.</summary>
        Public Shared Function GetModelWithRxl(auto As Long) As HerbsRxModel
            Dim rx = DpQueryFirst(Of HerbsRxModel)(myCon, "SELECT * FROM herbsrx WHERE rx_auto = @auto",
                                                   New With {.auto = auto}, WSREC.DBDir)
            If rx Is Nothing Then Return Nothing
            rx.Rxls = DpQuery(Of HerbsRxlModel)(myCon, "SELECT * FROM herbsrxl WHERE rxl_rxauto = @auto ORDER BY rxl_auto",
                                                New With {.auto = auto}, WSREC.DBDir).ToList()
            Return rx
        End Function
    End Class

End Namespace

Namespace cspHerbs

    ''' <summary>Where a herbs screen is opened from.</summary>
    Public Enum CallPlace
        진료실
    End Enum

    ''' <summary>The herbal prescription names (herbspres).</summary>
    Public NotInheritable Class HerbsPresRepository
        Private Sub New()
        End Sub

        ''' <summary>The name of prescription code valid on ymd (the entry with the latest
        ''' pres_ymd not after ymd); "" when there is none.</summary>
        Public Shared Function GetName(code As String, ymd As String) As String
            Dim v = DpQueryFirst(Of String)(myCon, "SELECT pres_name FROM herbspres WHERE pres_code = @code AND pres_ymd <= @ymd " &
                                            "ORDER BY pres_ymd DESC LIMIT 1", New With {.code = If(code, ""), .ymd = If(ymd, "")}, WSREC.DBDir)
            Return If(v, "").Trim()
        End Function
    End Class

    ''' <summary>The herbs (herbsmed).</summary>
    Public NotInheritable Class HerbsMedRepository
        Private Sub New()
        End Sub

        ''' <summary>The name of the herb whose ingredient code is sungbun; "" when there is none.</summary>
        Public Shared Function GetSungbunName(sungbun As String) As String
            Dim v = DpQueryFirst(Of String)(myCon, "SELECT med_name FROM herbsmed WHERE med_sungbun = @sungbun LIMIT 1",
                                            New With {.sungbun = If(sungbun, "")}, WSREC.DBDir)
            Return If(v, "").Trim()
        End Function
    End Class

    Public NotInheritable Class ConvertHerbsUtils
        Private Sub New()
        End Sub

        ''' <summary>The text of an add/remove code of a herb: M, N = 가 (added), O = 삭 (reduced),
        ''' P = 제 (removed); "" for any other code (a herb of the base prescription).</summary>
        Public Shared Function GagamToTextBase(gagam As String) As String
            Select Case If(gagam, "").Trim()
                Case "M", "N" : Return "가"
                Case "O" : Return "삭"
                Case "P" : Return "제"
                Case Else : Return ""
            End Select
        End Function
    End Class

    Public Class clsHerbs

        ''' <summary>Shows the herbal prescriptions of day ymd (yyyyMMdd) and, for the selected one,
        ''' its herbs, in a modal window.</summary>
        Public Sub ShowHerbsRxList(usr As clsVarSetup.userRecord, ymd As String, place As CallPlace)
            Using f As New HerbsRxListForm(ymd, place)
                f.ShowDialog()
            End Using
        End Sub
    End Class

    ''' <summary>The list of the herbal prescriptions of one day (herbsrx) with the herbs of the
    ''' selected one (herbsrxl).</summary>
    Friend Class HerbsRxListForm
        Inherits Form

        Private ReadOnly _rx As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                                                       .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Private ReadOnly _rxl As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New(ymd As String, place As CallPlace)
            Text = $"첩약 처방 리스트 ({place}) {ymd}"
            Size = New Size(900, 600)
            StartPosition = FormStartPosition.CenterScreen
            Dim split As New SplitContainer With {.Dock = DockStyle.Fill, .Orientation = Orientation.Horizontal}
            split.Panel1.Controls.Add(_rx)
            split.Panel2.Controls.Add(_rxl)
            Controls.Add(split)
            _rx.DataSource = Query("SELECT * FROM herbsrx WHERE rx_ymd = @p0 ORDER BY rx_auto", If(ymd, ""))
            AddHandler _rx.SelectionChanged, AddressOf ShowHerbs
        End Sub

        Private Sub ShowHerbs(sender As Object, e As EventArgs)
            If _rx.CurrentRow Is Nothing Then Exit Sub
            Dim row = TryCast(_rx.CurrentRow.DataBoundItem, DataRowView)
            If row Is Nothing Then Exit Sub
            _rxl.DataSource = Query("SELECT * FROM herbsrxl WHERE rxl_rxauto = @p0 ORDER BY rxl_auto", row("rx_auto"))
        End Sub

        Private Shared Function Query(sql As String, value As Object) As DataTable
            Dim dt As New DataTable()
            If myCon.State <> ConnectionState.Open Then myCon.Open()
            Dim db = If(WSREC.DBDir, "").Trim()
            If db <> "" AndAlso Not String.Equals(myCon.Database, db, StringComparison.OrdinalIgnoreCase) Then myCon.ChangeDatabase(db)
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, myCon)
                cmd.Parameters.AddWithValue("@p0", value)
                Using da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function
    End Class

End Namespace
