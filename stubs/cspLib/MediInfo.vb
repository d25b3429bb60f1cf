' Stand-in for the drug line model of the maker's drug-information service (cspModCommon.Models:
' DurgInfoMedicine, next to the DrugOrder and CsMediInfo models of the core library).
' Written from the calls in src/, not from the original.
Namespace cspModCommon.Models

    ''' <summary>One drug line of a patient medicine guide: the drug-information code, usage and
    ''' the daily amount, doses a day, amount per dose and total days.</summary>
    Public Class DurgInfoMedicine
        Public Property Ycode As String = ""
        Public Property Yongbup As String = ""
        Public Property Haesu As Integer
        Public Property Ilto As Double
        Public Property HToyak As Double
        Public Property Chongto As Integer

        ''' <summary>The line as an order of the drug-information query (Dose = amount per dose,
        ''' Count = doses a day, Days = total days, Usage = Yongbup).</summary>
        Public Function ToDrugOrder() As DrugOrder
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Return New DrugOrder With {.Code = If(Ycode, ""), .Dose = HToyak.ToString(inv), .Count = Haesu.ToString(inv),
                                       .Days = Chongto.ToString(inv), .Usage = If(Yongbup, "")}
        End Function
    End Class

End Namespace
