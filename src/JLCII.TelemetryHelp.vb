Imports System.IO
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each telemetry option has handlers that write exactly the same text, so clicking shows what
    ''' hovering shows. Nine handlers each hold full copies of both languages. A wording change
    ''' therefore means 9 DE long texts, 9 EN long texts and 18 SPEKTRUM lines. If the copies drift
    ''' apart, the help depends on which control and which event fired.
    ''' </summary>
    Private Sub Telemetry_Jbase_Mousehover(sender As Object, e As System.EventArgs) Handles Telemetry_Jbase.MouseHover
        ' The DE and EN blocks are separate Ifs, not ElseIf. language holds one value, so at most
        ' one block assigns and their order does not matter. With neither value, no assignment
        ' happens at all.
        If language = "DE" Then
            ' COMuse is read when the event fires. Whatever it holds at the moment the pointer
            ' rests here decides the text. If the port mode changes later, the help already shown
            ' stays as it was until the next hover or click on one of these options.
            If COMuse = "SPEKTRUM" Then
                ' In SPEKTRUM mode only this livestream note is shown; the protocol list below
                ' never appears.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Segments are joined with vbCr, so each one starts its own line in the box. A
                ' doubled quote inside the literal yields one quote character. The leading space
                ' on the two "Firmwares" lines indents them under the Futaba line, so keep it when
                ' editing.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' English counterpart of the DE block. Keep the same segments in the same order, so both
        ' languages list the same protocols and sensors.
        If language = "EN" Then
            ' Example: with language "EN" and COMuse "SPEKTRUM", the DE test fails and the whole
            ' DE block is skipped. Execution enters here and takes the short note below. With
            ' COMuse "" or any other value, the seven-line list is written instead.
            If COMuse = "SPEKTRUM" Then
                ' Must say the same as the DE SPEKTRUM note, since users switching language expect
                ' the same meaning.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' Same layout as the DE text: one segment per vbCr-separated line, with the
                ' firmware lines indented by a leading space.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler takes EventArgs rather than MouseEventArgs. VB's relaxed delegate conversion
    ''' accepts that because MouseEventArgs derives from EventArgs. To read the button or position,
    ''' change the parameter type to MouseEventArgs. Windows Forms raises MouseHover only once until
    ''' the pointer leaves and re-enters, so this click handler rewrites the text while the pointer
    ''' stays on the control.
    ''' </summary>
    Private Sub Telemetry_Jbase_Mouseup(sender As Object, e As System.EventArgs) Handles Telemetry_Jbase.MouseUp
        ' Same DE/EN and SPEKTRUM branching as the hover handler above. Any edit there must be
        ' copied here.
        If language = "DE" Then
            ' Both fields are read again on every click. A language switch made since the last
            ' hover shows up here without the pointer having to leave the control.
            If COMuse = "SPEKTRUM" Then
                ' Assigning Text replaces the box content completely. Nothing from an earlier
                ' hover, or from another control's help, is kept or appended.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' Seven literal segments joined by six vbCr separators give seven lines. Adding a
                ' protocol means one more segment and one more vbCr, in every DE copy of this
                ' list.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' If language is Nothing, VB string equality treats it like an empty string. Both language
        ' tests then fail without an exception, and helpbox keeps whatever text it already held.
        If language = "EN" Then
            ' Under the default Option Compare Binary this test is case-sensitive. "Spektrum" or
            ' "spektrum" would fall into the Else branch and show the full protocol list.
            If COMuse = "SPEKTRUM" Then
                ' Twin of the DE note at the top of this handler. Its meaning must stay in step
                ' with the other SPEKTRUM lines in this class.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The string is built anew on each MouseUp. Repeated clicks on the same control
                ' rewrite identical text, so nothing visibly changes between them.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover help for Telemetry_reduced. The texts match the Telemetry_Jbase handlers word for
    ''' word, so this option shows no help of its own.
    ''' </summary>
    Private Sub Telemetry_reduced_Mousehover(sender As Object, e As System.EventArgs) Handles Telemetry_reduced.MouseHover
        ' Falls through with no assignment when language is neither "DE" nor "EN", like every
        ' other handler in this class.
        If language = "DE" Then
            ' The COMuse test sits inside the language test, so it runs only after a language has
            ' matched. An unrecognised language never reaches this check.
            If COMuse = "SPEKTRUM" Then
                ' Word-for-word copy of the Telemetry_Jbase DE note. If it differed, the reduced
                ' option would show different help from the base option under the same settings.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The quotes the user sees come from doubled quotes in the literal: ""JTX"" shows
                ' as "JTX". Dropping one half of a pair ends the literal early and the line no
                ' longer compiles.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' Tested even after the DE block has assigned. With language "DE" it simply fails, so the
        ' German text written above stays in the box.
        If language = "EN" Then
            ' For English too, SPEKTRUM mode takes precedence over the protocol list. No
            ' combination of the two fields shows both texts at once.
            If COMuse = "SPEKTRUM" Then
                ' A single literal with no vbCr, so the box receives one line. It wraps only if
                ' the control itself wraps text.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' Any COMuse value other than the exact string "SPEKTRUM" lands here, including an
                ' empty string or Nothing, and shows this list.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart for Telemetry_reduced. It keeps the text in place after a click without
    ''' the pointer having to leave and return. The parameter is EventArgs, accepted through relaxed
    ''' delegate conversion.
    ''' </summary>
    Private Sub Telemetry_reduced_Mouseup(sender As Object, e As System.EventArgs) Handles Telemetry_reduced.MouseUp
        ' Runs on MouseUp of Telemetry_reduced. The text depends only on language and COMuse,
        ' never on which button was released or where.
        If language = "DE" Then
            ' Same precedence as the hover handler: the SPEKTRUM note is chosen first, and the
            ' general list only otherwise.
            If COMuse = "SPEKTRUM" Then
                ' Copy of the DE SPEKTRUM note. Searching for this exact sentence finds every DE
                ' copy that must change together when the wording is edited.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The umlauts in words such as "zusätzlich" and "können" are stored in the
                ' literal. The source file has to stay in an encoding that preserves them, or the
                ' box shows wrong characters.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' Reached whether or not the DE block ran. For language "DE" this test fails and the
        ' German text already written remains.
        If language = "EN" Then
            ' Example: with language "EN" and COMuse "SPEKTRUM", a click leaves the single English
            ' note in the box and skips the list below.
            If COMuse = "SPEKTRUM" Then
                ' Identical to the English SPEKTRUM note in every other handler here.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' Seven segments separated by six vbCr, matching the DE list line for line, so
                ' both languages can be compared segment by segment.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover help for Telemetry_reduced_CC. The texts are identical to the other options, so the
    ''' same edit rule applies across all nine handlers.
    ''' </summary>
    Private Sub Telemetry_reduced_CC_Mousehover(sender As Object, e As System.EventArgs) Handles Telemetry_reduced_CC.MouseHover
        ' Like every handler in this class, it reads the form-level fields language and COMuse
        ' directly. Nothing is taken from sender or e.
        If language = "DE" Then
            ' Each language block makes its own SPEKTRUM decision, so the mode check is repeated
            ' under EN below.
            If COMuse = "SPEKTRUM" Then
                ' A short note with no line breaks. The protocol list is not appended to it.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The two firmware segments start with a space. The "_F-" line has two spaces
                ' after the colon because "_F-" is one character shorter than "_Fc-", which keeps
                ' the sensor lists of both lines starting in the same column.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' Example: a language value of "FR" fails both this test and the DE test, so hovering
        ' leaves helpbox unchanged.
        If language = "EN" Then
            ' An exact match on "SPEKTRUM" is needed. Any other spelling or casing shows the list.
            If COMuse = "SPEKTRUM" Then
                ' Same English note as in the other handlers in this class.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The sensor counts in the last two segments, such as 3x and 4x, are plain text.
                ' No code reads or checks them, so they change only by editing each copy by hand.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart for Telemetry_reduced_CC. It writes the same texts as its hover handler.
    ''' </summary>
    Private Sub Telemetry_reduced_CC_Mouseup(sender As Object, e As System.EventArgs) Handles Telemetry_reduced_CC.MouseUp
        ' MouseUp counterpart of the handler above. The text is chosen from the same two fields
        ' with the same nesting.
        If language = "DE" Then
            ' Inside the DE block, the SPEKTRUM case is checked first.
            If COMuse = "SPEKTRUM" Then
                ' The same DE note as every other handler.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The whole concatenated expression forms one String that is assigned once, so the
                ' box never shows a partly built text.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' Tested regardless of the DE outcome. A given language value can match at most one of the
        ' two tests.
        If language = "EN" Then
            ' English SPEKTRUM branch, same condition as in the DE block.
            If COMuse = "SPEKTRUM" Then
                ' The same English note as in the hover handler for this control.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' Each change here needs the matching change in this handler's DE list and in
                ' every other copy of the English list.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover help for Telemetry_reduced2, with the same texts and branching as the handlers above.
    ''' </summary>
    Private Sub Telemetry_reduced2_Mousehover(sender As Object, e As System.EventArgs) Handles Telemetry_reduced2.MouseHover
        ' The decision table is identical to the handlers above: DE with SPEKTRUM, DE otherwise,
        ' EN with SPEKTRUM, EN otherwise. That gives four possible texts, and no change for any
        ' other language value.
        If language = "DE" Then
            ' COMuse is tested only after language has matched "DE".
            If COMuse = "SPEKTRUM" Then
                ' DE livestream note, shown instead of the list whenever COMuse is exactly
                ' "SPEKTRUM".
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The DE list for every COMuse value except "SPEKTRUM". The literal is split over
                ' seven lines only for readability; the line continuations add no characters.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' The English block starts its own test. Its order relative to the DE block does not
        ' affect the result.
        If language = "EN" Then
            ' English mode check, with the same exact-match rule as in the DE block.
            If COMuse = "SPEKTRUM" Then
                ' English SPEKTRUM note for Telemetry_reduced2.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The English list, shown for any mode other than "SPEKTRUM". It has the same
                ' seven segments as the German list.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Click counterpart for Telemetry_reduced2. The parameter is EventArgs, so switch to
    ''' MouseEventArgs before reading mouse details.
    ''' </summary>
    Private Sub Telemetry_reduced2_Mouseup(sender As Object, e As System.EventArgs) Handles Telemetry_reduced2.MouseUp
        ' Fires when a mouse button is released over Telemetry_reduced2. The text depends only on
        ' the two form fields, not on the event data.
        If language = "DE" Then
            ' The German block checks SPEKTRUM mode before falling back to the full list.
            If COMuse = "SPEKTRUM" Then
                ' Single-line DE note.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The German protocol list, rebuilt and written on every click.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' A language value other than "DE" or "EN", such as an empty string, reaches this test,
        ' fails it, and the click changes nothing.
        If language = "EN" Then
            ' English mode check.
            If COMuse = "SPEKTRUM" Then
                ' Single-line English note.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The English protocol list. The firmware lines keep their leading space, as in
                ' the DE copy.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover help for Telemetry_reduced3, with the same texts and branching as the handlers above.
    ''' Keep it identical to the other eight copies.
    ''' </summary>
    Private Sub Telemetry_reduced3_Mousehover(sender As Object, e As System.EventArgs) Handles Telemetry_reduced3.MouseHover
        ' The SPEKTRUM check comes before the general list, so in that mode the short note
        ' replaces the list rather than being added to it.
        If language = "DE" Then
            ' The German mode check in the last of the hover handlers.
            If COMuse = "SPEKTRUM" Then
                ' The same DE note as the other handlers.
                helpbox.Text = "Addon(Option): Livestream, zusätzlich zum Datenstrom in SPEKTRUM-Telemetrie. Nicht erforderlich dafür, dass SPEKTRUM-Telemetrie arbeitet."
            Else
                ' The seven-line German list. The firmware segments name the same two filename
                ' markers, "_F-" and "_Fc-", as the English copy below.
                helpbox.Text = "Telemetrieausgang benutzt und für welches Protokoll? Default: COM ist ungenutzt." & vbCr &
                               "Unidisplay: Das Terminal kann nur direkt an den Logger gesteckt werden." & vbCr &
                               "JETIboxen und die SmartBox können auch direkt am Logger betrieben werden. ""JTX"" Eigenbautelemetrie nur in JLC4 unterstützt." & vbCr &
                               "HoTTv4: JLog2[.5] ist ein ""GEM/GAM""- oder ""ESC""-Sensor. Wird ""Pitot"" als JLog-eigener Sensor konfiguriert, ist JLog2 zusätzlich ein HoTT-Sensor vom Typ ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] stellt sich als folgende Futaba-Sensoren gleichzeitig dar:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_F-"" im Namen:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (Nicht mehr angeboten!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 mit ""_Fc-"" im Namen: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
        ' Reached for every language value. Only "EN" enters it.
        If language = "EN" Then
            ' With COMuse "SPEKTRUM", the short English note is chosen.
            If COMuse = "SPEKTRUM" Then
                ' English livestream note, matching the other copies.
                helpbox.Text = "Addon(optional): Livestream, in addition to the data stream into SPEKTRUM telemetry. Not required that SPEKTRUM telemetry works."
            Else
                ' The English list, the last of the copies that must be kept word-for-word
                ' identical across the handlers.
                helpbox.Text = "Telemetry output in use and for which protocol? Default: COM not used" & vbCr &
                               "Unidisplay: The terminal can be used only directly connected to the logger." & vbCr &
                               "JETIBOXes and the SmartBox can also be operated directly connected to the logger. ""JTX"" D.I.Y. telemety supported by JLC4 only." & vbCr &
                               "HoTTv4: JLog2[.2] is a ""GEM/GAM"" or ""ESC"" sensor. Is ""Pitot"" configured as JLog-own sensor then JLog2 on top is a HoTT sensor of type ""GPS""." & vbCr &
                               "Futaba(S.BUS2): JLog2[.5] simultaneously represents itself as the following Futaba sensors:" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_F-"" in the name:  3x VARIO-F1712, 4x TEMP125-F1713, 1x GPS-F1675 (No longer available!)" & vbCr &
                               " Firmwares R63/163, 73/173, 82, 93 with ""_Fc-"" in the name: 1x CURRENT-F1678, 1x RPM SBS-01RM/O, 4x TEMP125-F1713, 1x CURRENT-F1678, 1x TEMP125-F1713"
            End If
        End If
    End Sub

End Class
