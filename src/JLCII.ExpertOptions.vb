' Event handlers for the form's expert-option controls. Selection and button handlers copy the
' user's choice into form-level state such as COMuse, JeConf, SBreg, mAhpw and the speed limits.
' Most of them then call showline, and the handlers that change hardware settings call
' ProcessHardwareConfig first. Hover, click and mouse-up handlers put German or English help text
' into helpbox according to language. The last handler enlarges the form to the primary screen and
' shows a wiring picture in WebBrowser3 over the other controls.
Imports System.IO.Ports

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MeW and MeH hold the form's width and height as they were just before UDwiring_Click resizes
    ''' the form to the screen.
    ''' </summary>
    Dim MeW As Integer
    Dim MeH As Integer

    ''' <summary>
    ''' Hides the HV²BEC voltage selector and its label together, so neither is left on screen
    ''' without the other.
    ''' </summary>
    Private Sub HVBECoff()
        HVBEC.Visible = False
        HVBEClabel.Visible = False
    End Sub
    Private Sub telemetryHoTT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles telemetryHoTT.SelectedIndexChanged
        ' The text of the chosen entry goes into both COMuse and COMsetever, so the two always
        ' hold the same value after a selection here.
        COMuse = telemetryHoTT.Text
        COMsetever = COMuse
    End Sub
    Private Sub HVBEC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HVBEC.SelectedIndexChanged
        ' A voltage choice changes no stored field here and only calls showline.
        showline()
    End Sub
    Private Sub HVBEC_MouseUp(sender As Object, e As EventArgs) Handles HVBEC.MouseUp
        ' The same text appears on hover and on mouse-up. If language is neither "DE" nor "EN",
        ' helpbox keeps its previous text, and the same holds for every help handler below.
        If language = "DE" Then helpbox.Text = "Wählen Sie die Ausgangsspannung des HV²BEC."
        If language = "EN" Then helpbox.Text = "Select the ouput voltage of the HV²BEC."
    End Sub
    Private Sub HVBEC_MouseHover(sender As Object, e As EventArgs) Handles HVBEC.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie die Ausgangsspannung des HV²BEC."
        If language = "EN" Then helpbox.Text = "Select the ouput voltage of the HV²BEC."
    End Sub
    Private Sub MinSpeed_ValueChanged(sender As Object, e As EventArgs) Handles MinSpeed.ValueChanged
        ' Values are only kept if they satisfy the rule minimum < 10 * maximum. MaxSpeed is
        ' entered in tens of km/h. For example, MaxSpeed 15 means 150 km/h, so MinSpeed must be
        ' 149 or less. While the stored maximum is 0 (unset), any minimum is taken.
        If Convert.ToInt32(MinSpeed.Value) < 10 * maxspeedval Or maxspeedval = 0 Then
            ' The accepted value is stored in minspeedval, which MaxSpeed_ValueChanged checks
            ' against.
            minspeedval = Convert.ToInt32(MinSpeed.Value)
        Else
            ' The rejected entry is replaced by the last accepted minimum. If this assignment
            ' raises the handler again, the restored value already passed the rule once, so it is
            ' accepted and the handler settles instead of looping.
            MinSpeed.Value = minspeedval
        End If
        ' The label turns yellow for a nonzero minimum and transparent for zero, matching the rule
        ' that 0 means unset.
        If minspeedval > 0 Then
            MinSpeedLabel.BackColor = Color.Yellow
        Else : MinSpeedLabel.BackColor = Color.Transparent
        End If
        ' showline runs on every change, including a rejected one that was put back.
        showline()
    End Sub
    Private Sub MaxSpeed_ValueChanged(sender As Object, e As EventArgs) Handles MaxSpeed.ValueChanged
        ' As in the minimum check, an unset minimum of 0 lets any maximum through. For example,
        ' with minspeedval 149, MaxSpeed must be at least 15, because 10 * 15 = 150 > 149.
        If minspeedval < (10 * Convert.ToInt32(MaxSpeed.Value)) Or minspeedval = 0 Then
            ' The accepted value is stored in maxspeedval, which MinSpeed_ValueChanged checks
            ' against.
            maxspeedval = Convert.ToInt32(MaxSpeed.Value)
        Else
            ' As for the minimum, a rejected maximum is replaced by the last accepted one, which
            ' passes the check if the handler runs again.
            MaxSpeed.Value = maxspeedval
        End If
        ' Yellow marks a nonzero maximum; zero means unset and leaves the label transparent.
        If maxspeedval > 0 Then
            MaxSpeedLabel.BackColor = Color.Yellow
        Else : MaxSpeedLabel.BackColor = Color.Transparent
        End If
        showline()
    End Sub
    Private Sub Minspeed_MouseHover(sender As Object, e As EventArgs) Handles MinSpeed.MouseHover
        ' The minimum speed help describes the value as km/h directly.
        If language = "DE" Then helpbox.Text = "Alarme nur via HoTT Telemetrie, nicht via Alarm Lines. JETI EX oder Futaba(S.BUS2) Telemetrie: Alarme einzustellen im Terminal (Sender)." & vbLf & vbLf & "Alarmwert für Minimalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))"
        If language = "EN" Then helpbox.Text = "Alarms via HoTT telemetry only, not via alarm lines. JETI EX or Futaba(S.BUS2) telemetry: Alarms to be configured in the terminal (transmitter)." & vbLf & vbLf & "Trigger value for minimum speed in km/h (pitot tube (Prandtl probe))"
    End Sub
    Private Sub Minspeed_MouseClick(sender As Object, e As EventArgs) Handles MinSpeed.MouseClick
        If language = "DE" Then helpbox.Text = "Alarme nur via HoTT Telemetrie, nicht via Alarm Lines. JETI EX oder Futaba(S.BUS2) Telemetrie: Alarme einzustellen im Terminal (Sender)." & vbLf & vbLf & "Alarmwert für Minimalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))"
        If language = "EN" Then helpbox.Text = "Alarms via HoTT telemetry only, not via alarm lines. JETI EX or Futaba(S.BUS2) telemetry: Alarms to be configured in the terminal (transmitter)." & vbLf & vbLf & "Trigger value for minimum speed in km/h (pitot tube (Prandtl probe))"
    End Sub
    Private Sub Maxspeed_MouseHover(sender As Object, e As EventArgs) Handles MaxSpeed.MouseHover
        ' The maximum speed help says "/10" because MaxSpeed is entered in tens of km/h, as the
        ' minimum/maximum check above assumes.
        If language = "DE" Then helpbox.Text = "Alarme nur via HoTT Telemetrie, nicht via Alarm Lines. JETI EX oder Futaba(S.BUS2) Telemetrie: Alarme einzustellen im Terminal (Sender)." & vbLf & vbLf & "Alarmwert (/10) für Maximalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))"
        If language = "EN" Then helpbox.Text = "Alarms via HoTT telemetry only, not via alarm lines. JETI EX or Futaba(S.BUS2) telemetry: Alarms to be configured in the terminal (transmitter)." & vbLf & vbLf & "Trigger value (/10) for maximum speed in km/h (pitot tube (Prandtl probe))"
    End Sub
    Private Sub Maxspeed_MouseClick(sender As Object, e As EventArgs) Handles MaxSpeed.MouseClick
        If language = "DE" Then helpbox.Text = "Alarme nur via HoTT Telemetrie, nicht via Alarm Lines. JETI EX oder Futaba(S.BUS2) Telemetrie: Alarme einzustellen im Terminal (Sender)." & vbLf & vbLf & "Alarmwert (/10) für Maximalgeschwindigkeit in km/h (Staurohr (Prandtl Probe))"
        If language = "EN" Then helpbox.Text = "Alarms via HoTT telemetry only, not via alarm lines. JETI EX or Futaba(S.BUS2) telemetry: Alarms to be configured in the terminal (transmitter)." & vbLf & vbLf & "Trigger value (/10) for maximum speed in km/h (pitot tube (Prandtl probe))"
    End Sub
    Private Sub Expert1_Click(sender As Object, e As EventArgs) Handles Expert1.Click
        ' Expert1 and Standard1 swap visibility on each click. Exactly one of the pair is visible
        ' as long as exactly one was visible to begin with.
        Expert1.Visible = False
        Standard1.Visible = True
    End Sub
    Private Sub Standard1_Click(sender As Object, e As EventArgs) Handles Standard1.Click
        ' Reverse of Expert1_Click. This restores the Expert1 button and hides Standard1.
        Expert1.Visible = True
        Standard1.Visible = False
    End Sub
    Private Sub Expert2_Click(sender As Object, e As EventArgs) Handles Expert2.Click
        ' And binds tighter than Or, so this reads as three ranges: 60 to 69, 160 to 169, and 90
        ' up to 99. For any other CT the click does nothing and the Expert2/Standard2
        ' pair stays as it is.
        If CT > 59 And CT < 70 Or CT > 159 And CT < 170 Or CT > 89 And CT < 100 Then
            ' Only reached when CT falls in one of the three ranges. Otherwise Standard2 stays
            ' hidden and Expert2 stays visible.
            Expert2.Visible = False
            Standard2.Visible = True
        End If
    End Sub
    Private Sub Standard2_Click(sender As Object, e As EventArgs) Handles Standard2.Click
        ' Standard2 can always switch back, whatever CT holds; only the Expert2 direction is
        ' gated.
        Expert2.Visible = True
        Standard2.Visible = False
    End Sub
    Private Sub SBUSregister_Click(sender As Object, e As EventArgs) Handles SBUSregister.Click
        ' Each click flips SBreg. Red shows the set state and light gray the cleared state, so the
        ' button colour always matches the flag.
        If SBreg = False Then
            SBreg = True
            SBUSregister.BackColor = Color.Red
        Else
            SBreg = False
            SBUSregister.BackColor = Color.LightGray
        End If
        ' ProcessHardwareConfig is called after SBreg has changed, so it works with the new value.
        ' showline then follows it.
        ProcessHardwareConfig()
        showline()
    End Sub
    Private Sub SBUSregister_MouseHover(sender As Object, e As EventArgs) Handles SBUSregister.MouseHover
        ' The help explains that the logger registers as eight sensors in a fixed order, so the
        ' registration step on the transmitter has to be repeated until all eight are done.
        If language = "DE" Then helpbox.Text = "Bringe JLog2[.5] in den S.BUS2 Registrierungsmodus. (JLog2[.5] S.BUS2-Anschluss am Sender/Robbe T-Box.)" & vbLf & "JLog2[.2] registriert sich als 8 Futaba-Sensoren, 1x Stromsensor F1678, 1x RPM-Sensor SBS-01, 4x TEMP125-F1713, 1x (zweiter)Stromsensor F1678, 1x TEMP125-F1713, in der Reihenfolge." & vbLf & "Sender, Robbe T-Box: Drücken Sie also 8x ""Registrieren"" bzw. so oft, bis keine weitere Registrierung erfolgt." & vbLf & "JLog2 betrachtet die Registrierung erst nach dem 8. Sensor als abgeschlossen, sonst löscht er die erhaltenen StartSlot-Adressen!" & vbLf & "Der Logger muss nach dem Registrieren neu gestartet werden!"
        If language = "EN" Then helpbox.Text = "Bring JLog2[.5] in S.BUS2 registration mode. (JLog2[.5]'s S.BUS2 interface to the transmitter/Robbe T-Box.)" & vbLf & "JLog2[.5] registers itself as 8 Futaba sensors, 1x Current Sensor F1678, 1x RPM Sensor SBS-01, 4x TEMP125-F1713, 1x (2nd)Current Sensor F1678, 1x TEMP125-F1713, in that order." & vbLf & "Transmitter, Robbe T-Box: So press 8x ""Register"" or until no further registration is done." & vbLf & "JLog2 considers the registration only after the 8th sensor to be completed, otherwise it deletes received start slot addresses!" & vbLf & "The logger must be restarted after registration!"
    End Sub
    Private Sub JETIEXconf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles JETIEXconf.SelectedIndexChanged
        ' JeConf takes the displayed text of the chosen entry, not its index.
        ' ProcessHardwareConfig and showline then run in the same order as for the other hardware
        ' options.
        JeConf = JETIEXconf.Text
        ProcessHardwareConfig()
        showline()
    End Sub
    Private Sub JETIEXconf_MouseHover(sender As Object, e As EventArgs) Handles JETIEXconf.MouseHover
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)"
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)"
    End Sub
    Private Sub JETIEXconf_MouseUp(sender As Object, e As EventArgs) Handles JETIEXconf.MouseUp
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Auswahl)"
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (selection)"
    End Sub
    Private Sub JETIexTextBox_MouseHover(sender As Object, e As EventArgs) Handles JETIexTextBox.MouseHover
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Display)"
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (Display)"
    End Sub
    Private Sub JETIexTextBox_MouseUp(sender As Object, e As EventArgs) Handles JETIexTextBox.MouseUp
        If language = "DE" Then helpbox.Text = "JETI EX Sensorkonfiguration (Display)"
        If language = "EN" Then helpbox.Text = "JETI EX sensor configuration (Display)"
    End Sub
    Private Sub Label117_MouseHover(sender As Object, e As EventArgs) Handles Label117.MouseHover
        ' Labels 117, 118 and 119 share one help text, which is shown on both hover and click.
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub Label117_Click(sender As Object, e As EventArgs) Handles Label117.Click
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub Label118_MouseHover(sender As Object, e As EventArgs) Handles Label118.MouseHover
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub Label118_Click(sender As Object, e As EventArgs) Handles Label118.Click
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub Label119_MouseHover(sender As Object, e As EventArgs) Handles Label119.MouseHover
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub Label119_Click(sender As Object, e As EventArgs) Handles Label119.Click
        If language = "DE" Then helpbox.Text = "Alarme nur per Telemetrie, nicht via Alarm Lines. JETI EX (optional), Futaba(S.BUS2), JR(z.Z.kein Display) Telemetrie: Alarme einzustellen im Terminal (Sender)."
        If language = "EN" Then helpbox.Text = "Alarms by telemetry only, not via alarm lines. JETI EX (optinally), Futaba(S.BUS2), JR(currently no display) telemetry: Alarms to be configured in the terminal (transmitter)."
    End Sub
    Private Sub AdaptorBox_Click(sender As Object, e As EventArgs) Handles AdaptorBox.Click
        ' Clicking the adaptor box hides the box itself.
        AdaptorBox.Visible = False
    End Sub
    Private Sub VoltageBox_Click(sender As Object, e As EventArgs) Handles VoltageBox.Click
        ' Clicking the voltage box hides it in the same way as the adaptor box.
        VoltageBox.Visible = False
    End Sub
    Private Sub mAhPreWarnButton_Click(sender As Object, e As EventArgs) Handles mAhPreWarnButton.Click
        ' mAhpw toggles on each click. Label26 names how the capacity value is read: "CapMax" when
        ' the pre-warning is off and "NominalCap" when it is on.
        If mAhpw Then
            mAhpw = False
            Label26.Text = "CapMax"
            mAhPreWarnButton.BackColor = Color.Teal
        Else
            mAhpw = True
            Label26.Text = "NominalCap"
            mAhPreWarnButton.BackColor = Color.LightGreen
            ' The pre-warning help is written into helpbox only when the option is switched on.
            ' Switching it off leaves helpbox unchanged.
            If language = "DE" Then helpbox.Text = "Mit mAh-Vorwarnung. Der gewählte Wert ist hier the nominale Akkukapazität, nicht die Alarmschwelle. Vorwarnung zwischen 60 und 80% des gewählten Wertes, ab 80% endgültiger mAh-Alarm. Mit dem Typ ""flash"" auf Alarmleitung 1 werden 3 Flashes während der Vorwarnung erzeugt, 8 Flashes (Standard), ab 80% bzw., wenn andere Alarme aktiv sind. In einer Telemetrie wird eine mAh-Vorwarnung wie ein normaler mAh-Alarm behandelt."
            If language = "EN" Then helpbox.Text = "With mAh pre-warning. The selected value is here the nominal battery capacity, not the alarm threshold. Warning at 60 to 80% of the selected value, from 80% on the final mAh alarm. With ""flash"" as type of alarm line 1 three flashes are generated during the warning, 8 Flashes (default) if 80% or if other alarms are active. In a telemetry a mAh pre-warning is treated as a normal mAh alarm."
        End If
        ' ProcessHardwareConfig runs after mAhpw has its new value, and showline runs after that.
        ProcessHardwareConfig()
        showline()
    End Sub
    Private Sub mAhPreWarnButton_MouseHover(sender As Object, e As EventArgs) Handles mAhPreWarnButton.MouseHover
        If language = "DE" Then helpbox.Text = "Mit mAh-Vorwarnung. Der gewählte Wert ist hier the nominale Akkukapazität, nicht die Alarmschwelle. Vorwarnung zwischen 60 und 80% des gewählten Wertes, ab 80% endgültiger mAh-Alarm. Mit dem Typ ""flash"" auf Alarmleitung 1 werden 3 Flashes während der Vorwarnung erzeugt, 8 Flashes (Standard), ab 80% bzw., wenn andere Alarme aktiv sind. In einer Telemetrie wird eine mAh-Vorwarnung wie ein normaler mAh-Alarm behandelt."
        If language = "EN" Then helpbox.Text = "With mAh pre-warning. The selected value is here the nominal battery capacity, not the alarm threshold. Warning at 60 to 80% of the selected value, from 80% on the final mAh alarm. With ""flash"" as type of alarm line 1 three flashes are generated during the warning, 8 Flashes (default) if 80% or if other alarms are active. In a telemetry a mAh pre-warning is treated as a normal mAh alarm."
    End Sub
    Private Sub AdapterNeededMouseup(sender As Object, e As MouseEventArgs) Handles AdapterNeeded.MouseUp
    End Sub
    Private Sub UDwiring_Click(sender As Object, e As EventArgs) Handles UDwiring.Click
        ' The form's size is saved before it is overwritten by the screen size below.
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        ' The form and the browser use the primary screen's height minus 30 pixels. The form is
        ' then moved to the top-left corner so it covers that area.
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        ' Label104's text is set here before it is shown, so it reads "JLog2.5" whenever the
        ' wiring view is opened.
        Label104.Text = "JLog2.5"
        Label104.Visible = True

        ' The wiring picture is loaded into WebBrowser3 from an absolute web address.
        WebBrowser3.Url = New Uri("http://jlog.example/wp-content/uploads/JLog25/wiring/JLog25_Unidisplay.jpg", UriKind.Absolute)
        ' The browser is brought to the front first and the labels after it. Each BringToFront
        ' puts its control above the earlier ones, so all three labels end up over the full-screen
        ' browser and Label105 is on top.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub
End Class
