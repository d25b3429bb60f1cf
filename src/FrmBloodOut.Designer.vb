Partial Class FrmBloodOut
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer11 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer13 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer14 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer15 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer16 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer17 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer18 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedRowHeaderRenderer19 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder4 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder5 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder6 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder7 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder8 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder9 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder10 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder12 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder13 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder14 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder15 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder16 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder17 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder18 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder19 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder20 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder21 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder22 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder23 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder24 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder25 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder26 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder27 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder28 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder29 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder30 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder31 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder32 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder33 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder34 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder35 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder36 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder37 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder38 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder39 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder40 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder41 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder42 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder43 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder44 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder45 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder46 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder47 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder48 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder49 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder50 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder51 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder52 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder53 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder54 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder55 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder56 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder57 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder58 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder59 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder60 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder61 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder62 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder63 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder64 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder65 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder66 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder67 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder68 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder69 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder70 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder71 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder72 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder73 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder74 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder75 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder76 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Double), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder77 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim ComplexBorder78 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None))
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer5 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer6 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer7 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer8 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer9 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim EnhancedScrollBarRenderer10 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBloodOut))
        Dim ComboBoxCellType1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComboBoxCellType2 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim ComboBoxCellType3 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX
        Me.btnLOGIN = New DevComponents.DotNetBar.ButtonItem
        Me.btnLOGOUT = New DevComponents.DotNetBar.ButtonItem
        Me.cmdDelete = New DevComponents.DotNetBar.ButtonX
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX
        Me.sprCal = New FarPoint.Win.Spread.FpSpread
        Me.sprCal_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.dtpTDBDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.sTabBloodOut = New DevComponents.DotNetBar.SuperTabStrip
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
        Me.sprBloodWait = New FarPoint.Win.Spread.FpSpread
        Me.sprBloodWait_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.lblByungsil = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.lblNai = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.lblSex = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.cmbABORhTyping = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.lblSuname = New DevComponents.DotNetBar.LabelX
        Me.lblKwaMyung = New DevComponents.DotNetBar.LabelX
        Me.lblKwamok = New DevComponents.DotNetBar.LabelX
        Me.lblJinMyung = New DevComponents.DotNetBar.LabelX
        Me.lblJinchal = New DevComponents.DotNetBar.LabelX
        Me.lblJumin = New DevComponents.DotNetBar.LabelX
        Me.lblYuhyung = New DevComponents.DotNetBar.LabelX
        Me.lblChart = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.sprBloodList = New FarPoint.Win.Spread.FpSpread
        Me.sprBloodList_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.sprBloodList1 = New FarPoint.Win.Spread.FpSpread
        Me.sprBloodList1_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.sprBloodOut = New FarPoint.Win.Spread.FpSpread
        Me.sprBloodOut_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar
        Me.혈액출고 = New DevComponents.DotNetBar.ButtonItem
        Me.혈액출고수정 = New DevComponents.DotNetBar.ButtonItem
        Me.혈액출고취소 = New DevComponents.DotNetBar.ButtonItem
        Me.전체선택 = New DevComponents.DotNetBar.ButtonItem
        Me.선택취소 = New DevComponents.DotNetBar.ButtonItem
        Me.tmrLab = New System.Windows.Forms.Timer(Me.components)
        Me.SuperTabStrip1 = New DevComponents.DotNetBar.SuperTabStrip
        Me.stiBloodBase = New DevComponents.DotNetBar.SuperTabItem
        Me.stiBloodIn = New DevComponents.DotNetBar.SuperTabItem
        Me.stiDemon = New DevComponents.DotNetBar.SuperTabItem
        Me.stiBloodWorkList = New DevComponents.DotNetBar.SuperTabItem
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sTabBloodOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodWait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodWait_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprBloodList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodList1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBloodOut_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0
        EnhancedRowHeaderRenderer7.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer8
        '
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.PictureZoomEffect = False
        EnhancedRowHeaderRenderer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0
        EnhancedRowHeaderRenderer8.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer9
        '
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.PictureZoomEffect = False
        EnhancedRowHeaderRenderer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0
        EnhancedRowHeaderRenderer9.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer10
        '
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.PictureZoomEffect = False
        EnhancedRowHeaderRenderer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0
        EnhancedRowHeaderRenderer10.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer11
        '
        EnhancedRowHeaderRenderer11.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer11.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer11.Name = "EnhancedRowHeaderRenderer11"
        EnhancedRowHeaderRenderer11.PictureZoomEffect = False
        EnhancedRowHeaderRenderer11.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer11.TextRotationAngle = 0
        EnhancedRowHeaderRenderer11.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer12
        '
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer12.PictureZoomEffect = False
        EnhancedRowHeaderRenderer12.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0
        EnhancedRowHeaderRenderer12.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer13
        '
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer13.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer13.PictureZoomEffect = False
        EnhancedRowHeaderRenderer13.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0
        EnhancedRowHeaderRenderer13.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer14
        '
        EnhancedRowHeaderRenderer14.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer14.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer14.Name = "EnhancedRowHeaderRenderer14"
        EnhancedRowHeaderRenderer14.PictureZoomEffect = False
        EnhancedRowHeaderRenderer14.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer14.TextRotationAngle = 0
        EnhancedRowHeaderRenderer14.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer15
        '
        EnhancedRowHeaderRenderer15.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer15.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer15.Name = "EnhancedRowHeaderRenderer15"
        EnhancedRowHeaderRenderer15.PictureZoomEffect = False
        EnhancedRowHeaderRenderer15.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer15.TextRotationAngle = 0
        EnhancedRowHeaderRenderer15.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer16
        '
        EnhancedRowHeaderRenderer16.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer16.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer16.Name = "EnhancedRowHeaderRenderer16"
        EnhancedRowHeaderRenderer16.PictureZoomEffect = False
        EnhancedRowHeaderRenderer16.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer16.TextRotationAngle = 0
        EnhancedRowHeaderRenderer16.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer17
        '
        EnhancedRowHeaderRenderer17.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer17.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer17.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer17.PictureZoomEffect = False
        EnhancedRowHeaderRenderer17.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer17.TextRotationAngle = 0
        EnhancedRowHeaderRenderer17.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer18
        '
        EnhancedRowHeaderRenderer18.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer18.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer18.Name = "EnhancedRowHeaderRenderer18"
        EnhancedRowHeaderRenderer18.PictureZoomEffect = False
        EnhancedRowHeaderRenderer18.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer18.TextRotationAngle = 0
        EnhancedRowHeaderRenderer18.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer19
        '
        EnhancedRowHeaderRenderer19.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer19.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer19.Name = "EnhancedRowHeaderRenderer19"
        EnhancedRowHeaderRenderer19.PictureZoomEffect = False
        EnhancedRowHeaderRenderer19.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer19.TextRotationAngle = 0
        EnhancedRowHeaderRenderer19.ZoomFactor = 1.0!
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSave.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(912, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdSave.Size = New System.Drawing.Size(90, 32)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 15.0!
        Me.cmdSave.TabIndex = 215
        Me.cmdSave.Text = "저장"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdExit.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1185, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(90, 32)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmdExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLOGIN, Me.btnLOGOUT})
        Me.cmdExit.SubItemsExpandWidth = 15
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 15.0!
        Me.cmdExit.TabIndex = 214
        Me.cmdExit.Text = "종료"
        '
        'btnLOGIN
        '
        Me.btnLOGIN.GlobalItem = False
        Me.btnLOGIN.Name = "btnLOGIN"
        Me.btnLOGIN.Text = "로그인"
        '
        'btnLOGOUT
        '
        Me.btnLOGOUT.GlobalItem = False
        Me.btnLOGOUT.Name = "btnLOGOUT"
        Me.btnLOGOUT.Text = "로그아웃"
        '
        'cmdDelete
        '
        Me.cmdDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDelete.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(1003, 2)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdDelete.Size = New System.Drawing.Size(90, 32)
        Me.cmdDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmdDelete.Symbol = ChrW(&HF014)
        Me.cmdDelete.SymbolSize = 15.0!
        Me.cmdDelete.TabIndex = 213
        Me.cmdDelete.Text = "삭제"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdCancel.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(1094, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdCancel.Size = New System.Drawing.Size(90, 32)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 15.0!
        Me.cmdCancel.TabIndex = 212
        Me.cmdCancel.Text = "취소"
        '
        'sprCal
        '
        Me.sprCal.AccessibleDescription = "sprCal, Sheet1, Row 0, Column 0, "
        Me.sprCal.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprCal.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprCal.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.HorizontalScrollBar.Name = ""
        Me.sprCal.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprCal.HorizontalScrollBar.TabIndex = 45
        Me.sprCal.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprCal.Location = New System.Drawing.Point(41, 36)
        Me.sprCal.Name = "sprCal"
        Me.sprCal.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprCal_Sheet1})
        Me.sprCal.Size = New System.Drawing.Size(256, 174)
        Me.sprCal.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprCal.TabIndex = 217
        Me.sprCal.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprCal.VerticalScrollBar.Name = ""
        Me.sprCal.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.sprCal.VerticalScrollBar.TabIndex = 46
        Me.sprCal.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'sprCal_Sheet1
        '
        Me.sprCal_Sheet1.Reset()
        Me.sprCal_Sheet1.SheetName = "Sheet1"
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprCal_Sheet1.ColumnCount = 14
        Me.sprCal_Sheet1.RowCount = 6
        Me.sprCal_Sheet1.Cells.Get(0, 1).Border = ComplexBorder1
        Me.sprCal_Sheet1.Cells.Get(0, 3).Border = ComplexBorder2
        Me.sprCal_Sheet1.Cells.Get(0, 5).Border = ComplexBorder3
        Me.sprCal_Sheet1.Cells.Get(0, 7).Border = ComplexBorder4
        Me.sprCal_Sheet1.Cells.Get(0, 9).Border = ComplexBorder5
        Me.sprCal_Sheet1.Cells.Get(0, 11).Border = ComplexBorder6
        Me.sprCal_Sheet1.Cells.Get(1, 0).Border = ComplexBorder7
        Me.sprCal_Sheet1.Cells.Get(1, 1).Border = ComplexBorder8
        Me.sprCal_Sheet1.Cells.Get(1, 2).Border = ComplexBorder9
        Me.sprCal_Sheet1.Cells.Get(1, 3).Border = ComplexBorder10
        Me.sprCal_Sheet1.Cells.Get(1, 4).Border = ComplexBorder11
        Me.sprCal_Sheet1.Cells.Get(1, 5).Border = ComplexBorder12
        Me.sprCal_Sheet1.Cells.Get(1, 6).Border = ComplexBorder13
        Me.sprCal_Sheet1.Cells.Get(1, 7).Border = ComplexBorder14
        Me.sprCal_Sheet1.Cells.Get(1, 8).Border = ComplexBorder15
        Me.sprCal_Sheet1.Cells.Get(1, 9).Border = ComplexBorder16
        Me.sprCal_Sheet1.Cells.Get(1, 10).Border = ComplexBorder17
        Me.sprCal_Sheet1.Cells.Get(1, 11).Border = ComplexBorder18
        Me.sprCal_Sheet1.Cells.Get(1, 12).Border = ComplexBorder19
        Me.sprCal_Sheet1.Cells.Get(1, 13).Border = ComplexBorder20
        Me.sprCal_Sheet1.Cells.Get(2, 0).Border = ComplexBorder21
        Me.sprCal_Sheet1.Cells.Get(2, 1).Border = ComplexBorder22
        Me.sprCal_Sheet1.Cells.Get(2, 2).Border = ComplexBorder23
        Me.sprCal_Sheet1.Cells.Get(2, 3).Border = ComplexBorder24
        Me.sprCal_Sheet1.Cells.Get(2, 4).Border = ComplexBorder25
        Me.sprCal_Sheet1.Cells.Get(2, 5).Border = ComplexBorder26
        Me.sprCal_Sheet1.Cells.Get(2, 6).Border = ComplexBorder27
        Me.sprCal_Sheet1.Cells.Get(2, 7).Border = ComplexBorder28
        Me.sprCal_Sheet1.Cells.Get(2, 8).Border = ComplexBorder29
        Me.sprCal_Sheet1.Cells.Get(2, 9).Border = ComplexBorder30
        Me.sprCal_Sheet1.Cells.Get(2, 10).Border = ComplexBorder31
        Me.sprCal_Sheet1.Cells.Get(2, 11).Border = ComplexBorder32
        Me.sprCal_Sheet1.Cells.Get(2, 12).Border = ComplexBorder33
        Me.sprCal_Sheet1.Cells.Get(2, 13).Border = ComplexBorder34
        Me.sprCal_Sheet1.Cells.Get(3, 0).Border = ComplexBorder35
        Me.sprCal_Sheet1.Cells.Get(3, 1).Border = ComplexBorder36
        Me.sprCal_Sheet1.Cells.Get(3, 2).Border = ComplexBorder37
        Me.sprCal_Sheet1.Cells.Get(3, 3).Border = ComplexBorder38
        Me.sprCal_Sheet1.Cells.Get(3, 4).Border = ComplexBorder39
        Me.sprCal_Sheet1.Cells.Get(3, 5).Border = ComplexBorder40
        Me.sprCal_Sheet1.Cells.Get(3, 6).Border = ComplexBorder41
        Me.sprCal_Sheet1.Cells.Get(3, 7).Border = ComplexBorder42
        Me.sprCal_Sheet1.Cells.Get(3, 8).Border = ComplexBorder43
        Me.sprCal_Sheet1.Cells.Get(3, 9).Border = ComplexBorder44
        Me.sprCal_Sheet1.Cells.Get(3, 10).Border = ComplexBorder45
        Me.sprCal_Sheet1.Cells.Get(3, 11).Border = ComplexBorder46
        Me.sprCal_Sheet1.Cells.Get(3, 12).Border = ComplexBorder47
        Me.sprCal_Sheet1.Cells.Get(3, 13).Border = ComplexBorder48
        Me.sprCal_Sheet1.Cells.Get(4, 0).Border = ComplexBorder49
        Me.sprCal_Sheet1.Cells.Get(4, 1).Border = ComplexBorder50
        Me.sprCal_Sheet1.Cells.Get(4, 2).Border = ComplexBorder51
        Me.sprCal_Sheet1.Cells.Get(4, 3).Border = ComplexBorder52
        Me.sprCal_Sheet1.Cells.Get(4, 4).Border = ComplexBorder53
        Me.sprCal_Sheet1.Cells.Get(4, 5).Border = ComplexBorder54
        Me.sprCal_Sheet1.Cells.Get(4, 6).Border = ComplexBorder55
        Me.sprCal_Sheet1.Cells.Get(4, 7).Border = ComplexBorder56
        Me.sprCal_Sheet1.Cells.Get(4, 8).Border = ComplexBorder57
        Me.sprCal_Sheet1.Cells.Get(4, 9).Border = ComplexBorder58
        Me.sprCal_Sheet1.Cells.Get(4, 10).Border = ComplexBorder59
        Me.sprCal_Sheet1.Cells.Get(4, 11).Border = ComplexBorder60
        Me.sprCal_Sheet1.Cells.Get(4, 12).Border = ComplexBorder61
        Me.sprCal_Sheet1.Cells.Get(4, 13).Border = ComplexBorder62
        Me.sprCal_Sheet1.Cells.Get(5, 0).Border = ComplexBorder63
        Me.sprCal_Sheet1.Cells.Get(5, 1).Border = ComplexBorder64
        Me.sprCal_Sheet1.Cells.Get(5, 2).Border = ComplexBorder65
        Me.sprCal_Sheet1.Cells.Get(5, 3).Border = ComplexBorder66
        Me.sprCal_Sheet1.Cells.Get(5, 4).Border = ComplexBorder67
        Me.sprCal_Sheet1.Cells.Get(5, 5).Border = ComplexBorder68
        Me.sprCal_Sheet1.Cells.Get(5, 6).Border = ComplexBorder69
        Me.sprCal_Sheet1.Cells.Get(5, 7).Border = ComplexBorder70
        Me.sprCal_Sheet1.Cells.Get(5, 8).Border = ComplexBorder71
        Me.sprCal_Sheet1.Cells.Get(5, 9).Border = ComplexBorder72
        Me.sprCal_Sheet1.Cells.Get(5, 10).Border = ComplexBorder73
        Me.sprCal_Sheet1.Cells.Get(5, 11).Border = ComplexBorder74
        Me.sprCal_Sheet1.Cells.Get(5, 12).Border = ComplexBorder75
        Me.sprCal_Sheet1.Cells.Get(5, 13).Border = ComplexBorder76
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprCal_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "일"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "월"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "화"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "목"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "금"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "토"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprCal_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.Columns.Get(0).Border = ComplexBorder77
        Me.sprCal_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.sprCal_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(0).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(0).Locked = True
        Me.sprCal_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(0).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(1).Border = ComplexBorder78
        Me.sprCal_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(1).Label = "일"
        Me.sprCal_Sheet1.Columns.Get(1).Locked = True
        Me.sprCal_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(1).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(2).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(2).Locked = True
        Me.sprCal_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(2).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(3).Label = "월"
        Me.sprCal_Sheet1.Columns.Get(3).Locked = True
        Me.sprCal_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(3).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(4).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(4).Locked = True
        Me.sprCal_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(4).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(5).Label = "화"
        Me.sprCal_Sheet1.Columns.Get(5).Locked = True
        Me.sprCal_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(5).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(6).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(6).Locked = True
        Me.sprCal_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(6).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(7).Label = "수"
        Me.sprCal_Sheet1.Columns.Get(7).Locked = True
        Me.sprCal_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(7).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(8).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(8).Locked = True
        Me.sprCal_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(8).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(9).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(9).Label = "목"
        Me.sprCal_Sheet1.Columns.Get(9).Locked = True
        Me.sprCal_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(9).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(10).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(10).Locked = True
        Me.sprCal_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(10).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(11).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(11).Label = "금"
        Me.sprCal_Sheet1.Columns.Get(11).Locked = True
        Me.sprCal_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(11).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(12).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(12).Locked = True
        Me.sprCal_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(12).Width = 18.0!
        Me.sprCal_Sheet1.Columns.Get(13).ForeColor = System.Drawing.Color.Blue
        Me.sprCal_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprCal_Sheet1.Columns.Get(13).Label = "토"
        Me.sprCal_Sheet1.Columns.Get(13).Locked = True
        Me.sprCal_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.Columns.Get(13).Width = 18.0!
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprCal_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprCal_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprCal_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprCal_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprCal_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprCal_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.RowHeader.Visible = False
        Me.sprCal_Sheet1.Rows.Get(0).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(1).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(2).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(3).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(4).Height = 25.0!
        Me.sprCal_Sheet1.Rows.Get(5).Height = 25.0!
        Me.sprCal_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprCal_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprCal_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprCal_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprCal_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprCal_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'dtpTDBDate
        '
        '
        '
        '
        Me.dtpTDBDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTDBDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTDBDate.ButtonDropDown.Visible = True
        Me.dtpTDBDate.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpTDBDate.Format = DevComponents.Editors.eDateTimePickerFormat.Long
        Me.dtpTDBDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtpTDBDate.IsPopupCalendarOpen = False
        Me.dtpTDBDate.Location = New System.Drawing.Point(298, 36)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTDBDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTDBDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.DaySize = New System.Drawing.Size(29, 18)
        Me.dtpTDBDate.MonthCalendar.DisplayMonth = New Date(2017, 1, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTDBDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTDBDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpTDBDate.Name = "dtpTDBDate"
        Me.dtpTDBDate.ShowUpDown = True
        Me.dtpTDBDate.Size = New System.Drawing.Size(237, 22)
        Me.dtpTDBDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.dtpTDBDate.TabIndex = 216
        Me.dtpTDBDate.Value = New Date(2017, 1, 19, 19, 15, 59, 0)
        '
        'sTabBloodOut
        '
        Me.sTabBloodOut.AutoSelectAttachedControl = False
        Me.sTabBloodOut.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sTabBloodOut.ContainerControlProcessDialogKey = True
        Me.sTabBloodOut.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.sTabBloodOut.ControlBox.MenuBox.Name = ""
        Me.sTabBloodOut.ControlBox.Name = ""
        Me.sTabBloodOut.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTabBloodOut.ControlBox.MenuBox, Me.sTabBloodOut.ControlBox.CloseBox})
        Me.sTabBloodOut.ControlBox.Visible = False
        Me.sTabBloodOut.Location = New System.Drawing.Point(298, 59)
        Me.sTabBloodOut.Name = "sTabBloodOut"
        Me.sTabBloodOut.ReorderTabsEnabled = True
        Me.sTabBloodOut.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabBloodOut.SelectedTabIndex = 0
        Me.sTabBloodOut.Size = New System.Drawing.Size(500, 26)
        Me.sTabBloodOut.TabCloseButtonHot = Nothing
        Me.sTabBloodOut.TabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTabBloodOut.TabIndex = 218
        Me.sTabBloodOut.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.sTabBloodOut.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.FixedTabSize = New System.Drawing.Size(250, 0)
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "대기"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.FixedTabSize = New System.Drawing.Size(250, 0)
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "완료"
        '
        'sprBloodWait
        '
        Me.sprBloodWait.AccessibleDescription = ""
        Me.sprBloodWait.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodWait.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBloodWait.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodWait.HorizontalScrollBar.Name = ""
        Me.sprBloodWait.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprBloodWait.HorizontalScrollBar.TabIndex = 9
        Me.sprBloodWait.Location = New System.Drawing.Point(298, 90)
        Me.sprBloodWait.Name = "sprBloodWait"
        Me.sprBloodWait.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodWait_Sheet1})
        Me.sprBloodWait.Size = New System.Drawing.Size(500, 120)
        Me.sprBloodWait.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodWait.TabIndex = 219
        Me.sprBloodWait.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodWait.VerticalScrollBar.Name = ""
        Me.sprBloodWait.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprBloodWait.VerticalScrollBar.TabIndex = 10
        '
        'sprBloodWait_Sheet1
        '
        Me.sprBloodWait_Sheet1.Reset()
        Me.sprBloodWait_Sheet1.SheetName = "Sheet1"
        Me.sprBloodWait_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodWait_Sheet1.ColumnCount = 11
        Me.sprBloodWait_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodWait_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodWait_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "유형"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성별"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "Age"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "생년월일"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "외/입"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "진"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "사"
        Me.sprBloodWait_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "일자"
        Me.sprBloodWait_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodWait_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprBloodWait_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprBloodWait_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprBloodWait_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodWait_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprBloodWait_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(3).Label = "성별"
        Me.sprBloodWait_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprBloodWait_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(4).Label = "Age"
        Me.sprBloodWait_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(4).Width = 30.0!
        Me.sprBloodWait_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(5).Label = "생년월일"
        Me.sprBloodWait_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(5).Width = 80.0!
        Me.sprBloodWait_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(6).Label = "병실"
        Me.sprBloodWait_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(6).Width = 90.0!
        Me.sprBloodWait_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(7).Label = "외/입"
        Me.sprBloodWait_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(7).Width = 50.0!
        Me.sprBloodWait_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(8).Label = "진"
        Me.sprBloodWait_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(8).Width = 30.0!
        Me.sprBloodWait_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(9).Label = "사"
        Me.sprBloodWait_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(9).Width = 30.0!
        Me.sprBloodWait_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(10).Label = "일자"
        Me.sprBloodWait_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.Columns.Get(10).Width = 80.0!
        Me.sprBloodWait_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodWait_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer16
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodWait_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodWait_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBloodWait_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBloodWait_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodWait_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodWait_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBloodWait_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodWait_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodWait_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodWait_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodWait_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodWait_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx1.Controls.Add(Me.LabelX19)
        Me.PanelEx1.Controls.Add(Me.lblByungsil)
        Me.PanelEx1.Controls.Add(Me.LabelX17)
        Me.PanelEx1.Controls.Add(Me.lblNai)
        Me.PanelEx1.Controls.Add(Me.LabelX15)
        Me.PanelEx1.Controls.Add(Me.lblSex)
        Me.PanelEx1.Controls.Add(Me.LabelX14)
        Me.PanelEx1.Controls.Add(Me.cmbABORhTyping)
        Me.PanelEx1.Controls.Add(Me.lblSuname)
        Me.PanelEx1.Controls.Add(Me.lblKwaMyung)
        Me.PanelEx1.Controls.Add(Me.lblKwamok)
        Me.PanelEx1.Controls.Add(Me.lblJinMyung)
        Me.PanelEx1.Controls.Add(Me.lblJinchal)
        Me.PanelEx1.Controls.Add(Me.lblJumin)
        Me.PanelEx1.Controls.Add(Me.lblYuhyung)
        Me.PanelEx1.Controls.Add(Me.lblChart)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(800, 36)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(475, 174)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 220
        '
        'LabelX19
        '
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.Location = New System.Drawing.Point(243, 104)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(75, 23)
        Me.LabelX19.TabIndex = 20
        Me.LabelX19.Text = "병실"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblByungsil
        '
        Me.lblByungsil.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblByungsil.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderBottomWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblByungsil.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderLeftWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderRightWidth = 1
        Me.lblByungsil.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblByungsil.BackgroundStyle.BorderTopWidth = 1
        Me.lblByungsil.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblByungsil.Location = New System.Drawing.Point(324, 105)
        Me.lblByungsil.Name = "lblByungsil"
        Me.lblByungsil.Size = New System.Drawing.Size(119, 23)
        Me.lblByungsil.TabIndex = 19
        '
        'LabelX17
        '
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(370, 47)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(40, 23)
        Me.LabelX17.TabIndex = 18
        Me.LabelX17.Text = "나이"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNai
        '
        Me.lblNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblNai.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderBottomWidth = 1
        Me.lblNai.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblNai.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderLeftWidth = 1
        Me.lblNai.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderRightWidth = 1
        Me.lblNai.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblNai.BackgroundStyle.BorderTopWidth = 1
        Me.lblNai.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNai.Location = New System.Drawing.Point(416, 46)
        Me.lblNai.Name = "lblNai"
        Me.lblNai.Size = New System.Drawing.Size(40, 23)
        Me.lblNai.TabIndex = 17
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.Location = New System.Drawing.Point(243, 46)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(75, 23)
        Me.LabelX15.TabIndex = 16
        Me.LabelX15.Text = "성별"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblSex
        '
        Me.lblSex.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblSex.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSex.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSex.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSex.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderRightWidth = 1
        Me.lblSex.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSex.BackgroundStyle.BorderTopWidth = 1
        Me.lblSex.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSex.Location = New System.Drawing.Point(324, 47)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(40, 23)
        Me.lblSex.TabIndex = 15
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(243, 16)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(75, 23)
        Me.LabelX14.TabIndex = 14
        Me.LabelX14.Text = "수진자"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbABORhTyping
        '
        Me.cmbABORhTyping.DisplayMember = "Text"
        Me.cmbABORhTyping.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbABORhTyping.FormattingEnabled = True
        Me.cmbABORhTyping.ItemHeight = 15
        Me.cmbABORhTyping.Location = New System.Drawing.Point(100, 133)
        Me.cmbABORhTyping.Name = "cmbABORhTyping"
        Me.cmbABORhTyping.Size = New System.Drawing.Size(75, 21)
        Me.cmbABORhTyping.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmbABORhTyping.TabIndex = 13
        '
        'lblSuname
        '
        Me.lblSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblSuname.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderBottomWidth = 1
        Me.lblSuname.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblSuname.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderLeftWidth = 1
        Me.lblSuname.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderRightWidth = 1
        Me.lblSuname.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblSuname.BackgroundStyle.BorderTopWidth = 1
        Me.lblSuname.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSuname.Location = New System.Drawing.Point(324, 17)
        Me.lblSuname.Name = "lblSuname"
        Me.lblSuname.Size = New System.Drawing.Size(75, 23)
        Me.lblSuname.TabIndex = 12
        '
        'lblKwaMyung
        '
        Me.lblKwaMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblKwaMyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwaMyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblKwaMyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblKwaMyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwaMyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblKwaMyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwaMyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblKwaMyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwaMyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblKwaMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKwaMyung.Location = New System.Drawing.Point(132, 104)
        Me.lblKwaMyung.Name = "lblKwaMyung"
        Me.lblKwaMyung.Size = New System.Drawing.Size(75, 23)
        Me.lblKwaMyung.TabIndex = 11
        '
        'lblKwamok
        '
        Me.lblKwamok.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblKwamok.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwamok.BackgroundStyle.BorderBottomWidth = 1
        Me.lblKwamok.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblKwamok.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwamok.BackgroundStyle.BorderLeftWidth = 1
        Me.lblKwamok.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwamok.BackgroundStyle.BorderRightWidth = 1
        Me.lblKwamok.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblKwamok.BackgroundStyle.BorderTopWidth = 1
        Me.lblKwamok.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblKwamok.Location = New System.Drawing.Point(100, 104)
        Me.lblKwamok.Name = "lblKwamok"
        Me.lblKwamok.Size = New System.Drawing.Size(26, 23)
        Me.lblKwamok.TabIndex = 10
        '
        'lblJinMyung
        '
        Me.lblJinMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblJinMyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinMyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJinMyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJinMyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinMyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJinMyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinMyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblJinMyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinMyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblJinMyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinMyung.Location = New System.Drawing.Point(132, 75)
        Me.lblJinMyung.Name = "lblJinMyung"
        Me.lblJinMyung.Size = New System.Drawing.Size(75, 23)
        Me.lblJinMyung.TabIndex = 9
        '
        'lblJinchal
        '
        Me.lblJinchal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblJinchal.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJinchal.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderRightWidth = 1
        Me.lblJinchal.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJinchal.BackgroundStyle.BorderTopWidth = 1
        Me.lblJinchal.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJinchal.Location = New System.Drawing.Point(100, 75)
        Me.lblJinchal.Name = "lblJinchal"
        Me.lblJinchal.Size = New System.Drawing.Size(26, 23)
        Me.lblJinchal.TabIndex = 8
        '
        'lblJumin
        '
        Me.lblJumin.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblJumin.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderBottomWidth = 1
        Me.lblJumin.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblJumin.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderLeftWidth = 1
        Me.lblJumin.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderRightWidth = 1
        Me.lblJumin.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblJumin.BackgroundStyle.BorderTopWidth = 1
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Location = New System.Drawing.Point(100, 46)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(137, 23)
        Me.lblJumin.TabIndex = 7
        '
        'lblYuhyung
        '
        Me.lblYuhyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblYuhyung.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderBottomWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblYuhyung.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderLeftWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderRightWidth = 1
        Me.lblYuhyung.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblYuhyung.BackgroundStyle.BorderTopWidth = 1
        Me.lblYuhyung.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYuhyung.Location = New System.Drawing.Point(181, 17)
        Me.lblYuhyung.Name = "lblYuhyung"
        Me.lblYuhyung.Size = New System.Drawing.Size(56, 23)
        Me.lblYuhyung.TabIndex = 6
        '
        'lblChart
        '
        Me.lblChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lblChart.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderBottomWidth = 1
        Me.lblChart.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.lblChart.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderLeftWidth = 1
        Me.lblChart.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderRightWidth = 1
        Me.lblChart.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblChart.BackgroundStyle.BorderTopWidth = 1
        Me.lblChart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblChart.Location = New System.Drawing.Point(100, 17)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(75, 23)
        Me.lblChart.TabIndex = 5
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(19, 133)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(75, 23)
        Me.LabelX5.TabIndex = 4
        Me.LabelX5.Text = "혈액형"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(19, 104)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 23)
        Me.LabelX4.TabIndex = 3
        Me.LabelX4.Text = "과목"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(19, 75)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 23)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "진료실"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(19, 46)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "생년월일"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(19, 17)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx2.Location = New System.Drawing.Point(41, 211)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(446, 35)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 224
        Me.PanelEx2.Text = "혈액리스트"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(488, 211)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(787, 35)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 231
        Me.PanelEx3.Text = "혈액요청내역"
        '
        'sprBloodList
        '
        Me.sprBloodList.AccessibleDescription = ""
        Me.sprBloodList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodList.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBloodList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList.HorizontalScrollBar.Name = ""
        Me.sprBloodList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer5
        Me.sprBloodList.HorizontalScrollBar.TabIndex = 13
        Me.sprBloodList.Location = New System.Drawing.Point(41, 247)
        Me.sprBloodList.Name = "sprBloodList"
        Me.sprBloodList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodList_Sheet1})
        Me.sprBloodList.Size = New System.Drawing.Size(446, 239)
        Me.sprBloodList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodList.TabIndex = 232
        Me.sprBloodList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList.VerticalScrollBar.Name = ""
        Me.sprBloodList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer6
        Me.sprBloodList.VerticalScrollBar.TabIndex = 14
        '
        'sprBloodList_Sheet1
        '
        Me.sprBloodList_Sheet1.Reset()
        Me.sprBloodList_Sheet1.SheetName = "Sheet1"
        Me.sprBloodList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodList_Sheet1.ColumnCount = 2
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액종류"
        Me.sprBloodList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.Columns.Get(0).Label = "혈액종류"
        Me.sprBloodList_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprBloodList_Sheet1.Columns.Get(1).Label = "명칭"
        Me.sprBloodList_Sheet1.Columns.Get(1).Width = 300.0!
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer17
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBloodList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBloodList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBloodList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBloodList1
        '
        Me.sprBloodList1.AccessibleDescription = "sprBloodList1, Sheet1, Row 0, Column 0, "
        Me.sprBloodList1.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodList1.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBloodList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList1.HorizontalScrollBar.Name = ""
        Me.sprBloodList1.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer7
        Me.sprBloodList1.HorizontalScrollBar.TabIndex = 12
        Me.sprBloodList1.Location = New System.Drawing.Point(41, 488)
        Me.sprBloodList1.Name = "sprBloodList1"
        Me.sprBloodList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodList1_Sheet1})
        Me.sprBloodList1.Size = New System.Drawing.Size(446, 365)
        Me.sprBloodList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodList1.TabIndex = 233
        Me.sprBloodList1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodList1.VerticalScrollBar.Name = ""
        Me.sprBloodList1.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer8
        Me.sprBloodList1.VerticalScrollBar.TabIndex = 13
        '
        'sprBloodList1_Sheet1
        '
        Me.sprBloodList1_Sheet1.Reset()
        Me.sprBloodList1_Sheet1.SheetName = "Sheet1"
        Me.sprBloodList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodList1_Sheet1.ColumnCount = 8
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodList1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "혈액번호"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "혈액형"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "용량"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "단위"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입고일시"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "유효기간"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "검사일시"
        Me.sprBloodList1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사자"
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodList1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.Columns.Get(0).Label = "혈액번호"
        Me.sprBloodList1_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprBloodList1_Sheet1.Columns.Get(1).Label = "혈액형"
        Me.sprBloodList1_Sheet1.Columns.Get(1).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(2).Label = "용량"
        Me.sprBloodList1_Sheet1.Columns.Get(2).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(3).Label = "단위"
        Me.sprBloodList1_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprBloodList1_Sheet1.Columns.Get(4).Label = "입고일시"
        Me.sprBloodList1_Sheet1.Columns.Get(4).Width = 150.0!
        Me.sprBloodList1_Sheet1.Columns.Get(5).Label = "유효기간"
        Me.sprBloodList1_Sheet1.Columns.Get(5).Width = 150.0!
        Me.sprBloodList1_Sheet1.Columns.Get(6).Label = "검사일시"
        Me.sprBloodList1_Sheet1.Columns.Get(6).Width = 150.0!
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodList1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer18
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodList1_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodList1_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBloodList1_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprBloodList1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodList1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprBloodList1_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprBloodList1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodList1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodList1_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodList1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodList1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBloodOut
        '
        Me.sprBloodOut.AccessibleDescription = "sprBloodOut, Sheet1, Row 0, Column 0, "
        Me.sprBloodOut.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        Me.sprBloodOut.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprBloodOut.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprBloodOut.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodOut.HorizontalScrollBar.Name = ""
        Me.sprBloodOut.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer9
        Me.sprBloodOut.HorizontalScrollBar.TabIndex = 49
        Me.sprBloodOut.Location = New System.Drawing.Point(488, 247)
        Me.sprBloodOut.Name = "sprBloodOut"
        Me.sprBloodOut.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBloodOut_Sheet1})
        Me.sprBloodOut.Size = New System.Drawing.Size(787, 606)
        Me.sprBloodOut.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprBloodOut.TabIndex = 234
        Me.sprBloodOut.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBloodOut.VerticalScrollBar.Name = ""
        Me.sprBloodOut.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer10
        Me.sprBloodOut.VerticalScrollBar.TabIndex = 50
        '
        'sprBloodOut_Sheet1
        '
        Me.sprBloodOut_Sheet1.Reset()
        Me.sprBloodOut_Sheet1.SheetName = "Sheet1"
        Me.sprBloodOut_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBloodOut_Sheet1.ColumnCount = 21
        Me.sprBloodOut_Sheet1.RowCount = 100
        Me.sprBloodOut_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprBloodOut_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodOut_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodOut_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "처방코드"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "처방명칭"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "Status"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "혈액번호"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "검사자"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "출고자"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수령인"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "혈액형"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "용량"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "단위"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "입고일시"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "유효기간"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "검사일시"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "출고일자"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "혈액종류"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Key"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Dup"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "jrAuto"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "jyAuto"
        Me.sprBloodOut_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "boAuto"
        Me.sprBloodOut_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprBloodOut_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.TextAlign = FarPoint.Win.ButtonTextAlign.center
        Me.sprBloodOut_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprBloodOut_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(0).Label = "C"
        Me.sprBloodOut_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprBloodOut_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(1).Label = "처방코드"
        Me.sprBloodOut_Sheet1.Columns.Get(1).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodOut_Sheet1.Columns.Get(2).Label = "처방명칭"
        Me.sprBloodOut_Sheet1.Columns.Get(2).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(2).Width = 140.0!
        Me.sprBloodOut_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(3).Label = "Status"
        Me.sprBloodOut_Sheet1.Columns.Get(3).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ComboBoxCellType1.AllowEditorVerticalAlign = True
        ComboBoxCellType1.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        ComboBoxCellType1.Editable = True
        Me.sprBloodOut_Sheet1.Columns.Get(4).CellType = ComboBoxCellType1
        Me.sprBloodOut_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(4).Label = "혈액번호"
        Me.sprBloodOut_Sheet1.Columns.Get(4).Locked = False
        Me.sprBloodOut_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(4).Width = 100.0!
        ComboBoxCellType2.AllowEditorVerticalAlign = True
        ComboBoxCellType2.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprBloodOut_Sheet1.Columns.Get(5).CellType = ComboBoxCellType2
        Me.sprBloodOut_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodOut_Sheet1.Columns.Get(5).Label = "검사자"
        Me.sprBloodOut_Sheet1.Columns.Get(5).Locked = False
        Me.sprBloodOut_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(5).Width = 80.0!
        ComboBoxCellType3.AllowEditorVerticalAlign = True
        ComboBoxCellType3.ButtonAlign = FarPoint.Win.ButtonAlign.Right
        Me.sprBloodOut_Sheet1.Columns.Get(6).CellType = ComboBoxCellType3
        Me.sprBloodOut_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodOut_Sheet1.Columns.Get(6).Label = "출고자"
        Me.sprBloodOut_Sheet1.Columns.Get(6).Locked = False
        Me.sprBloodOut_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprBloodOut_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBloodOut_Sheet1.Columns.Get(7).Label = "수령인"
        Me.sprBloodOut_Sheet1.Columns.Get(7).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprBloodOut_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(8).Label = "혈액형"
        Me.sprBloodOut_Sheet1.Columns.Get(8).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprBloodOut_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(9).Label = "용량"
        Me.sprBloodOut_Sheet1.Columns.Get(9).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(9).Width = 50.0!
        Me.sprBloodOut_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(10).Label = "단위"
        Me.sprBloodOut_Sheet1.Columns.Get(10).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(10).Width = 50.0!
        Me.sprBloodOut_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(11).Label = "입고일시"
        Me.sprBloodOut_Sheet1.Columns.Get(11).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(11).Width = 150.0!
        Me.sprBloodOut_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(12).Label = "유효기간"
        Me.sprBloodOut_Sheet1.Columns.Get(12).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(12).Width = 90.0!
        Me.sprBloodOut_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(13).Label = "검사일시"
        Me.sprBloodOut_Sheet1.Columns.Get(13).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(13).Width = 150.0!
        Me.sprBloodOut_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(14).Label = "출고일자"
        Me.sprBloodOut_Sheet1.Columns.Get(14).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(14).Width = 80.0!
        Me.sprBloodOut_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(15).Label = "혈액종류"
        Me.sprBloodOut_Sheet1.Columns.Get(15).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(15).Width = 80.0!
        Me.sprBloodOut_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(16).Label = "Key"
        Me.sprBloodOut_Sheet1.Columns.Get(16).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(16).Width = 80.0!
        Me.sprBloodOut_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(17).Label = "Dup"
        Me.sprBloodOut_Sheet1.Columns.Get(17).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(17).Width = 40.0!
        Me.sprBloodOut_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(18).Label = "jrAuto"
        Me.sprBloodOut_Sheet1.Columns.Get(18).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(18).Width = 50.0!
        Me.sprBloodOut_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(19).Label = "jyAuto"
        Me.sprBloodOut_Sheet1.Columns.Get(19).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(19).Width = 50.0!
        Me.sprBloodOut_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.Columns.Get(20).Label = "boAuto"
        Me.sprBloodOut_Sheet1.Columns.Get(20).Locked = True
        Me.sprBloodOut_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.Columns.Get(20).Width = 50.0!
        Me.sprBloodOut_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprBloodOut_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer19
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBloodOut_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprBloodOut_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprBloodOut_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBloodOut_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprBloodOut_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodOut_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBloodOut_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBloodOut_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprBloodOut_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBloodOut_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.혈액출고})
        Me.MenuBar.Location = New System.Drawing.Point(612, 294)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(82, 23)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.MenuBar.TabIndex = 235
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        '혈액출고
        '
        Me.혈액출고.AutoExpandOnClick = True
        Me.혈액출고.Name = "혈액출고"
        Me.혈액출고.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.혈액출고수정, Me.혈액출고취소, Me.전체선택, Me.선택취소})
        Me.혈액출고.Text = "혈액출고"
        '
        '혈액출고수정
        '
        Me.혈액출고수정.Name = "혈액출고수정"
        Me.혈액출고수정.Text = "혈액출고수정"
        '
        '혈액출고취소
        '
        Me.혈액출고취소.Name = "혈액출고취소"
        Me.혈액출고취소.Text = "혈액출고취소"
        '
        '전체선택
        '
        Me.전체선택.BeginGroup = True
        Me.전체선택.Name = "전체선택"
        Me.전체선택.Text = "전체선택"
        '
        '선택취소
        '
        Me.선택취소.Name = "선택취소"
        Me.선택취소.Text = "선택취소"
        '
        'SuperTabStrip1
        '
        Me.SuperTabStrip1.AutoSelectAttachedControl = False
        Me.SuperTabStrip1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SuperTabStrip1.ContainerControlProcessDialogKey = True
        Me.SuperTabStrip1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabStrip1.ControlBox.MenuBox.Name = ""
        Me.SuperTabStrip1.ControlBox.Name = ""
        Me.SuperTabStrip1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabStrip1.ControlBox.MenuBox, Me.SuperTabStrip1.ControlBox.CloseBox})
        Me.SuperTabStrip1.ControlBox.Visible = False
        Me.SuperTabStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SuperTabStrip1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabStrip1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabStrip1.Name = "SuperTabStrip1"
        Me.SuperTabStrip1.ReorderTabsEnabled = True
        Me.SuperTabStrip1.SelectedTabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabStrip1.SelectedTabIndex = 0
        Me.SuperTabStrip1.Size = New System.Drawing.Size(35, 855)
        Me.SuperTabStrip1.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Left
        Me.SuperTabStrip1.TabCloseButtonHot = Nothing
        Me.SuperTabStrip1.TabFont = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabStrip1.TabIndex = 245
        Me.SuperTabStrip1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stiBloodBase, Me.stiBloodIn, Me.stiDemon, Me.stiBloodWorkList})
        Me.SuperTabStrip1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Windows7TaskBar
        Me.SuperTabStrip1.TabVerticalSpacing = 5
        Me.SuperTabStrip1.Text = "SuperTabStrip1"
        '
        'stiBloodBase
        '
        Me.stiBloodBase.GlobalItem = False
        Me.stiBloodBase.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleRight
        Me.stiBloodBase.Name = "stiBloodBase"
        Me.stiBloodBase.Symbol = ChrW(&HF05A)
        Me.stiBloodBase.SymbolSize = 15.0!
        Me.stiBloodBase.Text = "혈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "관" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "리" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "초" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "등" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "록"
        '
        'stiBloodIn
        '
        Me.stiBloodIn.GlobalItem = False
        Me.stiBloodIn.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleRight
        Me.stiBloodIn.Name = "stiBloodIn"
        Me.stiBloodIn.Symbol = "59517"
        Me.stiBloodIn.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiBloodIn.SymbolSize = 15.0!
        Me.stiBloodIn.Text = "혈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "고"
        '
        'stiDemon
        '
        Me.stiDemon.GlobalItem = False
        Me.stiDemon.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleRight
        Me.stiDemon.Name = "stiDemon"
        Me.stiDemon.Symbol = "57681"
        Me.stiDemon.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.stiDemon.SymbolSize = 15.0!
        Me.stiDemon.Text = "쪽" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "지"
        '
        'stiBloodWorkList
        '
        Me.stiBloodWorkList.GlobalItem = False
        Me.stiBloodWorkList.ImageAlignment = DevComponents.DotNetBar.ImageAlignment.MiddleRight
        Me.stiBloodWorkList.Name = "stiBloodWorkList"
        Me.stiBloodWorkList.Symbol = ChrW(&HF200)
        Me.stiBloodWorkList.SymbolSize = 15.0!
        Me.stiBloodWorkList.Text = "혈" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "입" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "출" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "고" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "대" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "장"
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(1280, 855)
        Me.UserResizeControl1.TabIndex = 255
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(1280, 855)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'FrmBloodOut
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 855)
        Me.Controls.Add(Me.SuperTabStrip1)
        Me.Controls.Add(Me.MenuBar)
        Me.Controls.Add(Me.sprBloodOut)
        Me.Controls.Add(Me.sprBloodList1)
        Me.Controls.Add(Me.sprBloodList)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.sprBloodWait)
        Me.Controls.Add(Me.sTabBloodOut)
        Me.Controls.Add(Me.sprCal)
        Me.Controls.Add(Me.dtpTDBDate)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmBloodOut"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "혈액관리"
        CType(Me.sprCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCal_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTDBDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sTabBloodOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodWait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodWait_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprBloodList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodList1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBloodOut_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
