Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole configuration page from the chosen variant. It resets every field,
    ''' derives CT from the list text, shows only the boxes that CT supports, then passes the result
    ''' on. CT 99 means no variant, and every visibility block below tests for it. Setting
    ''' JLog2select.Text inside this handler re-enters it, so the body must stay correct when it
    ''' runs nested.
    ''' </summary>
    Private Sub JLog2select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JLog2select.SelectedIndexChanged
        ' The presets below pass selb4; JLTS at the end decides whether a type is now chosen.
        Dim selecting As Boolean = justselecting
        justselecting = True
        '''' due to JLC III change, we want to abandon a CT and change to a different CT    -  version 4 Jul 25 2014
        If readCT = False And (CT <> 99 And JLog2select.Text <> "none selected" And JLog2select.Text <> "--------------------") Then
            ' This branch runs only when the user (readCT False) moves from one active variant to
            ' another real list entry. The old variant is first dropped through "none selected" so
            ' none of its settings carry into the new one.
            savedJLog2 = JLog2select.Text
            helpbox.Text = "Self-Reset to ""none selected""!"
            ' When the text matches a list item, this assignment re-enters the handler. The nested
            ' call takes the "none selected" path and leaves CT at 99.
            JLog2select.Text = "none selected"
            ' With CT now 99, the nested call skips this guard and configures the new variant.
            ' This outer call then continues below and applies the same variant a second time.
            JLog2select.Text = savedJLog2
        Else
        End If

        'reset telemetry
        COMsetever = "-"
        ' COMuse stays "-" for entries whose case sets no protocol, such as the base variants and
        ' "none selected".
        COMuse = COMsetever
        ' Only these five boxes are reset to "-". Telemetry_reduced3, Telemetry_CC,
        ' Telemetry_reduced_CC, telemetry_JTX_CC, telemetry_JR and telemetry_JR_CC keep whatever
        ' text an earlier variant gave them.
        Telemetry.Text = COMsetever
        Telemetry_reduced.Text = COMsetever
        telemetry_JTX.Text = COMsetever
        telemetryHoTT.Text = COMsetever
        Telemetry_reduced2.Text = COMsetever

        'reset visibility of Telemetry stuff
        SBUSregister.Visible = False
        LabelSBUSregister.Visible = False
        JETIEXconf.Visible = False
        Labeljetiexconf.Visible = False
        PictureBox5.Visible = False  'Telemetry arrow
        PictureBox12.Visible = False 'logo color red
        PictureBox13.Visible = False 'logo color yellow
        PictureBox14.Visible = False 'logo color orange
        PictureBox15.Visible = False ' logo color green
        PictureBox22.Visible = False ' logo color grey
        PictureBox24.Visible = False ' logo color brown
        PictureBox18.Visible = False ' logo color dark yellow
        PictureBox20.Visible = False ' logo color dark grey
        Label101.Visible = False     ' text "Self-reset to "none selected"
        PictureBox25.Visible = False ' logo color dark red
        PictureBox26.Visible = False ' logo color lte grey
        PictureBox27.Visible = False ' logo color lte yellow
        PictureBox28.Visible = False ' logo color lte brown
        PictureBox29.Visible = False ' logo color purple
        'reset visibility of OF base log rate select  
        BaseLog.Visible = False
        Label93.Visible = False
        'reset visibility of voltage input parameters
        ExtTemp1.Value = 0
        ' ExtTemp1 and the voltage inputs go to 0 on every change, and nothing below makes
        ' Voltage0, Voltage00 or their labels visible again.
        Voltage0.Value = 0
        Voltage00.Value = 0
        Voltage0.Visible = False
        Voltage00.Visible = False
        Label91.Visible = False
        Label92.Visible = False
        Label86.Visible = False
        Label32.Visible = False

        'enable temp sensor and subdevices box since they may have been alterered (according to CT)
        If (readCT = False) Then CT = 99

        'prepare choice of current configuration
        'this will bring up the Sdescriptor text, it will  set CT (beside specifying the preset defaults for JLC and enabling temp sensor boxes where applicable according to selected CT), 

        busmaster.Visible = False
        Sniffer.Visible = False
        Telemetry.Visible = False
        Telemetry_reduced.Visible = False
        ExtTempSensors.Visible = False
        ExtTempSensors_reduced.Visible = False
        tempsensorsused.Visible = False

        ' HSS is also cleared further down. Only the HiTec branch below raises it to 3, and the
        ' subdevice test near the end reads it.
        HSS = 0   'hss converter off by default

        'reset "COFF, not BEC"
        HVBECoff()

        ' InitialHeight 0 means no height was stored, so the form keeps its current size.
        If (InitialHeight <> 0) Then Me.Height = InitialHeight
        Sdescriptor.Visible = True
        subdevused.BackColor = Color.LightGray      'subdev used: reset to off
        IMC = False       'take out hss related parts
        BID = False   ' takes out subdevice related items
        HSS = 0   ' no hss converter
        ImotCal.Visible = True
        Label87.Visible = True
        Label88.Visible = True
        IMC = True
        ' The FTDI link speed returns to 115200 on every variant change, including "none
        ' selected".
        FTDIbaudrate.Text = "115200"
        FTDIbaudrate.Enabled = True
        Sniffer.Visible = False

        'reset telemetry boxes
        Telemetry.Enabled = True
        Telemetry_reduced.Enabled = True
        Telemetry_reduced2.Enabled = True
        ' Baudrate defaults to JIVE even for variants where the box is hidden further down.
        Baudrate.Text = "JIVE"
        Baudrate.Enabled = True
        SYSmode.Enabled = True
        LOGmode.Text = "(0) OF/LV"
        LOGmode.Enabled = True
        'reset alarm channels
        outalarm = 0
        alarmlin = 0
        AlarmLines.Value = 0
        Alarmsused.BackColor = Color.LightGray      'subdev used: reset to off
        AlarmLines.Enabled = True
        Alinetype.Text = "Morse"
        Alinetype.Enabled = True
        ExtTempSensors.Text = "none"
        ExtTempSensors.Enabled = True
        ExtTempSensors_reduced.Enabled = True
        'reset rpm sensor channel
        rpmSENSOR.Value = 0
        rpmSENSOR.Enabled = True
        'reset subdevices and Ubec220 for Futaba Telemetry
        SubDevices.Enabled = False
        subdevused.BackColor = Color.LightGray      'subdev used: reset to off
        BID = False   ' takes out subdevice related items
        ' UbecDip and ubecdipflag are cleared together because the flag mirrors the check box.
        UbecDip.Checked = False
        UbecDip.Enabled = True
        ubecdipflag = 0
        ClearAlarms.Enabled = True      'enable the ClearAlarms() button
        ClearAlarms.Enabled = True
        ' This spacer is hidden again below whenever a variant is selected, so it only shows with
        ' "none selected".
        Label86.Visible = True          'space for the clear alarms button restored

        pitotmsg = False

        ' Each entry sets the description, the protocol text on that family's telemetry box,
        ' COMuse and CT. For JIVE, KOSMIK, Graupner/SJ BLC+T and Castle Creations, the tens give
        ' the hardware: 60s JLog2 JIVE, 160s JLog2.5 JIVE, 90s KOSMIK, 100s BLC+T, 70s and 170s
        ' Castle Creations. The last digit gives the protocol: 0 base, 1 JETI EX, 2 HoTTv4, 3
        ' S.BUS2, 4 HiTec, 5 SPEKTRUM, 6 JR. For example, "JLog2.5 KOSMIK HoTTv4" gives 92. C200
        ' uses 81 for HoTTv4 and 82 for S.BUS2, and BLC+T JETI EX takes 101. Text that matches
        ' no case leaves CT as set above, which is 99 unless readCT is True.
        Select Case JLog2select.Text
            Case "--------------------"
                ' The separator is not a variant. Setting "none selected" re-enters this handler
                ' on that path, and this call then finishes with CT left as it was.
                JLog2select.Text = "none selected"   'JLog II
                ''''choosing 0 will automatically bring you back to itself due to Jlog2select_SelectedIndexChanged
            Case "none selected"   'JLog II
                ' Every block below treats 99 as "nothing selected" and hides all device-specific
                ' boxes.
                CT = (99) 'send flag for not going into JLog flash. otherwise if  CT --> 0
                Sdescriptor.Text = ""
                ImotCal.Visible = False
                Label87.Visible = False
                Label88.Visible = False
                IFmsgSent = False ' show a write interface error upon any failed write attempt immediately
            Case "JLog2 4.0.0 JIVE *base*"   'JLog II
                Sdescriptor.Text = "R60: Kontronik JIVE with base telemetry: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                CT = (60)
            Case "JLog2.5 JIVE *base*"   'JLog2.5
                Sdescriptor.Text = "R160: Kontronik JIVE with base telemetry: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                CT = (160)
            Case "JLog2.5 KOSMIK *base*"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R90: Kontronik KOSMIK with base telemetry: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                CT = (90)

            Case "JLog2 4.0.0 JIVE JETI-EX /pw"   'JLog II
                Sdescriptor.Text = "R61: Kontronik JIVE with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (61)
            Case "JLog2.5 JIVE JETI-EX /pw"   'JLog2.5...
                Sdescriptor.Text = "R161: Kontronik JIVE with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (161)
            Case "JLog2.5 KOSMIK JETI-EX /pw"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R91: Kontronik KOSMIK with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (91)

            Case "JLog2.5 Graupner/SJ BLC+T JETI-EX /pw"   'JLog2.5
                Sdescriptor.Text = "R101: Graupner/SJ BLC+T with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (101)

            Case "JLog2 4.0.0 JIVE HoTTv4"   'JLog II
                Sdescriptor.Text = "R62: Kontronik JIVE with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (62)

            Case "JLog2.5 JIVE HoTTv4"   'JLog2.5
                Sdescriptor.Text = "R162: Kontronik JIVE with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (162)
            Case "JLog2.5 KOSMIK HoTTv4"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R92: Kontronik KOSMIK with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (92)
            Case "JLog2.5 Graupner/SJ BLC+T HoTTv4"   'JLog2.5
                Sdescriptor.Text = "R102: Graupner/SJ BLC+T with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (102)

            Case "JLog2 4.0.0 JIVE Futaba(S.BUS2)"   'JLog II
                Sdescriptor.Text = "R63: Kontronik JIVE with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (63)

            Case "JLog2.5 JIVE Futaba(S.BUS2)"   'JLog2.5
                Sdescriptor.Text = "R163: Kontronik JIVE with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (163)
            Case "JLog2.5 KOSMIK Futaba(S.BUS2)"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R93: Kontronik KOSMIK with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (93)
            Case "JLog2.5 Graupner/SJ BLC+T Futaba(S.BUS2)"   'JLog2.5
                Sdescriptor.Text = "R103: Graupner/SJ BLC+T with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (103)

            Case "JLog2 4.0.0 JIVE HiTec"   'JLog II           ' JLog2.5
                Sdescriptor.Text = "R64: Kontronik JIVE with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (64)

            Case "JLog2.5 JIVE HiTec"   'JLog2.5
                Sdescriptor.Text = "R164: Kontronik JIVE with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (164)
            Case "JLog2.5 KOSMIK HiTec"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R94: Kontronik KOSMIK with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (94)
            Case "JLog2.5 Graupner/SJ BLC+T HiTec"   'JLog2.5
                Sdescriptor.Text = "R104: Graupner/SJ BLC+T with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (104)

            Case "JLog2 4.0.0 JIVE SPEKTRUM"   'JLog II
                Sdescriptor.Text = "R65: Kontronik JIVE with SPEKTRUM telemetry. Also supported: OpenFormat live stream, Unidisplay, JETI v1"
                ' SPEKTRUM uses Telemetry_reduced3 for JIVE, KOSMIK and BLC+T, but
                ' Telemetry_reduced2 for Castle Creations.
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (65)

            Case "JLog2.5 JIVE SPEKTRUM"   'JLog2.5
                Sdescriptor.Text = "R165: Kontronik JIVE with SPEKTRUM telemetry. Also supported: OpenFormat live stream, Unidisplay, JETI v1"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (165)
            Case "JLog2.5 KOSMIK SPEKTRUM"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R95: Kontronik KOSMIK with SPEKTRUM telemetry. Also supported: OpenFormat live stream, Unidisplay, JETI v1"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (95)
            Case "JLog2.5 Graupner/SJ BLC+T SPEKTRUM"   'JLog2.5
                Sdescriptor.Text = "R105: Graupner/SJ BLC+T with SPEKTRUM telemetry. Also supported: OpenFormat live stream, Unidisplay, JETI v1"
                Telemetry_reduced3.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (105)

            Case "JLog2 4.0.0 JIVE JR,MPX,JETIv1,Unidisplay"   'JLog II
                Sdescriptor.Text = "R66: Kontronik JIVE with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                CT = (66)
            Case "JLog2.5 JIVE JR,MPX,JETIv1,Unidisplay"   'JLog2.5
                Sdescriptor.Text = "R166: Kontronik JIVE with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                CT = (166)
            Case "JLog2.5 KOSMIK JR,MPX,JETIv1,Unidisplay"   ' JLog2.5 KOSMIK
                Sdescriptor.Text = "R96: Kontronik KOSMIK with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                CT = (96)
            Case "JLog2.5 Graupner/SJ BLC+T JR,MPX,JETIv1,Unidisplay"   'JLog2.5
                Sdescriptor.Text = "R106: Graupner/SJ BLC+T with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR.Text = "JR"
                COMuse = "JR"
                CT = (106)

            Case "JLog2 4.0.0 Castle Creations JETI-EX /pw"   'JLog II
                Sdescriptor.Text = "R71: Castle Creations ESC with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry_CC.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (71)
            Case "JLog2.5 Castle Creations JETI-EX /pw"   'JLog2.5
                Sdescriptor.Text = "R171: Castle Creations ESC with JETI EX telemetry.  Also supported: OpenFormat live stream"
                Telemetry_CC.Text = "JETI EX"
                COMuse = "JETI EX"
                CT = (171)

            Case "JLog2 4.0.0 Castle Creations HoTTv4"   'JLog II
                Sdescriptor.Text = "R72: Castle Creations ESC with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced_CC.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (72)

            Case "JLog2.5 Castle Creations HoTTv4"   'JLog2.5
                Sdescriptor.Text = "R172: Castle Creations ESC with HoTTv4 telemetry.  Also supported: OpenFormat live stream"
                Telemetry_reduced_CC.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (172)
            Case "JLog2 4.0.0 Castle Creations Futaba(S.BUS2)"   'JLog II
                Sdescriptor.Text = "R73: Castle Creations ESC with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX_CC.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (73)

            Case "JLog2.5 Castle Creations Futaba(S.BUS2)"   'JLog2.5
                Sdescriptor.Text = "R173: Castle Creations ESC with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream"
                telemetry_JTX_CC.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (173)

            Case "JLog2 4.0.0 Castle Creations HiTec"   'JLog II  ' not possible yet in Rs (no telemetry under Rs)
                Sdescriptor.Text = "R74: Castle Creations ESC with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (74)

            Case "JLog2.5 Castle Creations HiTec"   'JLog2.5
                Sdescriptor.Text = "R174: Castle Creations ESC with HiTec telemetry.  (HiTec only!)"
                telemetryHoTT.Text = "HiTec"
                COMuse = "HiTec"
                CT = (174)

            Case "JLog2 4.0.0 Castle Creations SPEKTRUM"   'JLog II
                Sdescriptor.Text = "R75: Castle Creations ESC with SPEKTRUM telemetry.  (SPEKTRUM only!)"
                Telemetry_reduced2.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (75)

            Case "JLog2.5 Castle Creations SPEKTRUM"   'JLog2.5 '
                Sdescriptor.Text = "R175: Castle Creations ESC with SPEKTRUM telemetry.  (SPEKTRUM only!)"
                Telemetry_reduced2.Text = "SPEKTRUM"
                COMuse = "SPEKTRUM"
                CT = (175)

            Case "JLog2 4.0.0 Castle Creations JR,MPX,JETIv1,Unidisplay"   'JLog II 
                Sdescriptor.Text = "R76: Castle Creations ESC with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR_CC.Text = "JR"
                COMuse = "JR"
                CT = (76)
            Case "JLog2.5 Castle Creations JR,MPX,JETIv1,Unidisplay"   'JLog2.5 '
                Sdescriptor.Text = "R176: Castle Creations ESC with JR telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JR_CC.Text = "JR"
                COMuse = "JR"
                CT = (176)

                ' temp sensor version
            Case "JLog2 4.0.0 C200 current sensor HoTTv4"
                Sdescriptor.Text = "R81: Current sensor C200 with HoTTv4 telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                Telemetry_reduced_CC.Text = "HoTTv4"
                COMuse = "HoTTv4"
                CT = (81)
            Case "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)"
                Sdescriptor.Text = "R82: Current sensor C200 with Futaba(S.BUS2) telemetry.  Also supported: OpenFormat live stream, Unidisplay, JETI v1 and MPX telemetry"
                telemetry_JTX_CC.Text = "S.BUS2"
                COMuse = "S.BUS2"
                CT = (82)
        End Select
        ' reset baudrate and similar visibility for which it does not apply
        If (CT <> 99) Then
            ImotCal.Visible = True
            Label87.Visible = True
            Label88.Visible = True
        End If
        ' The clear-alarms spacer disappears as soon as any variant is chosen.
        If (CT <> 99) Then Label86.Visible = False

        ' This is true for codes up to 69 and for 160 to 169, which are the JIVE variants. For
        ' example, 65 shows the box, while 90, 171 and 99 hide it. The same test drives
        ' BaudrateCorr below.
        If ((CT <= 69) Or (CT >= (160) And CT <= (169))) Then
            Baudrate.Visible = True '******************************************************
            Label1.Visible = True
        Else
            Baudrate.Visible = False '******************************************************
            Label1.Visible = False
        End If
        If ((CT <= 69) Or (CT >= (160) And CT <= (169))) Then
            BaudrateCorr.Visible = True
            Label96.Visible = True
        Else
            BaudrateCorr.Visible = False
            Label96.Visible = False
        End If

        ' External temperature sensors are enabled only for codes 60-64 and 66 (JLog2 JIVE),
        ' 160-164 and 166 (JLog2.5 JIVE) and 90-94 and 96 (KOSMIK), plus 101-104 and 106.
        ' SPEKTRUM, Castle Creations, C200 and 99 force "none" and disable both lists.
        If (CT <> 60) And (CT <> 61) And (CT <> 62) And (CT <> 63) And (CT <> 64) And (CT <> 66) And (CT <> 160) And (CT <> 161) And (CT <> 162) And (CT <> 163) And (CT <> 164) And (CT <> 166) And (CT <> 90) And (CT <> 91) And (CT <> 92) And (CT <> 93) And (CT <> 94) And (CT <> 96) And (CT <> 101) And (CT <> 102) And (CT <> 103) And (CT <> 104) And (CT <> 106) Then
            ExtTempSensors.Text = "none"
            ExtTempSensors_reduced.Text = "none"
            ExtTempSensors.Enabled = False
            ExtTempSensors_reduced.Enabled = False
            Label46.Visible = False '*****************************************************************
        Else
            ExtTempSensors.Enabled = True
            ExtTempSensors_reduced.Enabled = True
            Label46.Visible = True  '****************************************************************
        End If

        ' first take away all visible telemetry boxes and re-activate those which are required
        Telemetry_Jbase.Visible = False
        ' All telemetry boxes are hidden first so only the one for CT is reshown. Each family has
        ' its own box even for the same protocol. For example, HoTTv4 uses Telemetry_reduced for
        ' JIVE, KOSMIK and BLC+T, but Telemetry_reduced_CC for Castle Creations and C200.
        Telemetry.Visible = False
        Telemetry_CC.Visible = False
        Telemetry_reduced.Visible = False
        Telemetry_reduced_CC.Visible = False
        telemetry_JTX.Visible = False
        telemetry_JTX_CC.Visible = False
        telemetry_JR.Visible = False
        telemetry_JR_CC.Visible = False
        telemetryHoTT.Visible = False
        Telemetry_reduced2.Visible = False
        Telemetry_reduced3.Visible = False
        Label84.Visible = False

        If (CT <> 99) Then
            Select Case CT
                Case (60), (90), (100), (160)
                    Telemetry_Jbase.Visible = True
                Case (61), (91), (101), (161)
                    Telemetry.Visible = True
                Case (71), (171)
                    Telemetry_CC.Visible = True
                Case (62), (92), (102), (162)
                    Telemetry_reduced.Visible = True
                Case (72), (81), (172)
                    Telemetry_reduced_CC.Visible = True
                Case (63), (93), (103), (163)
                    telemetry_JTX.Visible = True
                Case (73), (82)
                    telemetry_JTX_CC.Visible = True
                Case (64), (74), (94), (104), (164), (174)
                    telemetryHoTT.Visible = True
                Case (75), (175)
                    Telemetry_reduced2.Visible = True
                Case (65), (95), (105), (165)
                    Telemetry_reduced3.Visible = True
                Case (66), (96), (106), (166)
                    telemetry_JR.Visible = True
                Case (76), (176)
                    telemetry_JR_CC.Visible = True
            End Select
            Label54.Visible = True      'telem   '********************************************************************
            Label55.Visible = True      'telem   '**********************************************************************
            Telemetry.Visible = True
            AlarmLines.Visible = True
            Alinetype.Visible = True
            SubDevices.Visible = True
            UbecDip.Visible = True
            Label29.Visible = True
            Label30.Visible = True
            CapaLimit.Visible = True
            Label26.Visible = True
            Label24.Visible = True
            VolLimit0.Visible = True
            VolLimit1.Visible = True
            Label23.Visible = True
            Label25.Visible = True
            tempPAlimit.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Alarmsused.Visible = True
            subdevused.Visible = True
            COMused.Visible = True
            Label48.Visible = True
            Label47.Visible = True
            Label21.Visible = True
            Label49.Visible = True
            ' HiTec codes other than Castle Creations get the reduced temperature sensor list and
            ' HSS 3. The HSS value later selects "Optima Rx" as the subdevice.
            If (CT = (64) Or CT = (164) Or CT = (94) Or CT = (104)) Then ' JLog II HiTEC only
                If (JLog2select.Text = "JLog2 4.0.0 JIVE HiTec" Or _
                    JLog2select.Text = "JLog2 4.0.0 Castle Creations HiTec" Or _
                    JLog2select.Text = "JLog2.5 JIVE HiTec" Or _
                    JLog2select.Text = "JLog2.5 Castle Creations HiTec" Or _
                    JLog2select.Text = "JLog2.5 KOSMIK HiTec" Or _
                    JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T HiTec") Then
                    tempsensorsused.Visible = True
                    ExtTempSensors_reduced.Visible = True
                    HSS = 3 ' for  internal temp sensor 
                Else
                    tempsensorsused.Visible = True
                    HSS = 0
                    ExtTempSensors.Visible = True
                End If
            ElseIf (((CT < (70) Or (CT > (100) And CT < (170))) Or (CT > 89 And CT < 100)) And CT <> 65 And CT <> 165 And CT <> (95) And CT <> (105)) Then
                tempsensorsused.Visible = True
                ExtTempSensors.Visible = True
            End If

            ' The rpm sensor controls are left out for HiTec (last digit 4) and SPEKTRUM (last
            ' digit 5) codes. The ranges split at 100 the same way as the test above.
            If ((CT < (70) And CT <> (64) And CT <> (65)) Or (CT > (100) And CT < (107) And CT <> (104) And CT <> (105)) Or (CT > (100) And CT < (170) And CT <> (104) And CT <> (105) And CT <> (164) And CT <> (165)) Or (CT > 89 And CT < 100 And CT <> (94) And CT <> (95))) Then
                rpmsensorused.Visible = True '**************************************************VT
                rpmSENSOR.Visible = True
                Label41.Visible = True
                Label61.Visible = True
                rpmMot.Visible = True
                rpmBL.Visible = True
                Label58.Visible = True
                Label62.Visible = True
                Label57.Visible = True
                rpmPoles.Visible = True
                Label40.Visible = True
                extRPMaffecting.Visible = True
                Label22.Visible = True
                ' BringToFront puts these labels on top of the z-order so overlapping controls do
                ' not cover them.
                Label22.BringToFront()
                Label60.Visible = True
                Label60.BringToFront()
            End If

            ' The mAh pre-warning button appears only for 60, 61, 160, 161, 90 and 91, for Castle
            ' Creations JETI EX (71, 171), and for 100 and 101.
            If (CT = (60) Or CT = (61) Or CT = (71) Or CT = (160) Or CT = (161) Or CT = (171) Or CT = (90) Or CT = (91) Or CT = (100) Or CT = (101)) Then 'activate user selectable mAh preset for which Jeti is necessary anyway
                mAhPreWarnButton.Visible = True
            Else
                mAhPreWarnButton.Visible = False

            End If

        Else
            SBUSregister.Visible = False
            LabelSBUSregister.Visible = False
            JETIEXconf.Visible = False
            Labeljetiexconf.Visible = False
            Label54.Visible = False     'telem   '*********************************************************************
            Label55.Visible = False     'telem   '*********************************************************************
            AlarmLines.Visible = False
            Alinetype.Visible = False
            SubDevices.Visible = False
            subdevused.Visible = False
            UbecDip.Visible = False
            Label29.Visible = False
            Label30.Visible = False
            CapaLimit.Visible = False
            Label26.Visible = False
            mAhPreWarnButton.Visible = False
            Label24.Visible = False
            VolLimit0.Visible = False
            VolLimit1.Visible = False
            Label23.Visible = False
            Label25.Visible = False
            tempPAlimit.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Alarmsused.Visible = False
            subdevused.Visible = False
            tempsensorsused.Visible = False
            COMused.Visible = False
            Label48.Visible = False
            Label47.Visible = False
            Label21.Visible = False
            Label49.Visible = False
            Label46.Visible = False  '********************************************************
            ' extra VT
            rpmsensorused.Visible = False
            ExtTempSensors_reduced.Visible = False
            ExtTempSensors.Visible = False
            rpmSENSOR.Visible = False
            Label41.Visible = False
            Label61.Visible = False
            rpmMot.Visible = False
            rpmBL.Visible = False
            Label58.Visible = False
            Label62.Visible = False
            Label57.Visible = False
            rpmPoles.Visible = False
            Label40.Visible = False
            extRPMaffecting.Visible = False
            Label22.Visible = False
            Label60.Visible = False
        End If

        ' Every HiTec and SPEKTRUM code, and every code from 70 to 89 and 170 to 179, loses the
        ' alarm line controls. outalarm is forced back to 0 as well as the controls being hidden.
        If (CT = (64) Or CT = (65) Or (CT > 69 And CT < (90)) Or (CT > 169 And CT < 180) Or CT = (164) Or CT = (165) Or CT = (94) Or CT = (95) Or CT = (104) Or CT = (105)) Then 'HoTT Telemetry jusr telemetry only and HiTec : No voltage/temperature pre-warnings
            'disabling all alarmsettings
            outalarm = 0
            Alarmsused.Visible = False
            AlarmLines.Visible = False
            Alinetype.Visible = False
            Label47.Visible = False
            Label21.Visible = False
        End If
        'telemetry only: take away not needed parts
        If ((CT > 69 And CT < 80) Or (CT > 169 And CT < 180)) Then
            'Telem only mode: take away not needed parts
            rpmSENSOR.Visible = False
            ' Castle Creations codes (70-79 and 170-179) hide the rpm controls here regardless of
            ' the earlier rpm test.
            rpmsensorused.Visible = False
            Label41.Visible = False
            Label61.Visible = False
            rpmMot.Visible = False
            rpmBL.Visible = False
            Label62.Visible = False
            Label57.Visible = False
            Label58.Visible = False
            rpmPoles.Visible = False
            Label40.Visible = False '*********************************************************
        End If

        'mode stuff
        SubDevices.Enabled = False
        ' SubDevices is disabled and set to "none" each time. Only the tests below put a device
        ' back in and turn the indicator green.
        SubDevices.Text = "none"
        subdevused.BackColor = Color.LightGray      'subdev used: reset to off

        ' HSS 3 comes only from the HiTec branch above. Any CT that misses this test falls to the
        ' Else, which forces HSS back to 0.
        If ((HSS = 3) Or (CT = (64) Or CT = (74) Or CT = (164) Or CT = (174) Or CT = (94) Or CT = (104))) Then
            SubDevices.Text = "Optima Rx"
            subdevused.BackColor = Color.LawnGreen      'subdev used: reset to on
        Else
            HSS = 0
            If (CT = (65) Or CT = (75) Or CT = (165) Or CT = (175) Or CT = (95) Or CT = (105)) Then
                SubDevices.Text = "TM1000"
                subdevused.BackColor = Color.LawnGreen      'subdev used: reset to on
            End If
        End If
        ' This check comes last, so an HV²BEC temperature sensor setting overrides any device
        ' chosen above.
        If (tempsensor = "HV²BEC") Then
            SubDevices.Text = "HV²BEC"
            subdevused.BackColor = Color.LawnGreen      'subdev used: reset to on
        End If

        'old D-stuff box
        If (CT <> 99) Then
            K41text.Visible = True
            K42text.Visible = True
            K43text.Visible = True
            COMtext.Visible = True
            Panel10.Visible = True
            Panel11.Visible = True
            Label50.Visible = True
            Label51.Visible = True
            Label52.Visible = True
            Label53.Visible = True
            Label99.Visible = True
            Label100.Visible = True
            ' Codes below 90, which are all the "JLog2 4.0.0" entries, show PictureBox2. Higher
            ' codes show PictureBox11.
            If (CT < 90) Then
                PictureBox2.Visible = True
            Else
                PictureBox11.Visible = True
            End If

        Else
            K41text.Visible = False
            K42text.Visible = False
            K43text.Visible = False
            COMtext.Visible = False
            Panel10.Visible = False
            Panel11.Visible = False
            Label50.Visible = False
            Label51.Visible = False
            Label52.Visible = False
            Label53.Visible = False
            Label99.Visible = False
            Label100.Visible = False
            PictureBox2.Visible = False
            PictureBox11.Visible = False
        End If

        'send value to JLC according to changed PA threshold, voltage setting, telemetry, subdevice selection, sensor enable etc.
        ProcessHardwareConfig()

        ' showline and Handle_ClearAlarms run after ProcessHardwareConfig, once CT, COMuse, HSS,
        ' outalarm and every box above are final.
        showline() '''' put in alarm names for some cases
        Handle_ClearAlarms()
        justselecting = selecting
        JLTS()
    End Sub

End Class
