Partial Public Class JLCII
    Inherits System.Windows.Forms.Form


    ' Hilfe display Textbeschreibungen

    Private Sub telemetry_JR_CC_Mousehover(sender As System.Object, e As System.EventArgs) Handles telemetry_JR_CC.MouseHover

        ' The DE and EN checks are separate Ifs, not ElseIf. Because language holds one value at a
        ' time, only one branch writes. Any other value, including Nothing, leaves helpbox showing
        ' whatever the previous control put there.
        If language = "DE" Then
            ' Only the exact string "SPEKTRUM" switches to the short livestream note. Every other
            ' COMuse value, including an empty or unset one, gets the full protocol overview.
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Chr(34) inserts a literal double quote, so protocol and sensor names appear
                ' quoted without doubling quotes inside the literal. The vbCr separators split the
                ' overview into one paragraph per protocol.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. " & Chr(34) & "JTX" & Chr(34) & " Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & "HoTTv4: JLog2[.5] ist ein " & Chr(34) & "GEM/GAM" & Chr(34) & "- oder " & Chr(34) & "ESC" & Chr(34) & "-Sensor. Wird " & Chr(34) & "Pitot" & Chr(34) & " als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ " & Chr(34) & "GPS" & Chr(34) & "." & vbCr & "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & " Firmwares R63/163, 73/173, 82, 93 mit " & Chr(34) & "_F-" & Chr(34) & " im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & " Firmwares R63/163, 73/173, 82, 93 mit " & Chr(34) & "_Fc-" & Chr(34) & " im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' The English branch repeats the German SPEKTRUM split. Both must test the same condition,
        ' so that switching language never changes which of the two notes appears.
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & "JETIBOXes and the SmartBox can also be operated directly connected to the logger. " & Chr(34) & "JTX" & Chr(34) & " D.I.Y. telemety supported by JLC4 only." & vbCr & "HoTTv4: JLog2[.2] is a " & Chr(34) & "GEM/GAM" & Chr(34) & " or " & Chr(34) & "ESC" & Chr(34) & " sensor. Is " & Chr(34) & "Pitot" & Chr(34) & " configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type " & Chr(34) & "GPS" & Chr(34) & "." & vbCr & "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & " Firmwares R63/163, 73/173, 82, 93 with " & Chr(34) & "_F-" & Chr(34) & " in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & " Firmwares R63/163, 73/173, 82, 93 with " & Chr(34) & "_Fc-" & Chr(34) & " in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If

    End Sub

    ''' <summary>
    ''' This has the same text as the MouseHover handler above. MouseHover is raised only once until
    ''' the pointer leaves and re-enters the control. This MouseUp handler lets a click bring the
    ''' help back after another control has replaced it. Any change to these strings has to be made
    ''' in both handlers, or hover and click will show different help.
    ''' </summary>
    Private Sub telemetry_JR_CC_Mouseup(sender As System.Object, e As System.EventArgs) Handles telemetry_JR_CC.MouseUp

        ' This handler declares e As EventArgs even though MouseUp supplies MouseEventArgs. VB's
        ' relaxed delegate conversion accepts this because MouseEventArgs derives from EventArgs.
        ' The pressed button is therefore not visible here, and the help is written on the release
        ' of any mouse button over the control.
        If language = "DE" Then
            ' COMuse is read again on every click, so a change to it since the last hover takes
            ' effect here without the pointer having to leave and re-enter the control.
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr & "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr & "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. " & Chr(34) & "JTX" & Chr(34) & " Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr & "HoTTv4: JLog2[.5] ist ein " & Chr(34) & "GEM/GAM" & Chr(34) & "- oder " & Chr(34) & "ESC" & Chr(34) & "-Sensor. Wird " & Chr(34) & "Pitot" & Chr(34) & " als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ " & Chr(34) & "GPS" & Chr(34) & "." & vbCr & "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr & " Firmwares R63/163, 73/173, 82, 93 mit " & Chr(34) & "_F-" & Chr(34) & " im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr & " Firmwares R63/163, 73/173, 82, 93 mit " & Chr(34) & "_Fc-" & Chr(34) & " im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr & "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr & "JETIBOXes and the SmartBox can also be operated directly connected to the logger. " & Chr(34) & "JTX" & Chr(34) & " D.I.Y. telemety supported by JLC4 only." & vbCr & "HoTTv4: JLog2[.2] is a " & Chr(34) & "GEM/GAM" & Chr(34) & " or " & Chr(34) & "ESC" & Chr(34) & " sensor. Is " & Chr(34) & "Pitot" & Chr(34) & " configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type " & Chr(34) & "GPS" & Chr(34) & "." & vbCr & "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr & " Firmwares R63/163, 73/173, 82, 93 with " & Chr(34) & "_F-" & Chr(34) & " in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr & " Firmwares R63/163, 73/173, 82, 93 with " & Chr(34) & "_Fc-" & Chr(34) & " in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If

    End Sub


    ''' <summary>
    ''' The help defines 0 as "no sensor" and any positive value as pulses per revolution. For
    ''' example, 2 means two pulses make one revolution. This text has to stay consistent with
    ''' rpmBL, whose help says PPR is ignored once BL is checked.
    ''' </summary>
    Private Sub rpmSENSOR_Mousehover(sender As System.Object, e As System.EventArgs) Handles rpmSENSOR.MouseHover
        If language = "DE" Then
            ' Here the break between the definition line and the explanation is vbLf followed by
            ' vbCr. That is the reverse order of the vbCr + vbLf pairs used in the MPX address
            ' texts further down.
            helpbox.Text = Chr(34) & "0" & Chr(34) & "==kein Sensor" & "   " & Chr(34) & ">0" & Chr(34) & "==Sensor angeschlossen" & vbLf & vbCr & "Der Wert >0 gibt die Anzahl der Impulse pro Umdrehung an. Das ist insbesondere für Langsamdreher."
        End If
        If language = "EN" Then
            ' The English text has the same layout as the German one. Three spaces separate the
            ' two quoted definitions on the first line, and the sentence after the break restates
            ' that a value above zero is a pulse count.
            helpbox.Text = Chr(34) & "0" & Chr(34) & "==no sensor" & "   " & Chr(34) & ">0" & Chr(34) & "==sensor connected" & vbLf & vbCr & "A value >0 defines the number of pulses per revolution. This is especially for slow revolving devices."
        End If
    End Sub

    ''' <summary>
    ''' Same text as rpmSENSOR_Mousehover, so a click shows the help again without leaving the
    ''' control.
    ''' </summary>
    Private Sub rpmSENSOR_Mouseup(sender As System.Object, e As System.EventArgs) Handles rpmSENSOR.MouseUp
        If language = "DE" Then
            ' Click counterpart of the German hover text above. A click rewrites helpbox with this
            ' sentence even if another control's help replaced it in the meantime.
            helpbox.Text = Chr(34) & "0" & Chr(34) & "==kein Sensor" & "   " & Chr(34) & ">0" & Chr(34) & "==Sensor angeschlossen" & vbLf & vbCr & "Der Wert >0 gibt die Anzahl der Impulse pro Umdrehung an. Das ist insbesondere für Langsamdreher."
        End If
        If language = "EN" Then
            ' English click text for the pulses-per-revolution field. MouseUp fires on every
            ' button release over the control, not only on entry, so each click assigns this text
            ' again even when helpbox already shows it.
            helpbox.Text = Chr(34) & "0" & Chr(34) & "==no sensor" & "   " & Chr(34) & ">0" & Chr(34) & "==sensor connected " & vbLf & vbCr & "A value >0 defines the number of pulses per revolution. This is especially for slow revolving devices."
        End If
    End Sub

    ''' <summary>
    ''' The 2000 RPM threshold exists only inside these strings, here and in rpmMot_Mouseup. If the
    ''' limit changes, all four literals (DE and EN in both handlers) need the new number.
    ''' </summary>
    Private Sub rpmMot_Mousehover(sender As System.Object, e As System.EventArgs) Handles rpmMot.MouseHover
        If language = "DE" Then
            ' The rule given to the user is a plain comparison of average RPM with 2000. For
            ' example, an average of 2500 RPM means Mot should be checked, while 1500 means it
            ' stays unchecked. The handler reads no RPM value itself; it only writes text.
            helpbox.Text = "Wenn die mittlere Drehzahl 2000 UPM übersteigt aktivieren Sie " & Chr(34) & "Mot" & Chr(34) & "."
        End If
        If language = "EN" Then
            ' The text names the option only by the quoted word "Mot". Renaming that option in the
            ' interface leaves this literal and its three copies unchanged unless they are edited
            ' too.
            helpbox.Text = "If the average RPM exceeds 2000 check " & Chr(34) & "Mot" & Chr(34) & "."
        End If
    End Sub

    ''' <summary>
    ''' Click handler for rpmMot with the same two literals as rpmMot_Mousehover. A click restores
    ''' this help after another control's hover has overwritten helpbox.
    ''' </summary>
    Private Sub rpmMot_Mouseup(sender As System.Object, e As System.EventArgs) Handles rpmMot.MouseUp
        If language = "DE" Then
            helpbox.Text = "Wenn die mittlere Drehzahl 2000 UPM übersteigt aktivieren Sie " & Chr(34) & "Mot" & Chr(34) & "."
        End If
        If language = "EN" Then
            helpbox.Text = "If the average RPM exceeds 2000 check " & Chr(34) & "Mot" & Chr(34) & "."
        End If
    End Sub

    ''' <summary>
    ''' With BL checked, the help says PPR is no longer used and the motor pole count takes its
    ''' place. That ties this text to the rpmSENSOR help (meaning of PPR) and the rpmPoles help
    ''' (what to enter instead).
    ''' </summary>
    Private Sub rpmBL_Mousehover(sender As System.Object, e As System.EventArgs) Handles rpmBL.MouseHover
        If language = "DE" Then
            ' The German text joins two statements with vbLf & vbCr: first when to check BL, then
            ' that the pulses-per-revolution value gives way to the motor's pole count. Chr(34)
            ' quotes both "BL" and "PPR" so they read as option names.
            helpbox.Text = "Ist der Drehzahlsensor für einen bürstenlosen Motor, aktivieren Sie " & Chr(34) & "BL" & Chr(34) & "." & vbLf & vbCr & Chr(34) & "PPR" & Chr(34) & " (Pulse Per Revolution) wird nun nicht mehr gewertet, stattdessen die Polzahl des Motors."
        End If
        If language = "EN" Then
            ' The English counterpart uses the same vbLf & vbCr join. The quoted "BL" and "PPR"
            ' tokens are identical in both languages because they name the same options on screen.
            helpbox.Text = "If the RPM sensor type is one for brushless motors check " & Chr(34) & "BL" & Chr(34) & "." & vbLf & vbCr & Chr(34) & "PPR" & Chr(34) & " (Pulse Per Revolution) is ignored and instead the number of poles of the motor is used."
        End If
    End Sub

    ''' <summary>
    ''' Same strings as rpmBL_Mousehover. The two handlers share no helper method, so the BL wording
    ''' exists four times (two languages times two events), and each copy has to be edited
    ''' separately.
    ''' </summary>
    Private Sub rpmBL_Mouseup(sender As System.Object, e As System.EventArgs) Handles rpmBL.MouseUp
        If language = "DE" Then
            helpbox.Text = "Ist der Drehzahlsensor für einen bürstenlosen Motor, aktivieren Sie " & Chr(34) & "BL" & Chr(34) & "." & vbLf & vbCr & Chr(34) & "PPR" & Chr(34) & " (Pulse Per Revolution) wird nun nicht mehr gewertet, stattdessen die Polzahl des Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "If the RPM sensor type is one for brushless motors check " & Chr(34) & "BL" & Chr(34) & "." & vbLf & vbCr & Chr(34) & "PPR" & Chr(34) & " (Pulse Per Revolution) is ignored and instead the number of poles of the motor is used."
        End If
    End Sub

    ''' <summary>
    ''' The text asks for the number of magnetic poles of the brushless motor. German and English
    ''' must name the same quantity, because the value entered depends on which one the user reads.
    ''' </summary>
    Private Sub rpmPoles_Mousehover(sender As System.Object, e As System.EventArgs) Handles rpmPoles.MouseHover
        If language = "DE" Then
            ' The text names only the quantity and states no unit or range. Nothing in this
            ' handler reads or validates the value the user enters.
            helpbox.Text = "Anzahl der magnetischen Pole des bürstenlosen Motors."
        End If
        If language = "EN" Then
            ' English wording of the same single sentence. Unlike the BL help above, it has no
            ' line breaks or quoted tokens.
            helpbox.Text = "Number of magnetic poles the brushless motor has."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of rpmPoles_Mousehover with identical German and English sentences.
    ''' </summary>
    Private Sub rpmPoles_Mouseup(sender As System.Object, e As System.EventArgs) Handles rpmPoles.MouseUp
        If language = "DE" Then
            helpbox.Text = "Anzahl der magnetischen Pole des bürstenlosen Motors."
        End If
        If language = "EN" Then
            helpbox.Text = "Number of magnetic poles the brushless motor has."
        End If
    End Sub


    ''' <summary>
    ''' The help describes two effects of an external RPM above zero. It keeps LogStop from
    ''' starting, and it ends a LogStop already in progress. Both apply only when LogStop is
    ''' configured, which is why that condition leads both sentences.
    ''' </summary>
    Private Sub extRPMaffecting_Mousehover(sender As System.Object, e As System.EventArgs) Handles extRPMaffecting.MouseHover
        If language = "DE" Then
            ' The text works as follows. With external RPM at 0, LogStop can begin. As soon as RPM
            ' reads above zero, for example 1, a new LogStop is held off and one already running
            ' ends. The two sentences are separated by vbLf & vbCr.
            helpbox.Text = "Mit konfiguriertem LogStop: LogStop tritt nicht ein, solange die externe Drehzahl >0 ist." & vbLf & vbCr & "LogStop wird auch dann verlassen, wenn die externe Drehzahl über Null geht."
        End If
        If language = "EN" Then
            ' The English text uses ">0" and "exceeds zero" for the same single boundary at zero
            ' that the German text expresses as ">0" and "über Null".
            helpbox.Text = "With LogStop configured: No LogStop as long as the external RPM is >0." & vbLf & vbCr & "LogStop will end also if the external RPM exceeds zero."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of extRPMaffecting_Mousehover, with the same literals as the hover
    ''' handler.
    ''' </summary>
    Private Sub extRPMaffecting_Mouseup(sender As System.Object, e As System.EventArgs) Handles extRPMaffecting.MouseUp
        If language = "DE" Then
            helpbox.Text = "Mit konfiguriertem LogStop: LogStop tritt nicht ein, solange die externe Drehzahl >0 ist." & vbLf & vbCr & "LogStop wird auch dann verlassen, wenn die externe Drehzahl über Null geht."
        End If
        If language = "EN" Then
            helpbox.Text = "With LogStop configured: No LogStop as long as the external RPM is >0." & vbLf & vbCr & "LogStop will end also if the external RPM exceeds zero."
        End If
    End Sub


    ''' <summary>
    ''' Hover help for the K43 label. This label reports how a pin is used instead of taking a
    ''' setting, so the text describes what the label displays, not what to enter.
    ''' </summary>
    Private Sub K43text_Mousehover(sender As System.Object, e As System.EventArgs) Handles K43text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K43 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K43."
        End If
    End Sub

    ''' <summary>
    ''' Click version of the K43 help. It has the same two sentences and differs from the K41 and
    ''' K42 handlers only in the pin name.
    ''' </summary>
    Private Sub K43text_Mouseup(sender As System.Object, e As System.EventArgs) Handles K43text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K43 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K43."
        End If
    End Sub

    ''' <summary>
    ''' Each pin label shows one fixed sentence naming its own connector. The pin name in the text
    ''' is the only thing that tells the labels apart.
    ''' </summary>
    Private Sub K42text_Mousehover(sender As System.Object, e As System.EventArgs) Handles K42text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K42 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K42."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart for K42, identical to its hover handler.
    ''' </summary>
    Private Sub K42text_Mouseup(sender As System.Object, e As System.EventArgs) Handles K42text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K42 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K42."
        End If
    End Sub

    ''' <summary>
    ''' K41 label help, built the same way as K42 and K43; only the pin name in the literals
    ''' changes.
    ''' </summary>
    Private Sub K41text_Mousehover(sender As System.Object, e As System.EventArgs) Handles K41text.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K41 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K41."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart for K41, identical to its hover handler.
    ''' </summary>
    Private Sub K41text_Mouseup(sender As System.Object, e As System.EventArgs) Handles K41text.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses K41 an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pin K41."
        End If
    End Sub


    ''' <summary>
    ''' Help for the COM usage label. The German text names the connector COM as a whole, while the
    ''' English text names the pins COM-3 and COM-4. Both texts are shown for the same label, chosen
    ''' only by language.
    ''' </summary>
    Private Sub COMtext_Mousehover(sender As System.Object, e As System.EventArgs) Handles COMtext.MouseHover
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses COM an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of the pins COM-3/-4."
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart of COMtext_Mousehover, written on release of any mouse button over
    ''' COMtext.
    ''' </summary>
    Private Sub COMtext_Mouseup(sender As System.Object, e As System.EventArgs) Handles COMtext.MouseUp
        If language = "DE" Then
            helpbox.Text = "Zeigt die Nutzung des Anschlusses COM an."
        End If
        If language = "EN" Then
            helpbox.Text = "Displays the use of pins COM-3/-4."
        End If
    End Sub

    ''' <summary>
    ''' All nine MPX address fields (ubat, imot, rpmu, tpa, capa, ubec, ibec, THR, PWM) show this
    ''' same text in hover and click handlers. It therefore talks about addresses in general and
    ''' never names a particular measurement. The uniqueness rule is only stated to the user here;
    ''' these handlers do not compare the fields with each other.
    ''' </summary>
    Private Sub MPXubat_Mouseup(sender As Object, e As System.EventArgs) Handles MPXubat.MouseUp

        If language = "DE" Then
            ' Each vbCr + vbLf pair is a Windows line break. The extra vbLf before the M-Link
            ' sentence leaves an empty line, setting the manual note apart from the address rules.
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"

        End If
        ' English counterpart. These strings are joined with + instead of &. With only String
        ' operands, + concatenates just as & does, but putting a number into this expression would
        ' make + attempt numeric addition instead of concatenation.
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"

        End If
    End Sub

    ''' <summary>
    ''' Hover counterpart of MPXubat_Mouseup. The strings must stay identical to it so hover and
    ''' click give the same help.
    ''' </summary>
    Private Sub MPXubat_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXubat.MouseHover

        ' The hover handlers in this group write ByVal explicitly and the MouseUp handlers do not.
        ' ByVal is VB's default, so both signatures receive sender and e the same way.
        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Same address help as MPXubat. sender is not examined, so the text cannot say which of the
    ''' nine address fields was clicked.
    ''' </summary>
    Private Sub MPXimot_Mouseup(sender As Object, e As System.EventArgs) Handles MPXimot.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the imot field. Its literals are identical to the MouseUp handler above,
    ''' in the same German-then-English order.
    ''' </summary>
    Private Sub MPXimot_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXimot.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for the rpmu address field. Each of the nine fields has its own handler pair
    ''' instead of one handler listing all controls in its Handles clause, so the address text
    ''' appears eighteen times per language.
    ''' </summary>
    Private Sub MPXrpmu_Mouseup(sender As Object, e As System.EventArgs) Handles MPXrpmu.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"

        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"

        End If
    End Sub

    ''' <summary>
    ''' Hover handler for rpmu. Like every handler in this file, it only assigns helpbox.Text and
    ''' changes no other state.
    ''' </summary>
    Private Sub MPXrpmu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXrpmu.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"

        End If
    End Sub

    ''' <summary>
    ''' This method is named MPXtpaMouseup, without the underscore its hover partner uses. VB
    ''' attaches the event through the Handles clause, not through the method name, so renaming
    ''' either method does not change which event calls it.
    ''' </summary>
    Private Sub MPXtpaMouseup(sender As Object, e As System.EventArgs) Handles MPXtpa.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"

        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the tpa address field, with the shared address text.
    ''' </summary>
    Private Sub MPXtpa_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXtpa.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for capa, with the same underscore-less naming as tpa. It is attached by
    ''' Handles MPXcapa.MouseUp.
    ''' </summary>
    Private Sub MPXcapaMouseup(sender As Object, e As System.EventArgs) Handles MPXcapa.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the capa address field.
    ''' </summary>
    Private Sub MPXcapa_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXcapa.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for the ubec address field, with the same two literals as every other MPX
    ''' address handler.
    ''' </summary>
    Private Sub MPXubecMouseup(sender As Object, e As System.EventArgs) Handles MPXubec.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the ubec address field.
    ''' </summary>
    Private Sub MPXubec_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXubec.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for the ibec address field, with the same two literals as every other MPX
    ''' address handler.
    ''' </summary>
    Private Sub MPXibecMouseup(sender As Object, e As System.EventArgs) Handles MPXibec.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the ibec address field.
    ''' </summary>
    Private Sub MPXibec_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXibec.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for the THR address field, attached through Handles MPXTHR.MouseUp despite
    ''' the method name.
    ''' </summary>
    Private Sub MPXTHRMouseup(sender As Object, e As System.EventArgs) Handles MPXTHR.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for the THR address field.
    ''' </summary>
    Private Sub MPXTHR_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXTHR.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' MouseUp handler for the PWM address field, the last of the nine address fields that share
    ''' this text.
    ''' </summary>
    Private Sub MPXPWMMouseup(sender As Object, e As System.EventArgs) Handles MPXPWM.MouseUp

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub

    ''' <summary>
    ''' Hover handler for PWM. If language holds neither "DE" nor "EN", neither block runs and
    ''' helpbox keeps the previous control's help.
    ''' </summary>
    Private Sub MPXPWM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles MPXPWM.MouseHover

        If language = "DE" Then
            helpbox.Text = "Sensoradresse für MPX-Telemetrie. Jeder Sensor muss eine andere Adresse haben!" + vbCr + vbLf + "Die Adresse bestimmt die Position des Wertes im Sender-Display." + vbCr + vbLf + vbLf + "Beachten Sie die Hinweise bzgl. M-Link-Telemetrie im Manual!"
        End If
        If language = "EN" Then
            helpbox.Text = "Sensor's address for MPX telemetry. Each sensor needs to have a unique address!" + vbCr + vbLf + "The address defines the values position in the senser's display." + vbCr + vbLf + vbLf + "Take heed of the reference notes in the manual concerning M-Link telemetry!"
        End If
    End Sub


End Class
