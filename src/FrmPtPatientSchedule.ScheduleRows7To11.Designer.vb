Imports CefSharp
Imports CefSharp.WinForms
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Partial Public Class FrmPtPatientSchedule
    Inherits DevComponents.DotNetBar.OfficeForm
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.sprSchedule_Sheet1.Cells.Get(7, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder6 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 3).Border = tempBorder6
        Me.sprSchedule_Sheet1.Cells.Get(7, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder7 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 4).Border = tempBorder7
        Me.sprSchedule_Sheet1.Cells.Get(7, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder8 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)


        Me.sprSchedule_Sheet1.Cells.Get(7, 5).Border = tempBorder8
        Me.sprSchedule_Sheet1.Cells.Get(7, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder9 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 6).Border = tempBorder9
        Me.sprSchedule_Sheet1.Cells.Get(7, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder10 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 7).Border = tempBorder10
        Me.sprSchedule_Sheet1.Cells.Get(7, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder11 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 8).Border = tempBorder11
        Me.sprSchedule_Sheet1.Cells.Get(7, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder12 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 9).Border = tempBorder12
        Me.sprSchedule_Sheet1.Cells.Get(7, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder13 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 10).Border = tempBorder13
        Me.sprSchedule_Sheet1.Cells.Get(7, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder14 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 11).Border = tempBorder14
        Me.sprSchedule_Sheet1.Cells.Get(7, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder15 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 12).Border = tempBorder15
        Me.sprSchedule_Sheet1.Cells.Get(7, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder16 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 13).Border = tempBorder16
        Me.sprSchedule_Sheet1.Cells.Get(7, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder17 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 14).Border = tempBorder17
        Me.sprSchedule_Sheet1.Cells.Get(7, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder18 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 15).Border = tempBorder18
        Me.sprSchedule_Sheet1.Cells.Get(7, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder19 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 16).Border = tempBorder19
        Me.sprSchedule_Sheet1.Cells.Get(7, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder20 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 17).Border = tempBorder20
        Me.sprSchedule_Sheet1.Cells.Get(7, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder21 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 18).Border = tempBorder21
        Me.sprSchedule_Sheet1.Cells.Get(7, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder22 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 19).Border = tempBorder22
        Me.sprSchedule_Sheet1.Cells.Get(7, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(7, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder23 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 21).Border = tempBorder23
        Me.sprSchedule_Sheet1.Cells.Get(7, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder24 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 22).Border = tempBorder24
        Me.sprSchedule_Sheet1.Cells.Get(7, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder25 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 23).Border = tempBorder25
        Me.sprSchedule_Sheet1.Cells.Get(7, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder26 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 24).Border = tempBorder26
        Me.sprSchedule_Sheet1.Cells.Get(7, 24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder27 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 25).Border = tempBorder27
        Me.sprSchedule_Sheet1.Cells.Get(7, 25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder28 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 26).Border = tempBorder28
        Me.sprSchedule_Sheet1.Cells.Get(7, 26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder29 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(7, 27).Border = tempBorder29
        Me.sprSchedule_Sheet1.Cells.Get(7, 27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder30 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 0).Border = tempBorder30
        Me.sprSchedule_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder31 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 1).Border = tempBorder31
        Me.sprSchedule_Sheet1.Cells.Get(8, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder32 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 2).Border = tempBorder32
        Me.sprSchedule_Sheet1.Cells.Get(8, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder33 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 3).Border = tempBorder33
        Me.sprSchedule_Sheet1.Cells.Get(8, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder34 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 4).Border = tempBorder34
        Me.sprSchedule_Sheet1.Cells.Get(8, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder35 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 5).Border = tempBorder35
        Me.sprSchedule_Sheet1.Cells.Get(8, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder36 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 6).Border = tempBorder36
        Me.sprSchedule_Sheet1.Cells.Get(8, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder37 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 7).Border = tempBorder37
        Me.sprSchedule_Sheet1.Cells.Get(8, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder38 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 8).Border = tempBorder38
        Me.sprSchedule_Sheet1.Cells.Get(8, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder39 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 9).Border = tempBorder39
        Me.sprSchedule_Sheet1.Cells.Get(8, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder40 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 10).Border = tempBorder40
        Me.sprSchedule_Sheet1.Cells.Get(8, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder41 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 11).Border = tempBorder41
        Me.sprSchedule_Sheet1.Cells.Get(8, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder42 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 12).Border = tempBorder42
        Me.sprSchedule_Sheet1.Cells.Get(8, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder43 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 13).Border = tempBorder43
        Me.sprSchedule_Sheet1.Cells.Get(8, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder44 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 14).Border = tempBorder44
        Me.sprSchedule_Sheet1.Cells.Get(8, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder45 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 15).Border = tempBorder45
        Me.sprSchedule_Sheet1.Cells.Get(8, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder46 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 16).Border = tempBorder46
        Me.sprSchedule_Sheet1.Cells.Get(8, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder47 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 17).Border = tempBorder47
        Me.sprSchedule_Sheet1.Cells.Get(8, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder48 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 18).Border = tempBorder48
        Me.sprSchedule_Sheet1.Cells.Get(8, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder49 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 19).Border = tempBorder49
        Me.sprSchedule_Sheet1.Cells.Get(8, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder50 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 20).Border = tempBorder50
        Me.sprSchedule_Sheet1.Cells.Get(8, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder51 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 21).Border = tempBorder51
        Me.sprSchedule_Sheet1.Cells.Get(8, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder52 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 22).Border = tempBorder52
        Me.sprSchedule_Sheet1.Cells.Get(8, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder53 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 23).Border = tempBorder53
        Me.sprSchedule_Sheet1.Cells.Get(8, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder54 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 24).Border = tempBorder54
        Me.sprSchedule_Sheet1.Cells.Get(8, 24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder55 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 25).Border = tempBorder55
        Me.sprSchedule_Sheet1.Cells.Get(8, 25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder56 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 26).Border = tempBorder56
        Me.sprSchedule_Sheet1.Cells.Get(8, 26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder57 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(8, 27).Border = tempBorder57
        Me.sprSchedule_Sheet1.Cells.Get(8, 27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder58 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 3).Border = tempBorder58
        Me.sprSchedule_Sheet1.Cells.Get(9, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder59 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 7).Border = tempBorder59
        Me.sprSchedule_Sheet1.Cells.Get(9, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder60 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 11).Border = tempBorder60
        Me.sprSchedule_Sheet1.Cells.Get(9, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder61 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 15).Border = tempBorder61
        Me.sprSchedule_Sheet1.Cells.Get(9, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder62 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 19).Border = tempBorder62
        Me.sprSchedule_Sheet1.Cells.Get(9, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder63 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(9, 23).Border = tempBorder63
        Me.sprSchedule_Sheet1.Cells.Get(9, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(9, 27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder64 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 3).Border = tempBorder64
        Me.sprSchedule_Sheet1.Cells.Get(10, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder65 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 7).Border = tempBorder65
        Me.sprSchedule_Sheet1.Cells.Get(10, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder66 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 11).Border = tempBorder66
        Me.sprSchedule_Sheet1.Cells.Get(10, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder67 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 15).Border = tempBorder67
        Me.sprSchedule_Sheet1.Cells.Get(10, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder68 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 19).Border = tempBorder68
        Me.sprSchedule_Sheet1.Cells.Get(10, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Dim tempBorder69 As New Farpoint.Win.ComplexBorder(New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Black), New Farpoint.Win.ComplexBorderSide(Farpoint.Win.ComplexBorderSideStyle.None), False, False)

        Me.sprSchedule_Sheet1.Cells.Get(10, 23).Border = tempBorder69
        Me.sprSchedule_Sheet1.Cells.Get(10, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(10, 27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(11, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSchedule_Sheet1.Cells.Get(11, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center

    End Sub

End Class
