' Refreshes the form's controls to match the current settings and builds the comma-separated text
' in confline, which it then shows in the line text box. The first part sets Visible, Enabled and
' BackColor on groups of controls from CT, COMuse, ExtTempSensors.Text and LOGmode.Text, and
' resets alarm and external-temperature inputs whose limits are zero. The second part turns class
' fields and control values into packed integers (flags added as bit values, digits combined by
' tens) and writes them in a fixed field order. It then picks one of nine string layouts from
' usegear, scf and CT. All input comes from class-level fields and controls, and several of those
' (AlarmLines, alarmlin, outalarm, the ext*c flags, rpmSENSEtype, ratiovalI/ratiovalF, exttcomp)
' are written back, so one call can change what the next call produces.
Partial Public Class JLCII
    Inherits Form


    ''' <summary>
    ''' Takes no arguments and returns nothing; its only results are control states and the fields
    ''' it assigns. The control updates run before confline is built, because later steps read
    ''' BaudrateShow.Visible, ImotCal.Visible, PitotBridge/PitotRange and the HZR01/HZR001 values.
    ''' </summary>
    Private Sub showline()


        ' The pre-warn button is shown only for the nine CT values listed here and hidden for
        ' every other CT.
        If CT = 60 Or CT = 61 Or CT = 71 Or CT = 160 Or CT = 161 Or CT = 171 Or CT = 90 Or CT = 91 Or CT = 101 Then
            mAhPreWarnButton.Visible = True
        Else
            mAhPreWarnButton.Visible = False
        End If
        ' The caption changes only for the CT values listed here; every other CT gets the plain
        ' sensor caption.
        If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106 Then
            Label46.Text = "Temp/Volt|Speed|BID"
        Else
            Label46.Text = "Temp Sensor"
        End If
        ' The match is an exact string compare, so any other text, including an empty selection,
        ' hides the whole Pitot/speed group.
        Select Case ExtTempSensors.Text
            Case "Pitot"
                Pitotlabel1.Visible = True
                Pitotlabel2.Visible = True
                Pitotlabel3.Visible = True
                PitotBridge.Visible = True
                PitotRange.Visible = True
                PitotlabelRa.Visible = True
                PitotlabelRb.Visible = True
                PitotSpeed.Visible = True
                Label117.Visible = True
                Label118.Visible = True
                Label119.Visible = True
                MinSpeed.Visible = True
                MaxSpeed.Visible = True
                Label116.Visible = True
                Label114.Visible = True
                MinSpeedLabel.Visible = True
                MaxSpeedLabel.Visible = True
            Case Else
                Pitotlabel1.Visible = False
                Pitotlabel2.Visible = False
                Pitotlabel3.Visible = False
                PitotBridge.Visible = False
                PitotRange.Visible = False
                PitotlabelRa.Visible = False
                PitotlabelRb.Visible = False
                PitotSpeed.Visible = False
                Label117.Visible = False
                Label118.Visible = False
                Label119.Visible = False
                MinSpeed.Visible = False
                MaxSpeed.Visible = False
                Label116.Visible = False
                Label114.Visible = False
                MinSpeedLabel.Visible = False
                MaxSpeedLabel.Visible = False
        End Select


        ' pcflagval starts as ftdispeed, and each case below adds one offset to ftdispeed itself,
        ' so offsets never stack; for example, ftdispeed 2 with JeConf "2" gives 18.
        Dim pcflagval As Integer
        pcflagval = ftdispeed

        If COMuse = "JETI EX" Then
            ' JeConf values other than "1", "2" and "3" leave pcflagval equal to ftdispeed.
            Select Case JeConf
                Case "1"
                    pcflagval = ftdispeed + 8
                Case "2"
                    pcflagval = ftdispeed + 16
                Case "3"
                    pcflagval = ftdispeed + 24
            End Select
        End If
        ' With SBreg set, 16 is added. Only one of this block and the JETI EX block can apply,
        ' because COMuse has a single value.
        If COMuse = "S.BUS2" Then
            If SBreg = True Then
                pcflagval = ftdispeed + 16
            End If
        End If

        ' The MPX value controls are enabled and shown only when COMuse is "MPX" and CT is not 99.
        ' The Else branch hides them but leaves their Enabled state as it was.
        If COMuse = "MPX" And CT <> 99 Then
            MPXubat.Enabled = True
            MPXimot.Enabled = True
            MPXrpmu.Enabled = True
            MPXtpa.Enabled = True
            MPXcapa.Enabled = True
            MPXubec.Enabled = True
            MPXibec.Enabled = True
            MPXTHR.Enabled = True
            MPXPWM.Enabled = True
            MPXrpmM.Enabled = True
            MPXerpm.Enabled = True
            MPXt1.Enabled = True
            MPXt2.Enabled = True
            MPXt3.Enabled = True
            MPXt4.Enabled = True
            MPXt5.Enabled = True

            MPXubat.Visible = True
            MPXimot.Visible = True
            MPXrpmu.Visible = True
            MPXtpa.Visible = True
            MPXcapa.Visible = True
            MPXubec.Visible = True
            MPXibec.Visible = True
            MPXTHR.Visible = True
            MPXPWM.Visible = True
            MPXrpmM.Visible = True
            MPXerpm.Visible = True
            MPXt1.Visible = True
            MPXt2.Visible = True
            MPXt3.Visible = True
            MPXt4.Visible = True
            MPXt5.Visible = True

            Label63.Visible = True
            Label64.Visible = True
            Label66.Visible = True
            Label65.Visible = True
            Label70.Visible = True
            Label69.Visible = True
            Label73.Visible = True
            Label68.Visible = True
            Label80.Visible = True
            Label82.Visible = True
            Label81.Visible = True
            Label67.Visible = True
            Label79.Visible = True
            Label75.Visible = True
            Label78.Visible = True
            Label77.Visible = True
            Label76.Visible = True


            ' The two panels and Label72 follow the same rule as the MPX value boxes, so the whole
            ' MPX area appears or disappears together.
            Panel12.Visible = True
            Panel13.Visible = True
            Label72.Visible = True


        Else

            MPXubat.Visible = False
            MPXimot.Visible = False
            MPXrpmu.Visible = False
            MPXtpa.Visible = False
            MPXcapa.Visible = False
            MPXubec.Visible = False
            MPXibec.Visible = False
            MPXTHR.Visible = False
            MPXPWM.Visible = False
            MPXrpmM.Visible = False
            MPXerpm.Visible = False
            MPXt1.Visible = False
            MPXt2.Visible = False
            MPXt3.Visible = False
            MPXt4.Visible = False
            MPXt5.Visible = False

            Label63.Visible = False
            Label64.Visible = False
            Label66.Visible = False
            Label65.Visible = False
            Label70.Visible = False
            Label69.Visible = False
            Label73.Visible = False
            Label68.Visible = False
            Label80.Visible = False
            Label82.Visible = False
            Label81.Visible = False
            Label67.Visible = False
            Label79.Visible = False
            Label75.Visible = False
            Label78.Visible = False
            Label77.Visible = False
            Label76.Visible = False

            Panel12.Visible = False
            Panel13.Visible = False
            Label72.Visible = False
        End If

        If COMuse = "OF livestream" And CT <> 99 Then
            FTDIbaudrate.Visible = True
            Label74.Visible = True
            Panel16.Visible = True
            Panel17.Visible = True
        Else
            FTDIbaudrate.Visible = False
            Label74.Visible = False
            Panel16.Visible = False
            Panel17.Visible = False
        End If

        ' Each listed protocol has a fixed baud rate, so it is displayed read-only instead of
        ' through the editable selector; for example, COMuse "MPX" displays 38400.
        If (COMuse = "JETI v1" Or COMuse = "JETI EX" Or COMuse = "MPX" Or COMuse = "HoTTv4" Or COMuse = "S.BUS2" Or COMuse = "JR") And CT <> 99 Then
            Select Case COMuse
                Case "JETI v1", "JETI EX"
                    BaudrateShow.Text = "9600"
                Case "MPX"
                    BaudrateShow.Text = "38400"
                Case "HoTTv4"
                    BaudrateShow.Text = "19200"
                Case "S.BUS2"
                    BaudrateShow.Text = "100000"
                Case "JR"
                    BaudrateShow.Text = "250000"
            End Select
            BaudrateShow.Visible = True
            ' Disabled so the user cannot edit a rate that the protocol fixes.
            BaudrateShow.Enabled = False
            Label10.Visible = True
        Else

            ' The fixed-rate box is hidden for any other COMuse value, or whenever CT is 99.
            BaudrateShow.Visible = False
            BaudrateShow.Enabled = True
            Label10.Visible = False

        End If

        If COMuse <> "-" Then
            COMused.BackColor = Color.LawnGreen
        Else
            COMused.BackColor = Color.LightGray
        End If

        If CT = 99 Then
            BaudrateShow.Visible = False
        End If
        If BaudrateShow.Visible = True Then
            Label10.Visible = True
            Label74.Visible = True
            Panel16.Visible = True
            Panel17.Visible = True
        Else
            Label10.Visible = False
        End If
        ' When neither baud control is visible, the shared label and panels are hidden, whichever
        ' earlier block had shown them.
        If BaudrateShow.Visible = False And FTDIbaudrate.Visible = False Then
            If Label74.Visible = True Then
                Label74.Visible = False
            End If
            If Panel16.Visible = True Then
                Panel16.Visible = False
            End If
            If Panel17.Visible = True Then
                Panel17.Visible = False
            End If
        End If

        ' Normalises AlarmLines value 2 for every CT except 3 and 4. With capalim 0 and at least
        ' one other limit set, or capalim 1 with no other limit set, it drops to 1. For example,
        ' capalim 0 with TPAlimit 5 gives 1. Value 2 is kept in the remaining cases, including
        ' capalim values other than 0 and 1.
        If CT <> 3 And CT <> 4 Then    ' not for standart slave JLog
            If AlarmLines.Value = 2 Then
                If capalim = 0 Then    ' save time: otherwise OK with capalim= 1 (not necessary to save)
                    If voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0 Then
                        alarmlin = 1
                        AlarmLines.Value = 1
                    End If
                End If

                If capalim = 1 Then    ' save time: otherwise OK with capalim= 0 (not necessary to save)
                    If Not (voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0) Then
                        alarmlin = 1
                        AlarmLines.Value = 1
                    End If
                End If
            End If
        End If

        If LOGmode.Text = "(0) OF/LV" Or LOGmode.Text = "(8) JLV" Then    ' check mode and show/hide external device info
            If outalarm > 0 Then
                Alarmsused.BackColor = Color.LawnGreen
            Else
                Alarmsused.BackColor = Color.LightGray
            End If
            ' This only ever turns the indicator green; it is not reset to grey here when
            ' tempsensor is "none".
            If tempsensor <> "none" Then
                tempsensorsused.BackColor = Color.LawnGreen
            End If
            If rpmSENSOR.Value > 0 Then
                rpmsensorused.BackColor = Color.LawnGreen
            Else
                rpmsensorused.BackColor = Color.LightGray
            End If
            ' Panel21 and Label33 are visible only for CT 202 and 213.
            If CT = 202 Or CT = 213 Then
                Panel21.Visible = True
                Label33.Visible = True
            Else
                Panel21.Visible = False
                Label33.Visible = False
            End If
            ' Stores BaudrateShow.Visible after all the adjustments above, so the saved value
            ' matches what the user sees.
            brshowvisiblelast = BaudrateShow.Visible
            ' ExtTemp1 and its comparison buttons are enabled for HSS 3 or CT 210-213. Inputs 2-5
            ' are enabled only for HSS 3 or CT 213. Nothing in this method disables them again.
            If HSS = 3 Or (CT > 209 And CT < 214) Then
                ExtTemp1.Enabled = True
                ET1gt.Enabled = True
                ET1lt.Enabled = True
                If HSS = 3 Or CT = 213 Then
                    ExtTemp2.Enabled = True
                    ET2gt.Enabled = True
                    ET2lt.Enabled = True
                    ExtTemp3.Enabled = True
                    ET3gt.Enabled = True
                    ET3lt.Enabled = True
                    ExtTemp4.Enabled = True
                    ET4gt.Enabled = True
                    ET4lt.Enabled = True
                    ExtTemp5.Enabled = True
                    ET5gt.Enabled = True
                    ET5lt.Enabled = True
                End If
            End If
            ' For CT 200-202 and 210-213, the alarm-line and sensor selectors are locked. This
            ' also runs inside the logging-mode branch only, and nothing here re-enables them.
            If CT = 200 Or CT = 201 Or CT = 202 Or (CT > 209 And CT < 214) Then
                AlarmLines.Enabled = False
                Alinetype.Enabled = False
                ExtTempSensors.Enabled = False
                ExtTempSensors_reduced.Enabled = False
                rpmSENSOR.Enabled = False
            End If
        Else
            ' Outside the two logging modes, the alarm and rpm indicators are always grey.
            ' subdevused reflects BID, a positive HSS, or CT 210-213.
            Alarmsused.BackColor = Color.LightGray
            rpmsensorused.BackColor = Color.LightGray
            If BID = True Or HSS > 0 Or (CT > 209 And CT < 214) Then
                subdevused.BackColor = Color.LawnGreen
            Else
                subdevused.BackColor = Color.LightGray
            End If

        End If


        exttcomp = 0
        If ext1c = True Then    ' external troubleshooting line1
            exttcomp = exttcomp + 1
        End If
        If ext2c = True Then    ' external troubleshooting line2
            exttcomp = exttcomp + 2
        End If
        If ext3c = True Then    ' external troubleshooting line3
            exttcomp = exttcomp + 4
        End If
        If ext4c = True Then    ' external troubleshooting line4
            exttcomp = exttcomp + 8
        End If
        If ext5c = True Then    ' external troubleshooting line5
            exttcomp = exttcomp + 16
        End If


        ' When usegear is set, the ratio is derived from tooth counts and written into the
        ' R1/R01/R001 controls. Otherwise it is taken from r1v/r01v/r001v.
        If usegear = True Then
            ' Requiring tpinion > 0 avoids a division by zero. If either count is 0, the R
            ' controls and ratiovalI/ratiovalF keep their previous values.
            If tpinion > 0 And tgear > 0 Then     ' do not show ratio if pinion is not defined
                Dim ratval As Decimal     ' will automatically calculated as "tgear / tpinion"
                ' HZR01/HZR001 values add tenths and hundredths to the gear tooth count before
                ' dividing. For example, tgear 53 with both at 0 and tpinion 4 gives 13.25.
                ratval = (tgear + (hzr01val / 10) + (hzr001val / 100)) / tpinion    ' calculate ratio
                Dim rviF As Integer
                ' Assigning a Decimal to an Integer rounds to the nearest value rather than
                ' truncating, so rviF can end up one above ratval. The check below handles that
                ' case by decrementing it, with a floor of 1.
                rviF = ratval             ' rviF is integer value of ratio e.g. ratio  13.48 is ratviF = 13
                Dim rvfD As Decimal       ' rvfD is the decimal value of digits after decimal point
                rvfD = 0                  ' e.g. rvfD = 0,48
                If rviF > ratval Then
                    rviF = rviF - 1
                    If rviF = 0 Then
                        rviF = 1
                    End If
                    rvfD = (100 * (rviF - ratval))
                End If
                ' Normal case: the fraction is scaled to hundredths, so 13.25 gives rviF 13 and
                ' rvfD 25. An exact ratio such as 13 leaves rvfD at 0.
                If rviF < ratval Then
                    rvfD = (100 * (ratval - rviF))
                End If
                Dim rvfI As Integer

                ' The conversion rounds the hundredths to a whole number; for example, 13.333
                ' gives rvfD 33.33 and rvfI 33.
                rvfI = rvfD
                ' R1 is written only when the whole part is positive.
                If rviF > 0 Then
                    R1.Value = rviF
                End If
                ' The two-digit fraction is split across R01 (tenths) and R001 (hundredths): 25
                ' gives 2 and 5, while a single digit such as 5 gives 0 and 5. This relies on rvfI
                ' being in 0-99.
                If rvfI > 9 Then
                    R01.Value = CInt(rvfI.ToString.Substring(0, 1))
                    R001.Value = CInt(rvfI.ToString.Substring(1, 1))
                Else
                    R01.Value = 0
                    R001.Value = CInt(rvfI.ToString.Substring(0, 1))
                End If
                ' ratiovalI and ratiovalF carry the whole part and the hundredths into confline
                ' fields 6 and 7.
                ratiovalI = rviF                                             ' ratiovalI is ratio in integer format to be compatible
                ratiovalF = rvfI

            End If
        Else
            ' Without gear input, the fraction is rebuilt from its digits; for example, r01v 4 and
            ' r001v 8 give ratiovalF 48.
            ratiovalI = r1v
            ratiovalF = (10 * r01v) + r001v
        End If

        ' scm packs flags as bit values: hpwflag adds 2 and setlogstop adds 1, giving 0-3 here.
        ' For example, hpwflag set with setlogstop 0 gives 2. LSextrpm, brc and the HoTT bit are
        ' applied later, before it is written to confline.
        Dim scm As Integer
        scm = 0         ' scm = special c-command
        If hpwflag <> 0 Then
            If setlogstop <> 0 Then
                scm = 3
            Else
                scm = 2
            End If
        Else
            If setlogstop <> 0 Then
                scm = 1
            Else
                scm = 0
            End If
        End If
        Dim scf As Integer
        scf = 0
        scf = (10 * HZR01.Value) + HZR001.Value        ' scf = special c-command (first line) ; extended telemetry

        ' With no external limit set, the mask is forced to 0 whatever the ext*c flags hold.
        If extt1 = 0 And extt2 = 0 And extt3 = 0 And extt4 = 0 And extt5 = 0 Then
            exttcomp = 0
        End If

        If extt1 = 0 Then
            ExtTemp1.Value = 0
            Voltage0.Value = 0
            Voltage00.Value = 0
            ext1c = False
            ET1gt.Checked = True
            ET1lt.Checked = False
        End If

        If extt2 = 0 Then
            ExtTemp2.Value = 0
            ext2c = False
            ET2gt.Checked = True
            ET2lt.Checked = False
        End If

        If extt3 = 0 Then
            ExtTemp3.Value = 0
            ext3c = False
            ET3gt.Checked = True
            ET3lt.Checked = False
        End If

        If extt4 = 0 Then
            ExtTemp4.Value = 0
            ext4c = False
            ET4gt.Checked = True
            ET4lt.Checked = False
        End If

        If extt5 = 0 Then
            ExtTemp5.Value = 0
            ext5c = False
            ET5gt.Checked = True
            ET5lt.Checked = False
        End If

        Dim pcflag As Integer      ' device mode or logger mode
        pcflag = 0
        If TWIbus = True Then       ' i2c bus on external port used as interface on PC
            pcflag = 1
        End If

        ' stsen codes the tempsensor string: analog 1, digital 2, Pitot 3, BID 4, Voltage 9,
        ' Volt+digiTmp 10. Any other value, including "none", leaves 0.
        Dim stsen As Integer       ' external sensor mode
        stsen = 0
        If tempsensor = "analog" Then
            stsen = 1
        End If

        If tempsensor = "Voltage" Then
            stsen = 9
        End If

        If tempsensor = "Volt+digiTmp" Then
            stsen = 10
        End If


        If tempsensor = "digital" Then
            stsen = 2
        End If

        If tempsensor = "Pitot" Then
            stsen = 3
        End If
        If tempsensor = "BID" Then
            stsen = 4
        End If

        ' stsenr stays 0 unless PPR > 0. Then it is 2 for rpmSENSEtype 2, otherwise 1. A "Voltage"
        ' sensor first forces rpmSENSEtype to 1, a change to the field that persists after this
        ' call.
        Dim stsenr As Integer
        stsenr = 0
        If PPR > 0 Then
            If tempsensor = "Voltage" Then
                rpmSENSEtype = 1
            End If
            If rpmSENSEtype = 2 Then
                stsenr = 2
            Else
                stsenr = 1
            End If
        End If

        ' sdev codes COMuse: 0 livestream, 1 either JETI value, 2 MPX, 3 Unidisplay, 5 HoTTv4, 6
        ' S.BUS2, 7 JR. For "-" it is 4 when jlogtype is 2330, and 9 otherwise. Any value not
        ' listed also stays 9.
        Dim sdev As Integer
        sdev = 9
        If COMuse = "-" Then
            If jlogtype = 2330 Then
                sdev = 4
            Else
                sdev = 9
            End If
        End If
        If COMuse = "OF livestream" Then
            sdev = 0
        End If
        If COMuse = "JETI v1" Or COMuse = "JETI EX" Then
            sdev = 1
        End If
        If COMuse = "MPX" Then
            sdev = 2
        End If
        If COMuse = "Unidisplay" Then
            sdev = 3
        End If
        If COMuse = "HoTTv4" Then
            sdev = 5
        End If
        If COMuse = "S.BUS2" Then
            sdev = 6
        End If
        If COMuse = "JR" Then
            sdev = 7
        End If

        ' The HV²BEC sensor adds 16 on top of the port code; for example, MPX gives 18.
        If tempsensor = "HV²BEC" Then
            sdev = sdev + 16
        End If

        ' The pole number carries two flag bits: BL adds 128, otherwise motor adds 64. For
        ' example, rpmpolenumber 14 with BL gives 142. With both set, only 128 is added.
        Dim rpmpolenumberFD As Integer
        rpmpolenumberFD = rpmpolenumber

        If BL = True Then
            rpmpolenumberFD = rpmpolenumberFD + 128
        Else
            If motor = True Then
                rpmpolenumberFD = rpmpolenumberFD + 64
            End If
        End If

        ' LSextrpm is added to the scm flags; for example, scm 2 plus LSextrpm 4 gives 6.
        scm = scm + LSextrpm

        ' For jlogtype 127 or 1278, the alarm output is derived from the limits. Any limit set
        ' gives a low-active switched line, and none set clears it, but only when lmode is not 2.
        ' lmode 2 always clears it, whatever the limits are.
        If jlogtype = 127 Or jlogtype = 1278 Then     ' for 129/B850C52
            If ubecdipflag Or capalim > 0 Or voltagelimit0 > 0 Or voltagelimit1 > 0 Or TPAlimit > 0 Then    ' alarm = low-active
                If lmode <> 2 Then      ' change line type always to low-active for alarm output if logging speed is not lLV-SLOW (which is OF-FLV) 
                    alarmlin = 1          ' for "ubec tiefpass" with capalim=capacity limit, mosfet temppreflag=NTC-prewarn, temp= NTC-limit 
                    outalarm = 1
                    AlarmLines.Value = 1
                    JLog1Tx.Text = "switched alarm line, low-active"
                End If
            Else
                If lmode <> 2 Then     ' for "ubec tiefpass" with capalim=capacity limit, mosfet temppreflag=NTC-prewarn, temp= NTC-limit 
                    alarmlin = 0
                    outalarm = 0
                    AlarmLines.Value = 0
                    JLog1Tx.Text = "live stream output 9600 baud (FTDI)"
                End If
            End If
            ' This runs after the block above, so for lmode 2 the alarm fields always end at 0.
            If lmode = 2 Then
                alarmlin = 0
                outalarm = 0
                AlarmLines.Value = 0
                JLog1Tx.Text = "unused"     ' per default = priority based, low-active line type, only live-stream
            End If
        End If

        ' When the ImotCal control is visible, smodeline is combined into smode with a bitwise Or;
        ' otherwise smode is sent as is.
        Dim smodedef As Integer
        If ImotCal.Visible = True Then
            smodedef = smodeline Or smode
        Else
            smodedef = smode
        End If

        ' For CT 3 and 4, BaseLog is checked only when baud is exactly 1, and unchecked for 0 or
        ' anything above 1.
        If CT = 3 Or CT = 4 Then
            If baud = 0 Then
                BaseLog.Checked = False
            End If
            If baud = 1 Then
                BaseLog.Checked = True
            End If
            If baud > 1 Then
                BaseLog.Checked = False
            End If
        End If

        scm = scm + brc

        ' showphold is written as the CT field in every layout except the CT 99 ones.
        Dim showphold As Integer      ' copy usepushkey, so that we can switch it for pitot or Ubat devices with PP=1, always set PP=0 as this allows ext. push key operation
        showphold = CT

        ' usepushkey = 0 : ext push key function muss be on PP = 0 : (push = log o on)
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) And tempsensor = "Pitot" Then
            ' For Pitot sensors on the listed CT values, pcflag replaces the TWIbus value. Bridge
            ' off with range off gives 5, bridge off with range on gives 6, bridge on with range
            ' off gives 7, and both on gives 8.
            showphold = CT
            If PitotBridge.Checked = False Then
                If PitotRange.Checked = False Then
                    pcflag = 5
                Else
                    pcflag = 6
                End If
            Else
                If PitotRange.Checked = False Then
                    pcflag = 7
                Else
                    pcflag = 8
                End If

            End If
        End If

        ' Sets or clears the bit of value 8. And 247 also drops any bit at or above 256, so scm 10
        ' without HoTT becomes 2.
        If HoTT = True Then
            scm = scm Or 8       ' 8 = HoTT unschalten falls HW timer nicht mehr im logger
        Else
            scm = scm And 247
        End If

        Dim scf2 As Integer
        scf2 = 0   ' reserved
        ' extetelem starts from lmode; IMC adds 128 and BID adds 64. For example, lmode 2 with
        ' both set gives 194.
        Dim extetelem As Integer
        extetelem = lmode
        If IMC = True Then
            extetelem = extetelem + 128
        End If
        If BID = True Then
            extetelem = extetelem + 64
        End If
        ' For these CT values, bit 32 follows mAhpw. The And 32 tests add or remove it only when
        ' needed, so a value already holding 32 is not changed twice.
        If CT = 60 Or CT = 71 Or CT = 160 Or CT = 171 Or CT = 90 Or CT = 91 Then       ' only for UBEC modules 01,03
            If mAhpw = True Then    ' add 32 to extetelem
                If (extetelem And 32) = 0 Then
                    extetelem = extetelem + 32
                End If
            End If
            If mAhpw = False Then    ' don't add 32 to extetelem
                If (extetelem And 32) <> 0 Then
                    extetelem = extetelem - 32
                End If
            End If
        End If

        ' Without gear, the fifth field is 2 and fields 8-10 are fixed at 10, 10 and 0. The CT 99
        ' layout has 47 fields, ending with pcflagval.
        If usegear = False Then
            If CT = 99 Then    ' send first line according to JLog2024 and JLogfamily
                confline = baud.ToString _
                    + "," + smodedef.ToString _
                    + "," + extetelem.ToString _
                    + "," + npoles.ToString _
                    + ",2" _
                    + "," + ratiovalI.ToString _
                    + "," + ratiovalF.ToString _
                    + ",10,10,0" _
                    + "," + scm.ToString _
                    + "," + logreset.ToString _
                    + "," + capalim.ToString _
                    + "," + voltagelimit0.ToString _
                    + "," + voltagelimit1.ToString _
                    + "," + TPAlimit.ToString _
                    + "," + ubecdipflag.ToString _
                    & "," & extt1 _
                    & "," & extt2 _
                    & "," & extt3 _
                    & "," & extt4 _
                    & "," & extt5 _
                    & "," & exttcomp.ToString _
                    & "," & outalarm _
                    & "," & stsen _
                    & "," & pcflag _
                    & "," & sdev _
                    & "," & stsenr _
                    & "," & PPR _
                    & "," & rpmpolenumberFD _
                    & "," & mpxubatval _
                    & "," & mpximotval _
                    & "," & mpxrpmuval _
                    & "," & mpxtpaval _
                    & "," & mpxcapaval _
                    & "," & mpxubecval _
                    & "," & mpxibecval _
                    & "," & mpxerpmval _
                    & "," & mpxt1val _
                    & "," & mpxt2val _
                    & "," & mpxt3val _
                    & "," & mpxt4val _
                    & "," & mpxt5val _
                    & "," & mpxthrval _
                    & "," & mpxpwmval _
                    & "," & mpxrpmmval _
                    & "," & pcflagval.ToString

            Else
                If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 101 Or CT = 102 Or CT = 103 Then
                    confline = baud.ToString _
                        + "," + smodedef.ToString _
                        + "," + extetelem.ToString _
                        + "," + npoles.ToString _
                        + ",2" _
                        + "," + ratiovalI.ToString _
                        + "," + ratiovalF.ToString _
                        + ",10,10,0" _
                        + "," + scm.ToString _
                        + "," + logreset.ToString _
                        + "," + capalim.ToString _
                        + "," + voltagelimit0.ToString _
                        + "," + voltagelimit1.ToString _
                        + "," + TPAlimit.ToString _
                        + "," + ubecdipflag.ToString _
                        & "," & extt1 _
                        & "," & extt2 _
                        & "," & extt3 _
                        & "," & extt4 _
                        & "," & extt5 _
                        & "," & exttcomp.ToString _
                        & "," & outalarm _
                        & "," & stsen _
                        & "," & pcflag _
                        & "," & sdev _
                        & "," & stsenr _
                        & "," & PPR _
                        & "," & rpmpolenumberFD _
                        & "," & mpxubatval _
                        & "," & mpximotval _
                        & "," & mpxrpmuval _
                        & "," & mpxtpaval _
                        & "," & mpxcapaval _
                        & "," & mpxubecval _
                        & "," & mpxibecval _
                        & "," & mpxerpmval _
                        & "," & mpxt1val _
                        & "," & mpxt2val _
                        & "," & mpxt3val _
                        & "," & mpxt4val _
                        & "," & mpxt5val _
                        & "," & mpxthrval _
                        & "," & mpxpwmval _
                        & "," & mpxrpmmval _
                        & "," & pcflagval.ToString _
                        & "," & showphold.ToString _
                        & "," & minspeedval.ToString _
                        & "," & maxspeedval.ToString
                Else
                    ' Any other CT adds only showphold, for 48 fields.
                    confline = baud.ToString _
                        + "," + smodedef.ToString _
                        + "," + extetelem.ToString _
                        + "," + npoles.ToString _
                        + ",2" _
                        + "," + ratiovalI.ToString _
                        + "," + ratiovalF.ToString _
                        + ",10,10,0" _
                        + "," + scm.ToString _
                        + "," + logreset.ToString _
                        + "," + capalim.ToString _
                        + "," + voltagelimit0.ToString _
                        + "," + voltagelimit1.ToString _
                        + "," + TPAlimit.ToString _
                        + "," + ubecdipflag.ToString _
                        & "," & extt1 _
                        & "," & extt2 _
                        & "," & extt3 _
                        & "," & extt4 _
                        & "," & extt5 _
                        & "," & exttcomp.ToString _
                        & "," & outalarm _
                        & "," & stsen _
                        & "," & pcflag _
                        & "," & sdev _
                        & "," & stsenr _
                        & "," & PPR _
                        & "," & rpmpolenumberFD _
                        & "," & mpxubatval _
                        & "," & mpximotval _
                        & "," & mpxrpmuval _
                        & "," & mpxtpaval _
                        & "," & mpxcapaval _
                        & "," & mpxubecval _
                        & "," & mpxibecval _
                        & "," & mpxerpmval _
                        & "," & mpxt1val _
                        & "," & mpxt2val _
                        & "," & mpxt3val _
                        & "," & mpxt4val _
                        & "," & mpxt5val _
                        & "," & mpxthrval _
                        & "," & mpxpwmval _
                        & "," & mpxrpmmval _
                        & "," & pcflagval.ToString _
                        & "," & showphold.ToString
                End If
            End If
            '------------------------------------------------------------------------------   usegear=false end
        Else    ' usegear = true
            ' With gear and scf 0, the fifth field is 0. The pinion and gear tooth counts fill
            ' fields 8 and 9, and field 10 is 0. The field counts per CT group stay 47, 50 and 48.
            If scf = 0 Then
                If CT = 99 Then    ' send first line according to JLog2024 and JLogfamily
                    confline = baud.ToString _
                        + "," + smodedef.ToString _
                        + "," + extetelem.ToString _
                        + "," + npoles.ToString _
                        + ",0" _
                        + "," + ratiovalI.ToString _
                        + "," + ratiovalF.ToString _
                        + "," + tpinion.ToString _
                        + "," + tgear.ToString _
                        + ",0" _
                        + "," + scm.ToString _
                        + "," + logreset.ToString _
                        + "," + capalim.ToString _
                        + "," + voltagelimit0.ToString _
                        + "," + voltagelimit1.ToString _
                        + "," + TPAlimit.ToString _
                        + "," + ubecdipflag.ToString _
                        & "," & extt1 _
                        & "," & extt2 _
                        & "," & extt3 _
                        & "," & extt4 _
                        & "," & extt5 _
                        & "," & exttcomp.ToString _
                        & "," & outalarm _
                        & "," & stsen _
                        & "," & pcflag _
                        & "," & sdev _
                        & "," & stsenr _
                        & "," & PPR _
                        & "," & rpmpolenumberFD _
                        & "," & mpxubatval _
                        & "," & mpximotval _
                        & "," & mpxrpmuval _
                        & "," & mpxtpaval _
                        & "," & mpxcapaval _
                        & "," & mpxubecval _
                        & "," & mpxibecval _
                        & "," & mpxerpmval _
                        & "," & mpxt1val _
                        & "," & mpxt2val _
                        & "," & mpxt3val _
                        & "," & mpxt4val _
                        & "," & mpxt5val _
                        & "," & mpxthrval _
                        & "," & mpxpwmval _
                        & "," & mpxrpmmval _
                        & "," & pcflagval.ToString

                Else
                    If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 101 Or CT = 102 Or CT = 103 Then
                        confline = baud.ToString _
                            + "," + smodedef.ToString _
                            + "," + extetelem.ToString _
                            + "," + npoles.ToString _
                            + ",0" _
                            + "," + ratiovalI.ToString _
                            + "," + ratiovalF.ToString _
                            + "," + tpinion.ToString _
                            + "," + tgear.ToString _
                            + ",0" _
                            + "," + scm.ToString _
                            + "," + logreset.ToString _
                            + "," + capalim.ToString _
                            + "," + voltagelimit0.ToString _
                            + "," + voltagelimit1.ToString _
                            + "," + TPAlimit.ToString _
                            + "," + ubecdipflag.ToString _
                            & "," & extt1 _
                            & "," & extt2 _
                            & "," & extt3 _
                            & "," & extt4 _
                            & "," & extt5 _
                            & "," & exttcomp.ToString _
                            & "," & outalarm _
                            & "," & stsen _
                            & "," & pcflag _
                            & "," & sdev _
                            & "," & stsenr _
                            & "," & PPR _
                            & "," & rpmpolenumberFD _
                            & "," & mpxubatval _
                            & "," & mpximotval _
                            & "," & mpxrpmuval _
                            & "," & mpxtpaval _
                            & "," & mpxcapaval _
                            & "," & mpxubecval _
                            & "," & mpxibecval _
                            & "," & mpxerpmval _
                            & "," & mpxt1val _
                            & "," & mpxt2val _
                            & "," & mpxt3val _
                            & "," & mpxt4val _
                            & "," & mpxt5val _
                            & "," & mpxthrval _
                            & "," & mpxpwmval _
                            & "," & mpxrpmmval _
                            & "," & pcflagval.ToString _
                            & "," & showphold.ToString _
                            & "," & minspeedval.ToString _
                            & "," & maxspeedval.ToString

                    Else
                        ' Any other CT in the gear layout with scf 0 ends with showphold.
                        confline = baud.ToString _
                            + "," + smodedef.ToString _
                            + "," + extetelem.ToString _
                            + "," + npoles.ToString _
                            + ",0" _
                            + "," + ratiovalI.ToString _
                            + "," + ratiovalF.ToString _
                            + "," + tpinion.ToString _
                            + "," + tgear.ToString _
                            + ",0" _
                            + "," + scm.ToString _
                            + "," + logreset.ToString _
                            + "," + capalim.ToString _
                            + "," + voltagelimit0.ToString _
                            + "," + voltagelimit1.ToString _
                            + "," + TPAlimit.ToString _
                            + "," + ubecdipflag.ToString _
                            & "," & extt1 _
                            & "," & extt2 _
                            & "," & extt3 _
                            & "," & extt4 _
                            & "," & extt5 _
                            & "," & exttcomp.ToString _
                            & "," & outalarm _
                            & "," & stsen _
                            & "," & pcflag _
                            & "," & sdev _
                            & "," & stsenr _
                            & "," & PPR _
                            & "," & rpmpolenumberFD _
                            & "," & mpxubatval _
                            & "," & mpximotval _
                            & "," & mpxrpmuval _
                            & "," & mpxtpaval _
                            & "," & mpxcapaval _
                            & "," & mpxubecval _
                            & "," & mpxibecval _
                            & "," & mpxerpmval _
                            & "," & mpxt1val _
                            & "," & mpxt2val _
                            & "," & mpxt3val _
                            & "," & mpxt4val _
                            & "," & mpxt5val _
                            & "," & mpxthrval _
                            & "," & mpxpwmval _
                            & "," & mpxrpmmval _
                            & "," & pcflagval.ToString _
                            & "," & showphold.ToString
                    End If
                End If
            Else   ' scf <> 0
                ' With gear and a non-zero scf, the fifth field is 1 and scf is sent in field 10
                ' in place of the 0. The field order and counts stay the same.
                If CT = 99 Then    ' send first line according to JLog2024 and JLogfamily
                    confline = baud.ToString _
                        + "," + smodedef.ToString _
                        + "," + extetelem.ToString _
                        + "," + npoles.ToString _
                        + ",1" _
                        + "," + ratiovalI.ToString _
                        + "," + ratiovalF.ToString _
                        + "," + tpinion.ToString _
                        + "," + tgear.ToString _
                        + "," + scf.ToString _
                        + "," + scm.ToString _
                        + "," + logreset.ToString _
                        + "," + capalim.ToString _
                        + "," + voltagelimit0.ToString _
                        + "," + voltagelimit1.ToString _
                        + "," + TPAlimit.ToString _
                        + "," + ubecdipflag.ToString _
                        & "," & extt1 _
                        & "," & extt2 _
                        & "," & extt3 _
                        & "," & extt4 _
                        & "," & extt5 _
                        & "," & exttcomp.ToString _
                        & "," & outalarm _
                        & "," & stsen _
                        & "," & pcflag _
                        & "," & sdev _
                        & "," & stsenr _
                        & "," & PPR _
                        & "," & rpmpolenumberFD _
                        & "," & mpxubatval _
                        & "," & mpximotval _
                        & "," & mpxrpmuval _
                        & "," & mpxtpaval _
                        & "," & mpxcapaval _
                        & "," & mpxubecval _
                        & "," & mpxibecval _
                        & "," & mpxerpmval _
                        & "," & mpxt1val _
                        & "," & mpxt2val _
                        & "," & mpxt3val _
                        & "," & mpxt4val _
                        & "," & mpxt5val _
                        & "," & mpxthrval _
                        & "," & mpxpwmval _
                        & "," & mpxrpmmval _
                        & "," & pcflagval.ToString


                Else
                    If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 101 Or CT = 102 Or CT = 103 Then
                        confline = baud.ToString _
                            + "," + smodedef.ToString _
                            + "," + extetelem.ToString _
                            + "," + npoles.ToString _
                            + ",1" _
                            + "," + ratiovalI.ToString _
                            + "," + ratiovalF.ToString _
                            + "," + tpinion.ToString _
                            + "," + tgear.ToString _
                            + "," + scf.ToString _
                            + "," + scm.ToString _
                            + "," + logreset.ToString _
                            + "," + capalim.ToString _
                            + "," + voltagelimit0.ToString _
                            + "," + voltagelimit1.ToString _
                            + "," + TPAlimit.ToString _
                            + "," + ubecdipflag.ToString _
                            & "," & extt1 _
                            & "," & extt2 _
                            & "," & extt3 _
                            & "," & extt4 _
                            & "," & extt5 _
                            & "," & exttcomp.ToString _
                            & "," & outalarm _
                            & "," & stsen _
                            & "," & pcflag _
                            & "," & sdev _
                            & "," & stsenr _
                            & "," & PPR _
                            & "," & rpmpolenumberFD _
                            & "," & mpxubatval _
                            & "," & mpximotval _
                            & "," & mpxrpmuval _
                            & "," & mpxtpaval _
                            & "," & mpxcapaval _
                            & "," & mpxubecval _
                            & "," & mpxibecval _
                            & "," & mpxerpmval _
                            & "," & mpxt1val _
                            & "," & mpxt2val _
                            & "," & mpxt3val _
                            & "," & mpxt4val _
                            & "," & mpxt5val _
                            & "," & mpxthrval _
                            & "," & mpxpwmval _
                            & "," & mpxrpmmval _
                            & "," & pcflagval.ToString _
                            & "," & showphold.ToString _
                            & "," & minspeedval.ToString _
                            & "," & maxspeedval.ToString
                    Else
                        ' Any other CT in this layout ends with showphold.
                        confline = baud.ToString _
                            + "," + smodedef.ToString _
                            + "," + extetelem.ToString _
                            + "," + npoles.ToString _
                            + ",1" _
                            + "," + ratiovalI.ToString _
                            + "," + ratiovalF.ToString _
                            + "," + tpinion.ToString _
                            + "," + tgear.ToString _
                            + "," + scf.ToString _
                            + "," + scm.ToString _
                            + "," + logreset.ToString _
                            + "," + capalim.ToString _
                            + "," + voltagelimit0.ToString _
                            + "," + voltagelimit1.ToString _
                            + "," + TPAlimit.ToString _
                            + "," + ubecdipflag.ToString _
                            & "," & extt1 _
                            & "," & extt2 _
                            & "," & extt3 _
                            & "," & extt4 _
                            & "," & extt5 _
                            & "," & exttcomp.ToString _
                            & "," & outalarm _
                            & "," & stsen _
                            & "," & pcflag _
                            & "," & sdev _
                            & "," & stsenr _
                            & "," & PPR _
                            & "," & rpmpolenumberFD _
                            & "," & mpxubatval _
                            & "," & mpximotval _
                            & "," & mpxrpmuval _
                            & "," & mpxtpaval _
                            & "," & mpxcapaval _
                            & "," & mpxubecval _
                            & "," & mpxibecval _
                            & "," & mpxerpmval _
                            & "," & mpxt1val _
                            & "," & mpxt2val _
                            & "," & mpxt3val _
                            & "," & mpxt4val _
                            & "," & mpxt5val _
                            & "," & mpxthrval _
                            & "," & mpxpwmval _
                            & "," & mpxrpmmval _
                            & "," & pcflagval.ToString _
                            & "," & showphold.ToString
                    End If
                End If
            End If
        End If
        ' Only the text chosen by the branches above is shown; confline itself stays set for other
        ' code to read.
        line.Text = confline

        ' The checkbox is checked only when ubecdipflag is exactly 1.
        If ubecdipflag = 1 Then
            UbecDip.Checked = True
        Else
            UbecDip.Checked = False
        End If

        ' For a jlogtype other than 0 and 999, with any alarm limit set and CACsaved false, the
        ' clear-alarms button turns red. It is never returned to another colour here.
        If jlogtype <> 999 And jlogtype <> 0 Then
            If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0 Then
                If CACsaved = False Then
                    ClearAlarms.BackColor = Color.Red
                End If
            End If
        End If

        If CT = 65 Or CT = 165 Or CT = 95 Or CT = 105 Then
            COMused.BackColor = Color.LightGray
        End If

        ' For CT 64, 74, 75, 164, 174, 175, 94 and 104, COMused is always green. For CT 65, 165,
        ' 95 and 105, it turns green only when Telemetry_reduced3 shows something other than "-".
        If (CT = 64 Or (CT = 65 And Telemetry_reduced3.Text <> "-") Or CT = 74 Or CT = 75 Or
         CT = 164 Or (CT = 165 And Telemetry_reduced3.Text <> "-") Or CT = 174 Or CT = 175 Or
         CT = 94 Or (CT = 95 And Telemetry_reduced3.Text <> "-") Or CT = 104 Or (CT = 105 And Telemetry_reduced3.Text <> "-")) Then
            COMused.BackColor = Color.LawnGreen
        End If

    End Sub


End Class
