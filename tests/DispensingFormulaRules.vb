' The consumption of a drug given by a formula (ysformula, read by the pharmacy and injection rooms through chYakgukRecord):
' I, D, F and B are the daily dose, the times a day, the fixed amount and the base dose, worked strictly left to right;
' brackets are skipped, a division by zero leaves the value, a lone operand gives 0, the result keeps 4 places.
Public Class DispensingFormulaRules
    <Theory>
    <InlineData("F+I*D", 3.0, 9.0)>
    <InlineData("(I*B)/D", 3.0, 3.3333)>
    <InlineData("I/D", 0.0, 2.0)>
    <InlineData("I", 3.0, 0.0)>
    Public Sub AFormulaIsWorkedLeftToRight(formula As String, haesu As Double, expected As Double)
        Assert.Equal(expected, CDbl(Fn("modEMRYakGuk", "ysFormulaCalculation", 2.0, haesu, formula, 1.0, 5.0)), 4)
    End Sub
End Class
