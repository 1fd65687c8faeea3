Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all alarm limits and thresholds, both the form fields and the controls that show
    ''' them. It then lets ProcessHardwareConfig, Handle_ClearAlarms and showline rebuild the form
    ''' from the zeroed state. Example: with capalim = 500 and all else zero, the guard passes and
    ''' every limit becomes 0. Handle_ClearAlarms then finds the four limits and both Voltage
    ''' controls at zero, so the button stays visible only if an extt field is still nonzero under a
    ''' sensor choice that tests it. With capalim = -1 and all else zero, the guard fails and
    ''' nothing happens.
    ''' </summary>
    Private Sub ClearAlarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAlarms.Click

        ' Nothing is reset while selb4() returns True.
        If selb4() Then Exit Sub

        ' The five temperature thresholds and the two Voltage controls count as set when nonzero,
        ' so a negative value also leads to a clear. capalim, voltagelimit0, TPAlimit and
        ' ubecdipflag count only when above zero. If nothing is set, nothing is reset and the
        ' follow-up calls are skipped. voltagelimit1 is not tested here but is still reset below.
        If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0 Or Voltage0.Value <> 0 Or Voltage00.Value <> 0 Then
            ' The fields are zeroed directly rather than left to follow their controls.
            ' Handle_ClearAlarms and the BackColorChanged handler both test capalim,
            ' voltagelimit0, TPAlimit and ubecdipflag, so zeroing them here makes those tests see
            ' zero whatever the controls' own events do.
            capalim = 0
            voltagelimit0 = 0
            voltagelimit1 = 0
            TPAlimit = 0
            ubecdipflag = 0
            ' After the field block, the controls are set too, so CapaLimit, VolLimit0, VolLimit1
            ' and tempPAlimit show 0 to the user, in step with the zeroed fields.
            CapaLimit.Value = 0
            VolLimit0.Value = 0
            VolLimit1.Value = 0
            tempPAlimit.Value = 0
            ' Under Option Strict Off the Integer 0 converts to False, so this unchecks the box.
            UbecDip.Checked = 0


            ' This method never assigns the fields extt1 to extt5 itself; only the ExtTemp
            ' controls and the two Voltage controls are set. Handle_ClearAlarms reads Voltage0 and
            ' Voltage00 directly, so zeroing them here removes their terms from its test.
            ExtTemp1.Value = 0
            Voltage0.Value = 0
            Voltage00.Value = 0

            ' For these CT values the two Voltage controls are zeroed; for every other CT ExtTemp1 is.
            If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Or CT = 4 Or CT = 8 Or CT = 180 Or CT = 101 Then
                ' Of the CT values in this list, only 101 also appears in Handle_ClearAlarms'
                ' Select Case, where it selects Telemetry. CT 1, 4, 6, 8, 16, 23 and 180 leave
                ' every telemetry list hidden there.
                Voltage0.Value = 0
                Voltage00.Value = 0
            Else
                ExtTemp1.Value = 0
            End If

            ' ExtTemp2 to ExtTemp5 are zeroed for every CT, outside the branch above, so no device
            ' type keeps a threshold in them.
            ExtTemp2.Value = 0
            ExtTemp3.Value = 0
            ExtTemp4.Value = 0
            ExtTemp5.Value = 0

            ' Device types 3 and 4 keep the alarm-line count and the fields alarmlin and outalarm.
            ' Example: CT = 4 makes the first comparison False, so the And is False and all three
            ' keep their values. CT = 61 passes both comparisons and all three become 0. Neither 3
            ' nor 4 has a Case in Handle_ClearAlarms, so for them no telemetry list is shown
            ' either.
            If CT <> 4 And CT <> 3 Then
                ' The control and the two fields are reset together, so the shown count and the
                ' stored values agree at zero.
                AlarmLines.Value = 0
                alarmlin = 0
                outalarm = 0
            End If

            ' These calls come only after every field and control above has been zeroed. Anything
            ' they read from them is therefore already cleared; calling them earlier would pass on
            ' the old limits.
            ProcessHardwareConfig()

            ' Handle_ClearAlarms sets ClearAlarms.BackColor to Red or LightGray. If that differs
            ' from the current colour, WinForms raises BackColorChanged, so
            ' ClearAlarms_BackColorChanged runs inside this call before showline is reached.
            ' Example: the button is Red, all limits are now zero and no extt is set. The colour
            ' turns LightGray, the BackColorChanged test passes, and ProcessHardwareConfig,
            ' Handle_ClearAlarms and showline run once more in the nested call. The inner
            ' Handle_ClearAlarms assigns LightGray again, which is no change, so no further event
            ' follows.
            Handle_ClearAlarms()
            'Now there is a redefinition of Alarms:
            showline
        End If

    End Sub

    ''' <summary>
    ''' This runs on every BackColor change of ClearAlarms, not on a click. It can therefore fire
    ''' whenever the button's frame or colour is changed elsewhere.
    ''' </summary>
    Private Sub ClearAlarms_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAlarms.BackColorChanged
        'ist nötig, da durch Rahmenänderungen auslöst

        If selb4() Then Exit Sub

        ' Acts only in the opposite case to the click handler's first nine tests: every limit is
        ' zero or below, and every external temperature threshold is exactly zero. Voltage0 and
        ' Voltage00 are not tested here, so nonzero values in them do not stop the reapply.
        If capalim <= 0 And voltagelimit0 <= 0 And TPAlimit <= 0 And ubecdipflag <= 0 And extt1 = 0 And extt2 = 0 And extt3 = 0 And extt4 = 0 And extt5 = 0 Then
            ' As in the click handler, the AlarmLines control is left alone when CT is 3 or 4.
            If CT <> 4 And CT <> 3 Then AlarmLines.Value = 0
            ' Unlike the click handler, only the AlarmLines control is zeroed here; the fields
            ' alarmlin and outalarm and every limit control keep the values they hold.
            ProcessHardwareConfig()
            ' Calling Handle_ClearAlarms from inside its own BackColorChanged handler ends once it
            ' assigns the colour the button already has, since an unchanged BackColor raises no
            ' event. Example: every limit is zero, but Voltage0 = 3 and ExtTempSensors shows
            ' "Voltage". The button turns Red, and this handler runs again because its test
            ' ignores the Voltage controls. The second Red assignment then stops the chain.
            Handle_ClearAlarms()
            ' showline runs only after Handle_ClearAlarms has set the button and the telemetry
            ' lists, in this handler as in the click handler.
            showline
        End If

    End Sub
    ''' <summary>
    ''' Each help topic has a MouseHover and a MouseUp handler with the same text, so the help also
    ''' appears after clicking the control. Change both copies together, in both languages.
    ''' </summary>
    Private Sub ClearAlarms_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAlarms.MouseHover
        ' Two separate Ifs are used rather than ElseIf; the two values exclude each other, so at
        ' most one text is set. Any other language value leaves helpbox.Text as it was, so the
        ' previous topic's help stays on screen.
        If language = "DE" Then
            ' The assignment replaces the whole text rather than appending, so hovering here
            ' discards the previous topic's text.
            helpbox.Text = "Löscht alle logischen Alarme"
        End If
        If language = "EN" Then
            helpbox.Text = "Clears all logical alarms."
        End If
    End Sub
    ''' <summary>
    ''' Sensor 1 is the only one described as analog or digital; sensors 2 to 5 are digital only.
    ''' This matches the limit of one analog or up to five digital sensors given in the
    ''' ExtTempSensors text.
    ''' </summary>
    Private Sub ExtTemp1_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp1.MouseHover
        ' Sensor 1's text differs from that of sensors 2 to 5 only in naming analog as well as
        ' digital; the alarm sentence after the break is shared by all five.
        If language = "DE" Then
            ' Lines are split with vbLf followed by vbCr, not vbCrLf.
            helpbox.Text = "Externer Temperatursensor 1 (°C), analoger oder digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 1 (°C), analog or digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    ''' <summary>
    ''' MouseUp passes a MouseEventArgs, and the EventArgs parameter here is accepted through VB's
    ''' relaxed delegate conversion. The mouse button is therefore not inspected, and releasing any
    ''' button over ExtTemp1 shows this text.
    ''' </summary>
    Private Sub ExtTemp1_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp1.MouseUp
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 1 (°C), analoger oder digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 1 (°C), analog or digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    ''' <summary>
    ''' Sensors 2 to 5 each have the same pair of handlers, with only the sensor number changed in
    ''' both languages. Another sensor would need both a MouseHover and a MouseUp handler copied
    ''' from these.
    ''' </summary>
    Private Sub ExtTemp2_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp2.MouseHover
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 2 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 2 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp2_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp2.MouseUp
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 2 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 2 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp3_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp3.MouseHover
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 3 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 3 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp3_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp3.MouseUp
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 3 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 3 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp4_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp4.MouseHover
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 4 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 4 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp4_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp4.MouseUp
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 4 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 4 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    Private Sub ExtTemp5_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp5.MouseHover
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 5 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 5 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    ''' <summary>
    ''' ExtTemp5 is the highest sensor number handled, in line with the up to five digital sensors
    ''' named in the ExtTempSensors and ExtTempSensors_reduced texts.
    ''' </summary>
    Private Sub ExtTemp5_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTemp5.MouseUp
        If language = "DE" Then
            helpbox.Text = "Externer Temperatursensor 5 (°C), digitaler Sensor." & vbLf & vbCr & "Alarm löst aus, wenn der Wert > oder < als die Alarmschwelle ist."
        End If
        If language = "EN" Then
            helpbox.Text = "External temperature sensor 5 (°C), digital sensor." & vbLf & vbCr & "Alarm triggered if value is > or < than the trigger value."
        End If
    End Sub
    ''' <summary>
    ''' Help for the number of alarm outputs; both clear handlers can reset this control to zero.
    ''' </summary>
    Private Sub AlarmLines_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmLines.MouseHover
        ' Doubled quotes inside the literal put real quote marks around TTL in the shown text. The
        ' trailing space and underscore join the two source lines into one statement.
        If language = "DE" Then
            helpbox.Text = "Anzahl der Alarmausgangsleitungen, die Sie haben wollen." & vbLf & vbCr & _
            "Der Alarmpegel ist ""TTL"", low-aktives Signal."
        End If
        If language = "EN" Then
            helpbox.Text = "Number of alarm lines you wish to have." & vbLf & vbCr & _
            "Signal level is ""TTL"", low-active signal."
        End If
    End Sub
    ''' <summary>
    ''' Same text as the hover handler above; the two copies share no string, so each edit has to be
    ''' made in both.
    ''' </summary>
    Private Sub AlarmLines_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmLines.MouseUp
        If language = "DE" Then
            helpbox.Text = "Anzahl der Alarmausgangsleitungen, die Sie haben wollen." & vbLf & vbCr & _
            "Der Alarmpegel ist ""TTL"", low-aktives Signal."
        End If
        If language = "EN" Then
            helpbox.Text = "Number of alarm lines you wish to have." & vbLf & vbCr & _
            "Signal level is ""TTL"", low-active signal."
        End If
    End Sub
    ''' <summary>
    ''' By the timings in this text, the interval pattern repeats every 3 x (272 + 96) + 1396 = 2500
    ''' ms. The flash pattern repeats every 8 x (16 + 96) + 1604 = 2500 ms.
    ''' </summary>
    Private Sub Alinetype_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alinetype.MouseHover
        ' Only the first break in this text is vbLf & vbCr; the later ones are vbCr alone. New
        ' lines added here should reuse the same separators so the four copies in the two
        ' Alinetype handlers stay alike.
        If language = "DE" Then
            helpbox.Text = "Signaltyp der ersten Alarmausgangsleitung (low-aktiv). Die zweite Leitung ist immer ""switched""." & vbLf & vbCr & _
            """switch(ed)"": geschaltet,  ""interval"": 3x on272-off96 off1396 ms" & vbCr & _
            """flash"": 8x on16-off96 off1604 ms" & vbCr & _
            """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=Temperature  ""M""=BEC voltage drop  ""N""=eXternal (temperatures)"
        End If
        ' The English switch(ed) entry has no explanation after it, while the German one adds
        ' geschaltet; the timing and Morse lines are the same in both languages.
        If language = "EN" Then
            helpbox.Text = "Signal type of the 1st alarm line (low-active). The 2nd line is always ""switched""." & vbLf & vbCr & _
            """switch(ed)"",  ""interval"": 3x on272-off96 off1396 ms" & vbCr & _
            """flash"": 8x on16-off96 off1604 ms" & vbCr & _
            """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=Temperature  ""M""=BEC voltage drop  ""N""=eXternal (temperatures)"
        End If
    End Sub
    Private Sub Alinetype_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alinetype.MouseUp
        If language = "DE" Then
            helpbox.Text = "Signaltyp der ersten Alarmausgangsleitung (low-aktiv). Die zweite Leitung ist immer ""switched""." & vbLf & vbCr & _
            """switch(ed)"": geschaltet,  ""interval"": 3x on272-off96 off1396 ms" & vbCr & _
            """flash"": 8x on16-off96 off1604 ms" & vbCr & _
            """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=Temperature  ""M""=BEC voltage drop  ""N""=eXternal (temperatures)"
        End If
        If language = "EN" Then
            helpbox.Text = "Signal type of the 1st alarm line (low-active). The 2nd line is always ""switched""." & vbLf & vbCr & _
            """switch(ed)"",  ""interval"": 3x on272-off96 off1396 ms" & vbCr & _
            """flash"": 8x on16-off96 off1604 ms" & vbCr & _
            """Morse"": ""C""=Capacity  ""U""=Voltage  ""T""=Temperature  ""M""=BEC voltage drop  ""N""=eXternal (temperatures)"
        End If
    End Sub
    ''' <summary>
    ''' Sub-devices on the TWI (I²C) bus announce themselves, so the control only asks yes or no,
    ''' not for a count.
    ''' </summary>
    Private Sub SubDevices_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubDevices.MouseHover
        ' Nothing here reads the SubDevices control's value, so the help is the same whatever is
        ' selected.
        If language = "DE" Then
            helpbox.Text = "Intelligente Subdevices angeschlossen ja/nein." & vbLf & vbCr & "Es handelt sich um einen TWI-Bus (I²C), Subdevices melden sich über diesen selbst an."
        End If
        If language = "EN" Then
            helpbox.Text = "Intelligent subdevices connected yes/no." & vbLf & vbCr & "This is a TWI bus (I²C). Subdevices announces themselves via the bus."
        End If
    End Sub
    Private Sub SubDevices_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubDevices.MouseUp
        If language = "DE" Then
            helpbox.Text = "Intelligente Subdevices angeschlossen ja/nein." & vbLf & vbCr & "Es handelt sich um einen TWI-Bus (I²C), Subdevices meldet sich über diesen selbst an."
        End If
        If language = "EN" Then
            helpbox.Text = "Intelligent subdevices connected yes/no." & vbLf & vbCr & "This is a TWI bus (I²C). Subdevices announces themselves via the bus."
        End If
    End Sub
    ''' <summary>
    ''' Help for the full sensor selection, which also covers a voltage sensor, pitot tube or BID
    ''' chip. The reduced control below offers only digital temperature sensors on COM.
    ''' </summary>
    Private Sub ExtTempSensors_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTempSensors.MouseHover
        ' This text names analog, digital, voltage, pitot and BID options. Handle_ClearAlarms
        ' tests ExtTempSensors.Text only against "analog", "Voltage", "Volt+digiTmp" and
        ' "digital".
        If language = "DE" Then
            helpbox.Text = "JLog-eigene externe Temperatursensoren oder Spannungssensor oder Staurohr oder BID Chip." & vbLf & vbCr & "Es kann EIN analoger Sensor angeschlossen sein oder bis zu fünf digitale."
        End If
        If language = "EN" Then
            helpbox.Text = "JLog-own external temperature sensors or voltage sensor or pitot tube or BID chip." & vbLf & vbCr & "There can be ONE analog sensor connected or up to five digital ones."
        End If
    End Sub
    Private Sub ExtTempSensors_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTempSensors.MouseUp
        If language = "DE" Then
            helpbox.Text = "JLog-eigene externe Temperatursensoren oder Spannungssensor oder Staurohr oder BID Chip." & vbLf & vbCr & "Es kann EIN analoger Sensor angeschlossen sein oder bis zu fünf digitale."
        End If
        If language = "EN" Then
            helpbox.Text = "JLog-own external temperature sensors or voltage sensor or pitot tube or BID chip." & vbLf & vbCr & "There can be ONE analog sensor connected or up to five digital ones."
        End If
    End Sub
    ''' <summary>
    ''' Example: with ExtTempSensors_reduced set to any sensor choice and extt4 = 30,
    ''' Handle_ClearAlarms finds a nonzero digital threshold and shows the red reset button.
    ''' </summary>
    Private Sub ExtTempSensors_reduced_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.MouseHover
        If language = "DE" Then
            helpbox.Text = "JLog-eigene externe digitale Temperatursensoren, angeschlossen an COM, - bis zu fünf."
        End If
        If language = "EN" Then
            helpbox.Text = "JLog-own external digital temperature sensors connected to COM, up to five."
        End If
    End Sub
    Private Sub ExtTempSensors_reduced_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtTempSensors_reduced.MouseUp
        If language = "DE" Then
            helpbox.Text = "JLog-eigene externe digitale Temperatursensoren, angeschlossen an COM, - bis zu fünf."
        End If
        If language = "EN" Then
            helpbox.Text = "JLog-own external digital temperature sensors connected to COM, up to five."
        End If
    End Sub
    ''' <summary>
    ''' Telemetry is the list Handle_ClearAlarms shows for CT 61, 91, 101 and 161. A hidden control
    ''' receives no mouse events, so this text appears only for those device types.
    ''' </summary>
    Private Sub Telemetry_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry.MouseHover
        If language = "DE" Then
            ' With SPEKTRUM in use, the telemetry output is an optional livestream on top of the
            ' SPEKTRUM data, so the protocol list is replaced by one line.
            If COMuse = "SPEKTRUM" Then
                ' COMuse must equal "SPEKTRUM" exactly as written to get this shorter text; every
                ' other value, including other protocol names, gets the full list below.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Sections are separated by vbCr alone, with no line feed.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & _
                "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & _
                "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & _
                "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' The English branch repeats the German structure, testing language first and then COMuse.
        ' With a language other than DE or EN, neither branch runs and COMuse is never read.
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The protocol list is one string built from seven pieces joined by six vbCr
                ' separators. Adding a protocol means adding a piece here and to the same string
                ' in the three other telemetry handlers, in both languages.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & _
                "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & _
                "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr & _
                "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub
    ''' <summary>
    ''' MouseUp copy of the Telemetry help, giving the same text after a click as after hovering.
    ''' </summary>
    Private Sub Telemetry_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry.MouseUp
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & _
                "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & _
                "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & _
                "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & _
                "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & _
                "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr & _
                "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Telemetry_CC shows the same texts as Telemetry and uses the same COMuse test; keep all four
    ''' telemetry handlers in step.
    ''' </summary>
    Private Sub Telemetry_CC_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_CC.MouseHover
        ' Telemetry_CC is the list shown for CT 71 and 171, so these handlers serve only those two
        ' device types, with the same texts as the plain Telemetry list.
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & _
                "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & _
                "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & _
                "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & _
                "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & _
                "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr & _
                "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each of the four telemetry handlers tests COMuse at the moment of the event, so the text
    ''' follows any later change of COMuse without further setup.
    ''' </summary>
    Private Sub Telemetry_CC_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_CC.MouseUp
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & _
                "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & _
                "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & _
                "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & _
                "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & _
                "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr & _
                "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr & _
                "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & _
                " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub
End Class
