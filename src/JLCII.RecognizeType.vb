' Parses one comma-separated configuration line held in conflineRead and moves its values into
' form controls and shared fields. recognize_jlogtype first counts the fields to pick a layout
' family. It then walks the line character by character, buffering each field in tempstr, and acts
' on the field by its index whenever a comma arrives. Along the way it shows bilingual message
' boxes that identify other firmware layouts and name another tool for them. After the walk it
' calls ProcessHardwareConfig and showline; cleartempstr resets the buffer between fields.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the line to parse. recognize_jlogtype appends a trailing comma to it, so the stored
    ''' text grows by one comma on each call.
    ''' </summary>
    Dim conflineRead As String
    ''' <summary>
    ''' Keeps the raw number from field 26 even when that number maps to no telemetry name; it is
    ''' only written in this code.
    ''' </summary>
    Dim rememberedCOMuse As Integer

    ''' <summary>
    ''' Resets slots 0 to 6 of tempstr to spaces so a short field does not keep trailing characters
    ''' from a longer previous one. Only seven slots are reset, so each field is expected to fit in
    ''' seven characters.
    ''' </summary>
    Private Sub cleartempstr()
        For c = 0 To 6
            tempstr(c) = " "
        Next
    End Sub

    ''' <summary>
    ''' Reads every field of conflineRead in a single pass. Settings from earlier fields steer later
    ''' ones: Baudrate.Text from field 0 is tested in field 2, IMC and BID from field 2 are tested
    ''' in fields 26 and 46, and COMuse from field 26 is tested in field 47.
    ''' </summary>
    Private Sub recognize_jlogtype() 'old numbering
        ' Position in tempstr where the next character of the current field goes; it returns to 0
        ' at each comma.
        Dim charpos As Integer = 0
        Dim fieldcount As Integer = 0
        Dim fieldno As Integer = 0
        Dim layoutfamily As Integer
        Dim TextBase As Boolean = False

        ' jlogtype starts at 0 on each call. Unless a call made during parsing changes it, every
        ' "jlogtype <> ..." guard below is true and the "jlogtype = 127" test is false.
        jlogtype = 0
        fieldcount = 0

        ' Counts the commas first, before a trailing comma is added further down, so fieldcount is the
        ' real number of fields. Example: "9600,0,200" has 2 commas, so fieldcount becomes 3.
        For a = 0 To Len(conflineRead) - 1 '1 must be first number, 0 second: data arrangement 15+31113103                     
            If conflineRead.Chars(a) = "," Then
                fieldcount = fieldcount + 1
            End If
        Next
        ' The loop counts separators, so one is added to turn commas into fields. An empty line
        ' still gives 1, which matches no layout family.
        fieldcount = fieldcount + 1 'fieldcount= 1 >> JLog1, 2.0..2.3;     11 und 16 >>>>> JLog1 2.4...2.8 fehlersuche
        layoutfamily = 0
        ' layoutfamily records the family taken from the field count: 11 fields gives 124, 16
        ' gives 127, 17 to 47 gives 23 and 48 or more gives 24. Any other count leaves it 0, so no
        ' family-specific branch below fires.
        If fieldcount = 11 Then
            layoutfamily = 124
            MsgBox("Diese Config-Datei ist für JLog1, Firmware Version 2.4..2.6[.n]. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog1, firmware version 2.4..2.6[.n]. Use JLC 4 to process it!")
        End If
        If fieldcount = 16 Then
            layoutfamily = 127
            MsgBox("Diese Config-Datei ist für JLog1, Firmware Version 2.7[.n]..2.8. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog1, firmware version 2.7[.n]..2.8. Use JLC 4 to process it!")
        End If
        If fieldcount > 16 And fieldcount < 48 Then
            layoutfamily = 23 'JLog 2 (Jive)
        End If
        If fieldcount > 47 Then
            layoutfamily = 24 'JLog 2.5
        End If
        ' These values are cleared before parsing so settings from a previously read line do not
        ' carry over. Field 47 may raise HSS to 3 again.
        HSS = 0
        HVBECoff()
        CTo = 0

        ' The extra comma lets the last field go through the Else branch below; without it the
        ' final field would never be processed. fieldcount was taken before this, so it is not
        ' affected.
        conflineRead = conflineRead + ","
        ' Each non-comma character is stored in tempstr. Each comma hands the buffered text to the
        ' Select as field number fieldno. An empty field between two commas leaves tempstr as
        ' spaces, which Val reads as 0.
        For a = 0 To Len(conflineRead) - 1 '1 must be first number, 0 second: data arrangement 15+31113103                              
            If Not conflineRead.Chars(a) = "," Then
                tempstr(charpos) = conflineRead.Chars(a)
                charpos = charpos + 1
            Else
                charpos = 0
                ' fieldno is zero-based. Cases with empty bodies, and indices listed in no case,
                ' such as 4 or anything past 48, are passed over without action.
                Select Case fieldno
                    Case 0  'baudrate
                        ' A value of 9600 is shown as "JIVE" and skips the BaseLog handling below,
                        ' so in that case the checkbox keeps whatever state it had.
                        baud = Val(tempstr)
                        If baud = 9600 Then
                            Baudrate.Text = "JIVE"
                        Else
                            ' 38400 only counts as the motor tester layout when the line has 16
                            ' fields (layoutfamily 127).
                            If baud = 38400 And layoutfamily = 127 Then
                                Baudrate.Text = "CMT" 'must be JLog1 motor tester
                                MsgBox("Diese Config-Datei ist für JLog1 für den Motortester SAC. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog1 for the motor tester SAC. Use JLC 4 to process it!")
                            Else
                                Baudrate.Text = CStr(baud)
                                ' With layoutfamily 23, a baud of 0 or 1 reveals the BaseLog
                                ' checkbox, and the value is read inverted: 0 leaves it unchecked
                                ' and 1 checks it. Example: a 20-field line with "1" in field 0
                                ' shows the message and checks BaseLog.
                                If baud = 0 And layoutfamily = 23 Then 'baudrate no longer independet setting
                                    MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2.2B Base. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2.2B Base. Use JLC 4 to process it!")
                                    BaseLog.Visible = True
                                    Label93.Visible = True
                                    BaseLog.Checked = False ' old unchecked is new checked
                                End If
                                If baud = 1 And layoutfamily = 23 Then 'baudrate no longer independet setting
                                    MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2.2B Base. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2.2B Base. Use JLC 4 to process it!")
                                    BaseLog.Visible = True
                                    Label93.Visible = True
                                    BaseLog.Checked = True ' old checked is new unchecked
                                End If
                                ' Values above 2 always uncheck BaseLog. A value of exactly 2
                                ' leaves it as it was.
                                If baud > 2 Then
                                    BaseLog.Checked = False ' normal
                                End If
                            End If
                        End If
                    Case 1
                    Case 2
                        ' Field 2 is read as a number with two ranges of interest. Above 127 sets
                        ' IMC; 64 to 127, or above 191, sets BID. Example: 150 gives IMC only, 100
                        ' gives BID only, 200 gives both, and a non-numeric field gives 0, which
                        ' clears both.
                        If CInt(Val(tempstr)) > 127 Then 'IMC
                            IMC = True
                            ' Baudrate.Text was set while field 0 was processed, so this test
                            ' depends on field 0 being parsed before field 2.
                            If jlogtype = 127 And Not Baudrate.Text = "CMT" Then
                                MsgBox("Diese Config-Datei ist für JLog1, Firmware Version 2.81. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog1, firmware version 2.81. Use JLC 4 to process it!")
                                jlogtype = 1278
                            End If
                        Else
                            IMC = False
                        End If
                        If (CInt(Val(tempstr)) > 63 And CInt(Val(tempstr)) < 128) Or (CInt(Val(tempstr)) > 191) Then
                            BID = True
                            MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2.2BID. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2.2BID. Use JLC 4 to process it!")
                        Else
                            BID = False
                        End If
                    Case 3
                    Case 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25
                    Case 26 'COM-port usage, JLog1 or 4.0.0
                        ' The raw number is kept even when none of the cases below matches. Values
                        ' other than 0, 1, 2, 3 (with layoutfamily 23) and 9 leave Telemetry unchanged.
                        rememberedCOMuse = Val(tempstr)
                        ' Values 0, 2 and 9 are skipped for the listed jlogtype values, but 1 and
                        ' 3 are mapped whatever jlogtype is.
                        If CInt(Val(tempstr)) = 0 And jlogtype <> 23310 And jlogtype <> 23311 Then
                            Telemetry.Text = "OF livestream"
                            COMuse = "OF livestream"
                        End If
                        ' Field 47, parsed later, can upgrade this "JETI v1" setting to "JETI EX"
                        ' for the JETI-EX configuration types.
                        If CInt(Val(tempstr)) = 1 Then
                            Telemetry.Text = "JETI v1"
                            COMuse = "JETI v1"
                        End If
                        If CInt(Val(tempstr)) = 2 And jlogtype <> 23310 And jlogtype <> 23311 Then
                            Telemetry.Text = "MPX"
                            COMuse = "MPX"
                        End If
                        ' The message depends on field 2: IMC without BID shows nothing, IMC with
                        ' BID shows the BID message, and no IMC shows the 3.2/3.2.1 message.
                        ' Unidisplay is applied even when the jlogtype guard skips the messages.
                        If CInt(Val(tempstr)) = 3 And layoutfamily = 23 Then
                            If jlogtype <> 23310 And jlogtype <> 23311 Then
                                If IMC = True Then
                                    If BID = False Then
                                    Else
                                        MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2.2BID. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2.2BID. Use JLC 4 to process it!")
                                    End If
                                Else
                                    MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2 or 3.2.1. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2 or 3.2.1. Use JLC 4 to process it!")
                                End If
                            End If
                            Telemetry.Text = "Unidisplay"
                            COMuse = "Unidisplay"
                        End If
                        ' Value 9 marks the port as unused and also writes the explanatory text
                        ' into COMtext, which the other values leave untouched.
                        If CInt(Val(tempstr)) = 9 And jlogtype <> 23310 And jlogtype <> 23311 And jlogtype <> 2330 Then
                            Telemetry.Text = "-"
                            COMtext.Text = "ungenutzt / not in use"
                            COMuse = "-"
                        End If
                    Case 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42, 43, 44, 45
                    Case 46 'Speicherintervall
                        ' ftdispeed is tested only against 6 and 7 here, to pick which firmware
                        ' message fits a family-23 line.
                        ftdispeed = Val(tempstr)
                        ' A value above 6 repeats the IMC/BID message logic used for field 26, so
                        ' a line that matches both fields can show the same message twice.
                        If ftdispeed > 6 And layoutfamily = 23 And jlogtype <> 232 And jlogtype <> 23310 And jlogtype <> 23311 And jlogtype <> 2330 Then
                            If IMC = True Then
                                If BID = False Then
                                Else
                                    MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2.2BID. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2.2BID. Use JLC 4 to process it!")
                                End If
                            Else
                                MsgBox("Diese Config-Datei ist für JLog2, Firmware Version 3.2 or 3.2.1. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, firmware version 3.2 or 3.2.1. Use JLC 4 to process it!")
                            End If
                        End If
                        ' A value below 7 without IMC points to the older firmware. Example:
                        ' ftdispeed 5, IMC False and 20 fields show this message, while the same
                        ' line with IMC True shows nothing.
                        If ftdispeed < 7 And IMC = False And layoutfamily = 23 And jlogtype <> 232 And jlogtype <> 23310 And jlogtype <> 23311 And jlogtype <> 2330 Then
                            MsgBox("Diese Config-Datei ist für JLog2, vermutlich Firmware Version 3.1. Verwenden Sie JLC 4, um ihn zu bearbeiten!" & vbLf & "This config file is for a JLog2, presumably firmware version 3.1. Use JLC 4 to process it!")
                        End If

                    ' Index 47 is only reached when the line has at least 48 fields, so CT and
                    ' HVBEC are read only for layoutfamily 24.
                    Case 47 'CT = Configtype = Typ
                        ' The text is preset so a CT that matches no case below leaves "none
                        ' selected", and in that case jbcena is not changed.
                        JLog2select.Text = "none selected" 'none selected
                        CT = Val(tempstr)
                        ' readCT and jbcena_readfile are True only while CT is being matched. Both
                        ' are set back to False before jbchandler runs.
                        jbcena_readfile = True
                        HSS = 0

                        ' The form height is put back to InitialHeight only when one has been
                        ' recorded. A value of 0 is treated as not set.
                        If Not InitialHeight = 0 Then
                            Me.Height = InitialHeight
                        End If

                        readCT = True

                        ' Among the JIVE, KOSMIK, Graupner/SJ and Castle Creations codes, the last
                        ' digit selects the telemetry: 0 base, 1 JETI-EX, 2 HoTTv4, 3 Futaba, 4
                        ' HiTec, 5 SPEKTRUM and 6 JR/MPX/JETIv1/Unidisplay. The C200 codes 81 and
                        ' 82 do not follow this scheme.
                        Select Case CT
                            Case 60
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE *base*"
                            Case 160
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE *base*"
                            Case 90
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK *base*"
                            Case 100
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T *base*"

                            ' The JETI-EX types upgrade a "JETI v1" choice made by field 26 to
                            ' "JETI EX". This relies on field 26 being parsed before field 47.
                            Case 61
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If
                            Case 161
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If
                            Case 91
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If
                            Case 101
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If

                            Case 62
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE HoTTv4"
                            Case 162
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE HoTTv4"
                            Case 92
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK HoTTv4"
                            Case 102
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T HoTTv4"

                            Case 63
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE Futaba(S.BUS2)"
                            Case 163
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE Futaba(S.BUS2)"
                            Case 93
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK Futaba(S.BUS2)"
                            Case 103
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T Futaba(S.BUS2)"

                            ' The HiTec types are the only ones that set HSS, which was cleared to
                            ' 0 at the start of this case.
                            Case 64
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE HiTec"
                                HSS = 3
                            Case 164
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE HiTec"
                                HSS = 3
                            Case 94
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK HiTec"
                                HSS = 3
                            Case 104
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T HiTec"
                                HSS = 3

                            Case 65
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE SPEKTRUM"
                            Case 165
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE SPEKTRUM"
                            Case 95
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK SPEKTRUM"
                            Case 105
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T SPEKTRUM"

                            Case 66
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 JIVE JR,MPX,JETIv1,Unidisplay"
                            Case 166
                                jbcena = True
                                JLog2select.Text = "JLog2.5 JIVE JR,MPX,JETIv1,Unidisplay"
                            Case 96
                                jbcena = True
                                JLog2select.Text = "JLog2.5 KOSMIK JR,MPX,JETIv1,Unidisplay"
                            Case 106
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Graupner/SJ BLC+T JR,MPX,JETIv1,Unidisplay"

                            ' The Castle Creations JETI-EX types also update Telemetry_CC
                            ' alongside Telemetry.
                            Case 71
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    Telemetry_CC.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If
                            Case 171
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations JETI-EX /pw"
                                If COMuse = "JETI v1" Then
                                    Telemetry.Text = "JETI EX"
                                    Telemetry_CC.Text = "JETI EX"
                                    COMuse = "JETI EX"                  'auto-fix
                                End If

                            Case 72
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations HoTTv4"
                            Case 172
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations HoTTv4"

                            Case 73
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations Futaba(S.BUS2)"
                            Case 173
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations Futaba(S.BUS2)"

                            Case 74
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations HiTec"
                                HSS = 3
                            Case 174
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations HiTec"
                                HSS = 3

                            Case 75
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations SPEKTRUM"
                            Case 175
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations SPEKTRUM"

                            Case 76
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 Castle Creations JR,MPX,JETIv1,Unidisplay"
                            Case 176
                                jbcena = True
                                JLog2select.Text = "JLog2.5 Castle Creations JR,MPX,JETIv1,Unidisplay"

                            Case 81
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 C200 current sensor HoTTv4"
                            Case 82
                                jbcena = True
                                JLog2select.Text = "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)"
                        End Select
                        readCT = False
                        jbcena_readfile = False
                        ' jbchandler runs after both read flags are cleared, so it sees the type
                        ' selected above as a normal setting.
                        jbchandler() 'force display update
                    Case 48 'HVBEC Output Voltage
                        ' Codes 0 to 5 map to output voltages from 6.0 V to 8.4 V. Any other value
                        ' leaves HVBEC.Text unchanged. Example: 3 gives "Set Vout: 7.5V".
                        HVBECnumber = Val(tempstr)
                        Select Case HVBECnumber
                            Case 0
                                HVBEC.Text = "Set Vout: 6.0V"
                            Case 1
                                HVBEC.Text = "Set Vout: 6.5V"
                            Case 2
                                HVBEC.Text = "Set Vout: 7.0V"
                            Case 3
                                HVBEC.Text = "Set Vout: 7.5V"
                            Case 4
                                HVBEC.Text = "Set Vout: 8.0V"
                            Case 5
                                HVBEC.Text = "Set Vout: 8.4V"
                        End Select

                End Select
                ' The field index advances only at a comma, and the buffer is cleared so the next
                ' field starts from spaces.
                fieldno = fieldno + 1
                cleartempstr()
            End If
        Next

        ' ProcessHardwareConfig runs once, after all fields are handled, so it sees every value
        ' set above.
        ProcessHardwareConfig()

        If TextBase = True Then
            LOGmode.Text = "(0) OF/LV"
            LOGmode.Text = "(2) SER"
        End If

        ' showline is the last step and runs after the hardware configuration has been processed.
        showline()
    End Sub

End Class
