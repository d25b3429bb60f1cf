' Stands in for the maker's shared library cspModComRecord (the records the screens pass around:
' the visit record gdRecord, the order-line record chRecord ...). Written from the callers in src/.
Namespace cspModComRecord

    Public Module modComRecord

        ''' <summary>One visit (접수, table gd): patient, date, ward, doctor and state flags.</summary>
        Public Structure gdRecord
            Public Auto As Long
            Public jrAuto As Long
            Public Saup As String
            Public Weibgu As String
            Public Chart As String
            Public Yuhyung As String
            Public Jinchal As String
            Public Ymd As String
            Public Time As String
            Public Gubun As String
            Public sebuGubun As String
            Public Suname As String
            Public Jumin As String
            Public birthDay As String
            Public Sex As String
            Public Nai As String
            Public bsCode As String
            Public Chamgo As String
            Public Username As String
            Public Chk As String
            Public okChk As String
            Public erChk As String
            Public snChk As String
            Public spChk As String
            Public teChk As String
            Public chChk As String
            Public jupChk As String
            Public chJGubun As String
            Public Jupymd As String
            Public jupTime As String
            Public Cymd As String
            Public cTime As String
            Public cUsername As String
            Public jUsername As String
            Public inDate As String
            Public Dc As String
            Public Joje As String
            Public Progress As String
            Public progressRtf As String
            Public yakGubun As String
            Public orderGubun As String
            Public durSend As String
            Public jinryoChk As String
            Public chMaxYmd As String
            Public chMinYmd As String
            Public Orderday As String
            Public OrderDays As String
            Public jyAutoGroupText As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
            Public Etc4 As String
            Public Etc5 As String
            Public Etc6 As String
            Public Etc7 As String
            Public Etc8 As String
            Public Etc9 As String
            Public Etc10 As String
            Public Etc11 As String
            Public Etc12 As String
            Public Etc13 As String
            Public Etc14 As String
            Public Etc15 As String
            Public acDate As String
            Public acUser As String
            Public acSign As String
            Public acCert As String
            Public opDate As String
            Public opUser As String
            Public opSign As String
            Public opCert As String
            ''' <summary>True for an inpatient (입원) / discharged (퇴원) visit.</summary>
            Public Ib As Boolean
            Public Te As Boolean
            Public IndateView As Boolean
            Public PickupedCount As Integer
            Public NotPickupedCount As Integer
            ''' <summary>The visit dates a grouped row stands for (yyyyMMdd).</summary>
            Public ListInDate As List(Of String)
        End Structure

        ''' <summary>One order line (처방, table ch): code, dose, days, state.</summary>
        Public Structure chRecord
            Public Auto As Long
            Public jyAuto As Long
            Public gdAuto As Long
            Public jrAuto As Long
            Public Saup As String
            Public Weibgu As String
            Public Chart As String
            Public Yuhyung As String
            Public Jinchal As String
            Public Ymd As String
            Public Gubun As String
            Public SebuGubun As String
            Public mCodeGubun As String
            Public ysCode As String
            Public subCode As String
            Public Myung As String
            Public subMyung As String
            Public Ilto As Double
            Public Haesu As Double
            Public Chongto As Double
            Public oIlto As Double
            Public oHaesu As Double
            Public oChongto As Double
            Public Yongbup As String
            Public oYongbup As String
            Public oSutak As String
            Public Dup As Integer
            Public Dup1 As Integer
            Public Chk As String
            Public Chamgo As String
            Public Values As String
            Public Jungsang As String
            Public Gumymd As String
            Public JupYmd As String
            Public Username As String
            Public sutakChk As String
            Public SaveChk As String
            Public DC As String
            Public durNumber As String
            Public psyMedi As String
            Public orderChongto As String
            Public orderDay As String
            Public orderNumber As String
            Public inDate As String
            Public Progress As String
            Public ProgressRtf As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
            Public Etc4 As String
            Public Etc5 As String
            Public Etc6 As String
            Public Etc7 As String
            Public Etc8 As String
            Public Etc9 As String
            Public Etc10 As String
            Public acDate As String
            Public acUser As String
            Public acSign As String
            Public acCert As String
            Public opDate As String
            Public opUser As String
            Public opSign As String
            Public opCert As String
        End Structure

        ''' <summary>One lab item (table laYYYYMM): code, sample, barcode, result and its state.</summary>
        Public Structure laRecord
            Public Auto As Long
            Public gdAuto As Long
            Public chAuto As Long
            Public jyAuto As Long
            Public Dup As Integer
            Public Key As String
            Public barNo As String
            Public barType As String
            Public ysCode As String
            Public subCode As String
            Public subMyung As String
            Public midCode As String
            Public sampleType As String
            Public Labs As String
            Public Chk As String
            Public Beginymd As String
            Public Finishymd As String
            Public Values As String
            Public Jungsang As String
            Public Chamgo As String
            Public abNormal As String
            Public Danwi As String
            Public equipNo As Integer
            Public equipComputer As String
            Public equipLink As Integer
            Public linkNo As String
            Public Username As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
            Public Etc4 As String
            Public Etc5 As String
            Public opDate As String
            Public opUser As String
        End Structure

        ''' <summary>One base code (table cc): group (bunryu), code, name and its extra values.</summary>
        Public Structure ccRecord
            Public Bunryu As String
            Public Code As String
            Public Myung As String
            Public Gubun As String
            Public Jinchal As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
        End Structure

    End Module

End Namespace
