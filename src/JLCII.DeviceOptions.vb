' Event handlers for the device-option controls of the JLCII form. They turn control values into
' shared configuration fields and show help text. Selection handlers first call selb4, which
' blocks changes until a JLog type has been chosen. They then update fields such as
' ftdispeedclean, altypeoffset, ftdispeed, smodeline, extt1, blog and baud, and finish with
' showline so the configuration line shows the new values; some also call ProcessHardwareConfig or
' Handle_ClearAlarms. ftdispeed is rebuilt as ftdispeedclean plus altypeoffset by both the
' baud-rate and the alarm-line handler, so the sum stays current whichever is changed last. Most
' other handlers only set helpbox.Text, in German or English according to language.
Imports System.Math
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Converts the chosen baud rate into a small code, packs it with the alarm-line offset into
    ''' ftdispeed, and warns about the slowest rate when the live stream is in use.
    ''' </summary>
    Private Sub FTDIbaudrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTDIbaudrate.SelectedIndexChanged

        ' selb4 shows its own message when no JLog type is selected yet, so the handler just
        ' leaves without touching any field.
        If selb4() Then Exit Sub

        ' CInt throws if the combo text is not numeric. The raw baud number is kept here only
        ' until the Select Case below replaces it with a code.
        ftdispeedclean = CInt(FTDIbaudrate.Text)
        COMtext.Text = "OpenFormat live stream at " & FTDIbaudrate.Text & " baud"

        ' Maps each listed rate to a code from 1 to 4; for example 57600 becomes 3. A text not
        ' listed here leaves the raw baud number in ftdispeedclean.
        Select Case ftdispeedclean

            Case 19200
                ftdispeedclean = 1
            Case 38400
                ftdispeedclean = 2
            Case 57600
                ftdispeedclean = 3
            Case 115200
                ftdispeedclean = 4

        End Select

        ' The warning appears only for code 1 (19200 baud) while COMuse is "OF livestream". Any
        ' other combination hides the warning label again, so changing either setting can clear
        ' it.
        If ftdispeedclean = 1 And COMuse = "OF livestream" Then
            MsgBox("Verwenden Sie keine langsame SD-Karte mit dieser Baudrate für den Livestream!" & vbLf &
                   "Don't use a slow SD card with this baudrate for the live stream!")
            warning19k2.BackColor = Color.Yellow
            warning19k2.Visible = True
        Else
            warning19k2.BackColor = Color.LightGray
            warning19k2.Visible = False
        End If

        ' The codes 1..4 sit below the offsets 0, 32, 64 and 128 chosen in
        ' Alinetype_SelectedIndexChanged, so the sum holds both choices. For example, 115200 baud
        ' with "flash" gives 4 + 32 = 36.
        ftdispeed = ftdispeedclean + altypeoffset

        showline()


    End Sub

    ''' <summary>
    ''' Toggles the adaptor and voltage schematic panels for CT values below 90. For CT of 90 or
    ''' more, no panel is toggled here and JLog25_Adaptor is called instead.
    ''' </summary>
    Private Sub AdapterNeeded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdapterNeeded.Click

        If CT < 90 Then

            ' The adaptor panel is kept hidden when tempsensor is "Voltage" with alarmlin and
            ' rpmSENSOR both zero. In every other case a hidden panel is shown and a shown one is
            ' hidden.
            If AdaptorBox.Visible = False And Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Then
                AdaptorBox.Visible = True
                AdaptorBox.BringToFront()
            Else : AdaptorBox.Visible = False
            End If

            ' The voltage panel opens only for the two voltage sensor modes. It is closed only
            ' when the adaptor panel ended up hidden, so a click that opens the adaptor panel
            ' leaves the voltage panel as it was.
            If VoltageBox.Visible = False And (tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp") Then
                VoltageBox.Visible = True
                VoltageBox.BringToFront()
            Else : If AdaptorBox.Visible = False Then VoltageBox.Visible = False
            End If

        Else : If Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Or tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then JLog25_Adaptor()
        End If


    End Sub

    ''' <summary>
    ''' Same logic as AdapterNeeded_Click, so the thumbnail and the button act alike; a change to
    ''' one should be made to the other as well.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        'thumbnail

        If CT < 90 Then

            If AdaptorBox.Visible = False And Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Then
                AdaptorBox.Visible = True
                AdaptorBox.BringToFront()
            Else : AdaptorBox.Visible = False
            End If

            If VoltageBox.Visible = False And (tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp") Then
                VoltageBox.Visible = True
                VoltageBox.BringToFront()
            Else : If AdaptorBox.Visible = False Then VoltageBox.Visible = False
            End If

        Else : If Not (tempsensor = "Voltage" And alarmlin = 0 And rpmSENSOR.Value = 0) Or tempsensor = "Voltage" Or tempsensor = "Volt+digiTmp" Then JLog25_Adaptor()
        End If

    End Sub

    ''' <summary>
    ''' Each of these enlarged pictures hides itself when clicked.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        PictureBox13.Visible = False
    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        PictureBox14.Visible = False
    End Sub

    Private Sub PictureBox20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox20.Click
        PictureBox20.Visible = False
    End Sub

    ''' <summary>
    ''' Help text is set only for "DE" and "EN". Any other language value leaves helpbox as it was.
    ''' Mouse-up and hover give the same text.
    ''' </summary>
    Private Sub PictureBox4_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseUp
        'thumbnail

        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Adapterschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the adaptor's schematic."

    End Sub

    Private Sub PictureBox4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseHover
        'thumbnail

        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Adapterschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the adaptor's schematic."

    End Sub

    ''' <summary>
    ''' Clicking the connection thumbnail opens the enlarged schematic in PictureBox7.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click

        PictureBox7.Visible = True

    End Sub

    ''' <summary>
    ''' Toggles the enlarged schematic; PictureBox6_Click only ever shows it.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click

        If Not PictureBox7.Visible Then
            PictureBox7.Visible = True
        Else
            PictureBox7.Visible = False
        End If

    End Sub

    Private Sub PictureBox6_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseUp

        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Anschlußschaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the connection schematic."

    End Sub

    Private Sub PictureBox6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseHover

        If language = "DE" Then helpbox.Text = "Klicken Sie auf das Thumbnail, um die Anschlußchaltung zu sehen."
        If language = "EN" Then helpbox.Text = "Click on the thumbnail to see the connection schematic."

    End Sub

    ''' <summary>
    ''' Mouse-up and hover on the Tx option give the same help text.
    ''' </summary>
    Private Sub JLog1Tx_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JLog1Tx.MouseUp

        If language = "DE" Then helpbox.Text = "Verwendung der TX-Ausganges."
        If language = "EN" Then helpbox.Text = "Use of the Tx output."

    End Sub

    Private Sub JLog1Tx_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JLog1Tx.MouseHover
        If language = "DE" Then helpbox.Text = "Verwendung der TX-Ausganges."
        If language = "EN" Then helpbox.Text = "Use of the Tx output."

    End Sub

    ''' <summary>
    ''' Sets the alarm-line bit offset and its label suffix from the chosen line type, then rebuilds
    ''' ftdispeed.
    ''' </summary>
    Private Sub Alinetype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alinetype.SelectedIndexChanged

        If selb4() Then Exit Sub
        ' A text not listed here leaves altypeoffset and linetype unchanged, so ftdispeed is
        ' rebuilt from the previous offset.
        Select Case Alinetype.Text

            Case "switch"
                altypeoffset = 0
                linetype = " (switched)"

            Case "flash"
                altypeoffset = 32
                linetype = " (flash)"

            Case "intval"
                altypeoffset = 64
                linetype = " (interval)"

            Case "Morse"
                altypeoffset = 128
                linetype = " (Morse)"

        End Select

        ' ftdispeed is rebuilt before ProcessHardwareConfig and showline run, so both see the new
        ' offset. For example, code 2 with "Morse" gives 2 + 128 = 130.
        ftdispeed = ftdispeedclean + altypeoffset

        ProcessHardwareConfig()

        showline()

    End Sub


    Private Sub jlogselector_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jlogselector.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Stores the motor-current calibration as a sign-and-magnitude byte in smodeline. The
    ''' magnitude is shifted left one bit and bit 7 marks a negative value.
    ''' </summary>
    Private Sub ImotCal_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImotCal.ValueChanged

        ImotCalVal = Convert.ToInt32(ImotCal.Value)

        ' Takes the absolute value first, so the shift below works on a non-negative number.
        If ImotCalVal < 0 Then smodeline = -1 * ImotCalVal Else smodeline = ImotCalVal

        ' Shifting left leaves bit 0 clear. For example, +5 becomes 10, and -5 becomes 10 + 128 =
        ' 138 at the next step.
        smodeline = smodeline << 1

        If ImotCalVal < 0 Then smodeline = smodeline + 128

        showline()

    End Sub

    ''' <summary>
    ''' Picks the help text by CT range: 60-69 and 160-169 get the JIVE text, 70-79, 170-179, 81 and
    ''' 82 get the Castle text, and 90-109 get the KOSMIK/BLC+T text. Other CT values leave helpbox
    ''' unchanged.
    ''' </summary>
    Private Sub ImotCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImotCal.Click

        If language = "DE" Then

            If CT > 59 And CT < 70 Or CT > 159 And CT < 170 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im JIVE auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor, I-Motor/Int und, über die Berechnung im JLog, auf Capacity(mAh)." & vbNewLine _
                & "Die Wirkung ist u.U. nicht linear zur Abweichung in mAh, da die Rohstrommessung des JIVE kalibriert wird."

            If CT > 69 And CT < 80 Or CT > 169 And CT < 180 Or CT = 81 Or CT = 82 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im Castle Creations ESC auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."

            ' This test runs after the Castle one, so for CT 81 or 82 the C200 text overwrites the
            ' Castle text. This order has to be kept.
            If CT = 81 Or CT = 82 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des Stromsensors C200 auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."

            If CT > 89 And CT < 100 Or CT > 99 And CT < 110 Then helpbox.Text = "Kalibrator, um eine Abweichung der Messungen, I-Motor, Capacity(mAh), eines KOSMIK oder Graupner/SJ BLC+T auszugleichen." & vbNewLine _
            & vbLf & "Wirkt gleichermaßen auf I-Motor und Capacity(mAh)."

        End If

        ' ----------

        If language = "EN" Then

            If CT > 59 And CT < 70 Or CT > 159 And CT < 170 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the JIVE." & vbNewLine _
            & vbLf & "Acts on I-Motor, I-Motor/Int and, by calculation in JLog, on Capacity(mAh)." & vbNewLine _
                & "The effect may not be linear to a deviation in mAh because the raw current value from the JIVE is calibrated."

            If CT > 69 And CT < 80 Or CT > 169 And CT < 180 Or CT = 81 Or CT = 82 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the Castle Creations ESC." & vbNewLine _
            & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."

            ' Same ordering as the German branch: this line must come after the Castle line so
            ' that the C200 text wins for CT 81 and 82.
            If CT = 81 Or CT = 82 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the current sensor C200." & vbNewLine _
            & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."

            If CT > 89 And CT < 100 Or CT > 99 And CT < 110 Then helpbox.Text = "Calibrator to compensate deviation of measurements, I-Motor, Capacity(mAh), by a KOSMIK or a Grauper/SJ BLC+T." & vbNewLine _
            & vbLf & "Acts equally on I-Motor and Capacity(mAh)."

        End If

    End Sub

    ''' <summary>
    ''' Hovering shows the same text as a click, chosen by the same CT ranges and in the same
    ''' overwrite order.
    ''' </summary>
    Private Sub ImotCal_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImotCal.MouseHover

        If language = "DE" Then

            If CT > 59 And CT < 70 Or CT > 159 And CT < 170 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im JIVE auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor, I-Motor/Int und, über die Berechnung im JLog, auf Capacity(mAh)." & vbNewLine _
            & "Die Wirkung ist u.U. nicht linear zur Abweichung in mAh, da die Rohstrommessung des JIVE kalibriert wird."

            If CT > 69 And CT < 80 Or CT > 169 And CT < 180 Or CT = 81 Or CT = 82 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des entsprechenden Shunts im Castle Creations ESC auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."

            If CT = 81 Or CT = 82 Then helpbox.Text = "Motorstrom-Kalibrator, um eine Abweichung des Stromsensors C200 auszugleichen." & vbNewLine _
            & vbLf & "Wirkt auf I-Motor und, über die Berechnung in JLog, auf Capacity(mAh)."

            If CT > 89 And CT < 100 Or CT > 99 And CT < 110 Then helpbox.Text = "Kalibrator, um eine Abweichung der Messungen, I-Motor, Capacity(mAh), eines KOSMIK oder Graupner/SJ BLC+T auszugleichen." & vbNewLine _
                & vbLf & "Wirkt gleichermaßen auf I-Motor und Capacity(mAh)."

        End If

        ' ----------

        If language = "EN" Then

            If CT > 59 And CT < 70 Or CT > 159 And CT < 170 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the JIVE." & vbNewLine _
            & vbLf & "Acts on I-Motor, I-Motor/Int and, by calculation in JLog, on Capacity(mAh)." & vbNewLine _
            & "The effect may not be linear to a deviation in mAh because the raw current value from the JIVE is calibrated."

            If CT > 69 And CT < 80 Or CT > 169 And CT < 180 Or CT = 81 Or CT = 82 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the corresponding shunt in the Castle Creations ESC." & vbNewLine _
            & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."

            If CT = 81 Or CT = 82 Then helpbox.Text = "Motor current calibrator to compensate a deviation of the current sensor C200." & vbNewLine _
            & vbLf & "Acts on I-Motor and, by calculation in JLog, on Capacity(mAh)."

            If CT > 89 And CT < 100 Or CT > 99 And CT < 110 Then helpbox.Text = "Calibrator to compensate deviation of measurements, I-Motor, Capacity(mAh), by a KOSMIK or a Grauper/SJ BLC+T." & vbNewLine _
            & vbLf & "Acts equally on I-Motor and Capacity(mAh)."

        End If

    End Sub


    ''' <summary>
    ''' Help text for choosing the JLog type and firmware, either by hand or by reading CONFIG.txt.
    ''' </summary>
    Private Sub jlogselector_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jlogselector.MouseHover


        If language = "DE" Then helpbox.Text = "CONFIG.txt einlesen, JLC erkennt JLog-Typ und Firmware-Version daraus selbst," & vbNewLine _
        & "oder hier Typ/FW auswählen." & vbNewLine _
        & vbLf & "Die Firmware-Version finden Sie auf der mSD-Karte in JLog2:""version.txt""  bzw. JLog1:""serial+sw.txt"""

        If language = "EN" Then helpbox.Text = "By read-in of CONFIG.txt JLC identifies JLog type and firmware version" & vbNewLine _
        & "-- or select type/FW here." & vbNewLine _
        & vbLf & "The firmware version can be found on the mSD card in JLog2:""version.txt""  or JLog1:""serial+sw.txt"" respectively."

    End Sub


    ' ----------------------------------------------------------------------------------------------


    Private Sub Voltage0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage0.ValueChanged

        ' v0 is the whole-volt part and v00 the tenths digit. They combine into extt1 in tenths of
        ' a volt; for example, 12 and 5 give 125.
        v0 = Convert.ToInt32(Voltage0.Value)

        extt1 = 10 * v0 + v00

        ' With ET1gt checked, extt1 is capped at 127 and the tenths digit is forced to 7. For
        ' example, 12 and 9 give 129, which becomes 127. Only the tenths control is adjusted.
        ' Setting Voltage00.Value raises Voltage00_ValueChanged, which recomputes from v0 and the
        ' new v00 and applies the same limits again.
        If ET1gt.Checked = True And extt1 > 127 Then
            extt1 = 127
            v00 = 7
            Voltage00.Value = v00
        End If

        ' With ET1lt checked, values below 2 (0.0 or 0.1 V) drop to 0 and the tenths control is
        ' reset.
        If ET1lt.Checked = True And extt1 < 2 Then
            extt1 = 0
            v00 = 0
            Voltage00.Value = v00
        End If

        ' The ET1lt upper limit is 128, one step above the ET1gt limit. For example, 12 and 9 give
        ' 129, which becomes 128 with the tenths set to 8.
        If ET1lt.Checked = True And extt1 > 128 Then
            extt1 = 128
            v00 = 8
            Voltage00.Value = v00
        End If

        ' The configuration line is refreshed before Handle_ClearAlarms runs, so it already shows
        ' the clamped extt1.
        showline()

        Handle_ClearAlarms()

    End Sub

    ''' <summary>
    ''' Mirrors Voltage0_ValueChanged for the tenths digit, with the same formula, limits and call
    ''' order. A change to one should be made to the other as well.
    ''' </summary>
    Private Sub Voltage00_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage00.ValueChanged

        v00 = Convert.ToInt32(Voltage00.Value)

        extt1 = 10 * v0 + v00

        If ET1gt.Checked = True And extt1 > 127 Then
            extt1 = 127
            v00 = 7
            Voltage00.Value = v00
        End If

        If ET1lt.Checked = True And extt1 < 2 Then
            extt1 = 0
            v00 = 0
            Voltage00.Value = v00
        End If

        If ET1lt.Checked = True And extt1 > 128 Then
            extt1 = 128
            v00 = 8
            Voltage00.Value = v00
        End If

        showline()

        Handle_ClearAlarms()

    End Sub

    Private Sub BaseLog_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaseLog.CheckedChanged

        ' blog follows the checkbox for every CT. baud is changed only for CT 3 and 4, where it
        ' becomes 1 when base logging is on and 0 when it is off; for other CT values baud stays
        ' as it was.
        blog = BaseLog.Checked

        ' JTX base difference
        If CT = 3 Or CT = 4 Then
            If blog Then baud = 1 Else baud = 0
        End If

        showline()

    End Sub

    ''' <summary>
    ''' Returns True, after telling the user in German and English, when neither jlogtypeselected
    ''' nor justselecting is set. Callers then exit. Either flag being set lets the change through
    ''' with no message.
    ''' </summary>
    Private Function selb4() As Boolean

        If Not jlogtypeselected And Not justselecting Then
            MsgBox("Wählen Sie zuerst einen JLog-Typ!" & vbLf _
                  & "Select a JLog type at first!")
            Return True
        Else : Return False
        End If

    End Function


    ''' <summary>
    ''' Help for the whole-volt part of the voltage that replaces external temperature 0; click and
    ''' hover show the same text.
    ''' </summary>
    Private Sub Voltage0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage0.Click

        If language = "DE" Then helpbox.Text = "Spannung statt externe Temperatur 0, 0..12,8V mit einem Spannungsteiler 1:5." & vbNewLine & "Ganzzahliger Teil."
        If language = "EN" Then helpbox.Text = "Voltage in place of temperature 0, 0..12.8 volts with a voltage devider 1:5." & vbNewLine & "Integer part."

    End Sub

    Private Sub Voltage0_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage0.MouseHover

        If language = "DE" Then helpbox.Text = "Spannung statt externe Temperatur 0, 0..12,8V mit einem Spannungsteiler 1:5." & vbNewLine & "Ganzzahliger Teil."
        If language = "EN" Then helpbox.Text = "Voltage in place of temperature 0, 0..12.8 volts with a voltage devider 1:5." & vbNewLine & "Integer part."

    End Sub

    ''' <summary>
    ''' Help for the tenths digit of the same voltage; click and hover show the same text.
    ''' </summary>
    Private Sub Voltage00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage00.Click

        If language = "DE" Then helpbox.Text = "Spannung statt externe Temperatur 0, 0..12,8V mit einem Spannungsteiler 1:5." & vbNewLine & "Gebrochener Teil, V/10."
        If language = "EN" Then helpbox.Text = "Voltage in place of temperature 0, 0..12.8 volts with a voltage devider 1:5." & vbNewLine & "Fractional part, V/10."

    End Sub

    Private Sub Voltage00_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Voltage00.MouseHover

        If language = "DE" Then helpbox.Text = "Spannung statt externe Temperatur 0, 0..12,8V mit einem Spannungsteiler 1:5." & vbNewLine & "Gebrochener Teil, V/10."
        If language = "EN" Then helpbox.Text = "Voltage in place of temperature 0, 0..12.8 volts with a voltage devider 1:5." & vbNewLine & "Fractional part, V/10."

    End Sub

    ''' <summary>
    ''' Help for the JTX base-logging switch; click and hover show the same text.
    ''' </summary>
    Private Sub Baselog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseLog.Click

        If language = "DE" Then helpbox.Text = "Logging durch JTX JLog-Base An/Aus. Das Loggen durch die Bodenstation ist optional." & vbNewLine & "JLog-Air loggt bereits."
        If language = "EN" Then helpbox.Text = "Logging by JTX JLog-Base ON/OFF. Logging by the ground station is optional." & vbNewLine & "JLog-Air is already logging."

    End Sub

    Private Sub Baselog_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseLog.MouseHover

        If language = "DE" Then helpbox.Text = "Logging durch JTX JLog-Base An/Aus. Das Loggen durch die Bodenstation ist optional." & vbNewLine & "JLog-Air loggt bereits."
        If language = "EN" Then helpbox.Text = "Logging by JTX JLog-Base ON/OFF. Logging by the ground station is optional." & vbNewLine & "JLog-Air is already logging."

    End Sub

    ''' <summary>
    ''' The text depends on HSS. When HSS is 0, the GPS logger is told to send only SPEED and
    ''' ALTITUDE. Any other HSS value lists six bus addresses, 10 to 15.
    ''' </summary>
    Private Sub busmaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles busmaster.Click


        If language = "DE" Then
            If HSS = 0 Then
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbNewLine _
                & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14 und ALTITUDE auf 15 sendet." & vbNewLine _
                    & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            Else
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbNewLine _
                & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14, ALTITUDE auf 15, VARIO auf 13, ENTFERNUNG auf 12, STRECKE auf 11, RICHTUNG auf 10 sendet." & vbNewLine _
                & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            End If
        End If

        ' -----

        If language = "EN" Then
            If HSS = 0 Then
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbNewLine _
            & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14 and ALTITUDE on 15." & vbNewLine _
                & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            Else
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbNewLine _
                & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14, ALTITUDE on 15, VARIO on 13, DISTANCE on 12, DRIVE on 11, DIRECTION on 10." & vbNewLine _
                            & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hovering gives the same HSS-dependent text as a click.
    ''' </summary>
    Private Sub busmaster_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles busmaster.MouseHover

        If language = "DE" Then
            If HSS = 0 Then
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbNewLine _
                & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14 und ALTITUDE auf 15 sendet." & vbNewLine _
                    & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            Else
                helpbox.Text = "JLog ist der Busmaster, der SM GPS-Logger einziger (Multi-)Sensor auf dem Multiplex Sensor Bus." & vbNewLine _
                & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 14, ALTITUDE auf 15, VARIO auf 13, ENTFERNUNG auf 12, STRECKE auf 11, RICHTUNG auf 10 sendet." & vbNewLine _
                & vbLf & "Ein Multiplex M-Link-Empfänger wird nicht gebraucht und kann nicht angeschlossen werden."
            End If
        End If

        ' --------------------------

        If language = "EN" Then
            If HSS = 0 Then
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbNewLine _
            & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14 and ALTITUDE on 15." & vbNewLine _
                    & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            Else
                helpbox.Text = "JLog is the busmaster, the SM GPS-Logger the only (multi-)sensor." & vbNewLine _
                & "Configure the GPS-Logger that way that it sends SPEED on MSB address 14, ALTITUDE on 15, VARIO on 13, DISTANCE on 12, DRIVE on 11, DIRECTION on 10." & vbNewLine _
                & vbLf & "A Multiplex M-Link receiver is not needed and cannot be connected."
            End If
        End If

    End Sub

    ''' <summary>
    ''' Help for sniffer mode, where JLog reads GPS data from the bus on addresses 2 and 3; click
    ''' and hover show the same text.
    ''' </summary>
    Private Sub Sniffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniffer.Click

        If language = "DE" Then helpbox.Text = "JLog und der SM GPS-Logger sind Multisensoren auf dem Multiplex Sensor Bus. JLog sniffert SPEED und ALTITUDE des GPS-Loggers vom Bus." & vbNewLine _
        & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 2 und ALTITUDE auf 3 sendet." & vbNewLine _
            & vbLf & "Ein Multiplex M-Link-Empfänger MUSS angeschlossen sein, er agiert als Busmaster und sendet Busdaten als Telemetrie."

        If language = "EN" Then helpbox.Text = "JLog and the SM GPS-Logger are multi-sensors on the Multiplex Sensor Bus. JLog sniffers SPEED and ALTITUDE data of the GPS-Logger from the bus." & vbNewLine _
        & "Configure the GPS-Logger that way that it sends SPEED on MSB address 2 and ALTITUDE on 3." & vbNewLine _
            & vbLf & "A Multiplex M-Link receiver HAVE to be connected, acting as busmaster and transmitting bus data via telemetry."

    End Sub

    Private Sub Sniffer_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniffer.MouseHover

        If language = "DE" Then helpbox.Text = "JLog und der SM GPS-Logger sind Multisensoren auf dem Multiplex Sensor Bus. JLog sniffert SPEED und ALTITUDE des GPS-Loggers vom Bus." & vbNewLine _
        & "Konfigurieren Sie den GPS-Logger so, dass er SPEED auf der MSB-Adresse 2 und ALTITUDE auf 3 sendet." & vbNewLine _
            & vbLf & "Ein Multiplex M-Link-Empfänger MUSS angeschlossen sein, er agiert als Busmaster und sendet Busdaten als Telemetrie."

        If language = "EN" Then helpbox.Text = "JLog and the SM GPS-Logger are multi-sensors on the Multiplex Sensor Bus. JLog sniffers SPEED and ALTITUDE data of the GPS-Logger from the bus." & vbNewLine _
        & "Configure the GPS-Logger that way that it sends SPEED on MSB address 2 and ALTITUDE on 3." & vbNewLine _
            & vbLf & "A Multiplex M-Link receiver HAVE to be connected, acting as busmaster and transmitting bus data via telemetry."

    End Sub

    ''' <summary>
    ''' Shows the version selector that matches the chosen logger type and presets its text. A type
    ''' text not listed leaves every selector as it was. JLTS runs afterwards in every case.
    ''' </summary>
    Private Sub Tselect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tselect.SelectedIndexChanged

        If Tselect.Text = "JLog1" Then
            V1select.Visible = True
            V1select.Text = "2.81, 2.82"
            V2select.Visible = False
            V20select.Visible = False
            JLog2select.Visible = False
            JLog20select.Visible = False
        End If

        If Tselect.Text = "[CMT]" Then
            V1select.Visible = False
            V2select.Visible = False
            V20select.Visible = False
            JLog2select.Visible = False
            JLog20select.Visible = False
        End If

        ' For "[DEV]" all version combos stay hidden. V20select still gets its text preset, and
        ' only JLog20select is shown with a placeholder text.
        If Tselect.Text = "[DEV]" Then
            V1select.Visible = False
            V2select.Visible = False
            V20select.Visible = False
            V20select.Text = "3.2.2"
            JLog2select.Visible = False
            JLog20select.Visible = True
            JLog20select.Text = "      ----"
        End If

        If Tselect.Text = "JLog2" Then
            V1select.Visible = False
            V2select.Visible = False
            V2select.Text = "3.2.2"
            V20select.Visible = False
            JLog2select.Visible = True
            JLog20select.Visible = False
        End If

        JLTS()

    End Sub

    Private Sub V1select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V1select.SelectedIndexChanged


    End Sub

    Private Sub V2select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles V2select.SelectedIndexChanged


    End Sub

End Class
