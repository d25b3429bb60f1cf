' Draws the lower patient and signature block of the blood print form ('혈액양식' in the code's own
' comment), builds the module's print option record, and fills ward and doctor combo boxes from
' the database. The two draw routines take a clsDrawPrint, a gdPrtRecord and a base Y. Each draws
' a grid in 4-unit rows from BaseY+52 to +64, fills patient, hospital and signature cells, and
' draws the logo below at +65 to +69. Both read the module-level PrintOptions, WSREC, WKSREC and
' yUsrR. The checked-combo loaders attach cmb_CustomDisplayText, which shows "전체 선택" once every
' item is checked.
Option Explicit On

Imports cspModCommon.modCommon
Imports cspModels
Imports cspRefInterface
Imports cspModComSpread.modCSP01
Imports System.Net.Http.Headers
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports DevExpress.XtraEditors.Repository
Imports FarPoint.Excel
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraEditors.Controls
Imports DevComponents.DotNetBar.Controls
Imports ComPublic.CoVar
Imports ComPublic.clsCommon

Partial Module modEMRYakGuk

    ''' <summary>
    ''' Layout with separate before and after dispensing columns. The left grid runs from x 4 to 65
    ''' and the right signature table from 65 to 96, and the pharmacist sign appears twice. All Y
    ''' positions are offsets from yPos, with row edges at +52, +56, +60 and +64.
    ''' </summary>
    Private Sub HyFormDraw_PrevAndAfter(dPrt As cspDrawPrint.clsDrawPrint, gdpR As gdPrtRecord, yPos As Single)
        Dim prt As cspDrawPrint.clsDrawPrint
        Dim BaseY As Single
        Dim doctorImage As Image
        prt = dPrt
        BaseY = yPos
        prt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        ' Outer box, then horizontal rules at +56 and +60, then column dividers. Dividers ending
        ' at +56 cut only the first row (sex, age, diagnosis), and those ending at +60 reach
        ' through the address row.
        prt.myDrawBox(4, BaseY + 52, 65, BaseY + 64)
        prt.myDrawBox(4, BaseY + 56, 65, BaseY + 56)
        prt.myDrawBox(4, BaseY + 60, 65, BaseY + 60)
        prt.myDrawBox(8, BaseY + 52, 8, BaseY + 56)
        prt.myDrawBox(14, BaseY + 52, 14, BaseY + 64)
        prt.myDrawBox(19, BaseY + 52, 19, BaseY + 56)
        prt.myDrawBox(25, BaseY + 52, 25, BaseY + 56)
        prt.myDrawBox(30, BaseY + 52, 30, BaseY + 60)
        prt.myDrawBox(34, BaseY + 56, 34, BaseY + 64)
        prt.myCelText("성별", 4, BaseY + 52, 8, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("연령", 15, BaseY + 52, 19, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("병명", 25, BaseY + 52, 30, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("주민등록번호", 4, BaseY + 56, 14, BaseY + 60, "C", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText("주소", 30, BaseY + 56, 34, BaseY + 60, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("병원명/주소", 4, BaseY + 60, 14, BaseY + 64, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Sex, 9, BaseY + 52, 14, BaseY + 56, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Nai, 20, BaseY + 52, 25, BaseY + 56, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.SkMyung, 31, BaseY + 52, 65, BaseY + 56, "L", 0, 0, Nothing, 0, False, 0.45F)
        ' Val turns the resident number into a number, and the format pads it to 13 digits with a
        ' separator: "8001011234567" prints as "800101 - 1234567".
        prt.myCelText(Format(Val(gdpR.Jumin), "000000 - 0000000"), 14, BaseY + 56, 30, BaseY + 60, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Juso, 34, BaseY + 56, 65, BaseY + 60, "L", 0, 0, Nothing, 0, False, 0.45F)

        ' Hospital name and address come from the workplace table entry indexed by the record's
        ' Saup code.
        prt.myCelText(WKSREC(gdpR.Saup).SangHo, 14, BaseY + 60, 34, BaseY + 64, "L", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText(WKSREC(gdpR.Saup).Address, 34, BaseY + 60, 65, BaseY + 64, "L", 0, 0, Nothing, 0, False, 0.45F)

        ' The pharmacist sign is drawn once in the before-dispensing cell (80–84) and once in the
        ' after-dispensing cell (92–96).
        If PrintOptions.YaksaSign IsNot Nothing Then
            prt.myDrawPic(PrintOptions.YaksaSign, 80, BaseY + 60, 84, BaseY + 64, 0, 0, 0, 0)
            prt.myDrawPic(PrintOptions.YaksaSign, 92, BaseY + 60, 96, BaseY + 64, 0, 0, 0, 0)
        End If

        ' A "DC" stamp on the first chp03R entry selects DoctorDCSignImg only when DC유저기준 is on.
        ' Every other case uses DoctorSignImg. The doctor's sign, name and license always come
        ' from entry 0.
        If PrintOptions.DC유저기준 Then
            If gdpR.chp03R(0).Dc = "DC" Then
                doctorImage = DoctorDCSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
            Else
                doctorImage = DoctorSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
            End If
        Else
            doctorImage = DoctorSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
        End If

        If doctorImage IsNot Nothing Then
            prt.myDrawPic(doctorImage, 90, BaseY + 56, 96, BaseY + 60, 0, 0, 0, 0)
        End If

        Dim doctorName As String = gdpR.chp03R(0).DocName
        Dim doctorMeonHeo As String = gdpR.chp03R(0).MeonHeo
        ' Nurse sign cell: with Setup30 "Y" and ActingTime 1, the sign image of the mduser at
        ' entry chpInx is drawn. Otherwise EMRSignImage is drawn if present, else the cell stays
        ' empty.
        If WSREC.Setup30 = "Y" AndAlso PrintOptions.ActingTime = 1 Then
            Dim userSign As Image = cspModCommon.MemberData.GetUserSignImage(gdpR.chp03R(PrintOptions.chpInx).mduser)
            prt.myDrawPic(userSign, 90, BaseY + 52, 96, BaseY + 56, 0, 0, 0, 0)
        ElseIf PrintOptions.EMRSignImage IsNot Nothing Then
            prt.myDrawPic(PrintOptions.EMRSignImage, 90, BaseY + 52, 96, BaseY + 56, 0, 0, 0, 0)
        End If

        prt.myDrawBox(65, BaseY + 52, 96, BaseY + 64)
        prt.myDrawBox(72, BaseY + 52, 72, BaseY + 64)
        prt.myDrawBox(84, BaseY + 52, 84, BaseY + 64)
        prt.myDrawBox(65, BaseY + 56, 96, BaseY + 56)
        prt.myDrawBox(65, BaseY + 60, 96, BaseY + 60)

        prt.myCelText("간호사", 65, BaseY + 52, 72, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)

        ' Nurse name: UName when an EMR sign image exists. With form "3" and no image, it is the
        ' acting user at chpInx when ActingTime is 1, else UName. In any other case the cell is
        ' left blank.
        If PrintOptions.EMRSignImage IsNot Nothing Then
            prt.myCelText(PrintOptions.UName, 72, BaseY + 52, 84, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        ElseIf PrintOptions.HyForm = "3" Then
            prt.myCelText(If(PrintOptions.ActingTime = 1, gdpR.chp03R(PrintOptions.chpInx).mduser, PrintOptions.UName), 72, BaseY + 52, 84, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        End If

        prt.myCelText("의  사", 65, BaseY + 56, 72, BaseY + 58, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("(면허번호)", 65, BaseY + 58, 72, BaseY + 60, "C", 0, 0, Nothing, 0, False, 0.45F)

        ' An empty name or license number skips the text, leaving its half-row blank.
        If doctorName <> "" Then prt.myCelText(doctorName, 72, BaseY + 56, 84, BaseY + 58, "C", 0, 0, Nothing, -1, False, 0.45F)
        If doctorMeonHeo <> "" Then prt.myCelText("( " & doctorMeonHeo & " )", 72, BaseY + 58, 84, BaseY + 60, "C", 0, 0, Nothing, -1, False, 0.45F)


        prt.myCelText("(서명 또는 인)", 90, BaseY + 54, 96, BaseY + 56, "R", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText("(서명 또는 인)", 90, BaseY + 58, 96, BaseY + 60, "R", 0, 0, Nothing, 0, False, 0.45F)

        ' The pharmacist row's labels and names are skipped when the user's Bu is "06", but its
        ' grid lines and sign images are still drawn.
        If yUsrR.Bu <> "06" Then
            prt.myCelText("약  사", 65, BaseY + 60, 72, BaseY + 64, "C", 0, 0, Nothing, -1, False, 0.45F)
            prt.myCelText(PrintOptions.YaksaName, 74, BaseY + 60, 82, BaseY + 64, "C", 0, 0, Nothing, 0, False, 0.45F)
            prt.myCelText(PrintOptions.YaksaName, 86, BaseY + 60, 94, BaseY + 64, "C", 0, 0, Nothing, 0, False, 0.45F)

            ' The 7pt font lets the vertical labels fit the 2-unit columns at 72–74 and 84–86. The
            ' font goes back to 10pt before the "(인)" marks.
            prt.Font("굴림", 7, FontStyle.Regular, GraphicsUnit.Point, 1, False)
            ' For index i, the character fills BaseY+52+4i to +56+4i. So "조", "제", "전" stack over
            ' the three rows +52–56, +56–60 and +60–64, spanning the table's full height.
            Dim myOnePrint As Action(Of String(), Single, Single) = Sub(chars As String(), x1 As Single, x2 As Single)
                                                                        ' One character per 4-unit row of the block from +52 to +64.
                                                                        For i As Integer = 0 To chars.Length - 1
                                                                            prt.myCelText(chars(i), x1, BaseY + 52 + i * 4, x2, BaseY + 56 + i * 4, "C", 0, 0, Nothing, 0, False, 0.45F)
                                                                        Next
                                                                    End Sub
            myOnePrint({"조", "제", "전"}, 72, 74)
            myOnePrint({"조", "제", "후"}, 84, 86)
            prt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
            prt.myCelText("(인)", 82, BaseY + 62, 84, BaseY + 64, "R", 0, 0, Nothing, 0, False, 0.45F)
            prt.myCelText("(인)", 94, BaseY + 62, 96, BaseY + 64, "R", 0, 0, Nothing, 0, False, 0.45F)
        End If

        ' doctorImage is reused to hold the logo, which goes centred under the table.
        doctorImage = Logo()
        If doctorImage IsNot Nothing Then
            prt.myDrawPic(doctorImage, 30, BaseY + 65, 70, BaseY + 69, 0, 0, 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Single-pharmacist layout. The left grid ends at x 68 and the right table spans 70–96 with
    ''' dividers at 77 and 86. Patient and hospital text still extends to x 70. Unlike PrevAndAfter,
    ''' the nurse sign here comes only from EMRSignImage.
    ''' </summary>
    Private Sub HyFormDraw_Base(dPrt As cspDrawPrint.clsDrawPrint,
                      gdpR As gdPrtRecord,
                      yPos As Single)
        Dim prt As cspDrawPrint.clsDrawPrint
        Dim BaseY As Single
        Dim doctorImage As Image

        prt = dPrt
        BaseY = yPos

        prt.Font("굴림", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        prt.myDrawBox(4, BaseY + 52, 68, BaseY + 64)
        prt.myDrawBox(4, BaseY + 56, 68, BaseY + 56)
        prt.myDrawBox(4, BaseY + 60, 68, BaseY + 60)
        prt.myDrawBox(8, BaseY + 52, 8, BaseY + 56)
        prt.myDrawBox(14, BaseY + 52, 14, BaseY + 64)
        prt.myDrawBox(19, BaseY + 52, 19, BaseY + 56)
        prt.myDrawBox(25, BaseY + 52, 25, BaseY + 56)
        prt.myDrawBox(30, BaseY + 52, 30, BaseY + 60)
        prt.myDrawBox(34, BaseY + 56, 34, BaseY + 64)
        prt.myCelText("성별", 4, BaseY + 52, 8, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("연령", 15, BaseY + 52, 19, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("병명", 25, BaseY + 52, 30, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("주민등록번호", 4, BaseY + 56, 14, BaseY + 60, "C", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText("주소", 30, BaseY + 56, 34, BaseY + 60, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("병원명/주소", 4, BaseY + 60, 14, BaseY + 64, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Sex, 9, BaseY + 52, 14, BaseY + 56, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Nai, 20, BaseY + 52, 25, BaseY + 56, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.SkMyung, 31, BaseY + 52, 70, BaseY + 56, "L", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText(Format(Val(gdpR.Jumin), "000000 - 0000000"), 14, BaseY + 56, 30, BaseY + 60, "L", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText(gdpR.Juso, 34, BaseY + 56, 70, BaseY + 60, "L", 0, 0, Nothing, 0, False, 0.45F)

        prt.myCelText(WKSREC(gdpR.Saup).SangHo, 14, BaseY + 60, 34, BaseY + 64, "L", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText(WKSREC(gdpR.Saup).Address, 34, BaseY + 60, 70, BaseY + 64, "L", 0, 0, Nothing, 0, False, 0.45F)

        ' Only one pharmacist sign cell exists in this layout, at 90–96 in the bottom row.
        If PrintOptions.YaksaSign IsNot Nothing Then
            prt.myDrawPic(PrintOptions.YaksaSign, 90, BaseY + 60, 96, BaseY + 64, 0, 0, 0, 0)
        End If

        ' Same doctor sign choice as in PrevAndAfter: the DC image only when DC유저기준 is on and
        ' entry 0 is stamped "DC".
        If PrintOptions.DC유저기준 Then
            If gdpR.chp03R(0).Dc = "DC" Then
                doctorImage = DoctorDCSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
            Else
                doctorImage = DoctorSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
            End If
        Else
            doctorImage = DoctorSignImg(gdpR.chp03R(0).jyDocUser, gdpR.chp03R(0).Ymd, gdpR.chp03R(0).jyAuto, gdpR.Saup)
        End If

        If doctorImage IsNot Nothing Then
            prt.myDrawPic(doctorImage, 90, BaseY + 56, 96, BaseY + 60, 0, 0, 0, 0)
        End If

        If PrintOptions.EMRSignImage IsNot Nothing Then
            prt.myDrawPic(PrintOptions.EMRSignImage, 90, BaseY + 52, 96, BaseY + 56, 0, 0, 0, 0)
        End If

        prt.myDrawBox(70, BaseY + 52, 96, BaseY + 64)
        prt.myDrawBox(77, BaseY + 52, 77, BaseY + 64)
        prt.myDrawBox(86, BaseY + 52, 86, BaseY + 64)
        prt.myDrawBox(70, BaseY + 56, 96, BaseY + 56)
        prt.myDrawBox(70, BaseY + 60, 96, BaseY + 60)

        prt.myCelText("간호사", 70, BaseY + 52, 77, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)

        ' Nurse name follows the same rule as the other layout, placed in the 77–86 column.
        If PrintOptions.EMRSignImage IsNot Nothing Then
            prt.myCelText(PrintOptions.UName, 77, BaseY + 52, 86, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        ElseIf PrintOptions.HyForm = "3" Then
            prt.myCelText(If(PrintOptions.ActingTime = 1, gdpR.chp03R(PrintOptions.chpInx).mduser, PrintOptions.UName), 77, BaseY + 52, 86, BaseY + 56, "C", 0, 0, Nothing, -1, False, 0.45F)
        End If

        prt.myCelText("의  사", 70, BaseY + 56, 77, BaseY + 58, "C", 0, 0, Nothing, -1, False, 0.45F)
        prt.myCelText("(면허번호)", 70, BaseY + 58, 77, BaseY + 60, "C", 0, 0, Nothing, 0, False, 0.45F)

        Dim doctorName As String = gdpR.chp03R(0).DocName
        Dim doctorMeonHeo As String = gdpR.chp03R(0).MeonHeo
        If doctorName <> "" Then prt.myCelText(doctorName, 77, BaseY + 56, 86, BaseY + 58, "C", 0, 0, Nothing, -1, False, 0.45F)
        If doctorMeonHeo <> "" Then prt.myCelText("( " & doctorMeonHeo & " )", 77, BaseY + 58, 86, BaseY + 60, "C", 0, 0, Nothing, -1, False, 0.45F)

        prt.myCelText("(서명 또는 인)", 90, BaseY + 54, 96, BaseY + 56, "R", 0, 0, Nothing, 0, False, 0.45F)
        prt.myCelText("(서명 또는 인)", 90, BaseY + 58, 96, BaseY + 60, "R", 0, 0, Nothing, 0, False, 0.45F)

        ' As in PrevAndAfter, the pharmacist label and name are skipped for Bu "06".
        If yUsrR.Bu <> "06" Then
            prt.myCelText("약  사", 70, BaseY + 60, 77, BaseY + 64, "C", 0, 0, Nothing, -1, False, 0.45F)
            prt.myCelText(PrintOptions.YaksaName, 77, BaseY + 60, 86, BaseY + 64, "C", 0, 0, Nothing, 0, False, 0.45F)
            prt.myCelText("(서명 또는 인)", 90, BaseY + 62, 96, BaseY + 64, "R", 0, 0, Nothing, 0, False, 0.45F)
        End If

        doctorImage = Logo()
        If doctorImage IsNot Nothing Then
            prt.myDrawPic(doctorImage, 30, BaseY + 65, 70, BaseY + 69, 0, 0, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Each printer argument overrides the configured printer only when it is non-empty; use flags
    ''' and form codes always come from WSREC. For example, YakPrintOption(, "P2") gives HyPrintName
    ''' "P2" while inPrintName and DrugPrintName keep the WSREC printers.
    ''' </summary>
    Friend Function YakPrintOption(Optional inPrintName As String = "", Optional hyPrintName As String = "", Optional drugPrintName As String = "") As PrintOptionRecord

        Return New PrintOptionRecord With {
            .inTrue = WSREC.YakukPrint_InTrue, '인쇄 사용 유무
            .inForm = WSREC.YakukPrint_InForm, '인쇄 양식
            .inPrintName = If(String.IsNullOrEmpty(inPrintName), WSREC.YakukPrint_Printer, inPrintName), '프린터명
            .HyTrue = WSREC.HyPrint_InTrue,   '혈액양식
            .HyForm = WSREC.HyPrint_InForm,
            .HyPrintName = If(String.IsNullOrEmpty(hyPrintName), WSREC.HyPrint_Printer, hyPrintName),
            .DrugTrue = WSREC.DrugPrint_InTrue, '처방전사용
            .DrugForm = WSREC.DrugPrint_InForm, '처방전양식
            .DrugPrintName = If(String.IsNullOrEmpty(drugPrintName), WSREC.DrugPrint_Printer, drugPrintName)
        }

    End Function


    ''' <summary>
    ''' Rebinds a checked combo to the wards whose bsb_index is '1', sorted by station code. The
    ''' code is the value, the name is the display text, and a select-all item is shown.
    ''' </summary>
    Friend Sub ChkComboWardSet(cmb As CheckedComboBoxEdit)

        Dim dtB As DataTable
        Dim dtR As DataTable = New DataTable()
        Dim strSql As String
        Dim dr As DataRow
        Dim newRow As DataRow
        Dim strStation As String = ""

        '체크콤보 넣을 DataTable 
        dtR.Columns.Add("station", GetType(String))
        dtR.Columns.Add("stationname", GetType(String))

        'ComboBox 설정
        cmb.Properties.Items.Clear()
        ' The data source is cleared before the new table is bound, so the rebinding starts from
        ' an empty list.
        cmb.Properties.DataSource = Nothing

        strSql = " SELECT bsb_station, bsb_stationname FROM bsbase 
            WHERE bsb_index = '1' "

        If strStation <> "" Then
            strSql += $" AND bsb_station = '{strStation}' "
        End If

        strSql += " ORDER BY bsb_station ASC "

        dtB = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dtB.Rows.Count > 0 Then
            For Each dr In dtB.Rows
                newRow = dtR.NewRow()

                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' codes or names become "".
                newRow("station") = Trim(dr("bsb_station") & "")
                newRow("stationname") = Trim(dr("bsb_stationname") & "")
                dtR.Rows.Add(newRow)
            Next
        End If

        ' Each call adds another subscription. The handler only sets display text, so repeated
        ' runs produce the same result.
        AddHandler cmb.CustomDisplayText, AddressOf cmb_CustomDisplayText

        With cmb.Properties
            .DisplayMember = "stationname"
            .ValueMember = "station"
            .DataSource = New BindingSource(dtR, Nothing)
            .SelectAllItemVisible = True
            .SelectAllItemCaption = "전체 선택"
        End With

        ' 전체 병동 코드 추출 및 설정
        Dim wardCodes As List(Of String) = New List(Of String)
        For Each row As DataRow In dtR.Rows
            wardCodes.Add(row("station").ToString())
        Next

    End Sub

    ''' <summary>
    ''' Loads doctors active on Ymd: those with no stop date who started on or before Ymd, or those
    ''' whose stop date is on or after Ymd. Hanbang picks kwamok above '80', otherwise below '80'.
    ''' Both are string comparisons, so a kwamok of exactly '80' is excluded either way.
    ''' </summary>
    Friend Sub ChkComboJinSet(cmb As CheckedComboBoxEdit, Ymd As String, Optional Hanbang As Boolean = False)

        Dim strSql As String
        Dim dtR As DataTable = New DataTable()
        Dim drR As DataRow

        Dim strCode As String
        Dim strMyung As String
        ' "^" can never equal a trimmed code read from a row, so the first doctor is always added.
        Dim OldCode As String = "^"

        'ComboBox 설정
        cmb.Properties.Items.Clear()
        cmb.Properties.DataSource = Nothing

        dtR.Columns.Add("code", GetType(String))
        dtR.Columns.Add("myung", GetType(String))

        strSql = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor  
             WHERE (( doctor_jungji = '' AND doctor_ymd <= @Ymd )
             OR ( doctor_jungji <> '' AND doctor_ymd <= @Ymd AND doctor_jungji >= @Ymd ))"
        If Hanbang = True Then
            strSql += " AND doctor_kwamok > '80' "
        Else
            strSql += " AND doctor_kwamok < '80' "
        End If

        ' Sorting by code, then start date descending, puts each code's most recent row first, and
        ' the loop below keeps only that row.
        strSql += " ORDER BY doctor_code ASC, doctor_ymd DESC "

        Dim listR As IEnumerable(Of Cs2002.Doctor) = DpQuery(Of Cs2002.Doctor)(myCon, strSql, New With {.Ymd = Ymd}, WSREC.DBDir)

        For Each iR As Cs2002.Doctor In listR
            strCode = iR.Code

            ' Duplicates are detected only against the previous row, which works because the query
            ' sorts by code. Given rows D01/2024, D01/2023, D02/2022, the result is D01 (from
            ' 2024) and D02.
            If Trim(OldCode) <> Trim(strCode) Then
                strMyung = iR.Myung
                drR = dtR.NewRow()
                drR("code") = strCode
                ' The display text is the code, a space, then the name, e.g. "D01 Kim". The value
                ' stays the bare code.
                drR("myung") = strCode & " " & strMyung
                dtR.Rows.Add(drR)
                OldCode = Trim(strCode)
            End If
        Next

        AddHandler cmb.CustomDisplayText, AddressOf cmb_CustomDisplayText

        With cmb.Properties
            .DisplayMember = "myung"
            .ValueMember = "code"
            .DataSource = New BindingSource(dtR, Nothing)
            .SelectAllItemVisible = True
            .SelectAllItemCaption = "전체 선택"
        End With

        ' 전체 의사 코드 추출 및 설정
        Dim wardCodes As List(Of String) = New List(Of String)
        For Each row As DataRow In dtR.Rows
            wardCodes.Add(row("code").ToString())
        Next

    End Sub

    ' CustomDisplayText 이벤트 핸들러
    Private Sub cmb_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)

        Dim combo = CType(sender, CheckedComboBoxEdit)

        ' EditValue가 null이거나 체크된 항목이 없을 경우
        If String.IsNullOrEmpty(combo.EditValue?.ToString()) Then
            e.DisplayText = ""
            Return
        End If

        ' 체크된 항목의 수와 전체 항목 수 비교
        Dim checkedItemsCount As Integer = combo.Properties.Items.GetCheckedValues().Count
        Dim totalItemsCount As Integer = combo.Properties.Items.Count

        ' 모든 항목이 체크되었을 경우 "전체 선택" 표시
        If checkedItemsCount = totalItemsCount Then
            e.DisplayText = "전체 선택"
        End If
    End Sub

    ''' <summary>
    ''' Fills a plain combo with the same ward list as ChkComboWardSet, headed by a "병동 전체" entry
    ''' whose value is "". Selecting that entry yields an empty station code.
    ''' </summary>
    Friend Sub WardComboset(cmb As ComboBoxEx)

        Dim dtB As DataTable
        Dim dtR As DataTable = New DataTable()
        Dim strSql As String
        Dim dr As DataRow
        Dim newRow As DataRow
        Dim strStation As String = ""

        '체크콤보 넣을 DataTable 
        dtR.Columns.Add("station", GetType(String))
        dtR.Columns.Add("stationname", GetType(String))

        newRow = dtR.NewRow()

        newRow("station") = ""
        newRow("stationname") = "병동 전체"

        ' InsertAt 0 on the still-empty table places the all-wards row ahead of every ward loaded
        ' below.
        dtR.Rows.InsertAt(newRow, 0)

        strSql = " SELECT bsb_station, bsb_stationname FROM bsbase "
        strSql += " WHERE bsb_index = '1' "

        If strStation <> "" Then
            strSql += " AND bsb_station = '" & strStation & "' "
        End If

        strSql += " ORDER BY bsb_station ASC "

        dtB = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dtB.Rows.Count > 0 Then
            For Each dr In dtB.Rows
                newRow = dtR.NewRow()

                newRow("station") = Trim(dr("bsb_station") & "")
                newRow("stationname") = Trim(dr("bsb_stationname") & "")
                dtR.Rows.Add(newRow)
            Next
        End If

        With cmb
            .DisplayMember = "stationname"
            .ValueMember = "station"
            ' Binding happens after all rows are added, so the combo shows the all-wards entry
            ' first, then wards in station-code order.
            .DataSource = New BindingSource(dtR, Nothing)
        End With

    End Sub

End Module
