' Shows the current operation record's patient details in six text boxes, and blanks them again.
Imports cspModCommon
Imports cspModCommon.CodeUtility
Imports miteNo.Op.[Sub].Controller

Namespace Op.Sub.Control
Public Class PatientInfo

    ''' <summary>
    ''' Read fresh from the controller's listener on each access, so SetData shows whichever record
    ''' is current when it is called.
    ''' </summary>
    Private ReadOnly Property Op() As OperationModel
        Get
            Return OpSubController.Ins.lisener.Op
        End Get
    End Property


    Public Sub SetData()
        txtChart.Text = Op.chart
        txtSuname.Text = Op.suname
        txtSex.Text = Op.sex
        txtBirthday.Text = sFormat(Op.birthday, "0000-00-00")
        ' Doctor code and name, separated by one space.
        txtJinchal.Text = String.Format("{0} {1}", Op.doctor, Op.doctorname)
        txtBsCode.Text = GetBsCodeStr(Op.bscode)

    End Sub

    Public Sub Clear()
        txtChart.Text = Nothing
        txtSuname.Text = Nothing
        txtSex.Text = Nothing
        txtBirthday.Text = Nothing
        txtJinchal.Text = Nothing
        txtBsCode.Text = Nothing

    End Sub

End Class
End Namespace
