' Prints one label per record on a TscPrint printer with a 60 by 40 page size, sending each label
' before building the next. Each label stacks lines of text 60 units apart, and group names are
' looked up in a dictionary by a four-character key built from the record's group codes. The loop
' stops at the first failed send.
Imports miteNo.영양실.Model
Imports cspModCommon

Public Class BixLabelPrintService

    Private bls As List(Of blRecord)

    ''' <summary>
    ''' Only a 9-character code is formatted, as the first 3 characters, a slash, then the next 4,
    ''' so "ABCDEFGHI" gives "ABC/DEFG" and the last two are dropped; any other length gives an
    ''' empty string.
    ''' </summary>
    Private Function BsCodeStr(bsCode As String) As String
        If Len(bsCode) = 9 Then
            Return Left$(bsCode, 3) & "/" & Mid$(bsCode, 4, 4)
        Else
            Return ""
        End If
    End Function

    Public Sub New(bls As List(Of blRecord))
        Me.bls = bls
    End Sub


    Friend Sub Print(printerName As String, chartPrint As Boolean, mmdd As String, timeToEat As String)
        Dim kiho = BesikCodeRepository.GetKihoDict()
        Dim printBottom As Integer = 70
        Dim printFontH As Integer = 40
        Dim SikGubun = Function(gubun As String) As String
                           ' Builds the dictionary key from characters 1-2 and 4-5, skipping the
                           ' third, so "01-23" becomes "0123".
                           Return Left$(gubun, 2) & Mid$(gubun, 4, 2)
                       End Function

        Using tsc As New TscPrint(printerName, New Size(60, 40))
            tsc.SetDefaultFontHeight(printFontH)
            tsc.SetDefaultFontStyle(System.Drawing.FontStyle.Bold)

            For Each bl In bls
                ' Gives the row y-position, so rows 0 to 4 land at 7, 67, 127, 187 and 247.
                Dim row0 = Function(idx As Integer) 7 + idx * 60
                Dim bsText = BsCodeStr(bl.BsCode)
                If bsText <> "" Then bsText &= Space(3)
                If chartPrint Then
                    tsc.AddText(20, row0(0), $"{mmdd}, {bsText}{timeToEat}")
                    tsc.AddText(20, row0(1), $"{bl.Chart}, {bl.Suname} ({bl.Sex})")
                Else
                    tsc.AddText(20, row0(0), $"{bsText}{timeToEat}")
                    tsc.AddText(20, row0(1), $"{bl.Suname} ({bl.Sex})  {mmdd}")
                End If

                Dim guname As String = Nothing
                If kiho.TryGetValue(SikGubun(bl.Gubun), guname) Then
                    tsc.AddText(400, row0(0), guname, printBottom)
                End If

                If bl.Name <> "" Then tsc.AddText(20, row0(2), bl.Name)
                tsc.AddText(20, row0(3), bl.Memo)

                If bl.bName <> "" Then
                    tsc.AddText(20, row0(4), $"(보) {bl.bName}")
                    If kiho.TryGetValue(SikGubun(bl.bGubun), guname) Then
                        ' Placed 15 units above row 4 so it sits beside the second item's name
                        ' line.
                        tsc.AddText(400, row0(4) - 15, guname, printBottom)
                    End If

                End If

                ' A failed send ends the whole run, and the remaining records are not printed.
                If Not tsc.Print() Then Exit Sub
            Next
        End Using

    End Sub

End Class
