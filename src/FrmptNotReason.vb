' A dialog for picking or typing a reason. Each dropdown refills the list from distinct saved
' reasons in ptschedule. OK stores the trimmed text in Reason and closes, while Cancel closes
' without setting it.
Imports cspModCommon.modCommon
Public Class FrmptNotReason

    ''' <summary>
    ''' This stays Nothing if the form closes any way other than OK with non-blank text, so callers
    ''' should check it after closing.
    ''' </summary>
    Public Reason As String
    Private Sub cmbReason_DropDown(sender As Object, e As EventArgs) Handles cmbReason.DropDown
        reasonComboSet()
    End Sub

    Private Sub cmbReason_GotFocus(sender As Object, e As EventArgs) Handles cmbReason.GotFocus
        HanOn(cmbReason)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click

        ' Blank or whitespace-only text keeps the dialog open.
        If Trim(cmbReason.Text) <> "" Then
            Reason = Trim(Me.cmbReason.Text)
            Me.Close()
        End If
    End Sub
    Private Sub reasonComboSet()

        Dim mrd As DataTable = Nothing
        Dim mQuery As String = ""
        With cmbReason
            ' The typed text is kept across Items.Clear so a refresh does not lose the user's
            ' entry.
            Dim currentText As String = .Text
            Call .Items.Clear()
            .Text = currentText
            ' The leading empty item lets the user pick a blank entry.
            Call .Items.Add("")
        End With
        Try
            mQuery = " SELECT ps_etc2 FROM ptschedule "
            mQuery += " WHERE ps_chk = '2' "
            mQuery += " AND ps_etc2 <> '' "
            mQuery += " AND ps_dc <> '1' "
            ' GROUP BY makes each non-empty reason appear once, limited to rows with ps_chk '2'
            ' and ps_dc not '1'.
            mQuery += " GROUP BY ps_etc2 "
            mQuery += " ORDER BY ps_etc2 "
            mrd = My_SELECT(myCon, mQuery, WSREC.DBDir)
        Catch ex As Exception
            ' On a query failure the list keeps only the blank item.
            ErrLog2(mQuery, True)
            Exit Sub
        End Try
        If mrd.Rows.Count = 0 Then
            mrd = Nothing
            Exit Sub
        End If

        For Each r2 As DataRow In mrd.Rows
            cmbReason.Items.Add(Trim(r2("ps_etc2") & ""))
        Next
        mrd = Nothing
    End Sub
End Class
