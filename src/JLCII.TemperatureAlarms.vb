' Wires the form's help texts, external-temperature alarm thresholds and alarm-line count to
' shared form fields. The mouse-up and hover handlers only write bilingual hints into helpbox,
' chosen by the shared language field and, for the adapter hint, by CT. The ExtTemp handlers copy
' each spin value into extt1..extt5, step over the value -1 using the previous value kept in
' last_et1..last_et5, and then call Handle_ClearAlarms and showline. The ETngt/ETnlt pairs act as
' an exclusive greater-than/less-than choice stored in ext1c..ext5c, where True means less-than,
' and channel 1 also clamps its threshold for certain CT values. All value and check handlers
' except ET2gt_CheckedChanged return at once when selb4() is True, and AlarmLines passes its count
' on to ProcessHardwareConfig.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    '#######################################################################################
    ' MPXr
    '#######################################################################################

    Private Sub MPXrpmMMouseup(sender As System.Object, e As System.EventArgs) Handles MPXrpmM.MouseUp
        ' This hint appears on click release and on hover. The same address text is repeated in
        ' every MPX handler below, fourteen copies in all, so any wording change must be made in
        ' each one.
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        ' The two language tests are separate Ifs with no Else. A language value other than DE or
        ' EN therefore leaves helpbox showing whatever text it already had.
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    ''' <summary>
    ''' The hover handler mirrors the mouse-up handler above. Keep both in step when editing the
    ''' text.
    ''' </summary>
    Private Sub MPXrpmM_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXrpmM.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' MPXerpm gets the same generic address hint. The text does not name the value that this
    ''' address carries.
    ''' </summary>
    Private Sub MPXerpmMouseup(sender As System.Object, e As System.EventArgs) Handles MPXerpm.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    ''' <summary>
    ''' Same pairing of hover and mouse-up as for MPXrpmM.
    ''' </summary>
    Private Sub MPXerpm_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXerpm.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' The five MPXt controls, t1 to t5, each show the identical hint, because the uniqueness rule
    ''' applies to every sensor slot alike.
    ''' </summary>
    Private Sub MPXt1Mouseup(sender As System.Object, e As System.EventArgs) Handles MPXt1.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    Private Sub MPXt1_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXt1.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' Same address hint for the second MPXt slot.
    ''' </summary>
    Private Sub MPXt2Mouseup(sender As System.Object, e As System.EventArgs) Handles MPXt2.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    Private Sub MPXt2_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXt2.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' Same address hint for the third MPXt slot.
    ''' </summary>
    Private Sub MPXt3Mouseup(sender As System.Object, e As System.EventArgs) Handles MPXt3.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    Private Sub MPXt3_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXt3.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' Same address hint for the fourth MPXt slot.
    ''' </summary>
    Private Sub MPXt4Mouseup(sender As System.Object, e As System.EventArgs) Handles MPXt4.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    Private Sub MPXt4_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXt4.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub

    ''' <summary>
    ''' Last MPXt slot. It ends the run of duplicated MPX handlers, so a text change is complete
    ''' only once this copy is edited too.
    ''' </summary>
    Private Sub MPXt5Mouseup(sender As System.Object, e As System.EventArgs) Handles MPXt5.MouseUp
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    Private Sub MPXt5_MouseHover(sender As System.Object, e As System.EventArgs) Handles MPXt5.MouseHover
        If language = "DE" Then helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbNewLine +
            "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbNewLine + vbLf +
            "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        If language = "EN" Then helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbNewLine +
            "The address defines the values position in the senser's display." + vbNewLine + vbLf +
            "Take heed of the reference notes in the manual concerning M-Link telemetry!"
    End Sub
    '#######################################################################################
    ' /MPXr
    '#######################################################################################


    Private Sub AdapterNeededMouseup(sender As System.Object, e As System.EventArgs) Handles AdapterNeeded.MouseUp
        ' CT values 1, 23, 16 and 6 select the voltage-measurement explanation, and every other CT
        ' gets the general more-than-one-sensor text. The ET1 handlers below reuse these four
        ' values, adding 4, 8, 180 and 101.
        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then
            helpbox.Text = "Es wird ein Adapter benötigt, da die ""Voltage-Version"" ""V4T0"" an K4-2 eine Spannung misst und daher die Versorgungsspannung für einen weiteren Sensor von K5-3 zu beziehen ist." + vbNewLine +
                "Außerdem wird ein Spannungsteiler 1:5 vor K4-2 benötigt!"
        Else
            helpbox.Text = "Es wird ein Adapter benötigt, da mehr als ein Sensor oder zwei Alarmausgänge angeschlossen werden! Die Versorgungsspannung für den Sensor muss damit von K5-3 bezogen werden, dem JIVE-Anschluss des Loggers." + vbNewLine + vbLf +
            "(Mehr als einen optionalen Sensor oder Sensor(en) UND Alarmleitung anzuschließen, unterstützen zwar JLC/JLog, beruht aber auf einem Eigenbauadapter. Siehe die Bedienungsanleitung zum Thema ""Adapter"".)"
        End If

        ' The German text is set first for every language, and only EN overwrites it. Unlike the
        ' MPX handlers, any language other than EN, not only DE, ends up showing the German hint.
        If language = "EN" Then
            ' The CT test is repeated so that the English branch picks the variant that matches
            ' the German one chosen above.
            If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then
                helpbox.Text = "An adaptor is needed because the ""voltage version"" ""V4T0"" meters a voltage on K4-2 and thus the supply voltage for another sensor is to be obtained from K5-3." + vbNewLine +
                    "Also a voltage devider 1:5 is needed in front of K4-2!"
            Else
                helpbox.Text = "An adaptor is needed because more than one sensor or two alarm lines are connected! Hereby obtaining the sensor's supply voltage from K5-3 - from the JIVE connector of the logger." + vbNewLine + vbLf +
                "(Connecting more than one optional sensor or sensor(s) AND a alarm line is supported by JLC/JLog though but based on a homebrew adaptor. See the manual regarding ""Adaptor"".)"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Duplicate of the mouse-up handler so that hovering shows the same adapter hint. Both copies,
    ''' and their four messages, must change together.
    ''' </summary>
    Private Sub AdapterNeededMouseHover(sender As System.Object, e As System.EventArgs) Handles AdapterNeeded.MouseHover
        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then
            helpbox.Text = "Es wird ein Adapter benötigt, da die ""Voltage-Version"" ""V4T0"" an K4-2 eine Spannung misst und daher die Versorgungsspannung für einen weiteren Sensor von K5-3 zu beziehen ist." + vbNewLine +
                "Außerdem wird ein Spannungsteiler 1:5 vor K4-2 benötigt!"
        Else
            helpbox.Text = "Es wird ein Adapter benötigt, da mehr als ein Sensor oder zwei Alarmausgänge angeschlossen werden! Die Versorgungsspannung für den Sensor muss damit von K5-3 bezogen werden, dem JIVE-Anschluss des Loggers." + vbNewLine + vbLf +
            "(Mehr als einen optionalen Sensor oder Sensor(en) UND Alarmleitung anzuschließen, unterstützen zwar JLC/JLog, beruht aber auf einem Eigenbauadapter. Siehe die Bedienungsanleitung zum Thema ""Adapter"".)"
        End If

        If language = "EN" Then
            If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Then
                helpbox.Text = "An adaptor is needed because the ""voltage version"" ""V4T0"" meters a voltage on K4-2 and thus the supply voltage for another sensor is to be obtained from K5-3." + vbNewLine +
                    "Also a voltage devider 1:5 is needed in front of K4-2!"
            Else
                helpbox.Text = "An adaptor is needed because more than one sensor or two alarm lines are connected! Hereby obtaining the sensor's supply voltage from K5-3 - from the JIVE connector of the logger." + vbNewLine + vbLf +
                "(Connecting more than one optional sensor or sensor(s) AND a alarm line is supported by JLC/JLog though but based on a homebrew adaptor. See the manual regarding ""Adaptor"".)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain help text for the FTDI baud-rate selector, again shown only for DE or EN.
    ''' </summary>
    Private Sub FTDIbaudrate_MouseUp(sender As System.Object, e As System.EventArgs) Handles FTDIbaudrate.MouseUp
        If language = "DE" Then helpbox.Text = "Baudrate des OpenFormat Livestreams aus dem FTDI."
        If language = "EN" Then helpbox.Text = "Baud rate of the OpenFormat live stream out of the FTDI."
    End Sub
    Private Sub FTDIbaudrate_MouseHover(sender As System.Object, e As System.EventArgs) Handles FTDIbaudrate.MouseHover
        If language = "DE" Then helpbox.Text = "Baudrate des OpenFormat Livestreams aus dem FTDI."
        If language = "EN" Then helpbox.Text = "Baud rate of the OpenFormat live stream out of the FTDI."
    End Sub

    Private Sub ExtTemp1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ExtTemp1.ValueChanged
        ' Returns before touching extt1 whenever selb4() reports True, so that change stores no
        ' field, clears no alarms and triggers no redraw.
        If selb4() Then Exit Sub
        ' Convert.ToInt32 rounds a fractional value to the nearest integer, and exact halves go to
        ' the even neighbour.
        extt1 = Convert.ToInt32(ExtTemp1.Value)
        ' For digital sensors or jlogtype 23310/23311, the value -1 is stepped over. Coming from
        ' anything other than -2, it becomes -2: for example, stepping down from 0 lands on -1 and
        ' is pushed to -2. Writing ExtTemp1.Value can re-enter this handler with -2, which passes
        ' straight through.
        If extt1 = -1 And (ExtTempSensors.Text = "digital" Or jlogtype = 23310 Or jlogtype = 23311) And last_et1 <> -2 Then
            extt1 = -2 : ExtTemp1.Value = -2
        End If
        ' Coming up from -2, a -1 is pushed to 0 instead. This test runs after the first may
        ' already have changed extt1 to -2, so the two never fire on the same change.
        If extt1 = -1 And (ExtTempSensors.Text = "digital" Or jlogtype = 23310 Or jlogtype = 23311) And last_et1 = -2 Then
            extt1 = 0 : ExtTemp1.Value = 0
        End If
        ' last_et1 holds the value actually kept. That is what lets the next -1 be read as either
        ' a step down or a step up.
        last_et1 = extt1

        ' Alarm clearing and the redraw run only after the final value is in extt1.
        Handle_ClearAlarms()
        showline()
    End Sub
    ''' <summary>
    ''' Same -1 skip as ExtTemp1 but without the sensor-type condition, so channels 2 to 5 never
    ''' keep -1. Example: with last_et2 = -2, the user steps up to -1. The first test fails, and the
    ''' second sets 0.
    ''' </summary>
    Private Sub ExtTemp2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ExtTemp2.ValueChanged
        If selb4() Then Exit Sub
        extt2 = Convert.ToInt32(ExtTemp2.Value)
        If extt2 = -1 And last_et2 <> -2 Then
            extt2 = -2 : ExtTemp2.Value = -2
        End If
        If extt2 = -1 And last_et2 = -2 Then
            extt2 = 0 : ExtTemp2.Value = 0
        End If
        ' Updated only after both tests. If it held the raw -1, the second test could never match,
        ' and stepping up from -2 would bounce back to -2 each time.
        last_et2 = extt2

        Handle_ClearAlarms()
        showline()
    End Sub
    ''' <summary>
    ''' Third channel, with the unconditional -1 skip of channel 2.
    ''' </summary>
    Private Sub ExtTemp3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ExtTemp3.ValueChanged
        If selb4() Then Exit Sub
        extt3 = Convert.ToInt32(ExtTemp3.Value)
        If extt3 = -1 And last_et3 <> -2 Then
            extt3 = -2 : ExtTemp3.Value = -2
        End If
        If extt3 = -1 And last_et3 = -2 Then
            extt3 = 0 : ExtTemp3.Value = 0
        End If
        last_et3 = extt3

        Handle_ClearAlarms()
        showline()
    End Sub
    ''' <summary>
    ''' Fourth channel; same skip rule and same order of storing, clearing and redrawing.
    ''' </summary>
    Private Sub ExtTemp4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ExtTemp4.ValueChanged
        If selb4() Then Exit Sub
        extt4 = Convert.ToInt32(ExtTemp4.Value)
        If extt4 = -1 And last_et4 <> -2 Then
            extt4 = -2 : ExtTemp4.Value = -2
        End If
        If extt4 = -1 And last_et4 = -2 Then
            extt4 = 0 : ExtTemp4.Value = 0
        End If
        last_et4 = extt4

        Handle_ClearAlarms()
        showline()
    End Sub
    ''' <summary>
    ''' Fifth channel; same skip rule.
    ''' </summary>
    Private Sub ExtTemp5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ExtTemp5.ValueChanged
        If selb4() Then Exit Sub
        extt5 = Convert.ToInt32(ExtTemp5.Value)
        If extt5 = -1 And last_et5 <> -2 Then
            extt5 = -2 : ExtTemp5.Value = -2
        End If
        If extt5 = -1 And last_et5 = -2 Then
            extt5 = 0 : ExtTemp5.Value = 0
        End If
        last_et5 = extt5

        Handle_ClearAlarms()
        showline()
    End Sub

    ''' <summary>
    ''' ET1gt and ET1lt form an exclusive pair: checking one clears the other, and unchecking one
    ''' checks the other. ext1c is False for greater-than and True for less-than.
    ''' </summary>
    Private Sub ET1gt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET1gt.CheckedChanged
        If selb4() Then Exit Sub

        ' CheckedChanged is raised only when Checked really changes, so the mutual writes between
        ' the two handlers stop after one nested call.
        If ET1gt.Checked Then
            ET1lt.Checked = False : ext1c = False
        Else
            ' Checking ET1lt here raises ET1lt_CheckedChanged, and that handler sets ext1c to
            ' True. This handler itself only ever sets False.
            ET1lt.Checked = True
        End If

        ' For CT 1, 23, 16, 6, 4, 8, 180 or 101, the threshold is clamped by direction, and
        ' greater-than allows at most 127. Example: with extt1 = 150, choosing greater-than makes
        ' extt1 127 and sets v00 and Voltage00 to 7.
        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Or CT = 4 Or CT = 8 Or CT = 180 Or CT = 101 Then
            If ET1gt.Checked And extt1 > 127 Then extt1 = 127 : v00 = 7 : Voltage00.Value = v00
        End If

        showline()
    End Sub
    Private Sub ET1lt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET1lt.CheckedChanged
        If selb4() Then Exit Sub

        If ET1lt.Checked Then
            ' As in the greater-than handler, ext1c = True is set here. False arrives through the
            ' nested ET1gt handler when this box is unchecked.
            ET1gt.Checked = False : ext1c = True
        Else
            ET1gt.Checked = True
        End If

        If CT = 1 Or CT = 23 Or CT = 16 Or CT = 6 Or CT = 4 Or CT = 8 Or CT = 180 Or CT = 101 Then
            ' With less-than, any extt1 below 2 becomes 0 with Voltage00 at 0; this includes 1, 0
            ' and the -2 that ExtTemp1 can produce. Above 128, it is capped at 128 with Voltage00
            ' at 8.
            If ET1lt.Checked And extt1 < 2 Then extt1 = 0 : v00 = 0 : Voltage00.Value = v00
            If ET1lt.Checked And extt1 > 128 Then extt1 = 128 : v00 = 8 : Voltage00.Value = v00
        End If

        showline()
    End Sub
    ''' <summary>
    ''' Performs the exclusive toggle for channel 2 without a selb4() check, so it runs even when
    ''' selb4() would stop the ET2lt handler.
    ''' </summary>
    Private Sub ET2gt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET2gt.CheckedChanged
        If ET2gt.Checked Then
            ET2lt.Checked = False : ext2c = False
        Else
            ET2lt.Checked = True
        End If
        showline()
    End Sub
    ''' <summary>
    ''' Checking ET2lt sets ext2c to True directly. The False value comes through ET2gt's handler
    ''' when ET2gt becomes checked.
    ''' </summary>
    Private Sub ET2lt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET2lt.CheckedChanged
        If selb4() Then Exit Sub
        If ET2lt.Checked Then
            ET2gt.Checked = False : ext2c = True
        Else
            ET2gt.Checked = True
        End If
        showline()
    End Sub
    ''' <summary>
    ''' Channels 2 to 5 have no CT-based clamping. Only the direction flag and the redraw change.
    ''' </summary>
    Private Sub ET3gt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET3gt.CheckedChanged
        If selb4() Then Exit Sub
        If ET3gt.Checked Then
            ET3lt.Checked = False : ext3c = False
        Else
            ET3lt.Checked = True
        End If
        showline()
    End Sub
    Private Sub ET3lt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET3lt.CheckedChanged
        If selb4() Then Exit Sub
        If ET3lt.Checked Then
            ET3gt.Checked = False : ext3c = True
        Else
            ET3gt.Checked = True
        End If
        showline()
    End Sub
    ''' <summary>
    ''' Same exclusive toggle for channel 4, writing ext4c.
    ''' </summary>
    Private Sub ET4gt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET4gt.CheckedChanged
        If selb4() Then Exit Sub
        If ET4gt.Checked Then
            ET4lt.Checked = False : ext4c = False
        Else
            ET4lt.Checked = True
        End If
        showline()
    End Sub
    Private Sub ET4lt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET4lt.CheckedChanged
        If selb4() Then Exit Sub
        If ET4lt.Checked Then
            ET4gt.Checked = False : ext4c = True
        Else
            ET4gt.Checked = True
        End If
        showline()
    End Sub
    ''' <summary>
    ''' Last pair. After the flag is settled, showline redraws with ext5c as the final direction.
    ''' </summary>
    Private Sub ET5gt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET5gt.CheckedChanged
        If selb4() Then Exit Sub
        If ET5gt.Checked Then
            ET5lt.Checked = False : ext5c = False
        Else
            ET5lt.Checked = True
        End If
        showline()
    End Sub
    Private Sub ET5lt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ET5lt.CheckedChanged
        If selb4() Then Exit Sub
        If ET5lt.Checked Then
            ET5gt.Checked = False : ext5c = True
        Else
            ET5gt.Checked = True
        End If
        showline()
    End Sub
    ''' <summary>
    ''' alarmlin receives the alarm-line count. ProcessHardwareConfig runs instead of showline, so
    ''' any further reaction to the new count comes from there.
    ''' </summary>
    Private Sub AlarmLines_ValueChanged(sender As System.Object, e As System.EventArgs) Handles AlarmLines.ValueChanged
        If selb4() Then Exit Sub
        alarmlin = Convert.ToInt32(AlarmLines.Value)
        ProcessHardwareConfig()
    End Sub
End Class
