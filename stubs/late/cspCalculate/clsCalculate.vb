' Stand-in for the maker's late-loaded module cspCalculate.dll (class clsCalculate): the fee of a
' relative-value item, points × the value of one point, rounded to the won (half up).

Namespace cspCalculate
    Public Class clsCalculate
        ''' <summary>Fee of points at the given value per point (the first argument, a date or code, does not change it).</summary>
        Public Function jumsuDangGaesan(ymdOrCode As Object, points As Double, pointValue As Double) As Double
            Return Math.Round(points * pointValue, 0, MidpointRounding.AwayFromZero)
        End Function
    End Class
End Namespace
