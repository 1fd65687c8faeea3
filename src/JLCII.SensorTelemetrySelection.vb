' Reacts to the hardware-setup controls on the form: the external sensor type, the RPM sensor
' pulse count, the motor and brushless options, the motor pole list, the telemetry port lists and
' the sub-device list. Each handler copies the control's state into shared form fields such as
' tempsensor, PPR, motor, BL, rpmpolenumber, COMuse and TWIbus. It then calls
' ProcessHardwareConfig as its last step, except where the RPM handler exits early. Several
' handlers set other controls (rpmSENSOR.Value, rpmMot.Checked, ExtTempSensors.Text), which can
' re-raise their change handlers, so the handlers call into each other through those events. Most
' handlers first return when selb4() is True, but the mirror handlers for the reduced, CC, JTX,
' Jbase and JR lists have no such check.
Imports System.IO.Ports
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form


#Region "Hardware"


    ''' <summary>
    ''' Runs in a fixed order: it first converts extt1 between its temperature and voltage display
    ''' using the previous choice, then forces the choice to what the current CT value allows, and
    ''' only then shows or hides the five channel controls based on the final text.
    ''' </summary>
    Private Sub ExtTempSensors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExtTempSensors.SelectedIndexChanged
        If selb4() Then Exit Sub
        pitotmsg = False

        ' extt1 holds one number for both views: a temperature in ExtTemp1, or volts and tenths in
        ' Voltage0/Voltage00 (volts*10 + tenths). Going back to a temperature mode shows that raw
        ' number, so 4 V and 7 tenths appear as 47.
        If (ts_lastselection = "Voltage" Or ts_lastselection = "Volt+digiTmp") And (ExtTempSensors.Text = "analog" Or ExtTempSensors.Text = "digital") Then
            ExtTemp1.Text = extt1.ToString
        End If
        If (ts_lastselection = "analog" Or ts_lastselection = "digital") And (ExtTempSensors.Text = "Voltage" Or ExtTempSensors.Text = "Volt+digiTmp") Then
            ' CInt rounds to the nearest even number, so the quotient can come out one too high.
            ' The check below turns it into a floor division. For example, extt1 = 47 gives 4.7,
            ' which CInt rounds to 5; 50 > 47, so volts becomes 4 and tenths becomes 7.
            ' For extt1 = -2, volts is -1 and tenths is 8, so tenths always stays in the range 0 to 9.
            Dim volts As Integer = CInt(extt1 / 10)
            If (10 * volts) > extt1 Then volts -= 1
            Voltage0.Text = volts.ToString
            Dim tenths As Integer = extt1 - (volts * 10)
            Voltage00.Text = tenths.ToString
        End If

        ' For CT 64, 164, 94 and 104, analog cannot be chosen. The list goes back to the previous
        ' choice unless that was analog or none, in which case it becomes none.
        If (CT = 64 Or CT = 164 Or CT = 94 Or CT = 104) And ExtTempSensors.Text = "analog" Then
            If ts_lastselection <> "analog" And ts_lastselection <> "none" Then
                ExtTempSensors.Text = ts_lastselection
                If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
                    MsgBox("Digitale Sensoren: 1-Draht-Bus (plus Stromversorgung): Jeder Sensor hat eine weltweit eindeutige ID (ROMcode). Sie müssen einmalig herausfinden, welcher Sensor welcher der 5 Temperaturen zugeordnet ist!" + vbLf + vbLf + vbCr _
                      + "Digital sensors: 1-wire-bus (plus power supply): Each sensor has a world-wide unique ID (ROMcode). You one-time need to find out which sensor belongs to which of the 5 temperatures!")
                    ' Whenever a digital mode is picked, a stored extt1 of -1 is replaced by -2 in
                    ' both the field and the ExtTemp1 control.
                    If extt1 = -1 Then
                        extt1 = -2
                        ExtTemp1.Value = -2
                    End If
                End If
            Else
                ExtTempSensors.Text = "none"
            End If
            tempsensor = ExtTempSensors.Text
            ' Setting rpmSENSOR to 0 raises rpmSENSOR_ValueChanged when the value actually
            ' changes, so the RPM options are cleared through that handler as well.
            rpmSENSOR.Value = 0
            AlarmLines.Value = 0
            alarmlin = 0
            outalarm = 0
            Alarmsused.BackColor = Color.LightGray
        End If
        ' Must be stored after the conversions above, which compare against the previous choice,
        ' and after the revert, so the next change converts from the mode that was actually kept.
        ts_lastselection = ExtTempSensors.Text

        ' For any CT outside these 23 values, both sensor lists are forced to none and disabled,
        ' and the RPM and alarm settings are reset the same way as in the analog-revert branch.
        If CT <> 60 And CT <> 61 And CT <> 62 And CT <> 63 And CT <> 64 And CT <> 66 And CT <> 160 And CT <> 161 And CT <> 162 And CT <> 163 And CT <> 164 And CT <> 166 And CT <> 90 And CT <> 91 And CT <> 92 And CT <> 93 And CT <> 94 And CT <> 96 And CT <> 101 And CT <> 102 And CT <> 103 And CT <> 104 And CT <> 106 Then
            ExtTempSensors.Text = "none"
            ExtTempSensors_reduced.Text = "none"
            ExtTempSensors.Enabled = False
            ExtTempSensors_reduced.Enabled = False
            tempsensor = ExtTempSensors.Text
            rpmSENSOR.Value = 0
            AlarmLines.Value = 0
            alarmlin = 0
            outalarm = 0
            Alarmsused.BackColor = Color.LightGray
        Else
            ExtTempSensors.Enabled = True
            ExtTempSensors_reduced.Enabled = True
        End If

        ' For the same four CT values, only digital or none survives. For example, CT = 94 with
        ' "Voltage" or "Volt+digiTmp" ends up as none.
        If (CT = 64 Or CT = 164 Or CT = 94 Or CT = 104) And ExtTempSensors.Text <> "none" Then
            If ExtTempSensors.Text <> "digital" Then ExtTempSensors.Text = "none"
        End If

        ' Both the revert path and a direct pick reach this point, so the 1-wire ROM code message
        ' and the -1 to -2 step apply to any digital mode on a supported CT.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 64 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 164 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 94 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 104 Or CT = 106) And ExtTempSensors.Text <> "none" Then
            If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
                MsgBox("Digitale Sensoren: 1-Draht-Bus (plus Stromversorgung): Jeder Sensor hat eine weltweit eindeutige ID (ROMcode). Sie müssen einmalig herausfinden, welcher Sensor welcher der 5 Temperaturen zugeordnet ist!" + vbLf + vbLf + vbCr _
                 + "Digital sensors: 1-wire-bus (plus power supply): Each sensor has a world-wide unique ID (ROMcode). You one-time need to find out which sensor belongs to which of the 5 temperatures!")
                If extt1 = -1 Then
                    extt1 = -2
                    ExtTemp1.Value = -2
                End If
            End If
        End If
        ' tempsensor takes the final text, after all the forcing to none or to the previous choice
        ' above.
        tempsensor = ExtTempSensors.Text
        If ExtTempSensors.Text = "analog" Then
            Label34.Visible = True
            Label35.Visible = True
            ExtTemp1.Visible = True
            ET1gt.Visible = True
            ET1lt.Visible = True
            ExtTemp1.Enabled = True
            ET1gt.Enabled = True
            ET1lt.Enabled = True
            tempsensorsused.BackColor = Color.LawnGreen
        End If
        ' The voltage modes replace the ExtTemp1 field with the Voltage0/Voltage00 pair and show
        ' the adapter notice. VoltageBox is shown only when CT is below 90.
        If ExtTempSensors.Text = "Voltage" Or ExtTempSensors.Text = "Volt+digiTmp" Then
            Label35.Visible = False
            Label91.Visible = True
            Label34.Visible = False
            ExtTemp1.Visible = False
            Voltage0.Visible = True
            Voltage00.Visible = True
            Voltage0.Enabled = True
            Voltage00.Enabled = True
            Label92.Visible = True
            ET1gt.Visible = True
            ET1lt.Visible = True
            ET1gt.Enabled = True
            ET1lt.Enabled = True
            tempsensorsused.BackColor = Color.LawnGreen
            AdapterNeeded.Visible = True
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            PictureBox4.Visible = False
            PictureBox4.Enabled = True
            Label85.Visible = True
            If CT < 90 Then VoltageBox.Visible = True
        Else
            Label35.Visible = True
            Label91.Visible = False
            Label34.Visible = True
            ExtTemp1.Visible = True
            Voltage0.Visible = False
            Voltage00.Visible = False
            Voltage0.Enabled = False
            Voltage00.Enabled = False
            Label92.Visible = False
            tempsensorsused.BackColor = Color.LightGray
        End If
        ' "none", "Pitot" and "BID" use no temperature channel, so all five channels with their
        ' gt/lt controls and labels are hidden.
        If ExtTempSensors.Text = "none" Or ExtTempSensors.Text = "Pitot" Or ExtTempSensors.Text = "BID" Then
            Label34.Visible = False
            Label35.Visible = False
            ExtTemp1.Visible = False
            ET1gt.Visible = False
            ET1lt.Visible = False
            Label36.Visible = False
            Label37.Visible = False
            Label38.Visible = False
            Label39.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            ExtTemp2.Visible = False
            ET2gt.Visible = False
            ET2lt.Visible = False
            ExtTemp3.Visible = False
            ET3gt.Visible = False
            ET3lt.Visible = False
            ExtTemp4.Visible = False
            ET4gt.Visible = False
            ET4lt.Visible = False
            ExtTemp5.Visible = False
            ET5gt.Visible = False
            ET5lt.Visible = False
        End If

        ' Both digital modes show and enable channels 2 to 5 along with the gt/lt controls of
        ' channel 1.
        If ExtTempSensors.Text = "digital" Or ExtTempSensors.Text = "Volt+digiTmp" Then
            ET1gt.Visible = True
            ET1lt.Visible = True
            ExtTemp1.Enabled = True
            ET1gt.Enabled = True
            ET1lt.Enabled = True


            Label36.Visible = True
            Label37.Visible = True
            Label38.Visible = True
            Label39.Visible = True
            Label42.Visible = True
            Label43.Visible = True
            Label44.Visible = True
            Label45.Visible = True
            ExtTemp2.Visible = True
            ET2gt.Visible = True
            ET2lt.Visible = True
            ExtTemp3.Visible = True
            ET3gt.Visible = True
            ET3lt.Visible = True
            ExtTemp4.Visible = True
            ET4gt.Visible = True
            ET4lt.Visible = True
            ExtTemp5.Visible = True
            ET5gt.Visible = True
            ET5lt.Visible = True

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
            tempsensorsused.BackColor = Color.LawnGreen
        End If

        ' In Volt+digiTmp the first field shows a voltage, so each digital channel label is
        ' numbered one lower (ExtTemp1 to ExtTemp4) than in plain digital mode (ExtTemp2 to
        ' ExtTemp5).
        If ExtTempSensors.Text = "Volt+digiTmp" Then
            Label37.Text = "ExtTemp1"
            Label39.Text = "ExtTemp2"
            Label45.Text = "ExtTemp3"
            Label43.Text = "ExtTemp4"
        Else
            Label37.Text = "ExtTemp2"
            Label39.Text = "ExtTemp3"
            Label45.Text = "ExtTemp4"
            Label43.Text = "ExtTemp5"
        End If

        ' Analog and Voltage use only channel 1, so channels 2 to 5 are both hidden and disabled.
        ' This undoes the digital branch when switching between modes.
        If ExtTempSensors.Text = "analog" Or ExtTempSensors.Text = "Voltage" Then

            Label36.Visible = False
            Label37.Visible = False
            Label38.Visible = False
            Label39.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            ExtTemp2.Visible = False
            ET2gt.Visible = False
            ET2lt.Visible = False
            ExtTemp3.Visible = False
            ET3gt.Visible = False
            ET3lt.Visible = False
            ExtTemp4.Visible = False
            ET4gt.Visible = False
            ET4lt.Visible = False
            ExtTemp5.Visible = False
            ET5gt.Visible = False
            ET5lt.Visible = False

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

        End If
        ' Unlike ts_lastselection, this is written after every forced change, so it always matches
        ' the text the list finally shows.
        exttempsensors_last = ExtTempSensors.Text
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Copies the reduced list's choice into the main list. The main handler then applies its
    ''' checks and calls ProcessHardwareConfig, and this handler has no selb4() check of its own.
    ''' </summary>
    Private Sub ExtTempSensors_reduced_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.SelectedIndexChanged
        ExtTempSensors.Text = ExtTempSensors_reduced.Text
    End Sub

    ''' <summary>
    ''' For CT 1, 23, 16 and 6, a pulse count is kept only while no external sensor is chosen.
    ''' Otherwise the value is put back to 0 and the handler leaves before ProcessHardwareConfig.
    ''' For example, with "digital" chosen, typing 2 resets the value to 0; the re-raised event gets
    ''' 0 and sets 0 again, which raises no further event.
    ''' </summary>
    Private Sub rpmSENSOR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpmSENSOR.ValueChanged
        If selb4() Then Exit Sub
        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then
            If ExtTempSensors.Text = "none" Then
                If AlarmLines.Value <> 0 Then
                    AlarmLines.Value = 0
                    alarmlin = 0
                    outalarm = 0
                    Alarmsused.BackColor = Color.LightGray
                End If
                PPR = CInt(rpmSENSOR.Value)
            Else
                rpmSENSOR.Value = 0
                Exit Sub
            End If
        Else
            ' On 101, an RPM sensor together with an external sensor clears the alarm lines.
            If CT = 101 Then
                If ExtTempSensors.Text <> "none" And rpmSENSOR.Value > 0 Then
                    AlarmLines.Value = 0
                    alarmlin = 0
                    outalarm = 0
                    Alarmsused.BackColor = Color.LightGray
                End If
                PPR = CInt(rpmSENSOR.Value)
            End If
            PPR = CInt(rpmSENSOR.Value)
        End If
        ' A pulse count of 0 switches off the motor and brushless options, unchecks and disables
        ' their checkboxes and extRPMaffecting, and zeroes LSextrpm.
        If PPR = 0 Then
            motor = False
            rpmMot.Checked = False
            BL = False
            rpmBL.Checked = False
            rpmMot.Enabled = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
            extRPMaffecting.Checked = False
            extRPMaffecting.Enabled = False
            LSextrpm = 0
        Else
            rpmMot.Enabled = True
            ' extRPMaffecting is enabled only while LogStop is checked.
            If LogStop.Checked Then extRPMaffecting.Enabled = True
            ' While rpmBL is checked the pulse count is pinned to 1. Typing 3 sets the control
            ' back to 1, which re-raises this handler with 1, and PPR ends at 1.
            If rpmBL.Checked Then rpmSENSOR.Value = 1 : PPR = 1
        End If
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Checking rpmMot is accepted only when PPR &gt; 0; otherwise the box is unchecked again,
    ''' which re-raises this handler in its unchecked branch. Unchecking also clears and disables
    ''' the brushless option and the pole list.
    ''' </summary>
    Private Sub rpmMot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpmMot.CheckedChanged
        If selb4() Then Exit Sub
        If rpmMot.Checked Then
            If PPR > 0 Then
                motor = True
                rpmBL.Enabled = True
            Else
                motor = False
                rpmMot.Checked = False
            End If
        Else
            motor = False
            BL = False
            rpmBL.Checked = False
            rpmBL.Enabled = False
            rpmPoles.Enabled = False
        End If
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Setting rpmSENSOR to 1 raises rpmSENSOR_ValueChanged when the value was different, and that
    ''' handler keeps it at 1 because rpmBL is now checked.
    ''' </summary>
    Private Sub rpmBL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpmBL.CheckedChanged
        If selb4() Then Exit Sub
        If rpmBL.Checked Then
            BL = True
            rpmPoles.Enabled = True
            rpmSENSOR.Value = 1
            PPR = 1
        Else
            BL = False
            rpmPoles.Enabled = False
        End If
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Maps the motor names in the list, each with a leading space, to a pole count, using 99 to
    ''' mean no name matched. For example, " DANCER" gives 16 and " KBM" gives 4.
    ''' </summary>
    Private Sub rpmPoles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpmPoles.SelectedIndexChanged
        If selb4() Then Exit Sub
        rpmpolenumber = 99
        Select Case rpmPoles.Text
            Case " KIRA"
                rpmpolenumber = 2
            Case " FUN"
                rpmpolenumber = 2
            Case " KBM"
                rpmpolenumber = 4
            Case " Align250SP"
                rpmpolenumber = 6
            Case " Align400x"
                rpmpolenumber = 6
            Case " Align450x"
                rpmpolenumber = 6
            Case " Align500x"
                rpmpolenumber = 6
            Case " Align600x"
                rpmpolenumber = 6
            Case " Align650x"
                rpmpolenumber = 6
            Case " HK2221"
                rpmpolenumber = 6
            Case " HK3026-1600"
                rpmpolenumber = 6
            Case " HK3026-1900"
                rpmpolenumber = 6
            Case " TANGO"
                rpmpolenumber = 6
            Case " A40"
                rpmpolenumber = 8
            Case " A50 ET"
                rpmpolenumber = 8
            Case " HK3026-1000"
                rpmpolenumber = 8
            Case " HK3026-1210"
                rpmpolenumber = 8
            Case " HK4015"
                rpmpolenumber = 8
            Case " HK4020"
                rpmpolenumber = 8
            Case " HK4025"
                rpmpolenumber = 8
            Case " HK4035-xxx"
                rpmpolenumber = 8
            Case " HK4225"
                rpmpolenumber = 8
            Case " Align700M"
                rpmpolenumber = 10
            Case " Align700MX"
                rpmpolenumber = 10
            Case " PYRO"
                rpmpolenumber = 10
            Case " HK3026-880"
                rpmpolenumber = 10
            Case " HK3026-1400"
                rpmpolenumber = 10
            Case " HKIII 4025"
                rpmpolenumber = 10
            Case " HK4035-560"
                rpmpolenumber = 10
            Case " ORBIT 25-08"
                rpmpolenumber = 10
            Case " ORBIT 30-12"
                rpmpolenumber = 10
            Case " PYRO xxx"
                rpmpolenumber = 10
            Case " PYRO 600-11"
                rpmpolenumber = 10
            Case " PYRO 600-12"
                rpmpolenumber = 10
            Case " PYRO 650"
                rpmpolenumber = 10
            Case " PYRO 700"
                rpmpolenumber = 10
            Case " KORA"
                rpmpolenumber = 14
            Case " KORATOP"
                rpmpolenumber = 14
            Case " PYRO 600-8"
                rpmpolenumber = 14
            Case " PYRO 600-9"
                rpmpolenumber = 14
            Case " DANCER"
                rpmpolenumber = 16
        End Select
        ' Any entry that matches no name is read as the pole count itself, so "12" gives 12. Such
        ' entries must be numeric text for CInt to convert them.
        If rpmpolenumber = 99 Then rpmpolenumber = CInt(rpmPoles.Text)
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Each telemetry list writes its text to both COMuse and COMsetever and then calls
    ''' ProcessHardwareConfig. Only this handler and the reduced2 and reduced3 handlers check
    ''' selb4() first.
    ''' </summary>
    Private Sub Telemetry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry.SelectedIndexChanged
        If selb4() Then Exit Sub
        COMuse = Telemetry.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' Has no selb4() check, so it updates COMuse and COMsetever on every selection change,
    ''' including changes made from code. The same holds for the CC, JTX, Jbase and JR variants
    ''' below.
    ''' </summary>
    Private Sub Telemetry_reduced_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_reduced.SelectedIndexChanged
        COMuse = Telemetry_reduced.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub


    Private Sub Telemetry_reduced_CC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_reduced_CC.SelectedIndexChanged
        COMuse = Telemetry_reduced_CC.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub Telemetry_reduced2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_reduced2.SelectedIndexChanged
        If selb4() Then Exit Sub
        COMuse = Telemetry_reduced2.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub
    Private Sub Telemetry_reduced3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_reduced3.SelectedIndexChanged
        If selb4() Then Exit Sub
        COMuse = Telemetry_reduced3.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub telemetry_JTX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX.SelectedIndexChanged
        COMuse = telemetry_JTX.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub Telemetry_CC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Telemetry_CC.SelectedIndexChanged
        COMuse = Telemetry_CC.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub Telemetry_Jbase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_Jbase.SelectedIndexChanged
        COMuse = Telemetry_Jbase.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub telemetry_JTX_CC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX_CC.SelectedIndexChanged
        COMuse = telemetry_JTX_CC.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub telemetry_JR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JR.SelectedIndexChanged
        COMuse = telemetry_JR.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    Private Sub telemetry_JR_CC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JR_CC.SelectedIndexChanged
        COMuse = telemetry_JR_CC.Text
        COMsetever = COMuse
        ProcessHardwareConfig()
    End Sub

    ''' <summary>
    ''' TWIbus is True only for the exact text "present"; any other text, including an empty one,
    ''' sets it to False.
    ''' </summary>
    Private Sub SubDevices_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubDevices.SelectedIndexChanged
        If selb4() Then Exit Sub

        If SubDevices.Text = "present" Then
            TWIbus = True
        Else
            TWIbus = False
        End If
        ProcessHardwareConfig()
    End Sub


#End Region

End Class
