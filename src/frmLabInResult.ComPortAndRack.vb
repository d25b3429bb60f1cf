' Reads this workstation's equipment settings from the equipment table into Eqs and prepares the
' form to match: reply strings, rack and position inputs, and the link number. ComPortOpen drives
' the setup and calls RackPositionSet and maxLinkNOSet only after Eqs is filled, because both read
' Eqs.NO and Eqs.OneByOne. MaxLinkNO, maxRackSeek and maxPositionSeek each take today's maximum of
' one eqwait column and return the next number. TesterComboSet fills the tester list, and
' BarCodeInput turns a scanned barcode into gKey before reloading the data through InRLoad and
' ListRead.
Option Strict Off
Option Explicit On

Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels
Imports cspModels.clsTypes
Imports cspControls
Imports cspModComRecord.ModuleFunction
Imports FarPoint.Win.Spread
Imports cspVarSetup

Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub ComPortOpen()  '현재 토스 default computer에 연결된 com port 확인

        Dim bbm As String

        ' A row matches when any of the three computer columns equals this machine's name, eq_etc1
        ' equals this form's LabMid, and eq_used is not '1'; if several rows match, only the first
        ' is used.
        bbm = " SELECT * FROM equipment "
        bbm = bbm + " WHERE ( eq_computer = '" & modCommon.COMNAME & "' OR eq_etc7 = '" & modCommon.COMNAME & "' OR eq_etc8 = '" & modCommon.COMNAME & "' ) "
        bbm = bbm + " AND eq_etc1 = '" & Me.LabMid & "' "
        bbm = bbm + " AND eq_used <> '1' "
        Dim bbs As DataTable = My_SELECT(modCommon.myCon, bbm, modCommon.WSREC.DBDir)

        ' When nothing matches, only Eqs.Use changes, so the rack, position and link-number
        ' controls keep whatever state they already had.
        If bbs.Rows.Count = 0 Then
            Eqs.Use = False
        Else
            With Eqs
                .Use = True

                ' String columns are appended to "" before trimming so a null column becomes an
                ' empty string, while numeric columns such as eq_no, eq_speed and eq_barlen are
                ' assigned as read.
                .NO = bbs.Rows(0)("eq_no")
                .Name = Trim(bbs.Rows(0)("eq_name") & "")
                .Computer = Trim(bbs.Rows(0)("eq_computer") & "")
                .Port = Trim(bbs.Rows(0)("eq_port") & "")
                .Speed = bbs.Rows(0)("eq_speed")
                .Parity = Trim(bbs.Rows(0)("eq_parity") & "")
                .DataBit = bbs.Rows(0)("eq_databit")
                .StopBit = bbs.Rows(0)("eq_stopbit")
                ' RTrim rather than Trim, so any leading characters of the end code are kept.
                .EndBit = RTrim(bbs.Rows(0)("eq_endcode") & "") '종결자
                .TextSize = bbs.Rows(0)("eq_testsize")
                .RTSEnable = Trim(bbs.Rows(0)("eq_rtsenable") & "")
                .ReturnMode = Trim(bbs.Rows(0)("eq_returnmode") & "")
                .CrLf = Trim(bbs.Rows(0)("eq_crlf") & "")
                .Chamgo = Trim(bbs.Rows(0)("eq_chamgo") & "")


                .HostSend = Trim(bbs.Rows(0)("eq_hostsend") & "")
                .OneByOne = Trim(bbs.Rows(0)("eq_onebyone") & "")
                .Column = Trim(bbs.Rows(0)("eq_column") & "")
                .SendChar = Trim(bbs.Rows(0)("eq_sendchar") & "")
                .OrderSend = Trim(bbs.Rows(0)("eq_ordersend") & "")
                .SpChar = Trim(bbs.Rows(0)("eq_spchar") & "")
                .BarCode = Trim(bbs.Rows(0)("eq_barcode") & "")
                .Format = Trim(bbs.Rows(0)("eq_format") & "")
                .BarJust = Trim(bbs.Rows(0)("eq_barjust") & "")
                .BarLen = bbs.Rows(0)("eq_barlen")

                .CheckSum = Trim(bbs.Rows(0)("eq_checksum") & "")
                .CheckFomula = Trim(bbs.Rows(0)("eq_checkfomula") & "")
                .IntfFomula = Trim(bbs.Rows(0)("eq_intffomula") & "")

                .MidCode = Trim(bbs.Rows(0)("eq_etc1") & "")
                .Orders = Trim(bbs.Rows(0)("eq_etc2") & "")
                .Numerics = Trim(bbs.Rows(0)("eq_etc3") & "")
                .ReChar = Trim(bbs.Rows(0)("eq_etc4") & "")   '재검대상 ( R,C,W,P 등,part배열순 )
                .Type = Trim(bbs.Rows(0)("eq_etc5") & "") '1=Socket, 2=ActiveX
                .IP = ""
                ' An IP is worked out only when Type is "1" and Speed is not 1: a dotted value
                ' that is numeric once its dots are removed is used as the IP directly; any other
                ' value is passed to ComputerIPSeek.
                If Trim(.Type) = "1" Then
                    If Trim(.Speed) <> 1 Then
                        '소켓,Tcp/Ip (Default Computer)
                        If IsNumeric(Replace(.Computer, ".", "")) = True Then
                            .IP = .Computer
                        Else
                            .IP = ComputerIPSeek(.Computer)
                        End If
                    End If
                End If

                .upDir = Trim(bbs.Rows(0)("eq_updir") & "")
                ' Both directories are made to end with a backslash so file names can be appended
                ' directly; an empty setting stays empty.
                If Trim(.upDir) <> "" And Strings.Right(.upDir, 1) <> "\" Then .upDir = .upDir & "\"
                .downDir = Trim(bbs.Rows(0)("eq_downdir") & "")
                If Trim(.downDir) <> "" And Strings.Right(.downDir, 1) <> "\" Then .downDir = .downDir & "\"

                .Log = Trim(bbs.Rows(0)("eq_etc6") & "")        'LOG 사용유무
                .StartCode = Trim(bbs.Rows(0)("eq_etc9") & "")  'ERROR수신시 로봇한테 Start Code 보내줄지 여부
            End With
            bbs = Nothing

            Dim equip As New EquipQuery(Nothing)
            ' mySeek wraps EquipQuery.LoadOutData and is called with the equipment number and a
            ' two-letter code for each reply string.
            Dim mySeek As EquipmentInterfaceFunc(Of Integer, String, String) = New EquipmentInterfaceFunc(Of Integer, String, String)(AddressOf equip.LoadOutData)

            ' Reply strings are loaded only for the listed equipment numbers or when HostSend is
            ' "1", "2" or "3"; otherwise Eqs keeps its previous reply values.
            If Eqs.NO = 73 Or Eqs.NO = 76 Or Eqs.NO = 77 Or Eqs.NO = 81 Or Eqs.NO = 82 _
                Or Eqs.NO = 83 Or Eqs.NO = 87 Or Eqs.NO = 88 Or Eqs.NO = 90 Or Eqs.NO = 92 _
                Or Eqs.NO = 93 Or Eqs.NO = 94 Or Eqs.NO = 96 Or Eqs.NO = 97 Or Eqs.NO = 98 _
                Or Eqs.HostSend = "1" Or Eqs.HostSend = "2" Or Eqs.HostSend = "3" Then
                '주문.재검.응급,Part여부 미리 각자 room에서 가지고 있도록
                Eqs.AckReply = mySeek(Eqs.NO, "AR")
                Eqs.RecvReply = mySeek(Eqs.NO, "RR")
                Eqs.ErrorReply = mySeek(Eqs.NO, "ER")
                Eqs.RecvStatus = mySeek(Eqs.NO, "RS")
                Eqs.ReplyCode = mySeek(Eqs.NO, "RC")
                ' For equipment 81 and 94, the literal text "+CR" in the stored replies is turned
                ' into a real carriage return.
                If Eqs.NO = 81 Or Eqs.NO = 94 Then
                    Eqs.AckReply = Replace(Eqs.AckReply, "+CR", vbCr)
                    Eqs.RecvReply = Replace(Eqs.RecvReply, "+CR", vbCr)
                    Eqs.ErrorReply = Replace(Eqs.ErrorReply, "+CR", vbCr)
                    Eqs.RecvStatus = Replace(Eqs.RecvStatus, "+CR", vbCr)
                    Eqs.ReplyCode = Replace(Eqs.ReplyCode, "+CR", vbCr)
                End If
            End If

            ' Shows or hides the four rack and position controls together.
            Dim SetRackPosition As BoolAction(Of Boolean) = (Sub(tf As Boolean)
                                                                 lblRack.Visible = tf
                                                                 txtRack.Visible = tf
                                                                 lblPosition.Visible = tf
                                                                 txtPosition.Visible = tf
                                                             End Sub)
            ' 75 shows only the rack box, relabelled "Sample ID"; 76 and 77 show both boxes and
            ' seed the rack with 0 or 1; any other number hides all four.
            Select Case Eqs.NO
                Case 75 '면역
                    SetRackPosition(True)
                    lblPosition.Visible = False
                    txtPosition.Visible = False
                    lblRack.Text = "Sample ID"
                Case 76
                    SetRackPosition(True)
                    txtRack.Text = 0
                Case 77
                    SetRackPosition(True)
                    txtRack.Text = 1
                Case Else
                    SetRackPosition(False)
            End Select
            ' Has to follow the Select, because for 76 and 77 it reads the rack value just seeded.
            RackPositionSet()

            maxLinkNOSet()

        End If
    End Sub
    ''' <summary>
    ''' For 75 the rack box gets the next rack number. For 76 and 77 the position is derived from
    ''' the typed rack, and a blank or non-numeric rack shows a message and leaves the position
    ''' unchanged. Other numbers do nothing.
    ''' </summary>
    Private Sub RackPositionSet()

        Select Case Eqs.NO
            Case 75
                txtRack.Text = CStr(maxRackSeek())
            Case 76, 77

                Dim rk As String = Trim(txtRack.Text)
                If Trim(rk) = "" Or IsNumeric(rk) = False Then
                    Msg("Rack번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                txtPosition.Text = maxPositionSeek(rk)

        End Select

    End Sub
    ''' <summary>
    ''' OneByOne "1" fills the next link number and locks the box, except for equipment 89; "2"
    ''' fills it but leaves it editable; any other value clears and locks it. For example, MaxLinkNO
    ''' returning 12 is shown as "0012".
    ''' </summary>
    Private Sub maxLinkNOSet()
        Dim Elymd As String = Format(Date.Now, "yyyyMMdd")
        Select Case Trim(Eqs.OneByOne)
            Case "1"
                If Eqs.NO <> 89 Then
                    txtLinkNO.ReadOnly = True
                End If
                txtLinkNO.Text = Format(MaxLinkNO(Elymd, Eqs.NO), "0000")
            Case "2"
                txtLinkNO.ReadOnly = False
                txtLinkNO.Text = Format(MaxLinkNO(Elymd, Eqs.NO), "0000")
            Case Else
                txtLinkNO.ReadOnly = True
                txtLinkNO.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Gives the next link number for the given day and equipment; for 90, rows with ew_chk '1' are
    ''' ignored. A stored maximum of 5 returns 6, and a maximum of 0 is first raised to 1 and so
    ''' returns 2; if no row comes back at all, the result is 1.
    ''' </summary>
    Friend Function MaxLinkNO(Elymd As String, equipNO As Integer) As Double

        Dim bbm As String = " SELECT IFNULL(MAX(ew_linkno), 0) AS linkno FROM eqwait "
        bbm = bbm + " WHERE ew_beginymd = '" & Elymd & "' "
        bbm = bbm + " AND ew_equipno = " & equipNO & " "
        Select Case equipNO
            Case 90
                bbm = bbm + " AND ew_chk <> '1' "

        End Select
        Dim bbs As DataTable = My_SELECT(modCommon.myCon, bbm, modCommon.WSREC.DBDir)

        If bbs.Rows.Count = 0 Then
            Return 1
        Else
            Dim ix As Double = Val(bbs.Rows(0)(0) & "")

            If ix <= 0 Then ix = 1

            Return ix + 1
        End If

    End Function

    ''' <summary>
    ''' Uses the integer part of ew_rack for today's rows of the current equipment and follows the
    ''' same next-number rule as MaxLinkNO.
    ''' </summary>
    Friend Function maxRackSeek() As Integer

        Dim bbm As String = " SELECT IFNULL(MAX(TRUNCATE(ew_rack, 0)), 0) AS rack FROM eqwait "
        bbm = bbm + " WHERE ew_beginymd = '" & Format(Date.Now, "yyyyMMdd") & "' "
        bbm = bbm + " AND ew_equipno = " & Eqs.NO & " "
        Dim bbs As DataTable = My_SELECT(modCommon.myCon, bbm, modCommon.WSREC.DBDir)
        If bbs.Rows.Count = 0 Then
            Return 1
        Else
            Dim ix As Integer = Val(bbs.Rows(0)(0) & "")

            If ix <= 0 Then ix = 1

            Return ix + 1
        End If

    End Function

    ''' <summary>
    ''' Only positions in the given rack count, with the rack compared as quoted text. The result
    ''' follows the same rule as MaxLinkNO, although it is computed through an Integer.
    ''' </summary>
    Public Function maxPositionSeek(Rack As String) As Long

        Dim bbm As String = " SELECT IFNULL(MAX(TRUNCATE(ew_pos, 0)), 0) AS pos FROM eqwait "
        bbm = bbm + " WHERE ew_beginymd = '" & Format(Date.Now, "yyyyMMdd") & "' "
        bbm = bbm + " AND ew_equipno = " & Eqs.NO & " "
        bbm = bbm + " AND ew_rack = '" & SqlText(Rack) & "' "
        Dim bbs As DataTable = My_SELECT(modCommon.myCon, bbm, modCommon.WSREC.DBDir)

        If bbs.Rows.Count = 0 Then
            Return 1
        Else
            Dim ix As Integer = Val(bbs.Rows(0)(0) & "")
            If ix <= 0 Then ix = 1
            Return ix + 1
        End If

    End Function
    ''' <summary>
    ''' Cleared first so repeated calls do not stack duplicates. The list holds members with user_bu
    ''' '03' whose user_jungji, compared as a yyyyMMdd string, is later than today, sorted by name.
    ''' </summary>
    Private Sub TesterComboSet()

        cmbTester.Items.Clear()
        Dim bbm As String = " SELECT user_name FROM member "
        bbm = bbm + " WHERE user_bu = '03' "
        bbm = bbm + " AND user_jungji > '" & Format(Date.Now, "yyyyMMdd") & "' "
        bbm = bbm + " ORDER BY user_name ASC "
        Dim bbs As DataTable = My_SELECT(modCommon.myCon, bbm, modCommon.WSREC.DBDir)

        If bbs.Rows.Count > 0 Then
            For Each r As DataRow In bbs.Rows
                cmbTester.Items.Add(Trim(r("user_name") & ""))
            Next
        End If

        bbs = Nothing

    End Sub
    ''' <summary>
    ''' Returns False when the barcode is not in barlist, its key is empty, or the chart is empty.
    ''' On success it replaces gKey and reloads the form data.
    ''' </summary>
    Private Function BarCodeInput(BarNO As String) As Boolean '바코드 Get


        Dim BarGet As modEMRLab.GdKey = New modEMRLab.GdKey

        Dim sSql As String
        sSql = " SELECT * FROM barlist "
        sSql = sSql + " WHERE bar_barno = '" & SqlText(BarNO) & "' "

        Dim sBarKey As DataTable = My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)
        If sBarKey.Rows.Count = 0 Then
            sBarKey = Nothing
            Return False
        End If

        Dim rStrTemp As String
        rStrTemp = Trim(sBarKey.Rows(0)("bar_key") & "")
        If rStrTemp = "" Then Return False '바코드에 key(chart,processnanji..등등) 혹시 없으면 return

        Dim arrSeparateKey() As String
        ' bar_key is expected to hold at least eight comma-separated fields in the fixed order
        ' Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, Gubun, SebuGubun.
        arrSeparateKey = Split(rStrTemp, ",")

        BarGet.Saup = arrSeparateKey(0)
        BarGet.Weibgu = arrSeparateKey(1)
        BarGet.Chart = arrSeparateKey(2)
        BarGet.Yuhyung = arrSeparateKey(3)
        BarGet.Jinchal = arrSeparateKey(4)
        BarGet.Ymd = arrSeparateKey(5)
        BarGet.Gubun = arrSeparateKey(6)
        BarGet.SebuGubun = arrSeparateKey(7)

        modEMRLab.wjRead(BarGet.Chart, BarGet.Ymd, BarGet.Suname, "", BarGet.Sex, BarGet.Nai, BarGet.Jinchal, "")

        ' When Weibgu is "1", looks up it_bscode for this chart where it_ibymd is on or before the
        ' barcode date and either it_gubun is '0' or it_teymd is on or after that date; the first
        ' match becomes Byungsil.
        If Trim(BarGet.Weibgu) = "1" Then
            sSql = " SELECT it_bscode FROM it "
            sSql = sSql + " WHERE it_chart = '" & SqlText(BarGet.Chart) & "' "
            sSql = sSql + " AND it_ibymd <= '" & SqlText(BarGet.Ymd) & "' "
            sSql = sSql + " AND ( it_gubun = '0' "
            sSql = sSql + " OR ( it_gubun > '0' AND it_teymd >= '" & SqlText(BarGet.Ymd) & "' )) "
            sBarKey = My_SELECT(modCommon.myCon, sSql, modCommon.WSREC.DBDir)
            If sBarKey.Rows.Count > 0 Then
                BarGet.Byungsil = Trim(sBarKey.Rows(0)("it_bscode") & "")
            End If
        End If

        ' Checked only after the lookups, so an empty chart still runs the queries but returns
        ' False without touching gKey.
        If Trim(BarGet.Chart) = "" Then Return False

        gKey = New modEMRLab.GdKey
        gKey = BarGet

        ' Both reloads read the new gKey, so they must come after it is assigned.
        InRLoad()
        ListRead(False, True)

        Return True
    End Function

End Class
