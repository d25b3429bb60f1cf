' Stands in for the maker's shared library cspModels: the Cs2002 row models (one class per table). Generated from the
' callers in src/: each class has a property for every member the code uses and for every column
' of its table that src names (prefix dropped, e.g. ch_yscode -> yscode), which the row mapper fills.

Namespace cspModels.Cs2002

    ''' <summary>A row of the order line (ch) table (the same as Ch).</summary>
    Partial Public Class ChartRecord
        Inherits Ch
    End Class

    ''' <summary>A row of the visit (gd) table.</summary>
    Partial Public Class VisitRecord
        Public Property Accert As String
        Public Property Acdate As String
        Public Property Acsign As Byte()
        Public Property Acuser As String
        Public Property [Auto] As Long
        Public Property Birthday As String
        Public Property Bscode As String
        Public Property Chamgo As String
        Public Property Chart As String
        Public Property Chk As String
        Public Property Ctime As String
        Public Property Cusername As String
        Public Property Cymd As String
        Public Property Dc As String
        Public Property Dursend As String
        Public Property Erchk As String
        Public Property Etc1 As String
        Public Property Etc10 As String
        Public Property Etc11 As String
        Public Property Etc12 As String
        Public Property Etc13 As String
        Public Property Etc14 As String
        Public Property Etc15 As String
        Public Property Etc2 As String
        Public Property Etc3 As String
        Public Property Etc4 As String
        Public Property Etc5 As String
        Public Property Etc6 As String
        Public Property Etc7 As String
        Public Property Etc8 As String
        Public Property Etc9 As String
        Public Property Gubun As String
        Public Property Indate As String
        Public Property Jinchal As String
        Public Property Jinryochk As String
        Public Property Joje As String
        Public Property Jrauto As Long
        Public Property Jumin As String
        Public Property Jupchk As String
        Public Property Juptime As String
        Public Property Jupymd As String
        Public Property Jusername As String
        Public Property [key] As String
        Public Property Nai As String
        Public Property okchk As String
        Public Property Opcert As String
        Public Property Opdate As String
        Public Property Opsign As Byte()
        Public Property Opuser As String
        Public Property Ordergubun As String
        Public Property Progress As String
        Public Property Progressrtf As String
        Public Property Saup As String
        Public Property SebuGubun As String
        Public Property Sex As String
        Public Property Snchk As String
        Public Property Spchk As String
        Public Property Suname As String
        Public Property Techk As String
        Public Property [Time] As String
        Public Property Username As String
        Public Property Weibgu As String
        Public Property Yakgubun As String
        Public Property Ymd As String
        Public Property Yuhyung As String
    End Class

    ''' <summary>A row of the lab result (la) table.</summary>
    Partial Public Class LabResult
        Public Property Abnormal As String
        Public Property accert As String
        Public Property AcDate As String
        Public Property acsign As String
        Public Property acuser As String
        Public Property [auto] As Long
        Public Property BarNo As String
        Public Property Bartype As String
        Public Property BeginYmd As String
        Public Property chamgo As String
        Public Property ChAuto As Long
        Public Property Chk As String
        Public Property Danwi As String
        Public Property dc As String
        Public Property dup As String
        Public Property equipcomputer As String
        Public Property equiplink As String
        Public Property equipno As String
        Public Property etc1 As String
        Public Property etc10 As String
        Public Property Etc2 As String
        Public Property Etc3 As String
        Public Property Etc4 As String
        Public Property Etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property finishymd As String
        Public Property GdAuto As Long
        Public Property haesu As String
        Public Property ilto As String
        Public Property indate As String
        Public Property Jungsang As String
        Public Property JyAuto As Long
        Public Property [Key] As String
        Public Property Labs As String
        Public Property linkno As String
        Public Property midcode As String
        Public Property opcert As String
        Public Property OpDate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property SampleType As String
        Public Property SubCode As String
        Public Property SubMyung As String
        Public Property UserName As String
        Public Property Values As String
        Public Property YsCode As String
    End Class

    ''' <summary>A row of the lab sample (ls) table.</summary>
    Partial Public Class Ls
        Public Property abnormal As String
        Public Property [auto] As Long
        Public Property barno As String
        Public Property bartype As String
        Public Property beginymd As String
        Public Property chamgo As String
        Public Property Chk As String
        Public Property Danwi As String
        Public Property deletetime As String
        Public Property deleteuser As String
        Public Property dup As String
        Public Property equipcomputer As String
        Public Property equiplink As String
        Public Property equipno As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property Etc3 As String
        Public Property etc4 As String
        Public Property Etc5 As String
        Public Property finishymd As String
        Public Property gubun As String
        Public Property Jungsang As String
        Public Property [Key] As String
        Public Property laauto As Long
        Public Property labs As String
        Public Property linkno As String
        Public Property midcode As String
        Public Property Sampletype As String
        Public Property Subcode As String
        Public Property Submyung As String
        Public Property [Time] As String
        Public Property Username As String
        Public Property Values As String
        Public Property Yscode As String
    End Class

    ''' <summary>A row of the lab code (kgs) table.</summary>
    Partial Public Class Kgs
        Public Property bartype As String
        Public Property chamgo As String
        Public Property childhigh As String
        Public Property childlow As String
        Public Property Code As String
        Public Property danwi As String
        Public Property Dup As String
        Public Property equipno As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property femalehigh As String
        Public Property femalelow As String
        Public Property jungsang As String
        Public Property labs As String
        Public Property link As String
        Public Property malehigh As String
        Public Property malelow As String
        Public Property midcode As String
        Public Property Myung As String
        Public Property myung1 As String
        Public Property sampletype As String
        Public Property statcode As String
        Public Property Subcode As String
        Public Property Submyung As String
        Public Property Tat As String
    End Class

    ''' <summary>A row of the sjc row table.</summary>
    Partial Public Class Sjc
        Public Property chart As String
        Public Property [Index] As String
        Public Property Jc As String
        Public Property Rtf As String
    End Class

    ''' <summary>A row of the operation note (sot) table.</summary>
    Partial Public Class Sot
        Public Property chart As String
        Public Property Neyong As String
        Public Property Postjindan As String
        Public Property Prejindan As String
        Public Property Title As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of the doctor table.</summary>
    Partial Public Class Doctor
        Public Property Code As String
        Public Property ID As String
        Public Property jungji As String
        Public Property kwamok As String
        Public Property meonheo As String
        Public Property Myung As String
        Public Property [name] As String
        Public Property saup As String
        Public Property [sign] As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of the order line (ch) table.</summary>
    Partial Public Class Ch
        Public Property accert As String
        Public Property AcDate As String
        Public Property acsign As String
        Public Property acuser As String
        Public Property AddOrder As String
        Public Property [Auto] As Long
        Public Property BubCode As String
        Public Property BuChk As String
        Public Property budate As String
        Public Property buuser As String
        Public Property Chamgo As String
        Public Property Chart As String
        Public Property Chk As String
        Public Property chongto As String
        Public Property Dc As String
        Public Property dup As String
        Public Property Dup1 As String
        Public Property durnumber As String
        Public Property dursend As String
        Public Property endymd As String
        Public Property Etc1 As String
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
        Public Property Etc4 As String
        Public Property Etc5 As String
        Public Property etc6 As String
        Public Property etc7 As String
        Public Property etc8 As String
        Public Property etc9 As String
        Public Property gdauto As Long
        Public Property Gubun As String
        Public Property GubunG As String
        Public Property gumymd As String
        Public Property Haesu As String
        Public Property HCode As String
        Public Property ibymd As String
        Public Property Ilto As String
        Public Property InDate As String
        Public Property itauto As Long
        Public Property jabo As String
        Public Property jgubun As String
        Public Property jinchal As String
        Public Property joje As String
        Public Property jr04FirstDay As String
        Public Property jrauto As Long
        Public Property jungsang As String
        Public Property jupymd As String
        Public Property JyAuto As Long
        Public Property kwamok As String
        Public Property maxymd As String
        Public Property MCodeGubun As String
        Public Property Memo As String
        Public Property minymd As String
        Public Property Myung As String
        Public Property ochongto As String
        Public Property OHaesu As String
        Public Property OIlto As String
        Public Property opcert As String
        Public Property opdate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property orderchongto As String
        Public Property ordercount As String
        Public Property OrderDay As String
        Public Property ordernumber As String
        Public Property osutak As String
        Public Property outage As String
        Public Property oyongbup As String
        Public Property progress As String
        Public Property progressrtf As String
        Public Property PsyMedi As String
        Public Property pulv As String
        Public Property Saup As String
        Public Property SaveChk As String
        Public Property sebugubun As String
        Public Property startymd As String
        Public Property subcode As String
        Public Property submyung As String
        Public Property sutakchk As String
        Public Property TechK As String
        Public Property Username As String
        Public Property values As String
        Public Property weibgu As String
        Public Property Ymd As String
        Public Property Yongbup As String
        Public Property YsCode As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of the code table (kt) table.</summary>
    Partial Public Class Kt
        Public Property code As String
        Public Property kita As String
        Public Property Myung As String
        Public Property seq As String
        Public Property username As String
    End Class

    ''' <summary>A row of the patient (wj) table.</summary>
    Partial Public Class Wj
        Public Property [auto] As Long
        Public Property Birthday As String
        Public Property bunji As String
        Public Property Chamgo As String
        Public Property chart As String
        Public Property email As String
        Public Property Enctype As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property fymd As String
        Public Property gongje As String
        Public Property Hptel As String
        Public Property ibdc As String
        Public Property jinchal As String
        Public Property Jumin As String
        Public Property Juso As String
        Public Property kwamok As String
        Public Property lymd As String
        Public Property mansung As String
        Public Property memo As String
        Public Property memortf As String
        Public Property post As String
        Public Property ptseq As String
        Public Property Rtf As String
        Public Property sex As String
        Public Property suname As String
        Public Property Tel As String
        Public Property wedc As String
        Public Property xray As String
    End Class

    ''' <summary>A row of the blood wait (blwait) table.</summary>
    Partial Public Class Blwait
        Public Property barno As String
        Public Property bartype As String
        Public Property begintime As String
        Public Property beginymd As String
        Public Property bscode As String
        Public Property chart As String
        Public Property chk As String
        Public Property [end] As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property finishtime As String
        Public Property finishymd As String
        Public Property gdauto As Long
        Public Property ibgb As String
        Public Property jinchal As String
        Public Property jinchalMyung As String
        Public Property jindate As String
        Public Property jumin As String
        Public Property [key] As String
        Public Property labs As String
        Public Property midcode As String
        Public Property nai As String
        Public Property sampletype As String
        Public Property sex As String
        Public Property suname As String
        Public Property username As String
        Public Property vcode As String
        Public Property ymd As String
    End Class

    ''' <summary>A row of the meal code table.</summary>
    Partial Public Class Besikcode
        Public Property Etc2 As String
        Public Property Gubun As String
        Public Property [index] As String
        Public Property Secode As String
    End Class

    ''' <summary>A row of the pharmacy order (phamchart) table.</summary>
    Partial Public Class Pham
        Public Property [auto] As Long
        Public Property eymd As String
        Public Property gdRecordRead As String
        Public Property indate As String
        Public Property inuser As String
        Public Property jogun As String
        Public Property jojeymd As String
        Public Property num As String
        Public Property personcnt As String
        Public Property phamcnt As String
        Public Property strTable As String
        Public Property symd As String
    End Class

    ''' <summary>A row of the pharmacy order line table.</summary>
    Partial Public Class PhamSub
        Public Property amp As String
        Public Property [auto] As Long
        Public Property bscode As String
        Public Property chart As String
        Public Property chauto As Long
        Public Property chetc7 As String
        Public Property chk As String
        Public Property chongto As String
        Public Property danga As String
        Public Property dc As String
        Public Property dcdate As String
        Public Property dcgubun As String
        Public Property dcjojeymd As String
        Public Property dcsayu As String
        Public Property dcsayucode As String
        Public Property dcuser As String
        Public Property del As String
        Public Property dup As String
        Public Property etc1 As String
        Public Property etc2 As String
        Public Property etc3 As String
        Public Property etc4 As String
        Public Property etc5 As String
        Public Property etime As String
        Public Property gdauto As Long
        Public Property geasan As String
        Public Property gmcode As String
        Public Property gmmyung As String
        Public Property gubun As String
        Public Property haesu As String
        Public Property hcode As String
        Public Property ilto As String
        Public Property jegodcnum As String
        Public Property jegodctrandte As String
        Public Property jegogubun As String
        Public Property jegonum As String
        Public Property jegotrandte As String
        Public Property jinchal As String
        Public Property myung As String
        Public Property ochongto As String
        Public Property ohaesu As String
        Public Property oilto As String
        Public Property opcert As String
        Public Property opdate As String
        Public Property opsign As String
        Public Property opuser As String
        Public Property outage As String
        Public Property pchk As String
        Public Property phamauto As Long
        Public Property progress As String
        Public Property progressrtf As String
        Public Property psauto As Long
        Public Property saup As String
        Public Property somo As String
        Public Property stime As String
        Public Property suname As String
        Public Property tewon As String
        Public Property weibgu As String
        Public Property ymd As String
        Public Property yongbup As String
        Public Property yscode As String
        Public Property ysCodeBf As String
        Public Property ysmyung As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of the drug/procedure code (ys) table.</summary>
    Partial Public Class Ys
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

    ''' <summary>A row of the patient schedule (ptschedule) table.</summary>
    Partial Public Class PtSchedule
        Public Property adcert As String
        Public Property addate As String
        Public Property added As String
        Public Property adsign As String
        Public Property aduser As String
        Public Property age As String
        Public Property [Auto] As Long
        Public Property [base] As String
        Public Property baseetc As String
        Public Property Basename As String
        Public Property bcode As String
        Public Property bscode As String
        Public Property center As String
        Public Property centername As String
        Public Property chamgo As String
        Public Property chart As String
        Public Property Chk As String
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
        Public Property Etcname As String
        Public Property Etime As String
        Public Property ilto As String
        Public Property incert As String
        Public Property indate As String
        Public Property [index] As String
        Public Property insign As String
        Public Property inuser As String
        Public Property ioauto As Long
        Public Property Iolauto As Long
        Public Property jinchal As String
        Public Property jyauto As Long
        Public Property [operator] As String
        Public Property OperName As String
        Public Property saup As String
        Public Property scno As String
        Public Property sdate As String
        Public Property sex As String
        Public Property status As String
        Public Property Stime As String
        Public Property suname As String
        Public Property upcert As String
        Public Property update As String
        Public Property upsign As String
        Public Property upuser As String
        Public Property weibgu As String
        Public Property Ymd As String
        Public Property yscode As String
        Public Property ysmyung As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of the lab base (labbase) table.</summary>
    Partial Public Class Labbase
        Public Property lb_chamgo As String
        Public Property lb_code As String
        Public Property lb_dup As String
        Public Property lb_enable As String
        Public Property lb_etc1 As String
        Public Property lb_etc2 As String
        Public Property lb_etc3 As String
        Public Property lb_gubun As String
        Public Property lb_index As String
        Public Property lb_myung As String
        Public Property lb_subcode As String
    End Class

    ''' <summary>A row of the progress (ptprogress) table.</summary>
    Partial Public Class PtProgress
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
        Public Property [Operator] As String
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

    ''' <summary>A row of the inpatient stay (it) table.</summary>
    Partial Public Class It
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

    ''' <summary>A row of the operation table.</summary>
    Partial Public Class Operation
        Public Property Age As String
        Public Property Asst1 As String
        Public Property Asst2 As String
        Public Property [Auto] As Long
        Public Property Biopsy As String
        Public Property Birthday As String
        Public Property Bohoja As String
        Public Property Bscode As String
        Public Property Chart As String
        Public Property CircNurse As String
        Public Property Conv As String
        Public Property Dc As String
        Public Property DcDate As String
        Public Property DcSayu As String
        Public Property DcSign As String
        Public Property DcUser As String
        Public Property Doctor As String
        Public Property DoctorName As String
        Public Property Drains As String
        Public Property Etime As String
        Public Property Eymd As String
        Public Property Gubun As String
        Public Property Gubun2 As String
        Public Property h_doctor As String
        Public Property h_doctorname As String
        Public Property h_etime As String
        Public Property h_eymd As String
        Public Property h_nurse As String
        Public Property h_nursename As String
        Public Property h_stime As String
        Public Property h_symd As String
        Public Property HDoctor As String
        Public Property HDoctorName As String
        Public Property HEtime As String
        Public Property HEymd As String
        Public Property HNurse As String
        Public Property HNurseName As String
        Public Property HStime As String
        Public Property HSymd As String
        Public Property Ibymd As String
        Public Property InDate As String
        Public Property InSign As String
        Public Property InUser As String
        Public Property Jinchal As String
        Public Property JindanMyung As String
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
        Public Property MAnesth As String
        Public Property MAnesthName As String
        Public Property MDoctor As String
        Public Property MDoctorName As String
        Public Property Memo As String
        Public Property MEtime As String
        Public Property MEymd As String
        Public Property MGubun As String
        Public Property MMemo As String
        Public Property MNurse As String
        Public Property MNurseName As String
        Public Property MStime As String
        Public Property MSymd As String
        Public Property [NAME] As String
        Public Property Nurse As String
        Public Property NurseName As String
        Public Property Room As String
        Public Property RoomName As String
        Public Property Saup As String
        Public Property ScrubNurse As String
        Public Property Sex As String
        Public Property SpongeCount As String
        Public Property Stime As String
        Public Property Suname As String
        Public Property SusulMyung As String
        Public Property SusulPosition As String
        Public Property SusulPositionName As String
        Public Property Symd As String
        Public Property Update As String
        Public Property UpSign As String
        Public Property UpUser As String
        Public Property Weibgu As String
        Public Property y_etime As String
        Public Property y_eymd As String
        Public Property y_hour As String
        Public Property y_min As String
        Public Property y_stime As String
        Public Property y_symd As String
        Public Property YEtime As String
        Public Property YEymd As String
        Public Property YHour As String
        Public Property YMin As String
        Public Property YStime As String
        Public Property YSymd As String
        Public Property Yuhyung As String
    End Class

    ''' <summary>A row of the order history (dd) table.</summary>
    Partial Public Class Dd
        Public Property chart As String
        Public Property chojae As String
        Public Property chongto As String
        Public Property code As String
        Public Property dup As String
        Public Property gubun As String
        Public Property gupyeo As String
        Public Property haesu As String
        Public Property ilto As String
        Public Property jinchal As String
        Public Property myung As String
        Public Property saup As String
        Public Property weibgu As String
        Public Property yewe As String
        Public Property ymd As String
        Public Property yongbup As String
        Public Property yuhyung As String
    End Class

End Namespace

Namespace cspModels.Jinryo

    ''' <summary>A row of the jy (order header) table.</summary>
    Partial Public Class Jy
        Public Property [Auto] As Long
        Public Property bcode As String
        Public Property Bilto As String
        Public Property Bs As String
        Public Property chamgo As String
        Public Property changeymd As String
        Public Property Chart As String
        Public Property chongto As String
        Public Property dc As String
        Public Property dcdate As String
        Public Property dcsign As String
        Public Property dcuser As String
        Public Property dd As String
        Public Property docsign As String
        Public Property docuser As String
        Public Property dpcode As String
        Public Property dpgubun As String
        Public Property dup As String
        Public Property etc12 As String
        Public Property gschk As String
        Public Property gu As String
        Public Property haesu As String
        Public Property hcode As String
        Public Property ilto As String
        Public Property jgubun As String
        Public Property jinchal As String
        Public Property jrauto As Long
        Public Property mcode As String
        Public Property milto As String
        Public Property myung As String
        Public Property oauto As Long
        Public Property orderday As String
        Public Property saup As String
        Public Property wecode As String
        Public Property weibgu As String
        Public Property Ymd As String
        Public Property yongbup As String
        Public Property yscode As String
        Public Property yuhyung As String
    End Class

    ''' <summary>A row of the md (acting) table.</summary>
    Partial Public Class Md
        Public Property [Auto] As Long
        Public Property chart As String
        Public Property chk As String
        Public Property Chk1 As String
        Public Property dc As String
        Public Property Dup As String
        Public Property jinchal As String
        Public Property jyauto As Long
        Public Property saup As String
        Public Property [time] As String
        Public Property Time1 As String
        Public Property user As String
        Public Property User1 As String
        Public Property Username As String
        Public Property ymd As String
        Public Property yuhyung As String
    End Class

End Namespace
