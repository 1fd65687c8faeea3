Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the hardware panel from the current CT, COMuse, tempsensor, rpmSENSOR and alarm
    ''' settings, and shows one-time hint boxes along the way. The order of the blocks matters.
    ''' Later blocks overwrite pin texts (K41text, K42text, COMtext) and the shared fields outalarm,
    ''' alarmlin, tempsensor, TWIbus and rpmSENSEtype that earlier blocks set, so the last write
    ''' wins. The IFmsgSent flags and besseranders persist between calls so that each hint box
    ''' appears only once until its trigger changes.
    ''' </summary>
    Private Sub ProcessHardwareConfig()
        ' A true readselect1 arms besseranders, so a selection made while readselect1 is set does
        ' not trigger the hand-selection hint below.
        If readselect1 = True Then
            besseranders = True
        End If
        ' Disarms the hint only when the JLog2select text differs from lastjlog2, which still
        ' holds the previous pass's value because it is updated after this check. For example, a
        ' change from "A" to "B" with readselect1 False and CT not 99 clears besseranders. The
        ' placeholder texts and CT 99 never count as a real choice.
        If besseranders = True And readselect1 = False And lastjlog2 <> JLog2select.Text And CT <> 99 And JLog2select.Text <> "none selected" And JLog2select.Text <> "--------------------" Then
            besseranders = False
        End If
        ' Shows the hint at most once per change. Setting besseranders back to True keeps it from
        ' repeating on the next pass until the selection text changes again.
        If besseranders = False And readselect1 = False And CT <> 99 And JLog2select.Text <> "none selected" And JLog2select.Text <> "--------------------" Then
            MsgBox("Besser, Sie selektieren Device-Typ und Firmware nicht per Hand, sondern, indem Sie ""CONFIG.TXT"" von der SD durch JLC einlesen lassen. Dazu muss JLog wenigstens einmal für mindestens 6 Sekunden mit dieser SD gelaufen sein, wodurch er seine ""Duftmarke"" in ""CONFIG.txt"" hinterließ." & vbLf & "-------------------------------------------------------------------------------------" & vbLf & "Better to select device type and firmware not by hand, than to let JLC read ""CONFIG.TXT"" from the SD. JLog must be run at least once and for at least 6 seconds with this SD, so he left his ""scent mark"" in ""CONFIG.txt"".")
            besseranders = True
        End If
        ' Remembers the last real selection, and only after the comparisons above, so that they
        ' see the old value.
        If CT <> 99 And JLog2select.Text <> "none selected" And JLog2select.Text <> "--------------------" Then
            lastjlog2 = JLog2select.Text
        End If
        ' Both read flags must be set for the reminder. Clearing both afterwards makes it fire
        ' once per read.
        If readselect1 = True And readselect2 = True And CT <> 99 And JLog2select.Text <> "none selected" And JLog2select.Text <> "--------------------" Then
            ' The telemetry reminder appears only when no COM use is chosen, HSS is zero and
            ' Telemetry_reduced2 does not already show the value that the CT 75/175 branch further
            ' down locks in.
            If COMuse = "-" And HSS = 0 And Telemetry_reduced2.Text <> "SPEKTRUM" Then
                MsgBox("Falls Sie ein Telemetriesystem verwenden, vergessen Sie nicht, es in ""Telemetry/LiveStream"" auszuwählen!" & vbLf & "-----------------------------------------------------------------------" & vbLf & "If you are using a telemetry system, do not forget to select it in ""Telemetry/LiveStream""!")
            End If
            readselect1 = False
            readselect2 = False
        End If

        ' CT > 89 is true for every value from 90 up, including the 100s and 160s/170s. For
        ' example, CT 165 with COMuse "Unidisplay" shows UDwiring, while CT 65 with the same
        ' setting hides it.
        If CT > 89 And COMuse = "Unidisplay" Then
            UDwiring.Visible = True
        Else
            UDwiring.Visible = False
        End If

        ' For these four CT values, Telemetry_reduced3 mirrors COMuse. All other CT values leave
        ' it as it is.
        If CT = 65 Or CT = 165 Or CT = 95 Or CT = 105 Then
            Telemetry_reduced3.Text = COMuse
        End If

        ' CT 99 hides both pictures. Otherwise the threshold 89 picks exactly one of them:
        ' PictureBox10 for 90 and above, PictureBox3 below.
        If CT <> 99 Then
            If CT > 89 Then
                PictureBox3.Visible = False
                PictureBox10.Visible = True
            Else
                PictureBox3.Visible = True
                PictureBox10.Visible = False
            End If
        Else
            PictureBox3.Visible = False
            PictureBox10.Visible = False
        End If

        ' The pre-warning button is visible for exactly these six CT values and hidden for every
        ' other.
        If CT = 60 Or CT = 71 Or CT = 160 Or CT = 171 Or CT = 90 Or CT = 91 Then
            mAhPreWarnButton.Visible = True
        Else
            mAhPreWarnButton.Visible = False
        End If
        ' Only 60 to 69 and 160 to 169 at the JIVE rate of 9600 baud show the baud rate correction,
        ' the rule that jbchandler applies too.
        If ((CT >= 60 And CT < 70) Or (CT >= 160 And CT < 170)) And baud = 9600 Then
            ' Standard2 is hidden in both branches, so only Expert2, BaudrateCorr and Label96
            ' actually toggle here.
            Expert2.Visible = True
            Standard2.Visible = False
            BaudrateCorr.Visible = True
            Label96.Visible = True
        Else
            'please note, that this GUI is for standard JLogs only!
            Expert2.Visible = False
            Standard2.Visible = False
            BaudrateCorr.Visible = False
            Label96.Visible = False
        End If
        ' An HV²BEC temperature sensor leaves no pin for alarms or an RPM sensor, so both are
        ' zeroed, and only the first external-temperature row stays visible and enabled. No else
        ' branch re-shows rows 2 to 5, so they stay hidden until some other code shows them.
        If tempsensor = "HV²BEC" Then
            outalarm = 0
            alarmlin = 0
            AlarmLines.Value = alarmlin
            rpmSENSOR.Value = 0
            ExtTemp1.Visible = True
            ET1gt.Visible = True
            ET1lt.Visible = True
            ExtTemp1.Enabled = True
            ET1gt.Enabled = True
            ET1lt.Enabled = True
            ExtTemp2.Visible = False
            ExtTemp3.Visible = False
            ExtTemp4.Visible = False
            ExtTemp5.Visible = False
            ET2gt.Visible = False
            ET2lt.Visible = False
            ET3gt.Visible = False
            ET3lt.Visible = False
            ET4gt.Visible = False
            ET4lt.Visible = False
            ET5gt.Visible = False
            ET5lt.Visible = False
            Label36.Visible = False
            Label37.Visible = False
            Label38.Visible = False
            Label39.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False

        End If
        ' The first temperature row is relabelled while HV²BEC is selected and gets its generic
        ' label back otherwise.
        If tempsensor = "HV²BEC" Then
            Label35.Text = "HV²BECtemp"
        Else
            Label35.Text = "ExtTemp1"
        End If
        ' VB evaluates And before Or, so each "ExtTempSensors.Text = X And ..." pair is one term.
        ' Alarm lines survive only if some limit or threshold is set. For example, all four limits
        ' at 0 with "analog" selected and extt1 = 0 makes the inner expression False, and the Not
        ' clears outalarm, alarmlin and the AlarmLines control.
        If Not (capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or ExtTempSensors.Text = "analog" And extt1 <> 0 Or ExtTempSensors.Text = "Voltage" And (Voltage0.Value <> 0 Or Voltage00.Value <> 0) Or ExtTempSensors.Text = "Volt+digiTmp" And (Voltage0.Value <> 0 Or Voltage00.Value <> 0) Or (ExtTempSensors.Text = "digital" Or ExtTempSensors_reduced.Text <> "none") And (extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0) Or ExtTempSensors.Text = "Volt+digiTmp" And (extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0)) Then
            outalarm = 0
            alarmlin = 0
            AlarmLines.Value = alarmlin
        End If
        ' Selecting BID in the combo forces tempsensor to "BID" and drops the alarm line and the
        ' RPM sensor. The later CT checks then treat the board as having a BID device.
        If ExtTempSensors.Text = "BID" Then
            alarmlin = 0
            outalarm = alarmlin
            rpmSENSOR.Value = 0
            tempsensor = "BID"
        End If
        ' A Pitot sensor together with an RPM sensor leaves no alarm line. Without an RPM sensor,
        ' the next block limits it to a single line, so 2 becomes 1.
        If ExtTempSensors.Text = "Pitot" And rpmSENSOR.Value > 0 Then
            alarmlin = 0
            outalarm = alarmlin
        End If
        If ExtTempSensors.Text = "Pitot" And alarmlin > 1 Then
            alarmlin = 1
            outalarm = alarmlin
        End If
        ' PPR takes the RPM sensor value as it stands after the HV²BEC, BID and Pitot adjustments
        ' above.
        PPR = rpmSENSOR.Value
        ' These are defaults for the pin descriptions. The CT, sensor and alarm blocks below
        ' overwrite them where a pin is used.
        K43text.Text = "Masse / Ground"
        COMtext.Text = "ungenutzt / not in use"

        ' This 21-value CT list recurs at the next alarm check. Later blocks use the same list
        ' without 81 and 82.
        If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 81 Or CT = 82 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106 Then
            K42text.Text = "ungenutzt / not in use"
            K41text.Text = "ungenutzt / not in use"
        End If
        ' HV²BEC takes both K4 pins as its two-wire bus, overriding the "not in use" texts just
        ' set.
        If tempsensor = "HV²BEC" Then
            K41text.Text = "HV²BEC SMbus==I²C (SDA)"
            K42text.Text = "HV²BEC SMbus==I²C (SCL)"
        End If
        ' CT values in the list keep the alarm setting as computed so far. Any other CT loses
        ' alarms and the RPM sensor. It also loses the temperature sensor, except for
        ' 64/164/94/104, whose sensor choice is checked separately below.
        If CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 81 Or CT = 82 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106 Then
            outalarm = alarmlin
        Else
            alarmlin = 0
            outalarm = 0
            If CT <> 64 And CT <> 164 And CT <> 94 And CT <> 104 Then
                tempsensor = "none"
            End If
            rpmSENSOR.Value = 0
            rpmSENSEtype = 0
        End If
        ' These twelve CT values use the K4 pins as a two-wire bus, so TWIbus is True for them.
        ' The TWIbus = False tests further down then skip the sensor and adapter wiring for them.
        If CT = 64 Or CT = 65 Or CT = 74 Or CT = 75 Or CT = 164 Or CT = 165 Or CT = 174 Or CT = 175 Or CT = 94 Or CT = 95 Or CT = 104 Or CT = 105 Then
            TWIbus = True
            ' In this half, telemetryHoTT is fixed and disabled, so the user cannot pick a
            ' different value.
            If CT = 64 Or CT = 74 Or CT = 164 Or CT = 174 Or CT = 94 Or CT = 104 Then
                K41text.Text = "HiTec telemetry: JLog as HTS-SS->Rx(SDA)"
                K42text.Text = "HiTec telemetry: JLog as HTS-SS->Rx(SCL)"
                telemetryHoTT.Text = "HiTec"
                telemetryHoTT.Enabled = False
            End If
            If CT = 65 Or CT = 75 Or CT = 165 Or CT = 175 Or CT = 95 Or CT = 105 Then
                K41text.Text = "SPEKTRUM telemetry: ->TM1000(SDA)"
                K42text.Text = "SPEKTRUM telemetry: ->TM1000(SCL)"
                ' Only 75/175 lock Telemetry_reduced2. The other four CT values of this half show
                ' Label84 instead.
                If CT = 75 Or CT = 175 Then
                    Telemetry_reduced2.Text = "SPEKTRUM"
                    Telemetry_reduced2.Enabled = False
                End If
                If CT = 65 Or CT = 165 Or CT = 95 Or CT = 105 Then
                    Label84.Visible = True
                End If
            End If
        Else
            TWIbus = False
        End If
        ' For these four CT values, the only sensor that can coexist with the bus is "digital",
        ' which then gets the COM pin. Any other choice is reset to "none".
        If CT = 64 Or CT = 164 Or CT = 94 Or CT = 104 Then
            If tempsensor = "digital" Then
                COMtext.Text = "digital temperature sensors"
            Else
                tempsensor = "none"
            End If
        End If
        ' For these four CT values, COMtext describes the throttle pass-through wiring instead of
        ' telemetry.
        If CT = 74 Or CT = 75 Or CT = 174 Or CT = 175 Then
            COMtext.Text = "K2-4: Castle Creations ESC throttle out, K2-3: Rx throttle in"
        End If
        ' For these CT values, both K4 pins carry the throttle signals, overriding any earlier pin
        ' text.
        If CT = 71 Or CT = 72 Or CT = 73 Or CT = 76 Or CT = 171 Or CT = 172 Or CT = 173 Or CT = 176 Then
            K41text.Text = "Castle Creations ESC throttle out"
            K42text.Text = "Rx throttle in"
        End If
        If CT = 81 Or CT = 82 Then
            K41text.Text = "HiTec C200 current sensor signal"
            K42text.Text = "HiTec C200 current sensor +supply voltage"
        End If

        ' Outside the twelve two-wire CT values, COMtext names the chosen COM use. COMuse "-"
        ' passes this test too, but the Select Case at the end rewrites COMtext for it.
        If CT <> 64 And CT <> 74 And CT <> 65 And CT <> 75 And CT <> 164 And CT <> 174 And CT <> 165 And CT <> 175 And CT <> 94 And CT <> 95 And CT <> 104 And CT <> 105 Then
            If COMuse <> "none" Then
                COMtext.Text = "telemetry 1-wire " & COMuse
            End If
        End If
        ' Both a temperature sensor and an RPM sensor on a board without the two-wire bus need the
        ' adapter. rpmSENSEtype becomes 2, and outalarm is cleared because no pin is left for an
        ' alarm line. The sensor normally takes K41 and the RPM sensor K42. For "Voltage" the two
        ' swap, so the voltage sensor is on K42 and the RPM sensor on K41.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) And tempsensor <> "none" And rpmSENSOR.Value <> 0 And TWIbus = False Then
            outalarm = 0
            rpmSENSEtype = 2
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True
            If tempsensor = "analog" Then
                K41text.Text = "analog temperature sensor"
            ElseIf tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then
                K42text.Text = "Spannungssensor über 1:5 Teiler / voltage sensor via 1:5 divider"
            ElseIf tempsensor = "Pitot" Then
                ' The pitotmsg flag is only set here. No message box is shown in this method.
                If pitotmsg = False Then pitotmsg = True
                K41text.Text = "speed sensor: SM Prandtl Probe #2560"
            ElseIf tempsensor = "BID" Then
                K41text.Text = "BID chip (SDA)"
            ElseIf tempsensor <> "HV²BEC" Then
                K41text.Text = "digital temperature sensor(s)"
            End If
            If tempsensor <> "Voltage" Then
                K42text.Text = "RPM sensor"
            Else
                K41text.Text = "RPM sensor"
            End If
        Else
            ' The adapter controls are hidden unless a voltage-sensor mode is selected. That mode
            ' keeps them, as in the later hide branches.
            If ExtTempSensors.Text <> "Voltage" And ExtTempSensors.Text <> "Volt+digiTmp" Then
                AdapterNeeded.Visible = False
                PictureBox4.Visible = False
                Label85.Visible = False
                AdaptorBox.Visible = False
                VoltageBox.Visible = False
            End If
        End If
        ' "Volt+digiTmp" without an RPM sensor still needs the adapter, for the digital sensors on
        ' K41. If no sensor, RPM sensor or bus is in use, the whole adapter group is hidden.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) And (tempsensor = "Volt+digiTmp" And rpmSENSOR.Value = 0 And TWIbus = False) Then
            K41text.Text = "digital temperature sensor(s)"
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True
        ElseIf (tempsensor = "none" And rpmSENSOR.Value = 0 And TWIbus = False) Then
            AdapterNeeded.Visible = False
            PictureBox4.Visible = False
            Label85.Visible = False
            AdaptorBox.Visible = False
            VoltageBox.Visible = False
        End If
        ' Two alarm lines (alarmlin 2) on a non-bus board also need the adapter, whatever sensors
        ' are chosen.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) And ((alarmlin > 1) And TWIbus = False) Then
            AdapterNeeded.BackColor = Color.Orange
            AdapterNeeded.Enabled = True
            AdapterNeeded.Visible = True
            PictureBox4.Enabled = True
            Label85.Visible = True
        End If

        ' A sensor without an RPM sensor sets rpmSENSEtype 0. Any alarm then moves to K42 and
        ' outalarm becomes 3. The mapping after the hint boxes turns this into a single alarm line
        ' (alarmlin 1).
        If tempsensor <> "none" And tempsensor <> "HV²BEC" And rpmSENSOR.Value = 0 And TWIbus = False Then
            rpmSENSEtype = 0
            If outalarm = 0 Then
                K42text.Text = "Sensor-Spgs.versorgung / sensor's voltage supply"
            End If
            If outalarm > 0 Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                AdapterNeeded.Visible = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                outalarm = 3
                ' linetype is appended unchanged to the alarm text. This method never sets it.
                K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
            Else
                If ExtTempSensors.Text <> "Voltage" And ExtTempSensors.Text <> "Volt+digiTmp" Then
                    AdapterNeeded.Visible = False
                    PictureBox4.Visible = False
                    Label85.Visible = False
                    AdaptorBox.Visible = False
                    VoltageBox.Visible = False
                End If
            End If
            If tempsensor = "analog" Then
                K41text.Text = "analog temperature sensor"
            ElseIf tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then
                K42text.Text = "Spannungssensor über 1:5 Teiler / voltage sensor via 1:5 divider"
            ElseIf tempsensor = "Pitot" Then
                If pitotmsg = False Then pitotmsg = True
                K41text.Text = "speed sensor: SM Prandtl Probe #2560"
            ElseIf tempsensor = "BID" Then
                K41text.Text = "BID chip (SDA)"
            ElseIf tempsensor <> "Voltage" And tempsensor <> "HV²BEC" Then
                K41text.Text = "digital temperature sensor(s)"
            End If

        End If
        ' An RPM sensor without a temperature sensor sets rpmSENSEtype 1 and is wired to K41.
        ' Alarm handling and the adapter logic match the sensor-only case above.
        If tempsensor = "none" And rpmSENSOR.Value <> 0 And TWIbus = False Then
            rpmSENSEtype = 1
            If outalarm = 0 Then
                K42text.Text = "Sensor-Spgs.versorgung / sensor's voltage supply"
            End If
            If outalarm > 0 Then
                AdapterNeeded.BackColor = Color.Orange
                AdapterNeeded.Enabled = True
                AdapterNeeded.Visible = True
                PictureBox4.Enabled = True
                Label85.Visible = True
                outalarm = 3
                K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
            Else
                If ExtTempSensors.Text <> "Voltage" And ExtTempSensors.Text <> "Volt+digiTmp" Then
                    AdapterNeeded.Visible = False
                    PictureBox4.Visible = False
                    Label85.Visible = False
                    AdaptorBox.Visible = False
                    VoltageBox.Visible = False
                End If
            End If
            K41text.Text = "RPM sensor"
        End If
        ' BID on a listed CT claims the K4 pair for its bus. TWIbus is set only now, so the TWIbus
        ' = False checks above already ran with False for this pass.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) _
        And tempsensor = "BID" Then
            K42text.Text = "BID chip (SCL)"
            TWIbus = True
            SubDevices.Text = "BID"
            subdevused.BackColor = Color.LawnGreen
        End If
        ' HV²BEC is reported as the sub-device in the same way as BID, but for any CT value.
        If tempsensor = "HV²BEC" Then
            SubDevices.Text = "HV²BEC"
            subdevused.BackColor = Color.LawnGreen
        End If
        ' Both boxes appear once while BID stays selected. IFmsgSent2 is cleared whenever neither
        ' branch matches, so the boxes return after BID is deselected and selected again.
        If ((CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 And COMuse <> "S.BUS2") And tempsensor = "BID") Then
            If IFmsgSent2 = False Then
                MsgBox("Sie benötigen das Interface JSend." & vbLf & "-----------------------------------------" & vbLf & "You need the interface JSend.")
                MsgBox("Der BID Chip ist noch nicht wieder implementiert in ""Series 4""." & vbLf & "-----------------------------------------" & vbLf & "The BID chip is not yet again implemented in ""Series 4"".")
                IFmsgSent2 = True
            End If
        ElseIf CT > 89 And tempsensor = "BID" Then
            If IFmsgSent2 = False Then
                MsgBox("Es gibt keinen vorbereiteten Anschluss (Buchse) für den BID Chip!" & vbLf & "-----------------------------------------" & vbLf & "There is no prepared connector (female) for the BID chip!")
                MsgBox("Der BID Chip ist noch nicht wieder implementiert in ""Series 4""." & vbLf & "-----------------------------------------" & vbLf & "The BID chip is not yet again implemented in ""Series 4"".")
                IFmsgSent2 = True
            End If
        Else
            IFmsgSent2 = False
        End If
        ' IFmsgSent3 tracks whether Pitot is active on a listed CT, and is cleared as soon as it
        ' is not. No box is shown here.
        If (CT = 60 Or CT = 61 Or CT = 62 Or CT = 63 Or CT = 66 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 163 Or CT = 166 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 93 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 103 Or CT = 106) And tempsensor = "Pitot" Then
            If IFmsgSent3 = False Then
                IFmsgSent3 = True
            End If
        Else
            IFmsgSent3 = False
        End If
        ' A different COM use re-arms the interface hints. lastCOM is updated only after the
        ' comparison, so the change is detected exactly once.
        If COMuse <> lastCOM Then
            IFmsgSent = False
            IFmsgSentsbusFc = False
        End If
        lastCOM = COMuse
        ' The first group allows any COM use except "-". The second group also excludes "S.BUS2",
        ' which has its own hint below. Inside, the cable hint applies only below CT 90 and not to
        ' the live-stream, Unidisplay or S.BUS2 uses. The live-stream use has its own hint, which
        ' applies for any CT in the groups.
        If ((CT = 60 Or CT = 61 Or CT = 62 Or CT = 66 Or CT = 71 Or CT = 72 Or CT = 76 Or CT = 81 Or CT = 82 Or CT = 160 Or CT = 161 Or CT = 162 Or CT = 166 Or CT = 171 Or CT = 172 Or CT = 176 Or CT = 90 Or CT = 91 Or CT = 92 Or CT = 96 Or CT = 101 Or CT = 102 Or CT = 106) And COMuse <> "-") _
        Or ((CT = 63 Or CT = 73 Or CT = 163 Or CT = 173 Or CT = 93) And COMuse <> "-" And COMuse <> "S.BUS2") Then
            If CT < 90 And COMuse <> "OF livestream" And COMuse <> "Unidisplay" And COMuse <> "S.BUS2" And IFmsgSent = False Then
                MsgBox("Sie benötigen das Telemetriekabel SM#2556 oder ein selbstgemachtes auf Basis des SM#2401." + vbLf + "--------------------------------------------------------------------------------------" + vbLf + "You need the telemetry cable SM#2556 or a self-made one based on the SM#2401.")
                IFmsgSent = True
            End If
            If COMuse = "OF livestream" And IFmsgSent = False Then
                MsgBox("Sie benötigen das USB Interface SM#2550." + vbLf + "----------------------------------------" + vbLf + "You need the USB interface SM#2550.")
                IFmsgSent = True
            End If
        End If
        ' CT < 90 adds nothing here, because 63, 73 and 82 are already below 90.
        If CT < 90 And (CT = 63 Or CT = 73 Or CT = 82) And COMuse = "S.BUS2" And IFmsgSent = False Then
            MsgBox("Sie benötigen das S.BUS2 Interface JSend." + vbLf + "-----------------------------------------" + vbLf + "You need the S.BUS2 interface JSend.")
            IFmsgSent = True
        End If
        ' The CT-specific hints share IFmsgSent with the COM hints, so at most one of them appears
        ' per COM-use change. Any hint already shown in this pass suppresses them all.
        If IFmsgSent = False Then
            If CT = 64 Then
                MsgBox("Sie benötigen evtl. das Interface JSend für erforderliche Pullup-Widerstände an +3,3V, damit JLog2 als HiTec HTSS-SS vom Optima-Rx erkannt wird." + vbLf + "--------------------------------------------------------------------------------------" + vbLf + "You possibly need the interface JSend for required pullup resistors onto +3.3V that JLog2 as HiTec HTS-SS is recognized by the Optima Rx.")
                IFmsgSent = True
            End If
            If CT = 74 Then
                MsgBox("Sie benötigen das Interface JCC (JLog2-COM<->CC/Rx-throttle) und evtl. JSend für erforderliche Pullup-Widerstände an +3,3V, damit JLog2 als HiTec HTSS-SS vom Optima-Rx erkannt wird." + vbLf + "--------------------------------------------------------------------------------------" + vbLf + "You need the interface JCC (JLog2-COM<->CC/Rx-throttle) and possibly JSend for required pullup resistors onto +3.3V that JLog2 as HiTec HTS-SS is recognized by the Optima Rx.")
                IFmsgSent = True
            End If
            If CT = 65 Then
                MsgBox("Sie benötigen einen JLog2 mit Bootloader SBL3SPEK oder JSPEK als Interface zum TM1000 und einen Adapter, um die beiden Gas-Signale von K4-1 und K4-2 auf 2x 3-Pin-JR zu legen." + vbLf + "--------------------------------------------------------------------------------------" + vbLf + "You need a JLog2 with bootloader SBL3SPEK or JSPEK as interface to the TM1000 and an adaptor to bring the two throttle signals at K4-1 and K4-2 to 2x 3-pin JR.")
                IFmsgSent = True
            End If
            If CT = 75 Then
                MsgBox("Sie benötigen das Interface JCC (JLog2-COM<->CC/Rx-throttle) und JSPEK als Interface zum TM1000." + vbLf + "--------------------------------------------------------------------------------------" + vbLf + "You need the interface JCC (JLog2-COM<->CC/Rx-throttle) and JSPEK as interface to the TM1000.")
                IFmsgSent = True
            End If
            If CT = 76 Then
                MsgBox("Sie benötigen das Interface JCC (JLog2-COM<->CC/Rx-throttle)." + vbLf + "-------------------------------------------------------------" + vbLf + "You need the interface JCC (JLog2-COM<->CC/Rx-throttle).")
                IFmsgSent = True
            End If
        End If
        ' outalarm 0 to 2 becomes the number of alarm lines directly. Value 3, which means one
        ' alarm line moved to K42, becomes 1. For example, outalarm 2 gives alarmlin 2, and
        ' outalarm 3 gives alarmlin 1.
        If outalarm < 3 Then
            alarmlin = outalarm
        Else
            alarmlin = 1
        End If
        ' A voltage sensor allows at most one alarm line. Any positive outalarm, including 3,
        ' collapses to 1.
        If tempsensor = "Voltage" Then
            If outalarm > 0 Then
                outalarm = 1
                alarmlin = 1
            End If
        End If
        ' "Volt+digiTmp" uses every free pin, so alarms and the RPM sensor are dropped last of
        ' all, after every earlier block.
        If tempsensor = "Volt+digiTmp" Then
            outalarm = 0
            alarmlin = 0
            rpmSENSOR.Value = 0
        End If
        ' The AlarmLines control is written only after all adjustments, so it shows the final
        ' count for this pass.
        AlarmLines.Value = alarmlin
        ' The final outalarm picks the alarm pin texts. 1 puts the line on K41, 2 splits it across
        ' K41 and K42, and 3 puts the single line on K42.
        If outalarm = 1 Then
            K41text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
        End If
        If outalarm = 2 Then
            K41text.Text = "general alarm line" & vbLf & "ALARM: main" & linetype
            K42text.Text = "2nd alarm line" & vbLf & "ALARM: capa (switched)"
        End If
        If outalarm = 3 Then
            K42text.Text = "general alarm line" & vbLf & "ALARM: all" & linetype
        End If
        ' The register and extended-telemetry controls start hidden. Only the matching Select Case
        ' branches below make them visible again.
        SBUSregister.Visible = False
        LabelSBUSregister.Visible = False
        JETIEXconf.Visible = False
        Labeljetiexconf.Visible = False
        JETIexTextBox.Visible = False
        ' VB evaluates And before Or, so the block runs for every CT outside 64/164/94/104, and
        ' for those four only when no temperature sensor holds the COM pin. A COMuse value that
        ' matches no Case leaves COMtext as earlier blocks set it.
        If CT <> 64 And CT <> 164 And CT <> 94 And CT <> 104 Or (CT = 64 Or CT = 164 Or CT = 94 Or CT = 104) And tempsensor = "none" Then
            Select Case COMuse
                Case "-"
                    COMtext.Text = "ungenutzt / not in use"
                Case "OF livestream"
                    COMtext.Text = "OpenFormat live stream at " & FTDIbaudrate.Text & " baud"
                Case "JETI v1"
                    COMtext.Text = "JETI v1 telemetry or box directly connected"
                Case "JETI EX"
                    COMtext.Text = "JETI EX telemetry or box directly connected"
                    ' The configuration list appears only for these six CT values. JeConf values
                    ' other than "0" to "3" show the controls but leave JETIexTextBox text
                    ' unchanged.
                    If CT = 61 Or CT = 71 Or CT = 161 Or CT = 171 Or CT = 91 Or CT = 101 Then
                        JETIEXconf.Visible = True
                        JETIEXconf.Text = JeConf
                        Labeljetiexconf.Visible = True
                        JETIexTextBox.Visible = True
                        Select Case JeConf
                            Case "0"
                                ' For CT 71/171, the "0" list marks every external slot as unused
                                ' except RPMmot. For other CT values, a voltage-sensor mode puts
                                ' ext_Volt in slot 10, and HV²BEC puts its temperature in slot 11.
                                If CT <> 71 And CT <> 171 Then
                                    If ExtTempSensors.Text <> "Voltage" And ExtTempSensors.Text <> "Volt+digiTmp" Then
                                        If ExtTempSensors.Text = "HV²BEC" Then
                                            JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/5)" & vbLf & "11 TempHV²BEC nn °C" & vbLf & "12 extRPM   nnnnn rpm" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                        Else
                                            JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/5)" & vbLf & "11 extTemp2 [-]nn.n °C (t-sensor 2/5)" & vbLf & "12 extRPM   nnnnn rpm" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                        End If
                                    Else
                                        JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "10 ext_Volt nn.n V (ext voltage sensor)" & vbLf & "11 extTemp2 [-]nn.n °C (t-sensor 2/5)" & vbLf & "12 extRPM   nnnnn rpm" & vbLf & "13 Speed    nnn km/h (Pitot SM#2560)" & vbLf & "14 MaxSpd   nnn km/h (max speed)" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                    End If
                                Else
                                    JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 0 (JLog-own sensors + RPMmot)" & vbLf & "-------------------------------------------------------------" & vbLf & "10 extTemp1 -- unused --" & vbLf & "11 extTemp2 -- unused --" & vbLf & "12 extRPM    -- unused --" & vbLf & "13 Speed      -- unused --" & vbLf & "14 MaxSpd   -- unused --" & vbLf & "15 RPMmot   nnnnn rpm (motor rpm)"
                                End If
                            Case "1"
                                ' Configurations "1" and "3" do not depend on the sensor or the CT
                                ' value, so each has a single fixed list.
                                JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 1 (min/Max + RPMmot)" & vbLf & "----------------------------------------------" & vbLf & "10 RPMmot   nnnnn rpm (motor rpm)" & vbLf & "11 Ubat Min nn.n V (min main voltage)" & vbLf & "12 Ubec Min n.n V (min BEC voltage)" & vbLf & "13 Imot Max nnn.n A (max motor current)" & vbLf & "14 Ibec Max nn.n A (max BEC current)" & vbLf & "15 PowerMax nnnnn W (max motor power)"
                            Case "2"
                                ' Configuration "2" follows the same rules as "0": CT 71/171 get
                                ' an all-unused list, a voltage mode puts ext_Volt in slot 10, and
                                ' HV²BEC takes slot 11.
                                If CT <> 71 And CT <> 171 Then
                                    If ExtTempSensors.Text <> "Voltage" And ExtTempSensors.Text <> "Volt+digiTmp" Then
                                        If ExtTempSensors.Text = "HV²BEC" Then
                                            JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 2 (JLog-own sensors, no speed)" & vbLf & "------------------------------------------------------------" & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/5)" & vbLf & "11 TempHV²BEC nn °C" & vbLf & "12 extTemp3 [-]nn.n °C (t-sensor 3/5)" & vbLf & "13 extTemp4 [-]nn.n °C (t-sensor 4/5)" & vbLf & "14 extTemp5 [-]nn.n °C (t-sensor 5/5)" & vbLf & "15 extRPM   nnnnn rpm"
                                        Else
                                            JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 2 (JLog-own sensors, no speed)" & vbLf & "------------------------------------------------------------" & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/5)" & vbLf & "11 extTemp2 [-]nn.n °C (t-sensor 2/5)" & vbLf & "12 extTemp3 [-]nn.n °C (t-sensor 3/5)" & vbLf & "13 extTemp4 [-]nn.n °C (t-sensor 4/5)" & vbLf & "14 extTemp5 [-]nn.n °C (t-sensor 5/5)" & vbLf & "15 extRPM   nnnnn rpm"
                                        End If
                                    Else
                                        JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 2 (JLog-own sensors, no speed)" & vbLf & "------------------------------------------------------------" & vbLf & "10 ext_Volt nn.n V (ext voltage sensor)" & vbLf & "11 extTemp2 [-]nn.n °C (t-sensor 2/5)" & vbLf & "12 extTemp3 [-]nn.n °C (t-sensor 3/5)" & vbLf & "13 extTemp4 [-]nn.n °C (t-sensor 4/5)" & vbLf & "14 extTemp5 [-]nn.n °C (t-sensor 5/5)" & vbLf & "15 extRPM   nnnnn rpm"
                                    End If
                                Else
                                    JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "+" & vbLf & vbLf & "Conf 2 (JLog-own sensors, no speed)" & vbLf & "------------------------------------------------------------" & vbLf & "10 extTemp1 -- unused --" & vbLf & "11 extTemp2 -- unused --" & vbLf & "12 extTemp3 -- unused --" & vbLf & "13 extTemp4 -- unused --" & vbLf & "14 extTemp5 -- unused --" & vbLf & "15 extRPM    -- unused --"
                                End If
                            Case "3"
                                JETIexTextBox.Text = "Base" & vbLf & "---------" & vbLf & "1 U battery nn.n V (main battery voltage)" & vbLf & "2 I motor   nnn.n A (motor current)" & vbLf & "3 RPMuni    nnnn rpm (rotor speed)" & vbLf & "4 mAh       nnnnn mAh (used capacity)" & vbLf & "5 Ubec      n.n V (BEC output voltage)" & vbLf & "6 Ibec      nn.n A (BEC output current)" & vbLf & "7 throttle  nnn % (0..100)" & vbLf & "8 PWM       nnn % (0..100)" & vbLf & "9 temp FET  nnn °C (temperature power FETs)" & vbLf & vbLf & "Reduced number of data packets to avoid possible timeouts behind an Expander E4 EX if more than 2..3 sensors are in use." & vbLf & "------------------------------------------------------------" & vbLf & "10 extTemp1 [-]nn.n °C (t-sensor 1/5)" & vbLf & "11 RPMmot   nnnnn rpm (motor rpm)" & vbLf & "12 extRPM   nnnnn rpm"
                        End Select
                    End If
                Case "HoTTv4"
                    COMtext.Text = "HoTT v4 telemetry or Smart-Box directly connected"
                Case "Unidisplay"
                    COMtext.Text = "Unidisplay"
                Case "MPX"
                    COMtext.Text = "MPX telemetry"
                Case "S.BUS2"
                    COMtext.Text = "Futaba(S.BUS2) telemetry"
                    ' The S.BUS2 register controls appear only for these seven CT values.
                    If CT = 63 Or CT = 73 Or CT = 82 Or CT = 163 Or CT = 173 Or CT = 93 Or CT = 103 Then
                        SBUSregister.Visible = True
                        LabelSBUSregister.Visible = True
                    End If
                Case "JR"
                    COMtext.Text = "JR telemetry"

            End Select
        End If

        ' With a temperature sensor on the COM pin for these four CT values, the mapping controls,
        ' their labels, the panels and the baud display are all hidden. This method never re-shows
        ' them when the condition no longer holds.
        If (CT = 64 Or CT = 164 Or CT = 94 Or CT = 104) And tempsensor <> "none" Then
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
            BaudrateShow.Visible = False
            Label10.Visible = False
            Label74.Visible = False
            Panel16.Visible = False
            Panel17.Visible = False
        End If


        ' Both calls come last, after every field and control above has its final value for this
        ' pass.
        Handle_ClearAlarms()
        showline()

    End Sub

End Class
