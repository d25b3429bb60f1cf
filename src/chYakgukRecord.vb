''' <summary>
''' Holds one prescription line from a joined chart query as a value type, which its constructor
''' fills column by column from a DataRow. Each column is read through a local lookup that yields
''' Nothing for an absent or DBNull column. Most text is trimmed, and numbers go through Val or
''' implicit conversion. The constructor then derives values from what it has read: HCode and MCode
''' split from ys_hmcode, a Pulv flag that may prefix Myung, and Somo, which comes from
''' modEMRYakGuk.ysFormulaCalculation or from Ilto times Chongto. These derivations read Ilto,
''' Haesu, Chongto, HCode and AmountFlag, so those fields must be read first.
''' </summary>
Public Structure chYakgukRecord

    Dim Auto As Double
    Dim gdAuto As Double
    Dim jrAuto As Double
    Dim jyAuto As Double

    Dim Saup As String
    Dim WriteGroup As String 'ch_weibgu
    Dim Chart As String
    Dim InsuranceType As String
    Dim Jinchal As String
    Dim [Date] As String
    Dim Gubun As String
    Dim SebuGubun As String
    Dim ReceiptDate As String
    Dim DuplicateSlot1 As Int32
    Dim DuplicateCount As Int32
    Dim ysCode As String
    Dim Check As String
    Dim MyCheck As String
    Dim Myung As String
    Dim Ilto As Double
    Dim Chongto As Int32
    Dim Haesu As Int32
    Dim PaymentDate As String
    Dim subCode As String
    Dim subMyung As String
    Dim sutakChk As String
    Dim Jungsang As String
    Dim Values As String
    Dim mCodeGubun As String
    Dim SaveChk As String
    Dim Yongbup As String '복용
    Dim Chamgo As String
    Dim Username As String
    Dim Discount As String
    Dim orderDay As String
    Dim orderChongto As Long
    Dim oIlto As Double
    Dim OriginalDoseCount As Int32
    Dim oChongto As Int32
    Dim oYongbup As String
    Dim oSutak As String
    Dim Progress As String
    Dim ProgressRtf As String
    Dim inDate As String
    Dim acDate As String
    Dim opDate As String
    Dim acUser As String
    Dim opUser As String
    Dim acSign As String
    Dim opSign As String
    Dim acCert As String
    Dim opCert As String
    Dim Extra1 As String
    Dim Extra2 As String
    Dim Extra3 As String
    Dim Extra4 As String
    Dim Extra5 As String
    Dim Extra6 As String
    Dim Extra7 As String
    Dim Extra8 As String
    Dim Extra9 As String
    Dim Extra10 As String
    Dim orderNumber As String
    Dim durNumber As String
    Dim psyMedi As String
    Dim Extra11 As String
    Dim Extra12 As String
    Dim Extra13 As String
    Dim Extra14 As String
    Dim Extra15 As String
    Dim OutAge As Int32
    Dim Joje As Int32
    Dim HCode As String
    Dim MCode As String
    Dim AddOrder As String '추가처방
    Dim Geasan As String '수식,희석
    ''' <summary>
    ''' Somo is set only at the end of the constructor. It holds the formula result when the Formula
    ''' column is "1", and otherwise Ilto times Chongto.
    ''' </summary>
    Dim Somo As Double

    Dim AmountFlag As String '앰플구분

    Dim GdSuname As String
    Dim GdBsCode As String
    Dim PatientAge As String
    Dim PatientSex As String
    Dim PatientTeCheck As String
    Dim GdTime As String
    Dim GdBirthDay As String

    Dim wjJuso As String '대약국이 있을 경우 배송지
    Dim wjPost As String '대약국이 있을 경우 배송지 우편주소
    Dim skCode As String
    Dim skMyung As String
    Dim JyExtra12 As String

    Dim mdTime As String
    Dim mduser As String

    Dim DcOutage As Boolean

    Dim Pulv As String
    Dim NotPulv As String

    Dim buBCode As String
    Dim BackupCheck As String
    Dim buUser As String
    Dim buDate As String

    Dim pojang As String
    Dim JGubun As String

    Dim ordercount As Integer

    Sub New(dRc As DataRow)

        ' Every field starts at its default (New of a structure). Fields this constructor never
        ' reads, such as Extra2 and Extra8, stay Nothing or 0.
        ' Returns Nothing when the column is missing or DBNull, so a narrower query does not
        ' throw. Numeric fields then become 0 and the "& """ reads become empty strings.
        Dim dr As Func(Of String, Object) = Function(columnName As String)
                                                If dRc.Table.Columns.Contains(columnName) AndAlso Not dRc(columnName) Is DBNull.Value Then
                                                    Return dRc(columnName)
                                                End If
                                                Return Nothing
                                            End Function

        ' Trim turns a Nothing value into an empty string, so orderNumber is empty when the column
        ' is missing even without the & "" used elsewhere.
        orderNumber = Trim(dr("ch_ordernumber"))
        Auto = dr("ch_auto")
        gdAuto = dr("ch_gdauto")
        jrAuto = dr("ch_jrauto")
        jyAuto = dr("ch_jyauto")
        Saup = Trim(dr("ch_saup") & "")
        Jinchal = Trim(dr("ch_jinchal") & "")
        Gubun = Trim(dr("ch_gubun") & "")
        SebuGubun = Trim(dr("ch_sebugubun") & "")
        [Date] = Trim(dr("ch_ymd") & "")
        Chart = Trim(dr("ch_chart") & "")
        InsuranceType = Trim(dr("ch_yuhyung") & "")
        WriteGroup = Trim(dr("ch_weibgu") & "")
        orderDay = Trim(dr("ch_orderday") & "")
        orderChongto = dr("ch_orderchongto")
        Check = Trim(dr("ch_chk") & "")
        Discount = Trim(dr("ch_dc") & "")
        ysCode = Trim(dr("ch_yscode") & "")
        Myung = Trim(dr("ch_myung") & "")
        Yongbup = Trim(dr("ch_yongbup") & "")
        mCodeGubun = Trim(dr("ch_mcodegubun") & "")
        subCode = dr("ch_subcode") & ""
        Ilto = dr("ch_ilto")
        ' Val reads the leading number, so "3x" gives 3 and "" gives 0. Its Double result is
        ' rounded to even when stored in Int32, so "2.5" gives 2.
        Haesu = Val(dr("ch_haesu") & "")
        Chongto = dr("ch_chongto")

        Chamgo = dr("ch_chamgo") & ""
        Username = dr("ch_username") & ""
        opUser = Trim(dr("ch_opuser") & "")
        inDate = dr("ch_indate") & ""
        Extra1 = Trim(dr("ch_etc1") & "")
        Extra3 = Trim(dr("ch_etc3") & "")
        Extra4 = Trim(dr("ch_etc4") & "")
        Extra5 = Trim(dr("ch_etc5") & "")
        Extra6 = Trim(dr("ch_etc6") & "")
        Extra7 = Trim(dr("ch_etc7") & "")
        Extra9 = Trim(dr("ch_etc9") & "") 'PickUp 여부 체크
        pojang = Trim(dr("ch_etc16") & "")

        AddOrder = Trim(dr("ch_addorder") & "")
        Joje = Val(Trim(dr("ch_joje") & "")) '처방의 조제 여부 (1) 조제, (0)일반
        OutAge = dr("ch_outage")

        GdSuname = Trim(dr("gd_suname") & "")
        GdBsCode = Trim(dr("gd_bscode") & "")
        PatientSex = Trim(dr("gd_sex") & "")
        PatientAge = Trim(dr("gd_nai") & "")
        PatientTeCheck = Trim(dr("gd_techk") & "")
        GdTime = Trim(dr("gd_time") & "")
        GdBirthDay = Trim(dr("gd_birthday") & "")

        Pulv = Trim(dr("gd_etc11") & "")
        NotPulv = Trim(dr("ch_etc11") & "")
        ' For example, ys_hmcode "0310" gives HCode "03" and MCode "10". A two-character value
        ' such as "03" gives an empty MCode, because Mid returns an empty string when the start is
        ' past the end.
        HCode = Mid(Trim(dr("ys_hmcode") & ""), 1, 2)
        MCode = Mid(Trim(dr("ys_hmcode") & ""), 3, 2)

        ' Pulv stays "1" only when gd_etc11 is "1", ch_etc11 is not "1", HCode is "03" and MCode
        ' is not "20"; any other combination sets it to "0". With gd_etc11 "1", an empty ch_etc11
        ' and ys_hmcode "0310", a Myung of "ABC" becomes "[Pulv]ABC". With "0320" it stays "ABC".
        If Pulv = "1" And NotPulv <> "1" And HCode = "03" And MCode <> "20" Then
            Pulv = "1"
        Else
            Pulv = "0"
        End If
        Myung = (If(Pulv = "1", "[Pulv]", "")) & Myung

        ' oIlto and OriginalDoseCount go through Val, so empty text gives 0. oChongto is converted
        ' directly from the column value.
        oIlto = Val(dr("ch_oilto") & "")
        OriginalDoseCount = Val(dr("ch_ohaesu") & "")
        oChongto = dr("ch_ochongto")


        wjJuso = Trim(dr("wj_juso") & "")
        wjPost = Trim(dr("wj_post") & "")

        psyMedi = Trim(dr("ys_etc2") & "")
        AmountFlag = Trim(dr("ys_amp") & "")
        JGubun = Trim(dr("ch_jgubun") & "")
        ordercount = dr("ch_ordercount")

        ' When the Formula column is "1", yf_fixed and yf_basedose (0 if missing) and the trimmed
        ' yf_formula go with Ilto and Haesu to ysFormulaCalculation. Otherwise Somo is Ilto times
        ' Chongto, so 0.5 times 3 gives 1.5, passed through modCommon.Round only when HCode is
        ' "04" and AmountFlag is "1". IIf evaluates both branches, so Round runs in either case,
        ' and Geasan stays Nothing.
        If Trim(dr("Formula") & "") = "1" Then
            Dim fixed As Double = dr("yf_fixed")
            Dim basedose As Double = dr("yf_basedose")

            Geasan = Trim(dr("yf_formula") & "")
            Somo = modEMRYakGuk.ysFormulaCalculation(Ilto, Haesu, Geasan, fixed, basedose)
        Else
            '희석 안함
            Somo = IIf((Trim(HCode) = "04" And Trim(AmountFlag) = "1"), cspModCommon.modCommon.Round(Ilto * Chongto), Ilto * Chongto)
        End If

        ' These last columns feed no derived value, and each becomes an empty string when the
        ' query omits it.
        JyExtra12 = Trim(dr("jy_etc12") & "")
        mdTime = Trim(dr("mdtime") & "")
        mduser = Trim(dr("mduser") & "")

    End Sub
End Structure
