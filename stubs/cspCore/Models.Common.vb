' Stands in for the maker's shared library cspModCommon: the XxxModel row classes that the XxxData classes return. Generated from the
' callers in src/: each class has a property for every member the code uses and for every column
' of its table that src names (prefix dropped, e.g. ch_yscode -> yscode), which the row mapper fills.

Namespace cspModCommon

    ''' <summary>A row of table gd.</summary>
    Partial Public Class GdModel
        Public Property accert As String
        Public Property acdate As String
        Public Property acsign As String
        Public Property acuser As String
        Public Property [auto] As Long
        Public Property birthday As String
        Public Property bscode As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property chk As String
        Public Property ctime As String
        Public Property cusername As String
        Public Property cymd As String
        Public Property dc As String
        Public Property erchk As String
        Public Property etc1 As String
        Public Property etc10 As String
        Public Property etc11 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property gubun As String
        Public Property ibymd As String
        Public Property indate As String
        Public Property jinchal As String
        Public Property jinryochk As String
        Public Property joje As String
        Public Property jrauto As Long
        Public Property jumin As String
        Public Property jupchk As String
        Public Property juptime As String
        Public Property jupymd As String
        Public Property jusername As String
        Public Property [key] As String
        Public Property nai As String
        Public Property okchk As String
        Public Property opcert As String
        Public Property opdate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property progress As String
        Public Property progressrtf As String
        Public Property saup As String
        Public Property sebugubun As String
        Public Property sex As String
        Public Property snchk As String
        Public Property spchk As String
        Public Property suname As String
        Public Property techk As String
        Public Property [time] As String
        Public Property username As String
        Public Property weibgu As String
        Public Property yakgubun As String
        Public Property ymd As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table ch.</summary>
    Partial Public Class ChModel
        Public Property accert As String
        Public Property acdate As String
        Public Property acsign As String
        Public Property acuser As String
        Public Property addorder As String
        Public Property [auto] As Long
        Public Property bubcode As String
        Public Property buchk As String
        Public Property budate As String
        Public Property buuser As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property chk As String
        Public Property chongto As String
        Public Property dc As String
        Public Property dup As String
        Public Property dup1 As String
        Public Property durnumber As String
        Public Property dursend As String
        Public Property endymd As String
        Public Property etc1 As String
        Public Property etc10 As String
        Public Property etc11 As String
        Public Property etc12 As String
        Public Property etc13 As String
        Public Property etc14 As String
        Public Property etc15 As String
        Public Property etc16 As String
        Public Property etc17 As String
        Public Property etc18 As String
        Public Property etc19 As String
        Public Property etc2 As String
        Public Property etc20 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property gdauto As Long
        Public Property gubun As String
        Public Property GubunG As String
        Public Property gumymd As String
        Public Property haesu As String
        Public Property hcode As String
        Public Property ibymd As String
        Public Property ilto As String
        Public Property indate As String
        Public Property itauto As Long
        Public Property jabo As String
        Public Property jgubun As String
        Public Property jinchal As String
        Public Property joje As String
        Public Property jr04FirstDay As String
        Public Property jrauto As Long
        Public Property jungsang As String
        Public Property jupymd As String
        Public Property jyauto As Long
        Public Property kwamok As String
        Public Property maxymd As String
        Public Property mcodegubun As String
        Public Property Memo As String
        Public Property minymd As String
        Public Property myung As String
        Public Property ochongto As String
        Public Property ohaesu As String
        Public Property oilto As String
        Public Property opcert As String
        Public Property opdate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property orderchongto As String
        Public Property ordercount As String
        Public Property orderday As String
        Public Property ordernumber As String
        Public Property osutak As String
        Public Property outage As String
        Public Property oyongbup As String
        Public Property progress As String
        Public Property progressrtf As String
        Public Property psymedi As String
        Public Property pulv As String
        Public Property saup As String
        Public Property savechk As String
        Public Property sebugubun As String
        Public Property startymd As String
        Public Property subcode As String
        Public Property submyung As String
        Public Property sutakchk As String
        Public Property TechK As String
        Public Property username As String
        Public Property values As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yongbup As String
        Public Property yscode As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table optometry.</summary>
    Partial Public Structure OptometryModel
        Public Property age As String
        Public Property [auto] As Long
        Public Property autocheck As String
        Public Property bo As String
        Public Property chart As String
        Public Property chk As String
        Public Property dc As String
        Public Property gd_auto As Long
        Public Property indate As String
        Public Property jinchal As String
        Public Property kind As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property userid As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yuhyung As String
    End Structure

    ''' <summary>A row of table op.</summary>
    Partial Public Class OperationModel
        Public Property age As String
        Public Property asst1 As String
        Public Property asst2 As String
        Public Property [auto] As Long
        Public Property biopsy As String
        Public Property birthday As String
        Public Property bohoja As String
        Public Property bscode As String
        Public Property chart As String
        Public Property circnurse As String
        Public Property conv As String
        Public Property dc As String
        Public Property dcdate As String
        Public Property dcsayu As String
        Public Property dcsign As String
        Public Property dcuser As String
        Public Property doctor As String
        Public Property doctorname As String
        Public Property drains As String
        Public Property etime As String
        Public Property eymd As String
        Public Property gubun As String
        Public Property gubun2 As String
        Public Property h_doctor As String
        Public Property h_doctorname As String
        Public Property h_etime As String
        Public Property h_eymd As String
        Public Property h_nurse As String
        Public Property h_nursename As String
        Public Property h_stime As String
        Public Property h_symd As String
        Public Property ibymd As String
        Public Property indate As String
        Public Property insign As String
        Public Property inuser As String
        Public Property jinchal As String
        Public Property jindanmyung As String
        Public Property logcomputer As String
        Public Property loggubun As String
        Public Property logsign As String
        Public Property loguser As String
        Public Property m_anesth As String
        Public Property m_anesthname As String
        Public Property m_doctor As String
        Public Property m_doctorname As String
        Public Property m_etime As String
        Public Property m_eymd As String
        Public Property m_gubun As String
        Public Property m_memo As String
        Public Property m_nurse As String
        Public Property m_nursename As String
        Public Property m_stime As String
        Public Property m_symd As String
        Public Property memo As String
        Public Property [NAME] As String
        Public Property nurse As String
        Public Property nursename As String
        Public Property Room As String
        Public Property roomname As String
        Public Property saup As String
        Public Property scrubnurse As String
        Public Property sex As String
        Public Property spongecount As String
        Public Property stime As String
        Public Property suname As String
        ''' <summary>The operation names: the lines of susulmyung.</summary>
        Public ReadOnly Property SusulList As List(Of String)
            Get
                Return Split(Replace(If(susulmyung, ""), vbCr, ""), vbLf).Where(Function(x) x <> "").ToList()
            End Get
        End Property
        Public Property susulmyung As String
        Public Property susulposition As String
        Public Property susulpositionname As String
        Public Property symd As String
        Public Property update As String
        Public Property upsign As String
        Public Property upuser As String
        Public Property weibgu As String
        Public Property y_etime As String
        Public Property y_eymd As String
        Public Property y_hour As String
        Public Property y_min As String
        Public Property y_stime As String
        Public Property y_symd As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table os.</summary>
    Partial Public Structure OperationSubModel
        Public Property anestheDate As String
        Public Property anestheEndDate As String
        Public Property anestheMethod As String
        Public Property anesthetist As String
        Public Property arriveDate As String
        Public Property asst1 As String
        Public Property asst2 As String
        Public Property [auto] As Long
        Public Property biopsy As String
        Public Property circnurse As String
        Public Property drains As String
        Public Property endDate As String
        Public Property healingDate As String
        Public Property isSigned As Boolean
        Public Property opauto As Long
        Public Property opFinding As String
        Public Property opname As String
        Public Property postDiagnosis As String
        Public Property preDiagnosis As String
        Public Property procedure As String
        Public Property scrubnurse As String
        Public Property [sign] As Byte()
        Public Property signDate As String
        Public Property signName As String
        Public Property signUser As String
        Public Property spongeCount As String
        Public Property startDate As String
        Public Property surgeon As String
    End Structure

    ''' <summary>A row of table ps.</summary>
    Partial Public Class PtScheduleModel
        Public Property adcert As String
        Public Property addate As String
        Public Property added As String
        Public Property adsign As String
        Public Property aduser As String
        Public Property age As String
        Public Property [auto] As Long
        Public Property [base] As String
        Public Property baseetc As String
        Public Property basename As String
        Public Property bcode As String
        Public Property bscode As String
        Public Property center As String
        Public Property centername As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property chk As String
        Public Property dc As String
        Public Property dccert As String
        Public Property dcdate As String
        Public Property dcsign As String
        Public Property dcuser As String
        Public Property dup As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etcname As String
        Public Property etime As String
        Public Property ilto As String
        Public Property incert As String
        Public Property indate As String
        Public Property [index] As String
        Public Property insign As String
        Public Property inuser As String
        Public Property ioauto As Long
        Public Property iolauto As Long
        Public Property jinchal As String
        Public Property jyauto As Long
        Public Property [operator] As String
        Public Property opername As String
        Public Property saup As String
        Public Property scno As String
        Public Property sdate As String
        Public Property sex As String
        Public Property status As String
        Public Property stime As String
        Public Property suname As String
        Public Property upcert As String
        Public Property update As String
        Public Property upsign As String
        Public Property upuser As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yscode As String
        Public Property ysmyung As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table bl.</summary>
    Partial Public Class BesikListModel
        Public Property [auto] As Long
        Public Property b_bgubun As String
        Public Property b_bname As String
        Public Property b_cancel As String
        Public Property b_chk As String
        Public Property b_date As String
        Public Property b_gubun As String
        Public Property b_name As String
        Public Property b_user As String
        Public Property bangi As String
        Public Property bscode As String
        Public Property chart As String
        Public Property code As String
        Public Property d_bgubun As String
        Public Property d_bname As String
        Public Property d_cancel As String
        Public Property d_chk As String
        Public Property d_date As String
        Public Property d_gubun As String
        Public Property d_name As String
        Public Property d_user As String
        Public Property etc As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property etcN As String
        Public Property gubun As String
        Public Property k_bgubun As String
        Public Property k_bname As String
        Public Property k_cancel As String
        Public Property k_chk As String
        Public Property k_date As String
        Public Property k_gubun As String
        Public Property k_name As String
        Public Property k_user As String
        Public Property l_bgubun As String
        Public Property l_bname As String
        Public Property l_cancel As String
        Public Property l_chk As String
        Public Property l_date As String
        Public Property l_gubun As String
        Public Property l_name As String
        Public Property l_user As String
        Public Property myung As String
        Public Property nai As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property x_bgubun As String
        Public Property ycheck As String
        Public Property ydate As String
        Public Property ykiho As String
        Public Property ymd As String
        Public Property ymemo As String
        Public Property yupdate As String
        Public Property yupuser As String
        Public Property yuser As String
    End Class

    ''' <summary>A row of table lb.</summary>
    Partial Public Class LabBaseModel
        Public Property chamgo As String
        Public Property code As String
        Public Property dup As String
        Public Property enable As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property gubun As String
        Public Property [index] As String
        Public Property myung As String
        Public Property subcode As String
    End Class

    ''' <summary>A row of table bl.</summary>
    Partial Public Class BaseListModel
        Public Property [auto] As Long
        Public Property b_bgubun As String
        Public Property b_bname As String
        Public Property b_cancel As String
        Public Property b_chk As String
        Public Property b_date As String
        Public Property b_gubun As String
        Public Property b_name As String
        Public Property b_user As String
        Public Property bangi As String
        Public Property bscode As String
        Public Property chart As String
        Public Property code As String
        Public Property d_bgubun As String
        Public Property d_bname As String
        Public Property d_cancel As String
        Public Property d_chk As String
        Public Property d_date As String
        Public Property d_gubun As String
        Public Property d_name As String
        Public Property d_user As String
        Public Property etc As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property etcN As String
        Public Property gubun As String
        Public Property k_bgubun As String
        Public Property k_bname As String
        Public Property k_cancel As String
        Public Property k_chk As String
        Public Property k_date As String
        Public Property k_gubun As String
        Public Property k_name As String
        Public Property k_user As String
        Public Property l_bgubun As String
        Public Property l_bname As String
        Public Property l_cancel As String
        Public Property l_chk As String
        Public Property l_date As String
        Public Property l_gubun As String
        Public Property l_name As String
        Public Property l_user As String
        Public Property myung As String
        Public Property nai As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property x_bgubun As String
        Public Property ycheck As String
        Public Property ydate As String
        Public Property ykiho As String
        Public Property ymd As String
        Public Property ymemo As String
        Public Property yupdate As String
        Public Property yupuser As String
        Public Property yuser As String
    End Class

    ''' <summary>A row of table wj.</summary>
    Partial Public Class WjModel
        Public Property [auto] As Long
        Public Property birthday As String
        Public Property bunji As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property email As String
        Public Property enctype As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property fymd As String
        Public Property gongje As String
        Public Property hptel As String
        Public Property ibdc As String
        Public Property jinchal As String
        Public Property jumin As String
        Public Property juso As String
        Public Property kwamok As String
        Public Property lymd As String
        Public Property mansung As String
        Public Property memo As String
        Public Property memoRtf As String
        Public Property post As String
        Public Property ptseq As String
        Public Property rtf As String
        Public Property sex As String
        Public Property suname As String
        Public Property tel As String
        Public Property wedc As String
        Public Property xray As String
    End Class

    ''' <summary>A row of table yk.</summary>
    Partial Public Class YkModel
        Public Property [auto] As Long
        Public Property cancelcert As String
        Public Property canceldate As String
        Public Property canceluser As String
        Public Property chart As String
        Public Property check As String
        Public Property dc As String
        Public Property dccert As String
        Public Property dcdate As String
        Public Property dcuser As String
        Public Property dtime As String
        Public Property dymd As String
        Public Property etc1 As String
        Public Property etc10 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property gubun As String
        Public Property incert As String
        Public Property jinchal As String
        Public Property jumin As String
        Public Property sayu As String
        Public Property sayucode As String
        Public Property sayugubun As String
        Public Property suname As String
        Public Property username As String
        Public Property ykname As String
        Public Property yktime As String
        Public Property ykymd As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table doctor.</summary>
    Partial Public Class DoctorModel
        Public Property code As String
        Public Property ID As String
        Public Property jungji As String
        Public Property kwamok As String
        Public Property meonheo As String
        Public Property myung As String
        Public Property [name] As String
        Public Property saup As String
        Public Property [sign] As Byte()
        Public Property ymd As String
    End Class

    ''' <summary>A row of table cj.</summary>
    Partial Public Class CjModel
        Public Property Danga As String
        Public Property danwi As String
        Public Property Danwigubun As String
        Public Property dc As String
        Public Property Dup As String
        Public Property Etc1 As String
        Public Property etc5 As String
        Public Property Gmcode As String
        Public Property Gmgubun As String
        Public Property Gubun As String
        Public Property indate As String
        Public Property Kumak As String
        Public Property logcomputer As String
        Public Property loggubun As String
        Public Property loguser As String
        Public Property Num As String
        Public Property Smcode As String
        Public Property Smmyung As String
        Public Property Su As String
        Public Property user As String
        Public Property yanghan As String
        Public Property Ymd As String
    End Class

    ''' <summary>A row of table cp.</summary>
    Partial Public Class CpModel
        Public Property dc As String
        Public Property Gmcode As String
        Public Property Gmgubun As String
        Public Property Gmmyung As String
        Public Property Ibgubun As String
        Public Property indate As String
        Public Property logcomputer As String
        Public Property loggubun As String
        Public Property loguser As String
        Public Property Num As String
        Public Property yanghan As String
        Public Property Ymd As String
    End Class

    ''' <summary>A row of table gs.</summary>
    Partial Public Class KgsModel
        Public Property autoCalculate As String
        Public Property Bartype As String
        Public Property calTarget As String
        Public Property Chamgo As String
        Public Property Childhigh As String
        Public Property Childlow As String
        Public Property Code As String
        Public Property Danwi As String
        Public Property Dup As String
        Public Property eGFRType As String
        Public Property Equipno As String
        Public Property Etc1 As String
        Public Property Etc2 As String
        Public Property Etc3 As String
        Public Property Femalehigh As String
        Public Property Femalelow As String
        Public Property Jungsang As String
        Public Property Labs As String
        Public Property Link As String
        Public Property Malehigh As String
        Public Property Malelow As String
        Public Property Midcode As String
        Public Property Myung As String
        Public Property myung1 As String
        Public Property Sampletype As String
        Public Property Statcode As String
        Public Property Subcode As String
        Public Property Submyung As String
        Public Property TAT As String
        Public Property Username As String
    End Class

    ''' <summary>A row of table mc.</summary>
    Partial Public Class McModel
        Public Property bu As String
        Public Property code As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property hmcode As String
        Public Property jinchal As String
        Public Property jungji As String
        Public Property myung As String
        Public Property username As String
    End Class

    ''' <summary>A row of table ich.</summary>
    Partial Public Class IchModel
        Public Property chart As String
        Public Property etc4 As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table eec.</summary>
    Partial Public Class EyeExamCodeModel
        Public Property code As String
        Public Property colindex As String
        Public Property rowindex As String
    End Class

    ''' <summary>A row of table eeo.</summary>
    Partial Public Class EyeExamOrderModel
        Public Property chamgo As String
        Public Property chongto As String
        Public Property code As String
        Public Property dup As String
        Public Property gu As String
        Public Property haesu As String
        Public Property ilto As String
        Public Property myung As String
        Public Property wecode As String
        Public Property yongbup As String
        Public Property yscode As String
    End Class

    ''' <summary>A row of table ob.</summary>
    Partial Public Class OperationBaseModel
        Public Property code As String
        Public Property gubun As String
        Public Property myung As String
        Public Property [name] As String
        Public Property [time] As String
    End Class

    ''' <summary>A row of table pcl.</summary>
    Partial Public Class PtCodeListModel
        Public Property [base] As String
        Public Property baseetc As String
        Public Property code As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property [name] As String
        Public Property psperterm As String
        Public Property pspertime As String
        Public Property term As String
        Public Property username As String
    End Class

    ''' <summary>A row of table gl (a value: a copy is a prescription of its own).</summary>
    Partial Public Structure GlassesModel
        Public Property [add] As String
        Public Property [auto] As Long
        Public Property axis As String
        Public Property [base] As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property cyl As String
        Public Property [date] As String
        Public Property pd As String
        Public Property prism As String
        Public Property [sign] As Byte()
        ''' <summary>The sign as an image: read from and written to <see cref="sign"/> (PNG).</summary>
        Public Property SignImage As Image
            Get
                Return ImgLoad(sign)
            End Get
            Set(value As Image)
                sign = Image2Byte(value)
            End Set
        End Property
        Public Property sph As String
        Public Property ymd As String
    End Structure

    ''' <summary>A row of table jk.</summary>
    Partial Public Class JkModel
        Public Property bodanga As String
        Public Property bogasan As String
        Public Property bogu As String
        Public Property code As String
        Public Property engmyung As String
        Public Property ildanga As String
        Public Property jbdanga As String
        Public Property jbgu As String
        Public Property kormyung As String
        Public Property sjgu As String
        Public Property ycode As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of table kt.</summary>
    Partial Public Class KtModel
        Public Property code As String
        Public Property kita As String
        Public Property myung As String
        Public Property seq As String
        Public Property username As String
    End Class

    ''' <summary>A row of table dp.</summary>
    Partial Public Class DpModel
        Public Property autoseek As String
        Public Property code As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property gubun As String
        Public Property homepage As String
        Public Property id As String
        Public Property myung As String
        Public Property password As String
        Public Property yoyangkiho As String
    End Class

    ''' <summary>A row of table ys.</summary>
    Partial Public Class YsModel
        Public Property amp As String
        Public Property bucode As String
        Public Property bunryu As String
        Public Property code As String
        Public Property danwi As String
        Public Property etc2 As String
        Public Property etc21 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc6 As String
        Public Property hcode As String
        Public Property hmcode As String
        Public Property jungji As String
        Public Property mcode As String
        Public Property myung As String
        Public Property sungbun As String
        Public Property yakgu As String
    End Class

    ''' <summary>A row of table pp.</summary>
    Partial Public Class PtProgressModel
        Public Property age As String
        Public Property [auto] As Long
        Public Property [base] As String
        Public Property baseetc As String
        Public Property basename As String
        Public Property bscode As String
        Public Property chart As String
        Public Property chauto As Long
        Public Property dc As String
        Public Property dccert As String
        Public Property dcdate As String
        Public Property dcsign As String
        Public Property dcuser As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etcname As String
        Public Property incert As String
        Public Property indate As String
        Public Property inuser As String
        Public Property jcode As String
        Public Property [operator] As String
        Public Property opername As String
        Public Property plauto As Long
        Public Property progress As String
        Public Property progressrtf As String
        Public Property psauto As Long
        Public Property R As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property upcert As String
        Public Property update As String
        Public Property upuser As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yscode As String
        Public Property ysmyung As String
    End Class

    ''' <summary>A row of table emp.</summary>
    Partial Public Class EmployeeModel
        Public Property bcode As String
        Public Property code As String
        Public Property dc As String
        Public Property eymd As String
        Public Property [name] As String
        Public Property [sign] As Byte()
        Public Property userid As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of table la.</summary>
    Partial Public Class LaModel
        Public Property abnormal As String
        Public Property accert As String
        Public Property acdate As String
        Public Property acsign As String
        Public Property acuser As String
        Public Property [auto] As Long
        Public Property barno As String
        Public Property bartype As String
        Public Property beginymd As String
        Public Property chamgo As String
        Public Property chauto As Long
        Public Property chk As String
        Public Property danwi As String
        Public Property dc As String
        Public Property dup As String
        Public Property equipcomputer As String
        Public Property equiplink As String
        Public Property equipno As String
        Public Property etc1 As String
        Public Property etc10 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property finishymd As String
        Public Property gdauto As Long
        Public Property haesu As String
        Public Property ilto As String
        Public Property indate As String
        Public Property jungsang As String
        Public Property jyauto As Long
        Public Property [key] As String
        Public Property labs As String
        Public Property linkno As String
        Public Property midcode As String
        Public Property opcert As String
        Public Property opdate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property sampletype As String
        Public Property subcode As String
        Public Property submyung As String
        Public Property username As String
        Public Property values As String
        Public Property yscode As String
    End Class

    ''' <summary>A row of table it.</summary>
    Partial Public Class ItModel
        Public Property [auto] As Long
        Public Property birthday As String
        Public Property bscode As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property chojae As String
        Public Property dc As String
        Public Property etc10 As String
        Public Property fymd As String
        Public Property gongsang As String
        Public Property guardianname As String
        Public Property gubun As String
        Public Property ibtime As String
        Public Property ibymd As String
        Public Property jinchal As String
        Public Property PatientStatus As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property tedaegi As String
        Public Property tetime As String
        Public Property teymd As String
    End Class

    ''' <summary>A row of table bsh.</summary>
    Partial Public Class BshModel
        Public Property bscode As String
        Public Property chart As String
        Public Property ibymd As String
        Public Property itauto As Long
        Public Property jinchal As String
        Public Property sayu As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of table bh.</summary>
    Partial Public Class BhModel
        Public Property chart As String
        Public Property chymd As String
        Public Property enctype As String
        Public Property jongbl As String
        Public Property jungno As String
        Public Property kwange As String
        Public Property okymd As String
        Public Property pibojumin As String
        Public Property piboname As String
        Public Property sagoymd As String
        Public Property saupkiho As String
        Public Property sungkiho As String
        Public Property upchemyung As String
        Public Property wjauto As Long
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table sjc.</summary>
    Partial Public Class SjcModel
        Public Property chart As String
        Public Property [index] As String
        Public Property jc As String
        Public Property rtf As String
    End Class

    ''' <summary>A row of table jd.</summary>
    Partial Public Class JdModel
        Public Property boryu As String
        Public Property chart As String
        Public Property check As String
        Public Property chojae As String
        Public Property chymd As String
        Public Property er As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc7 As String
        Public Property gongsang As String
        Public Property jinchal As String
        Public Property jumin As String
        Public Property nai As String
        Public Property saup As String
        Public Property sayu As String
        Public Property sex As String
        Public Property suname As String
        Public Property [time] As String
        Public Property username As String
        Public Property yewe As String
        Public Property ymd As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table io.</summary>
    Partial Public Class InstrorderModel
        Public Property age As String
        Public Property [auto] As Long
        Public Property bcode As String
        Public Property bscode As String
        Public Property center As String
        Public Property centername As String
        Public Property chart As String
        Public Property chk As String
        Public Property count As String
        Public Property [DATE] As String
        Public Property dc As String
        Public Property dccert As String
        Public Property dcdate As String
        Public Property dcsign As String
        Public Property dcuser As String
        Public Property dup As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property incert As String
        Public Property indate As String
        Public Property insign As String
        Public Property inuser As String
        Public Property jinchal As String
        Public Property lymd As String
        Public Property orders As String
        Public Property ordersrtf As String
        Public Property progress As String
        Public Property progressrtf As String
        Public Property saup As String
        Public Property sex As String
        Public Property suname As String
        Public Property upcert As String
        Public Property update As String
        Public Property upsign As String
        Public Property upuser As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of table ee.</summary>
    Partial Public Class EyeExamModel
        Public Property [auto] As Long
        Public Property chart As String
        Public Property chk As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of table user.</summary>
    Partial Public Class MemberModel
        Public Property bu As String
        Public Property id As String
        Public Property jinchal As String
        Public Property jungji As String
        Public Property [name] As String
        Public Property ResizeControl As String
        Public Property [sign] As Byte()
    End Class

    ''' <summary>A row of table djl.</summary>
    Partial Public Class DrugJojeListModel
        Public Property [auto] As Long
        Public Property chart As String
        Public Property chauto As Long
        Public Property chk As String
        Public Property chongto As String
        Public Property dc As String
        Public Property dcdate As String
        Public Property dcgubun As String
        Public Property dcuser As String
        Public Property gdauto As Long
        Public Property gdgubun As String
        Public Property gubun As String
        Public Property haesu As String
        Public Property ilto As String
        Public Property jinchal As String
        Public Property jojeno As String
        Public Property jojeymd As String
        Public Property myung As String
        Public Property saup As String
        Public Property suname As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yscode As String
        Public Property yuhyung As String
    End Class

    ''' <summary>One text item placed on a print.</summary>
    Partial Public Class CustomNamePrintModel
        Public Property fontSize As Single
        Public Property hasEdit As Boolean
        Public Property [text] As String
        Public Property xValue As Single
        Public Property yValue As Single
    End Class

End Namespace
