' Event handlers for the logging-settings part of the JLCII form. The main handler reacts to a
' change of log mode. Mode 2 disables nearly every setting control and records the colours of
' three indicator controls. Modes 0, 1 and 8 re-enable the controls, apply those recorded colours,
' and then narrow what stays enabled by sensor type, telemetry choice and CT. The pole, gear and
' ratio handlers check each new number against the form fields tpinion, tgear and r1v, and put the
' previous value back when it fails. The check-box handlers copy each box's state into a field.
' Every handler returns at once when selb4() is true, and nearly every path ends by calling
' showline().
Imports System
Imports System.Text
Imports System.IO
Imports System.IO.Ports


Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the LOGmode text to lmode, then changes which controls are enabled. If the text matches
    ''' none of the four entries, lmode keeps its previous value, and the later blocks act on that
    ''' old value.
    ''' </summary>
    Private Sub LOGmode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LOGmode.SelectedIndexChanged
        ' Returns without touching any control when selb4() is true; every handler in this file
        ' starts with the same guard.
        If selb4() Then Exit Sub
        ' logmode
        Dim t As String
        t = LOGmode.Text
        If (t = "(0) OF/LV") Then lmode = 0
        If (t = "(1) CSV") Then lmode = 1
        ' Mode 2 sets AlarmLines to 0 before disabling it, so the alarm-line count does not stay
        ' at a non-zero value that can no longer be edited.
        If (t = "(2) SER") Then
            Alinetype.Enabled = False 'Alarmlines
            lmode = 2
            AlarmLines.Value = 0
            PictureBox4.Enabled = False
            PictureBox4.Visible = False
            Label85.Visible = False
            K41text.Enabled = False
            K42text.Enabled = False
            K43text.Enabled = False
            COMtext.Enabled = False
            Poles.Enabled = False
            PoleDis.Enabled = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            gearbutton.Enabled = False
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            ratiobutton.Enabled = False
            HPW.Enabled = False
            LogStop.Enabled = False
            extRPMaffecting.Enabled = False
            CapaLimit.Enabled = False
            VolLimit0.Enabled = False
            VolLimit1.Enabled = False
            tempPAlimit.Enabled = False
            UbecDip.Enabled = False
            ExtTemp1.Enabled = False
            Voltage0.Enabled = False
            Voltage00.Enabled = False
            ET1gt.Enabled = False
            ET1lt.Enabled = False
            ExtTemp2.Enabled = False
            ET2gt.Enabled = False
            ET2lt.Enabled = False
            ExtTemp3.Enabled = False
            ET3gt.Enabled = False
            ET3lt.Enabled = False
            ExtTemp4.Enabled = False
            ET4gt.Enabled = False
            ET4lt.Enabled = False
            ExtTemp5.Enabled = False
            ET5gt.Enabled = False
            ET5lt.Enabled = False
            ' CACsaved makes sure the ClearAlarms colour is recorded only once per stay in mode 2.
            ' The flag is cleared again only when a later pass through mode 0, 1 or 8 restores the
            ' colour.
            If (ClearAlarms.BackColor.Name = "Red" And Not CACsaved) Then
                CAcolorRed = True
                CACsaved = True
            ElseIf (ClearAlarms.BackColor.Name <> "Red" And Not CACsaved) Then
                CAcolorRed = False
                CACsaved = True
            End If
            ClearAlarms.Enabled = False
            AlarmLines.Enabled = False
            SubDevices.Enabled = False
            ExtTempSensors.Enabled = False
            ExtTempSensors_reduced.Enabled = False
            Telemetry.Enabled = False
            Telemetry_reduced.Enabled = False
            Telemetry_reduced2.Enabled = False
            FTDIbaudrate.Enabled = False
            rpmSENSOR.Enabled = False
            rpmMot.Enabled = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
            ' The guard matters here because AdapterNeeded is turned grey just below. Example:
            ' Orange is recorded and CACsaved-style flag ANCsaved becomes True. A second mode-2
            ' pass then skips both branches, so it cannot overwrite the record with LightGray.
            If (AdapterNeeded.BackColor.Name = "Orange" And Not ANCsaved) Then
                ANcolorOrange = True
                ANCsaved = True
            ElseIf (AdapterNeeded.BackColor.Name <> "Orange" And Not ANCsaved) Then
                ANcolorOrange = False
                ANCsaved = True
            End If
            AdapterNeeded.BackColor = Color.LightGray
            ' Same record-once pattern for warning19k2, which is then greyed and hidden.
            If (warning19k2.BackColor.Name = "Yellow" And Not w19k2csaved) Then
                w19k2yellow = True
                w19k2csaved = True
            ElseIf (warning19k2.BackColor.Name <> "Yellow" And Not w19k2csaved) Then
                w19k2yellow = False
                w19k2csaved = True
            End If
            warning19k2.BackColor = Color.LightGray
            warning19k2.Visible = False
            MPXubat.Enabled = False
            MPXimot.Enabled = False
            MPXrpmu.Enabled = False
            MPXtpa.Enabled = False
            MPXcapa.Enabled = False
            MPXubec.Enabled = False
            MPXibec.Enabled = False
            MPXTHR.Enabled = False
            MPXPWM.Enabled = False
            MPXrpmM.Enabled = False
            MPXerpm.Enabled = False
            MPXt1.Enabled = False
            MPXt2.Enabled = False
            MPXt3.Enabled = False
            MPXt4.Enabled = False
            MPXt5.Enabled = False
        End If
        If (t = "(8) JLV") Then lmode = 8
        ' Shared branch for modes 0, 1 and 8. It enables the common controls first; the later
        ' blocks then narrow the result for the specific case.
        If (lmode = 0 Or lmode = 1 Or lmode = 8) Then
            K41text.Enabled = True
            K42text.Enabled = True
            K43text.Enabled = True
            COMtext.Enabled = True
            Poles.Enabled = True
            PoleDis.Enabled = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            gearbutton.Enabled = True
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            ratiobutton.Enabled = True
            HPW.Enabled = True
            LogStop.Enabled = True
            CapaLimit.Enabled = True
            VolLimit0.Enabled = True
            VolLimit1.Enabled = True
            tempPAlimit.Enabled = True
            UbecDip.Enabled = True
            ' The colour is restored only if a mode-2 pass recorded one. Clearing CACsaved lets
            ' the next mode-2 pass record the current colour afresh; if mode 2 was never chosen,
            ' the button keeps its colour.
            If (CACsaved And CAcolorRed) Then
                ClearAlarms.BackColor = Color.Red
                CACsaved = False
            ElseIf (CACsaved And Not CAcolorRed) Then
                CACsaved = False
            End If
            ClearAlarms.Enabled = True
            ' The recorded AdapterNeeded state also decides whether PictureBox4 and Label85 are
            ' shown, because mode 2 hid them together with the grey colour.
            If (ANCsaved And ANcolorOrange) Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                ANCsaved = False
            ElseIf (ANCsaved And Not ANcolorOrange) Then
                AdapterNeeded.BackColor = Color.LightGray
                PictureBox4.Enabled = False
                PictureBox4.Visible = False
                Label85.Visible = False
                ANCsaved = False
            End If
            AlarmLines.Enabled = True
            SubDevices.Enabled = True
            ' As with CACsaved and ANCsaved, w19k2csaved is cleared here so the next SER pass
            ' captures the warning color again.
            If (w19k2csaved And w19k2yellow) Then
                warning19k2.BackColor = Color.Yellow
                warning19k2.Visible = True
            ElseIf (w19k2csaved And Not w19k2yellow) Then
                warning19k2.BackColor = Color.LightGray
                warning19k2.Visible = False
            End If
            w19k2csaved = False
            ExtTempSensors.Enabled = True
            ExtTempSensors_reduced.Enabled = True
            ' The ExtTemp1 group is enabled for analog sensors or for any of the listed CT values.
            ' This block only enables controls; it never disables them, so in other cases they
            ' keep their earlier state.
            If ((ExtTempSensors.Text = "analog") Or CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Or CT = 8 Or CT = 180 Or CT = 101 Or CT = 210 Or CT = 211 Or CT = 212 Or CT = 214) Then
                ExtTemp1.Enabled = True
                Voltage0.Enabled = True
                Voltage00.Enabled = True
                ET1gt.Enabled = True
                ET1lt.Enabled = True
            End If
            ' For CT 210–214, Label200 replaces Label35. L35disabled records that this code hid
            ' Label35, so the else branch shows Label35 again only when this code was the one that
            ' hid it.
            If (CT = 210 Or CT = 211 Or CT = 212 Or CT = 213 Or CT = 214) Then
                Label35.Visible = False
                L35disabled = True
                Label200.Visible = True
                ' For CT 213 or 214 the notice alternates. When CMextTnotice is False the message
                ' box appears and the flag is set; the next such pass only clears the flag. As a
                ' result the message shows on every other pass. Chr(10) & Chr(13) breaks the
                ' message into two lines.
                If (CT = 213 Or CT = 214) Then
                    If Not CMextTnotice Then
                        MsgBox("Geänderte Zuordnung externer Temperaturen / Changed mapping of external temperatures :" & Chr(10) & Chr(13) & "[ExtTemp1-->HV²BECtemp], ExtTemp2-->ExtTemp1, ExtTemp3-->ExtTemp2, ExtTemp4-->ExtTemp3, ExtTemp5-->ExtTemp4")
                        CMextTnotice = True
                    Else
                        CMextTnotice = False
                    End If
                Else
                    CMextTnotice = False
                End If
            Else
                Label200.Visible = False
                If L35disabled Then
                    Label35.Visible = True
                    L35disabled = False
                End If
            End If
            ' Digital sensors on either combo box enable all five external-temperature groups,
            ' including the first group already handled above.
            If (ExtTempSensors.Text = "digital" Or ExtTempSensors_reduced.Text = "digital") Then
                ExtTemp1.Enabled = True
                Voltage0.Enabled = True
                Voltage00.Enabled = True
                ET1gt.Enabled = True
                ET1lt.Enabled = True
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
            ' Any of the listed jlogselector entries disables all three telemetry combo boxes.
            ' Telemetry_reduced2 stays disabled in both branches; only the first two are
            ' re-enabled.
            If ((jlogselector.Text = "SPECIAL: JLog2 3.2.2G GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2VG V4T0 GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2BIDG +GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2S GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2VS V4T0 GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2BIDS +GPS") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2GT") Or (jlogselector.Text = "SPECIAL: JLog2 3.2.2HSSG2 +GPS")) Then
                Telemetry.Enabled = False
                Telemetry_reduced.Enabled = False
                Telemetry_reduced2.Enabled = False
            Else
                Telemetry.Enabled = True
                Telemetry_reduced.Enabled = True
                Telemetry_reduced2.Enabled = False
            End If
            ' The rpm controls form a chain. extRPMaffecting and rpmMot need rpmSENSOR > 0, rpmBL
            ' needs rpmMot checked, and rpmPoles needs rpmBL checked. A link whose condition fails
            ' is not disabled here and keeps its earlier state.
            rpmSENSOR.Enabled = True
            If rpmSENSOR.Value > 0 Then
                extRPMaffecting.Enabled = True
                rpmMot.Enabled = True
            End If
            If rpmMot.Checked Then rpmBL.Enabled = True
            If rpmBL.Checked Then
                rpmPoles.Enabled = True
            End If
            ' The MPX slot controls are enabled only for MPX telemetry and only when HSS is 0.
            If (Telemetry.Text = "MPX" And HSS = 0) Then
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
            End If
            ' FTDIbaudrate stays enabled only for "OF livestream" or "-". The next block narrows
            ' this further for modes 0 and 8.
            If (Telemetry.Text = "OF livestream" Or Telemetry.Text = "-") Then
                FTDIbaudrate.Enabled = True
            Else
                FTDIbaudrate.Enabled = False
            End If
        End If
        ' In modes 0 and 8, a telemetry value of "-" also loses FTDIbaudrate, and SubDevices is
        ' disabled. Example: mode 1 with "-" keeps the baud rate enabled, while mode 0 with "-"
        ' disables it.
        If (lmode = 0 Or lmode = 8) Then
            If (Telemetry.Text <> "OF livestream") Then FTDIbaudrate.Enabled = False
            SubDevices.Enabled = False
        End If
        ' Alinetype comes back only in modes 0 and 8, and only while AlarmLines is enabled. In
        ' mode 1 it keeps whatever state an earlier mode-2 pass left it in.
        If (lmode = 0 Or lmode = 8) Then
            If AlarmLines.Enabled Then
                Alinetype.Enabled = True
            End If
        End If
        ' JLog1Tx shows the live-stream text only for the JLog1 entry and only outside mode 2.
        If ((jlogselector.Text = "JLog1 2.4 ... 2.6[.n]") And lmode <> 2) Then
            JLog1Tx.Text = "live stream output 9600 baud (FTDI)"
        Else
            JLog1Tx.Text = "unused"
        End If
        showline()
    End Sub

    ''' <summary>
    ''' The first call, made while started is False, only sets started and maps nothing. Each later
    ''' call turns the selected motor name into a pole count and writes that count to PoleDis.
    ''' </summary>
    Private Sub Poles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Poles.SelectedIndexChanged
        If selb4() Then Exit Sub
        If (started) Then
            Dim inpt As String
            ' 99 marks "no name matched". The names include a leading space and must match
            ' exactly.
            npoles = 99
            inpt = Poles.Text
            If (inpt = " KIRA") Then npoles = 2
            If (inpt = " FUN") Then npoles = 2
            If (inpt = " KBM") Then npoles = 4
            If (inpt = " Align250SP") Then npoles = 6
            If (inpt = " Align400x") Then npoles = 6
            If (inpt = " Align450x") Then npoles = 6
            If (inpt = " Align500x") Then npoles = 6
            If (inpt = " Align600x") Then npoles = 6
            If (inpt = " Align650x") Then npoles = 6
            If (inpt = " HK2221") Then npoles = 6
            If (inpt = " HK3026-1600") Then npoles = 6
            If (inpt = " HK3026-1900") Then npoles = 6
            If (inpt = " TANGO") Then npoles = 6
            If (inpt = " A40") Then npoles = 8
            If (inpt = " A50 ET") Then npoles = 8
            If (inpt = " HK3026-1000") Then npoles = 8
            If (inpt = " HK3026-1210") Then npoles = 8
            If (inpt = " HK4015") Then npoles = 8
            If (inpt = " HK4020") Then npoles = 8
            If (inpt = " HK4025") Then npoles = 8
            If (inpt = " HK4035-xxx") Then npoles = 8
            If (inpt = " HK4225") Then npoles = 8
            If (inpt = " Align700M") Then npoles = 10
            If (inpt = " Align700MX") Then npoles = 10
            If (inpt = " PYRO") Then npoles = 10
            If (inpt = " HK3026-880") Then npoles = 10
            If (inpt = " HK3026-1400") Then npoles = 10
            If (inpt = " HKIII 4025") Then npoles = 10
            If (inpt = " HK4035-560") Then npoles = 10
            If (inpt = " ORBIT 25-08") Then npoles = 10
            If (inpt = " ORBIT 30-12") Then npoles = 10
            If (inpt = " PYRO xxx") Then npoles = 10
            If (inpt = " PYRO 600-11") Then npoles = 10
            If (inpt = " PYRO 600-12") Then npoles = 10
            If (inpt = " PYRO 650") Then npoles = 10
            If (inpt = " PYRO 700") Then npoles = 10
            If (inpt = " KORA") Then npoles = 14
            If (inpt = " KORATOP") Then npoles = 14
            If (inpt = " PYRO 600-8") Then npoles = 14
            If (inpt = " PYRO 600-9") Then npoles = 14
            If (inpt = " DANCER") Then npoles = 16
            ' Text that is not in the list is converted directly with CInt, so it must be numeric.
            ' Example: " A40" gives 8, while "12" gives 12.
            If (npoles = 99) Then npoles = CInt(Poles.Text)
            PoleDis.Text = npoles.ToString()
            showline()
        Else
            started = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts a pinion value only when it does not exceed tgear and tgear/tpinion is at most 50.
    ''' Otherwise the old value is put back in both the field and the control. Example: with tgear
    ''' 100, pinion 2 gives 50 and is accepted, while pinion 1 gives 100 and is rejected.
    ''' </summary>
    Private Sub Pinion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pinion.ValueChanged

        Dim old As Integer
        If selb4() Then Exit Sub
        old = tpinion
        tpinion = System.Convert.ToInt32(Pinion.Value)
        If ((tpinion > tgear) Or ((tgear / tpinion) > 50)) Then
            ' The beep is skipped when justreading_tpinion is 1.
            If (justreading_tpinion <> 1) Then Beep()
            tpinion = old
            Pinion.Value = tpinion
        End If
        showline()
    End Sub

    ''' <summary>
    ''' Applies the same ratio limits as Pinion_ValueChanged, but only once tpinion is above 0.
    ''' Example: pinion 12 with gear 700 gives about 58.3, so gear reverts to its old value.
    ''' </summary>
    Private Sub Maingear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maingear.ValueChanged

        Dim old As Integer
        If selb4() Then Exit Sub
        old = tgear
        tgear = System.Convert.ToInt32(Maingear.Value)
        If ((tpinion > 0) And ((tpinion > tgear) Or ((tgear / tpinion) > 50))) Then
            If (justreading_tgear <> 1) Then Beep()
            tgear = old
            Maingear.Value = tgear
        End If
        ' HZR01 and HZR001 are reset to 0 after every gear change, including a rejected one.
        HZR01.Value = 0
        HZR001.Value = 0
        showline()
    End Sub

    Private Sub HZR01_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HZR01.ValueChanged

        If selb4() Then Exit Sub
        ' Uses >= where the pinion and gear checks use >. At exactly 50 (for example gear 100,
        ' pinion 2) the ratio itself is accepted, but this control is forced to 0.
        If ((tgear / tpinion) >= 50) Then
            If (justreading_hzr01val <> 1) Then Beep()
            hzr01val = 0
            HZR01.Value = 0
        Else
            hzr01val = System.Convert.ToInt32(HZR01.Value)
        End If
        showline()
    End Sub

    Private Sub HZR001_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HZR001.ValueChanged

        If selb4() Then Exit Sub
        ' Same limit as HZR01: any ratio of 50 or more forces this control and hzr001val to 0.
        If ((tgear / tpinion) >= 50) Then
            If (justreading_hzr001val <> 1) Then Beep()
            hzr001val = 0
            HZR001.Value = 0
        Else
            hzr001val = System.Convert.ToInt32(HZR001.Value)
        End If
        showline()
    End Sub

    ''' <summary>
    ''' An R1 value of 50 or more clears both R01 and R001, fields and controls.
    ''' </summary>
    Private Sub R1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R1.ValueChanged

        If selb4() Then Exit Sub
        r1v = System.Convert.ToInt32(R1.Value)
        If (r1v >= 50) Then
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If
        showline()
    End Sub

    Private Sub R01_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R01.ValueChanged

        If selb4() Then Exit Sub
        r01v = System.Convert.ToInt32(R01.Value)
        ' R01 is checked against r1v after the new value is stored. With R1 at 50 or more, any R01
        ' change beeps, unless justreading_r01v is 1, and resets both sub-values to 0.
        If (r1v >= 50) Then
            If (justreading_r01v <> 1) Then Beep()
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If
        showline()
    End Sub

    Private Sub R001_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R001.ValueChanged

        If selb4() Then Exit Sub
        ' Stores the new value and calls showline() before applying the R1 >= 50 limit below.
        r001v = System.Convert.ToInt32(R001.Value)
        showline()
        If (r1v >= 50) Then
            If (justreading_r001v <> 1) Then Beep()
            r01v = 0
            r001v = 0
            R01.Value = 0
            R001.Value = 0
        End If
    End Sub


    '---------------------------------------------------------------------------------------------------------------
    'Checkbox usegear
    Private Sub gearbutton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gearbutton.CheckedChanged
        If selb4() Then Exit Sub
        ' A CheckState of Checked or Indeterminate counts as True here. Gear mode enables the
        ' pinion and gear inputs, disables the ratio inputs, and unchecks ratiobutton. That fires
        ' ratiobutton's handler, which reaches the same state and sets gearbutton to the value it
        ' already has, so the exchange stops.
        If gearbutton.CheckState Then
            usegear = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            ratiobutton.Checked = False
        Else
            usegear = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            ratiobutton.Checked = True
        End If
        showline()

    End Sub


    '----------------------------------------------------------------------------------------------
    'Checkbox use ratio
    Private Sub ratiobutton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ratiobutton.CheckedChanged
        If selb4() Then Exit Sub
        ' Mirror of gearbutton_CheckedChanged: exactly one of the two modes is active. usegear is
        ' set from whichever box changed last.
        If ratiobutton.CheckState Then
            usegear = False
            Pinion.Enabled = False
            Maingear.Enabled = False
            HZR01.Enabled = False
            HZR001.Enabled = False
            R1.Enabled = True
            R01.Enabled = True
            R001.Enabled = True
            gearbutton.Checked = False
        Else
            usegear = True
            Pinion.Enabled = True
            Maingear.Enabled = True
            HZR01.Enabled = True
            HZR001.Enabled = True
            R1.Enabled = False
            R01.Enabled = False
            R001.Enabled = False
            gearbutton.Checked = True
        End If

        showline()

    End Sub

    '------------------------------------------------------------------------------------------------------------------
    'Checkbox LogStop
    Private Sub LogStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogStop.CheckedChanged
        If selb4() Then Exit Sub

        ' setlogstop receives the CheckState value (0, 1 or 2), not a Boolean.
        setlogstop = LogStop.CheckState
        ' Unchecking LogStop also unchecks and disables extRPMaffecting and zeroes LSextrpm.
        ' Checking it re-enables extRPMaffecting only when PPR is above 0.
        If Not LogStop.Checked Then
            extRPMaffecting.Checked = False
            extRPMaffecting.Enabled = False
            LSextrpm = 0
        Else
            If (PPR > 0) Then extRPMaffecting.Enabled = True
        End If
        showline()
    End Sub

    '---------------------------------------------------------------------
    'Checkbox Reset
    Private Sub Reset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reset.CheckedChanged
        If selb4() Then Exit Sub
        ' logreset stores the CheckState value, as setlogstop does.
        logreset = Reset.CheckState
        showline()
    End Sub

    '-----------------------------------------------------------------------------------------------
    'Checkbox HPW
    Private Sub HPW_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HPW.CheckedChanged
        If selb4() Then Exit Sub
        ' hpwflag stores the HPW CheckState value in the same way.
        hpwflag = HPW.CheckState
        showline()
    End Sub

End Class
