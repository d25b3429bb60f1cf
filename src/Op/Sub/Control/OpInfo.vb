' Shows and edits one operation's staffing, anesthesia, timing and signature details on a form,
' working against models held by the shared OpSubController instance. SetData first calls Clear,
' then fills the controls from the saved sub-record when its auto value is positive, or otherwise
' from the base operation record. GetData reads the controls back into an OperationSubModel with
' trimmed text and dates in yyyyMMddHHmm form. The isSigned flag links btnAddSign_Click to
' GetData: only after the sign button succeeds does GetData include the signature fields.
Imports miteNo.Op.[Sub].Controller
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup

Namespace Op.Sub.Control
Public Class OpInfo
    ''' <summary>
    ''' Each read goes through OpSubController.Ins, so these properties always return whatever
    ''' models the controller currently holds rather than a copy taken earlier.
    ''' </summary>
    Private ReadOnly Property Op As OperationModel
        Get
            Return OpSubController.Ins.lisener.Op
        End Get
    End Property
    Private ReadOnly Property Os As OperationSubModel
        Get
            Return OpSubController.Ins.lisener.Os
        End Get
    End Property
    Private ReadOnly Property mUsrR As userRecord
        Get
            Return OpSubController.Ins.mUsrR
        End Get
    End Property
    Public Sub SetData()
        ' Parses a stored date string and returns Nothing when parsing fails, so the date input
        ' shows empty instead of Date.MinValue.
        Dim toDT As Func(Of String, Object) = Function(str As String) As Object
                                                Dim dte As Date = str.getDate(Date.MinValue)
                                                If dte = Date.MinValue Then Return Nothing
                                                Return dte
                                            End Function

        ' A positive auto value means a sub-record was saved before, so it takes priority over the
        ' base operation data.
        Dim ex As Boolean = Os.auto > 0
        ' tR is typed Object so that the shared field reads below are late-bound and work on
        ' whichever model was chosen.
        Dim tR As Object = If(ex, CType(Os, Object), CType(Op, Object))


        Clear()


        ' The base operation uses different field names for surgeon, anesthetist and method, so
        ' these lines pick the member by source.
        Me.cmbSurgeon.Text = If(ex, CType(tR.surgeon, String), Op.doctorname)
        Me.Txtasst1.Text = tR.asst1
        Me.Txtasst2.Text = tR.asst2
        Me.TxtScrub.Text = tR.scrubnurse
        Me.TxtCirc.Text = tR.circnurse
        Me.Txtdrains.Text = tR.drains
        Me.txtSponge.Text = tR.spongeCount
        If tR.biopsy = 1 Then
            rbBiosy1.Checked = True
        Else
            rbBiosy0.Checked = True
        End If

        Me.Cmbanesthetist.Text = If(ex, CStr(tR.anesthetist), Op.m_doctorname)
        Me.CmbAnesthemethod.Text = If(ex, CStr(tR.anestheMethod), Op.m_anesthname)

        Me.dtiArrive.Value = toDT(If(ex, CStr(tR.arriveDate), Nothing))
        ' Base records keep date and time in separate strings, which are joined before parsing.
        Me.dtiStartDate.Value = toDT(If(ex, CStr(tR.startDate), Op.symd + Op.stime))
        Me.dtiEndDate.Value = toDT(If(ex, CStr(tR.endDate), Op.eymd + Op.etime))
        Me.dtiAnestheDate.Value = toDT(If(ex, CStr(tR.anestheDate), Op.m_symd + Op.m_stime))
        Me.dtiAnestheEndDate.Value = toDT(If(ex, CStr(tR.anestheEndDate), Op.m_eymd + Op.m_etime))
        Me.dtiHealingDate.Value = toDT(If(ex, CStr(tR.healingDate), Nothing))

        If ex Then
            ' A signature loaded here does not set isSigned, so GetData leaves out the signature
            ' fields unless the sign button is pressed again.
            If tR.sign IsNot Nothing Then
                picSign.Image = ImgLoad(tR.sign)
            End If
            txtSignName.Tag = tR.signUser
            txtSignName.Text = tR.signName
            ' A stored sign date that cannot be parsed shows as an empty text box.
            Dim signDte As Date = getDate(CStr(tR.signDate), Date.MinValue)
            txtSignDate.Text = If(signDte = Date.MinValue, "", signDte.ToString("yyyy-MM-dd HH:mm"))
        End If
    End Sub

    Friend Sub Clear()
        ' Reloads the anesthesia method list on every clear, so it reflects the current result of
        ' GetBaseList.
        ComboSet_AnestheMethod()
        isSigned = False
        Me.cmbSurgeon.Text = Nothing
        Me.Txtasst1.Text = Nothing
        Me.Txtasst2.Text = Nothing
        Me.TxtScrub.Text = Nothing
        Me.TxtCirc.Text = Nothing
        Me.Txtdrains.Text = Nothing
        Me.txtSponge.Text = Nothing
        Me.rbBiosy0.Checked = True

        Me.Cmbanesthetist.Text = Nothing
        Me.CmbAnesthemethod.Text = Nothing

        Me.dtiArrive.Value = Nothing
        Me.dtiStartDate.Value = Nothing
        Me.dtiEndDate.Value = Nothing
        Me.dtiAnestheDate.Value = Nothing
        Me.dtiAnestheEndDate.Value = Nothing
        Me.dtiHealingDate.Value = Nothing

        Me.txtSignName.Text = Nothing
        Me.txtSignDate.Text = Nothing
        PictureBoxClear()
    End Sub

    Private Sub ComboSet_AnestheMethod()
        cmbAnestheMethod.Items.Clear()
        cmbAnestheMethod.Text = Nothing
        Dim dt = modSusul.GetBaseList("C")
        Me.cmbAnestheMethod.Items.AddRange(dt.Select(Function(x)
                                                         Return x.myung
                                                     End Function).ToArray())

    End Sub
    Private isSigned As Boolean = False
    ''' <summary>
    ''' Only fields the form edits are set; the result is meant to be saved by the caller.
    ''' </summary>
    Public Function GetData() As OperationSubModel
        ' Empty date inputs become "", and other dates become 12 digits: year, month, day, hour
        ' and minute.
        Dim toDT As Func(Of Date, String) = Function(dte As Date) As String
                                                If dte = Date.MinValue Then Return ""
                                                Return dte.ToString("yyyyMMddHHmm")
                                            End Function
        Dim tR As OperationSubModel = Nothing

        tR.surgeon = cmbSurgeon.Text?.Trim
        tR.asst1 = txtAsst1.Text?.Trim
        tR.asst2 = txtAsst2.Text?.Trim
        tR.scrubnurse = txtScrub.Text?.Trim
        tR.circnurse = txtCirc.Text?.Trim
        tR.drains = txtDrains.Text?.Trim
        tR.spongeCount = txtSponge.Text?.Trim
        tR.biopsy = If(rbBiosy1.Checked, 1, 0)

        tR.anesthetist = Cmbanesthetist.Text?.Trim
        tR.anestheMethod = CmbAnesthemethod.Text?.Trim

        tR.arriveDate = toDT(dtiArrive.Value)
        tR.startDate = toDT(dtiStartDate.Value)
        tR.endDate = toDT(dtiEndDate.Value)
        tR.anestheDate = toDT(dtiAnestheDate.Value)
        tR.anestheEndDate = toDT(dtiAnestheEndDate.Value)
        tR.healingDate = toDT(dtiHealingDate.Value)
        If isSigned Then
            tR.isSigned = True
            tR.sign = GetBufferFromPictureBox()
            tR.signUser = mUsrR.ID
            tR.signName = mUsrR.Name
            ' The text box holds the yyyy-MM-dd HH:mm form written by btnAddSign_Click, which is
            ' parsed back and stored in the same 12-digit format as the other dates.
            tR.signDate = If(IsDate(txtSignDate.Text), CDate(txtSignDate.Text).ToString("yyyyMMddHHmm"), "")
        End If

        Return tR
    End Function

    ''' <summary>
    ''' One handler serves all six date inputs, and its custom button sets the clicked input to the
    ''' current time.
    ''' </summary>
    Private Sub DateTimeInput4_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiEndDate.ButtonCustomClick, dtiStartDate.ButtonCustomClick, dtiArrive.ButtonCustomClick, dtiAnestheEndDate.ButtonCustomClick, dtiAnestheDate.ButtonCustomClick, dtiHealingDate.ButtonCustomClick
        CType(sender, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value = Date.Now
    End Sub
    ''' <summary>
    ''' The old image is disposed before it is released, which frees its resources right away
    ''' instead of waiting for collection.
    ''' </summary>
    Private Sub PictureBoxClear()
        If picSign.Image IsNot Nothing Then
            picSign.Image.Dispose()
            picSign.Image = Nothing
        End If
    End Sub

    Private Function GetBufferFromPictureBox() As Byte()
        If picSign.Image IsNot Nothing Then
            Return Image2Byte(picSign.Image, Nothing)
        End If
        Return Nothing
    End Function

    Private Sub btnAddSign_Click(sender As Object, e As EventArgs) Handles btnAddSign.Click
        ' Only users whose Bu is "06" may sign; anyone else gets a message and the form is left
        ' unchanged.
        If mUsrR.Bu <> "06" Then
            Msg("진료실 유저만 서명이 가능합니다.!!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        PictureBoxClear()
        picSign.Image = cspModCommon.MemberData.GetUserSignImage(mUsrR.ID)

        txtSignName.Text = mUsrR.Name
        txtSignDate.Text = Date.Now.ToString("yyyy-MM-dd HH:mm")
        ' Setting this flag makes the next GetData include the signature image, user, name and
        ' date.
        isSigned = True

    End Sub
End Class
End Namespace
