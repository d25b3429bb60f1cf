'------------------------------------------------------------------------------
' My.Resources of miteNo: the pictures the screens use (tree +/- icons, check pictures of grid
' cells, button images). The picture files are not part of the project, so every name gives a
' blank (fully transparent) picture of the usual size.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        ''' <summary>A new blank picture; each call gives its own, so a caller may dispose it.</summary>
        Private Function BlankBitmap(size As Integer) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(size, size, Global.System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        End Function

        ''' <summary>A blank 16x16 icon: an .ico image (32 bits a pixel, all transparent) built in memory.</summary>
        Private Function BlankIcon() As Global.System.Drawing.Icon
            Const n As Integer = 16
            Dim ms As New Global.System.IO.MemoryStream()
            Dim w As New Global.System.IO.BinaryWriter(ms)
            Dim imageSize As Integer = 40 + n * n * 4 + n * 4
            ' ICONDIR and one ICONDIRENTRY
            w.Write(CShort(0)) : w.Write(CShort(1)) : w.Write(CShort(1))
            w.Write(CByte(n)) : w.Write(CByte(n)) : w.Write(CByte(0)) : w.Write(CByte(0))
            w.Write(CShort(1)) : w.Write(CShort(32)) : w.Write(imageSize) : w.Write(6 + 16)
            ' BITMAPINFOHEADER (the height counts the colour and the mask rows)
            w.Write(40) : w.Write(n) : w.Write(n * 2) : w.Write(CShort(1)) : w.Write(CShort(32))
            w.Write(0) : w.Write(n * n * 4 + n * 4) : w.Write(0) : w.Write(0) : w.Write(0) : w.Write(0)
            ' colour pixels (all zero = transparent) and the AND mask (all set = transparent)
            w.Write(New Byte(n * n * 4 - 1) {})
            For i As Integer = 1 To n * 4
                w.Write(CByte(&HFF))
            Next
            w.Flush()
            ms.Position = 0
            Return New Global.System.Drawing.Icon(ms)
        End Function

        ''' <summary>A blank vector picture (16x16, fully transparent).</summary>
        Private Function BlankSvg() As Global.DevExpress.Utils.Svg.SvgImage
            Return New Global.DevExpress.Utils.Svg.SvgImage With {.Bitmap = BlankBitmap(16)}
        End Function

        Friend ReadOnly Property BlueSq_hoon() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property CheckO() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property Check_Hoon() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property Check_Pelvemex() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property chkBlue0() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property chkBlue1() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property chkGray0() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property chkGray1() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property plus_Hoon() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property minus_Hoon() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property plus_Pelvemex() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property minus_Pelvemex() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property 검사완료3() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property 검사중3() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property _48x48() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(48)
            End Get
        End Property

        Friend ReadOnly Property add_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property apply_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property boreport_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property clearall_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property close_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property customer_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property print_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property refresh_16x16() As Global.System.Drawing.Bitmap
            Get
                Return BlankBitmap(16)
            End Get
        End Property

        Friend ReadOnly Property actions_zoom() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Return BlankSvg()
            End Get
        End Property

        Friend ReadOnly Property shopping_barcode1() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Return BlankSvg()
            End Get
        End Property

        Friend ReadOnly Property eClickIcon() As Global.System.Drawing.Icon
            Get
                Return BlankIcon()
            End Get
        End Property

    End Module
End Namespace
