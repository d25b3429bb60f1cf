' Stand-in for the maker's calculation library cspCalculateStructure: the record types the screens
' pass around (clsCalculateStructure.*Record). Fields and types are
' taken from how src/ fills and reads them; not from the original.
Namespace cspCalculateStructure

    Public Class clsCalculateStructure

        ''' <summary>A visit (registration) row: jr table.</summary>
        Public Structure jrRecord
            Public Auto As Long
            Public Saup As String
            Public Ymd As String
            Public Time As String
            Public Chart As String
            Public Suname As String
            Public Jinchal As String
            Public Weibgu As String
            Public Yuhyung As String
            Public Sex As String
            Public Jumin As String
            Public birthDay As String
            Public Nai As String
        End Structure

        ''' <summary>A patient master row: wj table.</summary>
        Public Structure wjtRecord
            Public Chart As String
            Public Suname As String
            Public Jumin As String
            Public BirthDay As String
            Public Sex As String
            Public Post As String
            Public Juso As String
            Public Bunji As String
            Public Tel As String
            Public HpTel As String
        End Structure

        ''' <summary>An order row of a visit: jy table.</summary>
        Public Structure jyRecord
            Public Auto As Long
            Public jrAuto As Long
            Public ysCode As String
            Public jCode As String
            Public Myung As String
            Public Dup As Integer
            Public Ilto As Double
            Public Haesu As Double
            Public Chongto As Double
            Public pIlto As Double
            Public pHaesu As Double
            Public pChongto As Double
            Public pYongbup As String
            Public orderChongto As Double
            Public orderDay As String
            Public orderNumber As String
            Public durNumber As String
            Public jyEtc1 As String
        End Structure

        ''' <summary>Admission period of a patient: it table.</summary>
        Public Structure ittRecord
            Public Chart As String
            Public Ibymd As String
            Public Teymd As String
            Public Chungymd As String
            Public Bscode As String
        End Structure

        ''' <summary>A herbal prescription (hcheopdata row) with its ingredient list.</summary>
        Public Class hCheopDataRecord
            Public Auto As Long
            Public jrAuto As Long
            Public jyAuto As Long
            Public index As String
            Public Ymd As String
            Public Saup As String
            Public Chart As String
            Public Suname As String
            Public YsCode As String
            Public bYsCode As String
            Public sYsCode As String
            Public chCode As String
            Public Gubun As String
            Public Bunryu1 As String
            Public Jujung As String
            Public Myung As String
            Public Hanja As String
            Public Chamgo As String
            Public OrderChamgo As String
            Public Haesu As Integer
            Public Chongto As Integer
            Public CC As Double
            Public Cheop As Double
            Public Pack As Integer
            Public Kumak As Double
            Public Seq As Integer
            Public bSeq As Integer
            Public User As String
            Public Dc As String
            Public Status As String
            Public acceptNO As String
            Public skCode As String
            Public skGubun As String
            Public skName As String
            Public 탕전유형 As String
            Public 탕전기관 As String
            Public 탕전기관기호 As String
            Public 탕전기관명칭 As String
            Public 처방방제분류 As String
            Public 변증코드 As String
            Public 환자동의여부 As String
            Public Reason As String
            Public inUser As String
            Public upUser As String
            Public dcUser As String
            Public acUser As String
            Public inDate As String
            Public upDate As String
            Public dcDate As String
            Public acDate As String
            Public notSubmit As String
            Public Etc1 As String
            Public Etc2 As String
            Public Etc3 As String
            Public Etc4 As String
            Public Etc5 As String
            Public tysCode As String
            Public Jinchal As String
            Public Weibgu As String
            Public Yuhyung As String
            Public Sex As String
            Public Age As Integer
            Public Juso As String
            Public bsCode As String
            Public cheopList As New List(Of hCheopDataListRecord)
        End Class

        ''' <summary>One ingredient of a herbal prescription (hcheopdatalist row).</summary>
        Public Class hCheopDataListRecord
            Public cdAuto As Long
            Public Yakjae As String
            Public Code As String
            Public Volumn As Double
            Public Danwi As String
            Public Dup As Integer
            Public Sungbun As String
        End Class
    End Class

End Namespace
