Option Strict Off
Option Explicit On

Partial Module modEMRYakGuk

    ''' <summary>What gdRecordRead prints: the print options, the drug kind (ChkState "0" all, else one ys_etc2 kind) and the mode (1 DC or discharge).</summary>
    Friend Class PrintContext
        Public Property Options As PrintOptionRecord
        Public Property ChkState As String
        Public Property PrintMode As Integer

        Public Sub New(previous As PrintContext)
            If previous Is Nothing Then Return
            Options = previous.Options
            ChkState = previous.ChkState
            PrintMode = previous.PrintMode
        End Sub
    End Class

    ''' <summary>What all the rows of one print share.</summary>
    Friend Class PrintBatch
        Public Property Context As PrintContext

        Public Sub New(previous As PrintBatch)
            If previous IsNot Nothing Then Context = previous.Context
        End Sub
    End Class

    ''' <summary>
    ''' Puts one drug row (Record) on the patient's print lists: injections of the all-drug print go
    ''' to the drug request list (chp04R), everything else to the prescription list (chp03R). The
    ''' On... delegates are bound by the caller to the methods below.
    ''' </summary>
    Friend Class DrugPrintWriter
        Public Property Indexes As PrintBatch
        Public Record As chPrtRecord
        Public OnOtherPrint As RefAction(Of gdPrtRecord)
        Public OnFirstPrint As RefAction(Of gdPrtRecord)
        Public OnJusaPrint As RefAction(Of gdPrtRecord)
        Public OnDisposalPrint As RefYmdAction(Of gdPrtRecord, Boolean)
        Public OnMeasure As RefIltoAction(Of gdPrtRecord, Double, Double)

        ''' <summary>A writer for the next row; only the shared batch is taken over, the callbacks are bound anew.</summary>
        Public Sub New(previous As DrugPrintWriter)
            If previous IsNot Nothing Then Indexes = previous.Indexes
        End Sub

        Private ReadOnly Property Context As PrintContext
            Get
                Return If(Indexes Is Nothing, Nothing, Indexes.Context)
            End Get
        End Property

        Private Shared Sub Append(ByRef list As chPrtRecord(), rec As chPrtRecord)
            Dim n As Integer = If(list Is Nothing, 0, list.Length)
            ReDim Preserve list(n)
            list(n) = rec
        End Sub

        ''' <summary>The row goes on the prescription list.</summary>
        Public Sub AppendToChp03(ByRef gdpR As gdPrtRecord)
            Append(gdpR.chp03R, Record)
        End Sub

        ''' <summary>The row goes on the drug request list.</summary>
        Public Sub AppendToChp04(ByRef gdpR As gdPrtRecord)
            Append(gdpR.chp04R, Record)
        End Sub

        ''' <summary>An injection given on several days: one request line per day of ymdList.</summary>
        Public Sub PrintDuplicateYmds(ByRef gdpR As gdPrtRecord)
            Dim days = Split(Record.ymdList & "", ",").Select(Function(d) Trim(d)).Where(Function(d) d <> "").Distinct().OrderBy(Function(d) d).ToList()
            If days.Count = 0 Then
                Append(gdpR.chp04R, Record)
                Return
            End If
            For Each d In days
                Dim rec As chPrtRecord = Record
                rec.Ymd = d
                Append(gdpR.chp04R, rec)
            Next
        End Sub

        ''' <summary>
        ''' Puts the row where it belongs: injections (hCode "04") of the all-drug print on the
        ''' request list, one line per day when showYmd and the row covers several days; any other
        ''' row on the prescription list.
        ''' </summary>
        Public Sub PrintByHCodeAndState(ByRef gdpR As gdPrtRecord, showYmd As Boolean)
            Dim ctx = Context
            Dim allDrugs As Boolean = ctx Is Nothing OrElse Trim(ctx.ChkState) = "0"
            If Trim(Record.hCode) = "04" AndAlso allDrugs Then
                If showYmd AndAlso InStr(Record.ymdList & "", ",") > 0 Then
                    If OnJusaPrint IsNot Nothing Then OnJusaPrint(gdpR) Else PrintDuplicateYmds(gdpR)
                Else
                    If OnFirstPrint IsNot Nothing Then OnFirstPrint(gdpR) Else AppendToChp04(gdpR)
                End If
            Else
                If OnOtherPrint IsNot Nothing Then OnOtherPrint(gdpR) Else AppendToChp03(gdpR)
            End If
        End Sub

        ''' <summary>
        ''' Narcotics (ys_etc2 "1") given from ampoules: what is left over of the ampoules opened for
        ''' one dose (ilto / haesu) is thrown away. That waste is added as a waste line (dataGubun
        ''' "1") after the row, with the waste per day under Ilto.
        ''' </summary>
        Public Sub PrintNarcoticDisposal(ByRef gdpR As gdPrtRecord, ilto As Double, haesu As Double)
            If Trim(Record.PsyMedi) <> "1" Then Return
            Dim amp As Double = Val(Record.amp & "")
            If amp <= 0 OrElse haesu <= 0 OrElse ilto <= 0 Then Return
            Dim dose As Double = ilto / haesu
            Dim opened As Double = Math.Ceiling(Math.Round(dose / amp, 6)) * amp
            Dim waste As Double = Math.Round(opened - dose, 4)
            If waste <= 0 Then Return
            Dim rec As chPrtRecord = Record
            rec.dataGubun = "1"
            rec.OutData = False
            rec.Ilto = Math.Round(waste * haesu, 4)
            rec.Haesu = CInt(haesu)
            rec.Toyak = CStr(waste)
            Dim ctx = Context
            If Trim(rec.hCode) = "04" AndAlso (ctx Is Nothing OrElse Trim(ctx.ChkState) = "0") Then
                Append(gdpR.chp04R, rec)
            Else
                Append(gdpR.chp03R, rec)
            End If
        End Sub
    End Class

    ''' <summary>Draws the drug-name caption of the label's column header between the code column and the dose columns.</summary>
    Friend Class HeaderDrawer
        Public Property Drawer As cspDrawPrint.clsDrawPrint
        Public Property Top As Integer
        Public Property Bottom As Integer

        ''' <summary>The name caption spans from the code column (16) to nameRight.</summary>
        Public Sub DrawHeaderLabels(nameRight As Integer)
            Drawer.myCelText("약 품 명", 16, Top, nameRight, Bottom, "C", 0, 0, Nothing, -1, False, 0.45)
        End Sub
    End Class

    ''' <summary>Marks dispensing log rows (drugjojelist) discontinued.</summary>
    Friend Class DrugJojeDcUpdater
        ''' <summary>The DC time written, yyyyMMddHHmmss.</summary>
        Public Property DcDateText As String

        ''' <summary>Sets djl_dc to dcValue ("1" not yet dispensed, "2" dispensed) on the rows autos, with the kind of DC.</summary>
        Public Sub UpdateDrugJojeDc(autos As List(Of String), dcValue As String, dcGubun As String)
            If autos Is Nothing OrElse autos.Count = 0 Then Return
            Dim keys = (From a In autos Where IsNumeric(a) Select CLng(a)).ToArray()
            If keys.Length = 0 Then Return
            cspModCommon.modCommon.DpExecute(cspModCommon.modCommon.myCon,
                "UPDATE drugjojelist SET djl_dc = @dc, djl_dcuser = @user, djl_dcgubun = @gubun, djl_dcdate = @dcdate WHERE djl_auto IN @autos",
                New With {.dc = dcValue, .user = If(yUsrR.ID, ""), .gubun = If(dcGubun, ""), .dcdate = If(DcDateText, ""), .autos = keys},
                cspModCommon.modCommon.WSREC.DBDir)
        End Sub
    End Class

    ''' <summary>Text output of the dot-printer forms: a text at x (1/100 inch) on a numbered line.</summary>
    Friend Class rptFunc
        Private ReadOnly _e As System.Drawing.Printing.PrintPageEventArgs
        Public Property rFont As Font = New Font("굴림체", 9)

        Public Sub New(e As System.Drawing.Printing.PrintPageEventArgs)
            _e = e
        End Sub

        Public Sub prnData(text As String, x As Single, line As Single)
            Dim lineHeight As Single = rFont.GetHeight(_e.Graphics)
            _e.Graphics.DrawString(If(text, ""), rFont, Brushes.Black, x, (line - 1) * lineHeight)
        End Sub
    End Class

    ''' <summary>True for a yyyyMMdd date: exactly eight characters.</summary>
    Private Function IsEightCharacters(value As String) As Boolean
        Return value IsNot Nothing AndAlso value.Length = 8
    End Function

End Module
