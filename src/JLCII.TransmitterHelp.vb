Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every help handler in this form writes the same four texts. The choice depends only on
    ''' language and COMuse, never on which option raised the event. A wording change has to be
    ''' copied into every handler and into both languages, or the help will differ depending on
    ''' where the user points. The parameter is typed EventArgs rather than MouseEventArgs so that
    ''' one signature fits both MouseHover and MouseUp through relaxed delegate conversion. Button
    ''' and pointer position are therefore not available here without a cast.
    ''' </summary>
    Private Sub Telemetry_reduced3_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Telemetry_reduced3.MouseUp
        ' The two language checks are separate Ifs, not ElseIf. They cannot both match, so at most
        ' one assignment runs. Any other value of language matches neither and leaves helpbox
        ' showing its previous text. That includes Nothing before language is set, and a different
        ' case under the default binary Option Compare.
        If language = "DE" Then
            ' Only the exact value "SPEKTRUM" selects the short note. Any other COMuse, Nothing
            ' included, gets the full protocol list.
            If COMuse = "SPEKTRUM" Then
                ' The short note replaces the whole text rather than adding to it. None of the
                ' protocol lines show while COMuse is "SPEKTRUM".
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Lines are joined with vbCr alone. Each & sits at the end of a line so implicit
                ' line continuation carries the expression on. Moving an & to the start of the
                ' next line ends the statement early and the build fails. Doubled quotes inside
                ' the literals print as one quote character, so ""JTX"" shows as "JTX".
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' Runs after the German block. Order does not matter, because language cannot equal both
        ' values.
        If language = "EN" Then
            ' Reached only when language is exactly "EN". Worked case: language "EN" with COMuse
            ' "Spektrum" passes this outer check, but the mixed-case value fails the inner binary
            ' match below, so the full seven-line English list is shown instead of the short note.
            If COMuse = "SPEKTRUM" Then
                ' English short note, under the same exact "SPEKTRUM" match as the German one.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' English counterpart of the German list above. Keep the two in step line for
                ' line, because each handler holds its own copy of both.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' MouseHover is raised once after the pointer rests on the control, and not again until the
    ''' pointer leaves and re-enters. The matching MouseUp handler lets a click rewrite the text
    ''' while the pointer stays put, picking up any change to language or COMuse made since the
    ''' hover.
    ''' </summary>
    Private Sub TelemetryHoTT_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetryHoTT.MouseHover
        ' The Handles clause ties this method to the hover event of telemetryHoTT, which requires
        ' that control to be declared WithEvents in this class. Renaming the control means
        ' renaming it in this clause too, or the build fails.
        If language = "DE" Then
            ' language and COMuse are read each time the event fires and are not cached, so the
            ' text reflects whatever values other code has stored by then.
            If COMuse = "SPEKTRUM" Then
                ' German short note. The same literal recurs in every handler of this form, so a
                ' search for it finds each copy that an edit has to reach.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Seven literals are joined by six vbCr separators, with none after the last, so
                ' the help ends on the second firmware line. To add an eighth line, append one
                ' more & vbCr to the current last literal.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' When language is "DE" this check still runs and fails. Both comparisons are made on
        ' every call, yet at most one block writes helpbox per call.
        If language = "EN" Then
            ' Worked case: COMuse "Spektrum" differs from "SPEKTRUM" under binary comparison, so
            ' it takes the Else branch and shows the full list, not the note.
            If COMuse = "SPEKTRUM" Then
                ' English short note, a single literal with no separators, so helpbox shows it as
                ' one paragraph.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The outer parentheses only group the joined expression. Continuation after each
                ' & works with or without them, and removing them changes nothing in the text.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Click counterpart of the hover handler above, with identical text. An edit to one must be
    ''' mirrored here.
    ''' </summary>
    Private Sub TelemetryHoTT_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetryHoTT.MouseUp
        ' e is never read, so a MouseUp of any mouse button, right or middle included, rewrites
        ' the help exactly as a left click does.
        If language = "DE" Then
            ' The inner If has an Else, so once language matches, helpbox is written on every
            ' path. Only an unmatched language leaves it untouched.
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The two firmware lines start with a space inside the literal, which indents them
                ' under the line before. Source indentation outside the quotes adds nothing to the
                ' text.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' Case sensitivity of these checks follows the project-wide Option Compare, since this
        ' file sets none. Under binary compare "en" fails. A switch to Option Compare Text would
        ' let it match here and in every other handler.
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                ' The compared "SPEKTRUM" and the word inside this note are separate literals.
                ' Changing the COMuse value means editing the comparison in every handler, while
                ' the note text can stay as it is.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The "_F-" line has two spaces after "name:" where the "_Fc-" line has one. "_F-"
                ' is one character shorter, so in a fixed-width font the sensor counts start in
                ' the same column.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same text as the HoTT handlers. Nothing in it is specific to this option, so the help does
    ''' not change when the pointer moves between options.
    ''' </summary>
    Private Sub telemetry_JTX_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX.MouseHover
        ' The body ignores sender, so the result is the same whichever control raised the event.
        ' Hovering here right after the HoTT option writes identical text, and helpbox shows no
        ' visible change.
        If language = "DE" Then
            ' Worked cases: ("DE","SPEKTRUM") gives the German note, ("DE", Nothing) gives the
            ' German list, ("EN","SPEKTRUM") gives the English note, and ("FR", any value) leaves
            ' helpbox as it was.
            If COMuse = "SPEKTRUM" Then
                ' The German literals contain umlauts. The source file has to stay in an encoding
                ' that keeps them, or the help shows wrong characters.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Each entry is a separate literal so one can be edited alone. The & joins them
                ' into one string before the single assignment, so helpbox never shows a partial
                ' list.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' Like the German block, this one leaves helpbox alone when its test fails. For a value
        ' such as Nothing neither block assigns, and the previous help stays.
        If language = "EN" Then
            ' COMuse holding Nothing raises no exception here. The VB = operator on strings treats
            ' Nothing as an empty string, so the test is simply false and the Else branch runs.
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The English list mirrors the German one entry by entry: the intro with its
                ' default, two notes on directly connected displays, one protocol note, then a
                ' heading and its two firmware lines.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Click counterpart of the hover handler above, with identical text.
    ''' </summary>
    Private Sub telemetry_JTX_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX.MouseUp
        ' Event handlers of this form run on the UI thread, so helpbox.Text is written directly
        ' with no Invoke.
        If language = "DE" Then
            ' Same two-level choice as the hover handler. language picks the language, and COMuse
            ' only picks between the note and the list.
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Nine handlers in this file each hold a copy of this German list, so a wording
                ' change needs nine identical edits.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' MouseHover fires only after the pointer has rested for the system hover time, so a quick
        ' click can reach this handler before any hover text was written.
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' Nine handlers carry this English list too. Comparing a copy against this one,
                ' line by line, is the quickest check that they still agree.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same four texts again, selected by the same two checks.
    ''' </summary>
    Private Sub telemetry_JTX_CC_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX_CC.MouseHover
        ' Third pair of handlers with the same body. The option named in the Handles clause plays
        ' no part in the choice of text.
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' vbCr is the carriage-return character alone, Chr(13). The list therefore
                ' contains six of them and no line-feed characters.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        ' Reached only for exactly "EN". Under binary comparison a trailing space, as in "EN ",
        ' also fails and leaves the text unchanged.
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                ' The English note also exists in nine copies. The German and English notes say
                ' the same thing and should change together.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Click counterpart of the hover handler above, with identical text.
    ''' </summary>
    Private Sub telemetry_JTX_CC_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JTX_CC.MouseUp
        ' The body does not depend on which event fired, so the hover and click handlers for
        ' telemetry_JTX_CC can hold the same code.
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Seven German lines with six vbCr: the purpose and default come first, then two
                ' notes on directly connected displays, one protocol note, and a heading with its
                ' two firmware lines.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                ' With language "EN" and COMuse "SPEKTRUM", this is the text left in helpbox when
                ' the handler returns. Neither list is assigned on that path.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same four texts again. Pointing at this option shows no text of its own.
    ''' </summary>
    Private Sub telemetry_JR_Mousehover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JR.MouseHover
        ' Last handler pair in the file. Like the others, it writes only helpbox and changes no
        ' other state, so repeated events just rewrite the same text.
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                ' Reached for ("DE","SPEKTRUM") only. The German note has no vbCr, so it shows as
                ' a single paragraph.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The code inserts breaks only between entries, never inside one. How a long entry
                ' wraps depends on the width and settings of helpbox.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Click counterpart of the hover handler above, with identical text.
    ''' </summary>
    Private Sub telemetry_JR_Mouseup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telemetry_JR.MouseUp
        ' Click handler for telemetry_JR. Like every other handler here, it reads no event data,
        ' so its only effect is the text it leaves in helpbox.
        If language = "DE" Then
            If COMuse = "SPEKTRUM" Then
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Both outer checks read the same language field in sequence. Nothing between them
                ' changes it, so the second check sees the value the first saw.
                helpbox.Text = ("Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
            "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
            "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
            "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
             "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
            " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
        If language = "EN" Then
            If COMuse = "SPEKTRUM" Then
                ' English short note for the JR click handler, identical to the other eight
                ' copies.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' This is the last copy of the English list. A new entry must sit at the same
                ' position in all nine copies and in both languages.
                helpbox.Text = ("Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
        "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
        "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
        "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
         "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
        " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713")
            End If
        End If
    End Sub
End Class
