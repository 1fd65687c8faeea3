' Loads a comma-separated configuration line into the form. readline calls readconfig and stops
' early if nothing was read. Otherwise it walks conflineRead character by character, collects each
' field in the tempstr buffer, and passes it by position (fieldno) to a Select Case that sets
' shared fields and form controls. Several fields depend on ones read earlier in the same pass:
' field 4 decides whether fields 5 to 9 are used, voltage limit 0 gates limit 1, and the telemetry
' use set by field 26 (COMuse) decides how field 46 is split. CT and jlogtype must already be set,
' so recognize_jlogtype runs before the loop, and ProcessHardwareConfig and showline run only
' after every field has been applied.
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.Win32

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses the configuration line into the UI. Each field is a decimal number converted by Val,
    ''' and many fields pack several settings into bits that the cases below split apart. Field
    ''' positions are fixed, so a field added to or dropped from the line shifts every later field
    ''' into the wrong case.
    ''' </summary>
    Private Sub readline()
        ' fieldno is the index of the field being collected, counted from 0; charpos is the write
        ' position inside tempstr for the current field.
        Dim fieldno, charpos As Integer
        ' hz, baudcorr, flagbits and tempoer are scratch values for fields 9, 10, 17 and 26.
        ' Because they are Integer, a division result stored in them is rounded to a whole number,
        ' and the digit splits below correct for that rounding.
        Dim hz, baudcorr, flagbits, tempoer As Integer
        fieldno = 0
        charpos = 0

        ' These controls stay hidden when nothing was read, because the early exit skips
        ' everything after it.
        BaudrateShow.Visible = False
        Label10.Visible = False
        Label74.Visible = False

        Panel16.Visible = False 'HW BEC overview
        Panel17.Visible = False
        ' These flags are reset before parsing so values from an earlier load do not carry over;
        ' field 10 decides hottdetected again.
        hottdetected = False
        jbcmsgshown = False
        readselect1 = True
        ' readconfig is expected to leave the line in conflineRead and set didread. When didread
        ' is False, the jump to the label at the end skips parsing and the hardware processing
        ' after the loop.
        readconfig()
        If didread = False Then GoTo schlussendlich
        ' jlogtype is tested in fields 0, 2, 10 and 46, so it has to be known before the loop
        ' starts.
        recognize_jlogtype()
        ' SerLog records that field 2 selected serial logging, so that choice can be applied again
        ' after ProcessHardwareConfig.
        Dim SerLog As Boolean = False

        ' Only a comma ends a field. The added trailing comma makes the last field get dispatched
        ' too; without it the final field would be collected but never applied.
        conflineRead = conflineRead & ","
        ' Example: "38400,1,..." places '3','8','4','0','0' into tempstr, and the comma that
        ' follows hands field 0 to the Select Case.
        For a = 0 To Len(conflineRead) - 1
            If conflineRead(a) <> "," Then
                tempstr(charpos) = conflineRead(a)
                charpos += 1
            Else
                ' charpos restarts for the next field; cleartempstr is called after each dispatch,
                ' before the next field is collected.
                charpos = 0
                Select Case fieldno
                    Case 0
                        ' Field 0 is the baud rate. 9600 is shown as JIVE, and 38400 shows CMT
                        ' only for jlogtype 999; any other value is shown as the number.
                        baud = Val(tempstr)

                        If baud = 9600 Then
                            Baudrate.Text = "JIVE"
                        ElseIf baud = 38400 And jlogtype = 999 Then
                            Baudrate.Text = "CMT"
                        Else
                            Baudrate.Text = CStr(baud)
                        End If
                    Case 1
                        ' Field 1: bit 0 picks NEWLOG or SEQLOG, bits 1 to 6 hold the motor
                        ' current calibration magnitude, and bit 7 holds its sign. Example: 139
                        ' (&H8B) gives smodeline &H8A and magnitude (&H8A And &H7E) >> 1 = 5; the
                        ' sign bit is set, so ImotCalVal = -5, and bit 0 = 1 gives SEQLOG.
                        smode = Val(tempstr)
                        smodeline = smode And &HFE
                        If smodeline > &H7F Then
                            ImotCalVal = (-1) * ((smodeline And &H7E) >> 1)
                        Else
                            ImotCalVal = (smodeline And &H7E) >> 1
                        End If
                        ImotCal.Value = ImotCalVal
                        ' smode is cut down to its lowest bit only after smodeline was taken from
                        ' the full value; swapping these steps would lose the calibration bits.
                        smode = smode And &H1
                        Select Case smode
                            Case 0
                                SYSmode.Text = "NEWLOG"
                            Case 1
                                SYSmode.Text = "SEQLOG"
                        End Select

                    Case 2
                        ' Field 2: the mask keeps bit 5 (mAh pre-warning) and the low nibble (log
                        ' mode); bit 4 and bits above 5 are dropped.
                        lmode = Val(tempstr) And &H2F
                        If (lmode And &H20) Then
                            mAhpw = True
                            mAhPreWarnButton.BackColor = Color.LightGreen
                            Label26.Text = "NominalCap"
                        Else
                            mAhpw = False
                            mAhPreWarnButton.BackColor = Color.Teal
                            Label26.Text = "CapMax"
                        End If

                        ' For CT values outside this list the pre-warning is turned off, whatever
                        ' bit 5 says.
                        If (CT <> 60) And (CT <> 71) And (CT <> 160) And (CT <> 171) And (CT <> 90) And (CT <> 91) Then
                            mAhpw = False
                            mAhPreWarnButton.BackColor = Color.Teal
                            Label26.Text = "CapMax"
                        End If

                        ' showline runs here with the pre-warning state just set, before the rest
                        ' of the line has been read.
                        showline()
                        lmode = lmode And &HF

                        ' For jlogtype 999 this sets SER first; a log mode of 0, 1, 2 or 8 then
                        ' overrides it.
                        If jlogtype = 999 Then LOGmode.Text = "(2) SER"

                        ' Values other than 0, 1, 2 and 8 leave LOGmode as it was, and only mode 2
                        ' sets SerLog. Example: 33 (&H21) turns the pre-warning on where CT allows
                        ' it and gives mode 1, CSV.
                        Select Case lmode
                            Case &H0
                                LOGmode.Text = "(0) OF/LV"
                            Case &H1
                                LOGmode.Text = "(1) CSV"
                            Case &H2
                                LOGmode.Text = "(2) SER"
                                SerLog = True
                            Case &H8
                                LOGmode.Text = "(8) JLV"
                        End Select

                    Case 3
                        ' Field 3 is the motor pole count, shown in two controls.
                        npoles = Val(tempstr)
                        Poles.Text = npoles.ToString
                        PoleDis.Text = npoles.ToString

                    Case 4
                        ' Field 4: 2 selects a direct ratio, and 1 or 0 select gear teeth. Any
                        ' other value leaves ratiotype unchanged, so fields 5 to 9 then follow
                        ' whatever type was set before.
                        If Val(tempstr) = 2 Then
                            ratiotype = 2
                            ratiobutton.Checked = True
                            usegear = False
                        End If
                        If Val(tempstr) = 1 Then
                            ratiotype = 1
                            gearbutton.Checked = True
                            usegear = True
                        End If
                        If Val(tempstr) = 0 Then
                            ratiotype = 0
                            gearbutton.Checked = True
                            usegear = True
                        End If
                    Case 5
                        ' Field 5 is the integer part of the direct ratio and is used only for
                        ' ratio type 2.
                        If ratiotype = 2 Then
                            ratiovalI = Val(tempstr)
                            r1v = ratiovalI
                            R1.Value = r1v
                        End If
                    Case 6
                        If ratiotype = 2 Then
                            ' Field 6 holds the two decimal digits of the ratio, which are split
                            ' into tenths and hundredths.
                            ratiovalF = Val(tempstr)
                            ' Dividing by 10 yields a fraction. If r01v rounds it up, the check
                            ' that follows steps it back by one. Example: 47 → 4.7 → 5; 50 > 47,
                            ' so r01v becomes 4 and r001v = 47 - 40 = 7.
                            r01v = ratiovalF / 10
                            If r01v * 10 > ratiovalF Then r01v = r01v - 1
                            r001v = ratiovalF - (r01v * 10)
                            ' The justreading_ flags are 1 only while the controls are being
                            ' assigned and return to 0 right after, so anything that reads them
                            ' while these values change sees 1 only during this load.
                            justreading_r01v = 1
                            justreading_r001v = 1
                            R01.Value = r01v
                            R001.Value = r001v
                            justreading_r01v = 0
                            justreading_r001v = 0
                        End If
                    Case 7
                        If ratiotype < 2 Then
                            ' Fields 7 and 8 are the pinion and main gear teeth, used for ratio
                            ' types 0 and 1.
                            tpinion = Val(tempstr)
                            justreading_tpinion = 1
                            Pinion.Value = tpinion
                            justreading_tpinion = 0
                        End If
                    Case 8
                        If ratiotype < 2 Then
                            tgear = Val(tempstr)
                            justreading_tgear = 1
                            Maingear.Value = tgear
                            justreading_tgear = 0
                        End If
                    Case 9
                        If ratiotype = 1 Then
                            ' Field 9 is split into two digit controls using its decimal text. 0
                            ' gives 0 and 0; 1 to 9 give 0 and the value; 10 or more give the
                            ' first two digits, so 37 gives 3 and 7, and 123 gives 1 and 2.
                            hz = Val(tempstr)
                            justreading_hzr01val = 1
                            justreading_hzr001val = 1
                            If hz = 0 Then
                                HZR01.Value = 0
                                HZR001.Value = 0
                            ElseIf hz < 10 Then
                                HZR01.Value = 0
                                HZR001.Value = hz
                            Else
                                HZR01.Value = CInt(hz.ToString.Substring(0, 1))
                                HZR001.Value = CInt(hz.ToString.Substring(1, 1))
                            End If
                        Else
                            ' For ratio types other than 1, both digit controls are set to zero.
                            HZR01.Value = 0
                            HZR001.Value = 0
                        End If
                        ' These flags are lowered on both paths, although only the ratio type 1
                        ' path raises them.
                        justreading_hzr01val = 0
                        justreading_hzr001val = 0
                    Case 10
                        ' Field 10 packs two values. Bits 0–2 hold flags, and the high nibble
                        ' holds a signed correction: bit 7 is the sign, bits 4–6 the magnitude.
                        ' Example: &HB5 gives flagbits = 5 and baudcorr = -3.
                        flagbits = Val(tempstr) And &H7
                        ' The &HF0 mask leaves the correction shifted up by four bits. The sign
                        ' bit is removed before the division by &H10 brings the magnitude down to
                        ' 0 to 7, and the sign is applied afterwards.
                        baudcorr = Val(tempstr) And &HF0
                        If (Val(tempstr) And &HF0) >= &H80 Then baudcorr = baudcorr - &H80
                        baudcorr = baudcorr / &H10
                        If (Val(tempstr) And &HF0) >= &H80 Then baudcorr = baudcorr * (-1)
                        BaudrateCorr.Value = baudcorr

                        ' Bit 1 of the field sets HPW.
                        If flagbits And &H2 Then
                            HPW.Checked = True
                        Else
                            HPW.Checked = False
                        End If

                        'hier das nicht anpassen:
                        If jlogtype <> 124 And jlogtype <> 127 And jlogtype <> 1278 And jlogtype <> 999 Then

                            ' Bit 2 sets the external rpm option and is also kept in LSextrpm as
                            ' &H4 or 0.
                            If flagbits And &H4 Then
                                extRPMaffecting.Checked = True
                                LSextrpm = &H4
                            Else
                                extRPMaffecting.Checked = False
                                LSextrpm = &H0
                            End If

                            ' Only the listed combinations change LogStop. flagbits 6 matches neither
                            ' list, so the box keeps its previous state.
                            If flagbits = 1 Or flagbits = 3 Or flagbits = 5 Or flagbits = 7 Then LogStop.Checked = True
                            ' The values 0, 2 and 4 clear LogStop and also clear and disable the
                            ' external rpm option.
                            If flagbits = 0 Or flagbits = 2 Or flagbits = 4 Then
                                LogStop.Checked = False
                                extRPMaffecting.Checked = False
                                extRPMaffecting.Enabled = False
                            End If
                        Else
                            ' For jlogtype 124, 127, 1278 and 999 only bits 0 and 1 matter: 1 and
                            ' 3 check LogStop, 0 and 2 clear it, and 4 to 7 leave it as it was.
                            If flagbits = 1 Or flagbits = 3 Then LogStop.Checked = True
                            If flagbits = 0 Or flagbits = 2 Then LogStop.Checked = False
                        End If

                        hottdetected = False
                        ' hottdetected is recomputed from CT alone; a matching type shows and
                        ' enables the HoTT switch.
                        If CT = 62 Or CT = 72 Or CT = 81 Or CT = 162 Or CT = 172 Or CT = 92 Then hottdetected = True
                        ' A HoTT type offers the HoTT switch; the 8 in the field is its state.
                        HoTTbutton.Visible = hottdetected
                        HoTTbutton.Enabled = hottdetected
                        ' The HoTT state comes from bit 3 of the raw field, not from flagbits,
                        ' which keeps only bits 0 to 2. Example: &HB5 has bit 3 clear, so HoTTOFF
                        ' runs.
                        If Val(tempstr) And &H8 Then HoTTON() Else HoTTOFF()
                    Case 11
                        ' Field 11: any nonzero value checks Reset.
                        logreset = Val(tempstr)
                        If logreset <> 0 Then
                            Reset.Checked = True
                        Else
                            Reset.Checked = False
                        End If
                    Case 12
                        ' Fields 12 and 13, the capacity limit and the first voltage limit, are
                        ' copied straight into their controls.
                        capalim = Val(tempstr)
                        CapaLimit.Value = capalim
                    Case 13
                        voltagelimit0 = Val(tempstr)
                        VolLimit0.Value = voltagelimit0
                    Case 14
                        voltagelimit1 = Val(tempstr)
                        ' Field 13 is dispatched before field 14 in the same pass, so a first
                        ' limit of zero forces the second limit to zero as well.
                        If voltagelimit0 = 0 Then voltagelimit1 = 0
                        VolLimit1.Value = voltagelimit1
                    Case 15
                        TPAlimit = Val(tempstr)
                        tempPAlimit.Value = TPAlimit
                    Case 16
                        ' Field 16: only exactly 1 checks UbecDip; any other value clears it.
                        ubecdipflag = Val(tempstr)
                        If ubecdipflag = 1 Then
                            UbecDip.Checked = True
                        Else
                            UbecDip.Checked = False
                        End If
                    Case 17
                        ' Field 17 is also shown split into tens and units. tempoer is Integer, so
                        ' the division rounds: 47 gives 4.7 → 5, the check sees 50 > 47 and steps
                        ' back to 4, and the units text is 47 - 40 = 7. 45 gives 4.5, which rounds
                        ' to the even 4 and needs no correction.
                        ExtTemp1.Value = Val(tempstr)
                        tempoer = ExtTemp1.Value / 10
                        If 10 * tempoer > ExtTemp1.Value Then tempoer = tempoer - 1
                        Voltage0.Text = tempoer.ToString
                        Voltage00.Text = (ExtTemp1.Value - (tempoer * 10)).ToString
                    Case 18
                        ' Fields 18 to 21 go straight into the remaining temperature controls.
                        ExtTemp2.Value = Val(tempstr)
                    Case 19
                        ExtTemp3.Value = Val(tempstr)
                    Case 20
                        ExtTemp4.Value = Val(tempstr)
                    Case 21
                        ExtTemp5.Value = Val(tempstr)
                    Case 22
                        ' Field 22: bits 0 to 4 each check one ET box. Example: 5 checks ET1lt and
                        ' ET3lt and clears the other three.
                        exttcomp = Val(tempstr)
                        If exttcomp And &H1 Then
                            ET1lt.Checked = True
                        Else
                            ET1lt.Checked = False
                        End If
                        If exttcomp And &H2 Then
                            ET2lt.Checked = True
                        Else
                            ET2lt.Checked = False
                        End If
                        If exttcomp And &H4 Then
                            ET3lt.Checked = True
                        Else
                            ET3lt.Checked = False
                        End If
                        If exttcomp And &H8 Then
                            ET4lt.Checked = True
                        Else
                            ET4lt.Checked = False
                        End If
                        If exttcomp And &H10 Then
                            ET5lt.Checked = True
                        Else
                            ET5lt.Checked = False
                        End If

                    Case 23
                        ' Field 23: 1 and 3 both give one alarm line, and values above 3 leave
                        ' AlarmLines unchanged.
                        outalarm = Val(tempstr)
                        Select Case outalarm
                            Case 0
                                AlarmLines.Value = 0
                            Case 1, 3
                                AlarmLines.Value = 1
                            Case 2
                                AlarmLines.Value = 2
                        End Select
                    Case 24
                        ' Field 24 names the external sensor type; values not listed here (5 to 8,
                        ' and above 10) leave both texts unchanged.
                        If Val(tempstr) = 0 Then
                            ExtTempSensors.Text = "none"
                            ExtTempSensors_reduced.Text = "none"
                        End If
                        If Val(tempstr) = 1 Then
                            ExtTempSensors.Text = "analog"
                            ExtTempSensors_reduced.Text = "analog"
                        End If
                        If Val(tempstr) = 9 Then
                            ExtTempSensors.Text = "Voltage"
                            ExtTempSensors_reduced.Text = "Voltage"
                        End If
                        If Val(tempstr) = 10 Then
                            ExtTempSensors.Text = "Volt+digiTmp"
                            ExtTempSensors_reduced.Text = "Volt+digiTmp"
                        End If

                        If Val(tempstr) = 2 Then
                            ExtTempSensors.Text = "digital"
                            ExtTempSensors_reduced.Text = "digital"
                        End If
                        If Val(tempstr) = 3 Then
                            ExtTempSensors.Text = "Pitot"
                            ExtTempSensors_reduced.Text = "Pitot"
                        End If
                        If Val(tempstr) = 4 Then
                            ExtTempSensors.Text = "BID"
                            ExtTempSensors_reduced.Text = "BID"
                        End If
                    Case 25
                        ' Field 25: zero shows BID when BID is set and none otherwise, and any
                        ' nonzero value shows present.
                        If Val(tempstr) = 0 Then
                            If BID Then
                                SubDevices.Text = "BID"
                            ElseIf Val(tempstr) = 16 Or Val(tempstr) = 17 Then
                                SubDevices.Text = "HTS-SS"
                            Else
                                SubDevices.Text = "none"
                            End If
                        Else
                            SubDevices.Text = "present"
                        End If
                        ' Values 5 to 8 carry two Pitot flags in the value minus 5: bit 0 sets
                        ' range and bit 1 sets bridge, so 8 checks both. Values 9 to 15 pass this
                        ' test but match no case, so both boxes stay as they were.
                        If Val(tempstr) > 4 And Val(tempstr) < 16 Then
                            Select Case Val(tempstr) - 5
                                Case 0
                                    PitotRange.Checked = False
                                    PitotBridge.Checked = False
                                Case 1
                                    PitotRange.Checked = True
                                    PitotBridge.Checked = False
                                Case 2
                                    PitotRange.Checked = False
                                    PitotBridge.Checked = True
                                Case 3
                                    PitotRange.Checked = True
                                    PitotBridge.Checked = True
                            End Select
                        End If
                    Case 26
                        ' Field 26: the raw value is kept in rememberedCOMuse. A value of 16 or
                        ' more marks HV²BEC, and the remainder is the telemetry code.
                        readselect2 = True
                        rememberedCOMuse = Val(tempstr)
                        tempoer = Val(tempstr)
                        If tempoer >= 16 Then
                            tempoer = tempoer - 16
                            ExtTempSensors.Text = "HV²BEC"
                            ExtTempSensors_reduced.Text = "none"
                        End If

                        ' Each telemetry code applies only for the CT values in its list. A code
                        ' with a non-matching CT, or a code with no branch here, leaves COMuse and
                        ' the texts as they were. Example: 21 gives HV²BEC and then code 5, which
                        ' sets HoTTv4 only if CT is 62, 162, 72, 172, 92, 102 or 81.
                        If tempoer = 0 Then
                            telemetryHoTT.Text = "OF livestream"
                            Telemetry_reduced.Text = "OF livestream"
                            Telemetry_reduced_CC.Text = "OF livestream"
                            Telemetry_reduced2.Text = "OF livestream"
                            telemetry_JTX.Text = "OF livestream"
                            telemetry_JTX_CC.Text = "OF livestream"
                            Telemetry.Text = "OF livestream"
                            Telemetry_CC.Text = "OF livestream"
                            Telemetry_Jbase.Text = "OF livestream"
                            telemetry_JR.Text = "OF livestream"
                            telemetry_JR_CC.Text = "OF livestream"
                            COMuse = "OF livestream"
                        End If
                        If (tempoer = 1 And (CT = 66 Or CT = 166 Or CT = 76 Or CT = 176 Or CT = 96 Or CT = 106 Or CT = 81 Or CT = 82 Or CT = 65 Or CT = 165 Or CT = 95 Or CT = 105)) Then
                            telemetryHoTT.Text = "JETI v1"
                            Telemetry_reduced.Text = "JETI v1"
                            Telemetry_reduced_CC.Text = "JETI v1"
                            Telemetry_reduced2.Text = "JETI v1"
                            telemetry_JTX.Text = "JETI v1"
                            telemetry_JTX_CC.Text = "JETI v1"
                            Telemetry.Text = "JETI v1"
                            Telemetry_CC.Text = "JETI v1"
                            Telemetry_Jbase.Text = "JETI v1"
                            telemetry_JR.Text = "JETI v1"
                            telemetry_JR_CC.Text = "JETI v1"
                            COMuse = "JETI v1"
                        End If
                        ' Code 1 splits by CT, and the two lists share no value: a device gets
                        ' either JETI v1 on every text or JETI EX on Telemetry and Telemetry_CC
                        ' only.
                        If (tempoer = 1 And (CT = 61 Or CT = 71 Or CT = 161 Or CT = 171 Or CT = 91 Or CT = 101)) Then
                            Telemetry.Text = "JETI EX"
                            Telemetry_CC.Text = "JETI EX"
                            COMuse = "JETI EX"
                        End If
                        If tempoer = 2 And (CT = 66 Or CT = 166 Or CT = 76 Or CT = 176 Or CT = 96 Or CT = 106 Or CT = 81 Or CT = 82) Then
                            telemetryHoTT.Text = "MPX"
                            Telemetry_reduced.Text = "MPX"
                            Telemetry_reduced_CC.Text = "MPX"
                            Telemetry_reduced2.Text = "MPX"
                            telemetry_JTX.Text = "MPX"
                            telemetry_JTX_CC.Text = "MPX"
                            Telemetry.Text = "MPX"
                            Telemetry_CC.Text = "MPX"
                            Telemetry_Jbase.Text = "MPX"
                            telemetry_JR.Text = "MPX"
                            telemetry_JR_CC.Text = "MPX"
                            COMuse = "MPX"
                            ' The MPX sensor texts are reset to "-" here; fields 30 to 45, later
                            ' in the same line, fill them again.
                            MPXubat.Text = "-"
                            MPXimot.Text = "-"
                            MPXrpmu.Text = "-"
                            MPXtpa.Text = "-"
                            MPXcapa.Text = "-"
                            MPXubec.Text = "-"
                            MPXibec.Text = "-"
                            MPXerpm.Text = "-"
                            MPXt1.Text = "-"
                            MPXt2.Text = "-"
                            MPXt3.Text = "-"
                            MPXt4.Text = "-"
                            MPXt5.Text = "-"
                        End If
                        If (tempoer = 3 And (CT = 66 Or CT = 166 Or CT = 76 Or CT = 176 Or CT = 96 Or CT = 106 Or CT = 81 Or CT = 82 Or CT = 65 Or CT = 165 Or CT = 95 Or CT = 105)) Then
                            telemetryHoTT.Text = "Unidisplay"
                            Telemetry_reduced.Text = "Unidisplay"
                            Telemetry_reduced_CC.Text = "Unidisplay"
                            Telemetry_reduced2.Text = "Unidisplay"
                            telemetry_JTX.Text = "Unidisplay"
                            telemetry_JTX_CC.Text = "Unidisplay"
                            Telemetry.Text = "Unidisplay"
                            Telemetry_CC.Text = "Unidisplay"
                            Telemetry_Jbase.Text = "Unidisplay"
                            telemetry_JR.Text = "Unidisplay"
                            telemetry_JR_CC.Text = "Unidisplay"
                            COMuse = "Unidisplay"
                        End If
                        If (tempoer = 5 And (CT = 62 Or CT = 162 Or CT = 72 Or CT = 172 Or CT = 92 Or CT = 102 Or CT = 81)) Then
                            telemetryHoTT.Text = "HoTTv4"
                            Telemetry_reduced.Text = "HoTTv4"
                            Telemetry_reduced_CC.Text = "HoTTv4"
                            COMuse = "HoTTv4"
                        End If

                        If (tempoer = 6 And (CT = 63 Or CT = 163 Or CT = 73 Or CT = 173 Or CT = 93 Or CT = 103 Or CT = 82)) Then
                            telemetryHoTT.Text = "S.BUS2"
                            telemetry_JTX.Text = "S.BUS2"
                            telemetry_JTX_CC.Text = "S.BUS2"
                            COMuse = "S.BUS2"
                        End If
                        If (tempoer = 7 And (CT = 66 Or CT = 166 Or CT = 76 Or CT = 176 Or CT = 96 Or CT = 106)) Then
                            telemetryHoTT.Text = "JR"
                            telemetry_JR.Text = "JR"
                            telemetry_JR_CC.Text = "JR"
                            COMuse = "JR"
                        End If
                        ' Code 9 marks the port as unused on every telemetry text.
                        If tempoer = 9 Then
                            telemetryHoTT.Text = "-"
                            Telemetry_reduced.Text = "-"
                            Telemetry_reduced_CC.Text = "-"
                            Telemetry_reduced2.Text = "-"
                            telemetry_JTX.Text = "-"
                            telemetry_JTX_CC.Text = "-"
                            Telemetry.Text = "-"
                            Telemetry_CC.Text = "-"
                            Telemetry_Jbase.Text = "-"
                            telemetry_JR.Text = "-"
                            telemetry_JR_CC.Text = "-"
                            COMtext.Text = "ungenutzt / not in use"
                            COMuse = "-"
                        End If
                    Case 27
                        ' Fields 27 and 28 are the rpm sensor type and the pulses per revolution.
                        rpmSENSEtype = Val(tempstr)
                    Case 28
                        PPR = Val(tempstr)
                        rpmSENSOR.Value = PPR
                    Case 29
                        rpmpolenumber = Val(tempstr)
                        ' Bit 7 marks motor plus BL sensing. After it is removed, any value above
                        ' &H3F has bit 6 set, which marks motor sensing. Example: &HCE → 78 → 14
                        ' poles; &HA8 (BL, written by showline) → 40 poles.
                        If rpmpolenumber >= &H80 Then
                            rpmMot.Checked = True
                            rpmBL.Checked = True
                            rpmpolenumber = rpmpolenumber - 128
                        End If
                        If rpmpolenumber > &H3F Then
                            rpmMot.Checked = True
                            rpmpolenumber = rpmpolenumber - 64
                        End If
                        ' After both flag steps, rpmpolenumber holds only bits 0 to 5.
                        rpmPoles.Text = rpmpolenumber
                    Case 30
                        ' Fields 30 to 45 each hold an MPX address for one value, at index field −
                        ' 30. The value is kept only if mpxOK, read right after the checkMPX call,
                        ' is True. Otherwise 16 is stored, which is shown as "-" and written into
                        ' mpxsensors2 at the same index.
                        checkMPX(Val(tempstr), 0)
                        If mpxOK Then mpxubatval = Val(tempstr) Else mpxubatval = 16
                        If mpxubatval = 16 Then MPXubat.Text = "-" Else MPXubat.Text = mpxubatval.ToString
                        mpxsensors2(0) = mpxubatval
                    Case 31
                        checkMPX(Val(tempstr), 1)
                        If mpxOK Then mpximotval = Val(tempstr) Else mpximotval = 16
                        If mpximotval = 16 Then
                            MPXimot.Text = "-"
                        Else
                            MPXimot.Text = mpximotval.ToString
                        End If
                        mpxsensors2(1) = mpximotval
                    Case 32
                        checkMPX(Val(tempstr), 2)
                        If mpxOK Then mpxrpmuval = Val(tempstr) Else mpxrpmuval = 16
                        If mpxrpmuval = 16 Then MPXrpmu.Text = "-" Else MPXrpmu.Text = mpxrpmuval.ToString
                        mpxsensors2(2) = mpxrpmuval
                    Case 33
                        checkMPX(Val(tempstr), 3)
                        If mpxOK Then mpxtpaval = Val(tempstr) Else mpxtpaval = 16
                        If mpxtpaval = 16 Then MPXtpa.Text = "-" Else MPXtpa.Text = mpxtpaval.ToString
                        mpxsensors2(3) = mpxtpaval
                    Case 34
                        checkMPX(Val(tempstr), 4)
                        If mpxOK Then mpxcapaval = Val(tempstr) Else mpxcapaval = 16
                        If mpxcapaval = 16 Then MPXcapa.Text = "-" Else MPXcapa.Text = mpxcapaval.ToString
                        mpxsensors2(4) = mpxcapaval
                    Case 35
                        checkMPX(Val(tempstr), 5)
                        If mpxOK Then mpxubecval = Val(tempstr) Else mpxubecval = 16
                        If mpxubecval = 16 Then
                            MPXubec.Text = "-"
                        Else
                            MPXubec.Text = mpxubecval.ToString
                        End If
                        mpxsensors2(5) = mpxubecval
                    Case 36
                        checkMPX(Val(tempstr), 6)
                        If mpxOK Then mpxibecval = Val(tempstr) Else mpxibecval = 16
                        If mpxibecval = 16 Then
                            MPXibec.Text = "-"
                        Else
                            MPXibec.Text = mpxibecval.ToString
                        End If
                        mpxsensors2(6) = mpxibecval
                    Case 37
                        checkMPX(Val(tempstr), 7)
                        If mpxOK Then mpxerpmval = Val(tempstr) Else mpxerpmval = 16
                        If mpxerpmval = 16 Then
                            MPXerpm.Text = "-"
                        Else
                            MPXerpm.Text = mpxerpmval.ToString
                        End If
                        mpxsensors2(7) = mpxerpmval
                    Case 38
                        checkMPX(Val(tempstr), 8)
                        If mpxOK Then mpxt1val = Val(tempstr) Else mpxt1val = 16
                        If mpxt1val = 16 Then MPXt1.Text = "-" Else MPXt1.Text = mpxt1val.ToString
                        mpxsensors2(8) = mpxt1val
                    Case 39
                        checkMPX(Val(tempstr), 9)
                        If mpxOK Then mpxt2val = Val(tempstr) Else mpxt2val = 16
                        If mpxt2val = 16 Then MPXt2.Text = "-" Else MPXt2.Text = mpxt2val.ToString
                        mpxsensors2(9) = mpxt2val
                    Case 40
                        checkMPX(Val(tempstr), 10)
                        If mpxOK Then mpxt3val = Val(tempstr) Else mpxt3val = 16
                        If mpxt3val = 16 Then MPXt3.Text = "-" Else MPXt3.Text = mpxt3val.ToString
                        mpxsensors2(10) = mpxt3val
                    Case 41
                        checkMPX(Val(tempstr), 11)
                        If mpxOK Then mpxt4val = Val(tempstr) Else mpxt4val = 16
                        If mpxt4val = 16 Then MPXt4.Text = "-" Else MPXt4.Text = mpxt4val.ToString
                        mpxsensors2(11) = mpxt4val
                    Case 42
                        checkMPX(Val(tempstr), 12)
                        If mpxOK Then mpxt5val = Val(tempstr) Else mpxt5val = 16
                        If mpxt5val = 16 Then MPXt5.Text = "-" Else MPXt5.Text = mpxt5val.ToString
                        mpxsensors2(12) = mpxt5val
                    Case 43
                        checkMPX(Val(tempstr), 13)
                        If mpxOK Then mpxthrval = Val(tempstr) Else mpxthrval = 16
                        If mpxthrval = 16 Then
                            MPXTHR.Text = "-"
                        Else
                            MPXTHR.Text = mpxthrval.ToString
                        End If
                        mpxsensors2(13) = mpxthrval
                    Case 44
                        checkMPX(Val(tempstr), 14)
                        If mpxOK Then mpxpwmval = Val(tempstr) Else mpxpwmval = 16
                        If mpxpwmval = 16 Then
                            MPXPWM.Text = "-"
                        Else
                            MPXPWM.Text = mpxpwmval.ToString
                        End If
                        mpxsensors2(14) = mpxpwmval
                    Case 45
                        ' Field 45 is the last MPX slot, index 15, so mpxsensors2 is written at
                        ' indexes 0 to 15.
                        checkMPX(Val(tempstr), 15)
                        If mpxOK Then mpxrpmmval = Val(tempstr) Else mpxrpmmval = 16
                        If mpxrpmmval = 16 Then
                            MPXrpmM.Text = "-"
                        Else
                            MPXrpmM.Text = mpxrpmmval.ToString
                        End If
                        mpxsensors2(15) = mpxrpmmval
                    Case 46

                        ' Field 46 packs the alarm line type in bits 5 to 7, the FTDI baud code in
                        ' the low bits, and extra flags whose meaning depends on COMuse from field
                        ' 26.
                        ftdispeed = Val(tempstr)
                        If COMuse = "JETI EX" Then
                            ' For JETI EX, bits 3 and 4 give JeConf 0 to 3 and are then removed.
                            ' Example: &H1A gives JeConf 3 and leaves &H02.
                            Dim jeextemp As Byte = ftdispeed And &H18
                            If jeextemp = &H0 Then JeConf = 0
                            If jeextemp = &H8 Then
                                JeConf = 1
                                ftdispeed = ftdispeed - &H8
                            End If
                            If jeextemp = &H10 Then
                                JeConf = 2
                                ftdispeed = ftdispeed - &H10
                            End If
                            If jeextemp = &H18 Then
                                JeConf = 3
                                ftdispeed = ftdispeed - &H18
                            End If

                        End If

                        If COMuse = "S.BUS2" Then
                            ' For S.BUS2, bit 4 is the register flag. Example: &H32 sets SBreg and
                            ' leaves &H22, which is later read as flash with 38400 baud.
                            If ftdispeed And &H10 Then
                                SBreg = True
                                SBUSregister.BackColor = Color.Red
                                ftdispeed = ftdispeed - &H10
                            Else
                                SBreg = False
                                SBUSregister.BackColor = Color.LightGray
                            End If
                        End If

                        ' The stripped value is saved so it can be restored after the alarm type
                        ' check.
                        rememberedftdispeed = ftdispeed

                        If ftdispeed = &H5 Then ftdispeed = &H4
                        If ftdispeed = &H6 Then ftdispeed = &H4
                        ' The highest set bit among bits 7, 6 and 5 picks the alarm line type and
                        ' its offset; below &H20 the line is switched. Example: &H42 gives
                        ' interval and offset &H40.
                        If ftdispeed >= &H80 Then
                            altypeoffset = &H80
                            linetype = " (Morse)"
                            Alinetype.Text = "Morse"

                        End If
                        If ftdispeed >= &H40 And ftdispeed < &H80 Then
                            altypeoffset = &H40
                            linetype = " (interval)"
                            Alinetype.Text = "intval"

                        End If
                        If ftdispeed >= &H20 And ftdispeed < &H40 Then
                            altypeoffset = &H20
                            linetype = " (flash)"
                            Alinetype.Text = "flash"
                        End If
                        If ftdispeed < &H20 Then
                            altypeoffset = &H0
                            linetype = " (switched)"
                            Alinetype.Text = "switch"
                        End If
                        ' Only the baud codes 1 to 4 combined with an offset of 0, &H20, &H40 or
                        ' &H80 are matched; other values leave FTDIbaudrate unchanged.
                        ftdispeed = rememberedftdispeed
                        Select Case ftdispeed
                            Case &H1
                                FTDIbaudrate.Text = 19200
                            Case &H21
                                FTDIbaudrate.Text = 19200
                            Case &H41
                                FTDIbaudrate.Text = 19200
                            Case &H81
                                FTDIbaudrate.Text = 19200

                            Case &H2
                                FTDIbaudrate.Text = 38400
                            Case &H22
                                FTDIbaudrate.Text = 38400
                            Case &H42
                                FTDIbaudrate.Text = 38400
                            Case &H82
                                FTDIbaudrate.Text = 38400

                            Case &H3
                                FTDIbaudrate.Text = 57600
                            Case &H23
                                FTDIbaudrate.Text = 57600
                            Case &H43
                                FTDIbaudrate.Text = 57600
                            Case &H83
                                FTDIbaudrate.Text = 57600

                            Case &H4
                                FTDIbaudrate.Text = 115200
                            Case &H24
                                FTDIbaudrate.Text = 115200
                            Case &H44
                                FTDIbaudrate.Text = 115200
                            Case &H84
                                FTDIbaudrate.Text = 115200
                        End Select
                        ' For jlogtype 231 and 232 the port text shows the baud rate, and the baud
                        ' box is enabled only while Telemetry shows the OpenFormat live stream.
                        If (jlogtype = 231 Or jlogtype = 232) Then
                            COMtext.Text = "FTDI (transmits OpenFormat live stream at " & FTDIbaudrate.Text & " baud)"
                            If Telemetry.Text = "OF livestream" Then
                                FTDIbaudrate.Enabled = True
                            Else
                                FTDIbaudrate.Enabled = False
                            End If
                        End If
                    Case 48
                        ' Fields 48 and 49 hold the speed limits; field 47 has no case and is only
                        ' counted.
                        minspeedval = Val(tempstr)
                    Case 49
                        maxspeedval = Val(tempstr)
                End Select
                ' These run after every field, not just 48 and 49. Until fields 48 and 49 replace
                ' them, the speed controls get the values stored before this load, and they keep
                ' those values if the line ends early.
                MaxSpeed.Value = maxspeedval
                MinSpeed.Value = minspeedval
                ' Each comma advances fieldno; fields beyond 49 match no case and are ignored.
                fieldno += 1
                cleartempstr()
            End If
        Next
        ' COMuse here is whatever field 26 left, or its earlier value. The two-language message
        ' warns that MPX addresses 0 and 1 may collide with values the receiver sends.
        If COMuse = "MPX" Then MsgBox("Bitte überprüfen, ob der MPX-Empfänger konfiguriert ist, ""Spannung"" und/oder ""LQI"" auf den Bus zu senden. Dann könnten die Adressen 0 und/oder 1 kollidieren!" & vbLf & vbLf & "Please check if the MPX receiver is configured to send ""voltage"" and/or ""LQI"" to the bus. The addresses 0 and/or 1 could cause a collision!")

        ' This runs once every field has been applied.
        ProcessHardwareConfig()
        ' Setting a different text first makes the final assignment an actual change of LOGmode's
        ' text, even if it already read "(2) SER". This reapplies the serial choice after
        ' ProcessHardwareConfig.
        If SerLog Then
            LOGmode.Text = "(0) OF/LV"
            LOGmode.Text = "(2) SER"
        End If
        ' showline runs again with the complete state; the call inside field 2 saw only fields 0
        ' to 2.
        showline()

' This label is the target of the early exit taken when readconfig read nothing.
schlussendlich:

    End Sub

End Class
