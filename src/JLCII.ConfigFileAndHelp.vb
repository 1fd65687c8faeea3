' Reads and writes the logger's one-line configuration text file, shows two-language context help
' for the settings controls, and copies alarm-limit controls into fields. Reading goes through
' ReadFile_Click, which calls readline and then branches on didread. Saving goes through
' Generate_Click, which calls showline before saveconfig writes the field confline. Both file
' methods share popup, so the SD-card reminder is shown once, and both pick the last ready
' removable drive as the working directory before opening a file dialog. Help handlers write into
' helpbox only when Language is "DE" or "EN", as set by the DE/EN handlers. The limit handlers are
' gated by selb4 and then call Handle_ClearAlarms and showline.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets mpxOK to True, then sets it to False if any of the first s entries of mpxsensors2
    ''' equals mpxvalue. Entries equal to &amp;H10 are skipped. With s of 0 or less the loop never
    ''' runs and mpxOK stays True. s must not exceed the array length. Example: mpxsensors2 = {3,
    ''' &amp;H10, 5} and s = 3 give False for mpxvalue 5 and True for mpxvalue 4. For mpxvalue
    ''' &amp;H10 the result is always True, because the only entries that could match are the
    ''' skipped ones.
    ''' </summary>
    Private Sub checkMPX(ByVal mpxvalue As Integer, ByVal s As Integer)
        mpxOK = True
        Dim i As Integer
        For i = 0 To s - 1
            If mpxsensors2(i) <> &H10 Then
                If mpxsensors2(i) = mpxvalue Then
                    ' There is no early exit, so the scan finishes, but once mpxOK is False
                    ' nothing in the loop sets it back to True.
                    mpxOK = False
                End If
            End If
        Next
    End Sub

    Private Sub ReadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadFile.Click
        ' The selector text and the two flags are reset before readline runs, so a failed read
        ' also leaves them in this state.
        jlogselector.Text = "-none selected-"
        jlogtypeselected = True
        jbcena = False

        BaudrateCorr.Visible = False
        Label96.Visible = False


        ' The outcome of readline is judged only by didread afterwards, so didread must be set by
        ' that call for the branch below to mean anything.
        Call readline()
        ' ----    Compare and show if read
        If didread Then
            Call showline()
        Else
            ' When nothing was read, both selectors get the fixed defaults "JLog2" and "3.2.2" and
            ' are hidden. JLog2select is shown with a dash placeholder before JLTS is called.
            Tselect.Text = "JLog2"
            Tselect.Visible = False
            V2select.Text = "3.2.2"
            V2select.Visible = False

            JLog2select.Text = "      ----"
            JLog2select.Visible = True
            Call JLTS()
        End If

    End Sub

    ''' <summary>
    ''' When selb4 returns True, nothing happens. Otherwise showline runs before saveconfig, so any
    ''' change showline makes is in place before confline is written out.
    ''' </summary>
    Private Sub Generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Generate.Click

        If selb4() Then
        Else

            Call showline()
            Call saveconfig()

        End If

    End Sub

    ''' <summary>
    ''' Shows the reminders, makes the card root the current directory, asks for a target file, then
    ''' writes confline as the file's only line. Cancelling the dialog writes nothing and leaves
    ''' confline unchanged.
    ''' </summary>
    Private Sub saveconfig()

        Dim filename, sddrive As String

        ' popup is shared with readconfig and is never reset here. Once either method has shown
        ' the SD reminder, neither shows it again while popup stays 1.
        If popup = 0 Then
            MsgBox("Verbinden Sie die SD-Karte mit dem PC  |  " & _
                   "Connect the SD card to the PC")
            popup = 1
        End If

        ' No flag gates this reminder, so it appears on every save where COMuse is "-", HSS is 0
        ' and Telemetry_reduced2 does not read "SPEKTRUM".
        If COMuse = "-" And HSS = 0 And Telemetry_reduced2.Text <> "SPEKTRUM" Then
            MsgBox("Falls Sie ein Telemetriesystem verwenden, vergessen Sie nicht, es in ""Telemetry/LiveStream"" auszuwählen!" & vbLf & _
                    "-----------------------------------------------------------------------" & vbLf & _
                   "If you are using a telemetry system, do not forget to select it in ""Telemetry/LiveStream""!")
        End If


        '----------------------------------

        sddrive = ""
        ' As in readconfig, the last ready removable drive found is used. If there is none, sddrive
        ' stays empty.
        For Each Drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives
            If Drive.DriveType = IO.DriveType.Removable Then
                If Drive.IsReady() Then
                    sddrive = Drive.Name
                End If
            End If
        Next Drive

        If sddrive <> "" Then
            ' ChDrive and SetCurrentDirectory both change the process-wide current directory to
            ' the card root, such as "E:\". Later relative paths anywhere in the program resolve
            ' against it.
            ChDrive(sddrive)
            System.IO.Directory.SetCurrentDirectory(sddrive)
        End If
        ' -----------------------------------
        SaveCFG.Filter = "JLog [<SD>:\]CONFIG.txt|CONFIG.txt|Textdateien (text files)|*.txt"
        ' The filter has two entries: the first lists only files named CONFIG.txt, the second any
        ' .txt file.
        If SaveCFG.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        filename = SaveCFG.FileName

        ' FileMode.Create truncates an existing file. A successful save therefore leaves exactly
        ' confline followed by one line terminator from WriteLine.
        Try
            ' Open the doc file.
            Using file_stream As New System.IO.FileStream(filename, IO.FileMode.Create, IO.FileAccess.Write)
                ' Initialize the StreamWriter.
                Dim stream_writer As New System.IO.StreamWriter(file_stream)

                '-----
                stream_writer.WriteLine(confline)
                '-----

                stream_writer.Close()
                ' The writer is closed before the stream so that its buffered text is flushed into
                ' the file. Closing the stream first would drop the unflushed line.
                file_stream.Close()
            End Using

        Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            MsgBox("Cannot write to " & filename)

        End Try

    End Sub


    ''' <summary>
    ''' Lets the user pick a configuration file and reads its first line into conflineRead. didread
    ''' tells the caller whether a file was chosen and read.
    ''' </summary>
    Private Sub readconfig()

        ' Unlike saveconfig, this method reports its outcome through didread and leaves
        ' conflineRead untouched on cancel or failure.
        Dim filename, sddrive As String

        ' This is the same shared popup flag as in saveconfig, so this reminder is suppressed if a
        ' save already showed it.
        If popup = 0 Then
            MsgBox("Verbinden Sie die SD-Karte mit dem PC  |  " & _
                   "Connect the SD card to the PC")
            popup = 1
        End If


        ' Cleared before the dialog so that a cancelled dialog or a failed read leaves didread False.
        didread = False

        sddrive = ""
        ' Every ready removable drive overwrites sddrive, so with several cards present the last one in
        ' GetDrives order is used. With none, sddrive stays empty and the current directory is left as
        ' it was.
        For Each Drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives
            If Drive.DriveType = IO.DriveType.Removable Then
                If Drive.IsReady() Then
                    sddrive = Drive.Name
                End If
            End If
        Next Drive


        ' The directory change happens before the dialog opens and persists whether or not a file
        ' is then chosen.
        If sddrive <> "" Then
            ChDrive(sddrive)
            System.IO.Directory.SetCurrentDirectory(sddrive)
        End If

        ReadCFG.Filter = "JLog [<SD>:\]CONFIG.txt|CONFIG.txt|Textdateien (text files)|*.txt"

        ' Any dialog result other than Cancel, normally OK, proceeds to the read.
        If ReadCFG.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            filename = ReadCFG.FileName


            Try
                ' Open the text file.
                Using file_stream As New System.IO.FileStream( _
                    filename, IO.FileMode.Open, IO.FileAccess.Read)

                    ' Only the first line is read. For an empty file, ReadLine returns Nothing, so
                    ' conflineRead becomes Nothing while didread still ends up True.
                    Dim stream_reader As New System.IO.StreamReader(file_stream)

                    '----
                    conflineRead = stream_reader.ReadLine
                    '----- 

                    stream_reader.Close()
                    file_stream.Close()
                End Using

            Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                MsgBox("Cannot read from " & filename)
                ' Leaving here skips the assignment below, so didread keeps the False it was given
                ' before the dialog.
                Exit Sub
            End Try

            ' Reached only when the file was read.
            didread = True
        End If
    End Sub

    ''' <summary>
    ''' The menu entry and its radio button both set Language and check the matching radio button,
    ''' so either path leaves the same state.
    ''' </summary>
    Private Sub DE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DE.Click
        Language = "DE"
        DEbutton.Checked = True
    End Sub

    Private Sub DEbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEbutton.Click
        Language = "DE"
        DEbutton.Checked = True
    End Sub

    Private Sub EN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EN.Click
        Language = "EN"
        ENbutton.Checked = True
    End Sub

    Private Sub ENbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENbutton.Click
        Language = "EN"
        ENbutton.Checked = True
    End Sub

    ''' <summary>
    ''' Hover and mouse-up share one help method, so the text appears both on pointing at the
    ''' control and after clicking it.
    ''' </summary>
    Private Sub Baudrate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Baudrate.MouseHover
        Call Baudrate_Help()
    End Sub

    Private Sub Baudrate_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Baudrate.MouseUp
        Call Baudrate_Help()
    End Sub

    ''' <summary>
    ''' Each help method uses two independent comparisons against the literals "DE" and "EN". If
    ''' Language holds any other value, helpbox keeps whatever text it had.
    ''' </summary>
    Private Sub Baudrate_Help()
        If Language = "DE" Then
            helpbox.Text = "Asynchron-serielle Bitrate." & vbCrLf & vbLf & _
                "JIVE-Steller: ""JIVE"" oder 9600."
        End If

        If Language = "EN" Then
            helpbox.Text = "Asynchronous serial bit rate." & vbCrLf & vbLf & _
                "JIVE ESC: ""JIVE"" or 9600."
        End If
    End Sub

    Private Sub SYSmode_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SYSmode.MouseHover
        Call SYSmode_Help()
    End Sub

    Private Sub SYSmode_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles SYSmode.MouseUp
        Call SYSmode_Help()
    End Sub

    Private Sub SYSmode_Help()
        If Language = "DE" Then
            helpbox.Text = "System-Mode." & vbCrLf & vbLf & _
"NEWLOG: Neue Logdatei mit neuer Nummer je Log-Sitzung in einem Log-Unterverzeichnis." & vbCrLf & vbLf & _
"SEQLOG:  Hängt jeweils an bestehende Logdatei gleichen Logmodes (Endung) in der Dateisystem-Wurzel ""\"" an."
        End If

        If Language = "EN" Then
            helpbox.Text = "System Mode." & vbCrLf & vbLf & _
"NEWLOG: Each log session creates a new log file with a new number in a log-subdirectory." & vbCrLf & vbLf & _
"SEQLOG:  Appends to existing log file of same log mode (extension) in the root ""\"" of the file system."
        End If
    End Sub

    Private Sub LOGmode_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LOGmode.MouseHover
        Call LOGmode_Help()
    End Sub

    Private Sub LOGmode_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles LOGmode.MouseUp
        Call LOGmode_Help()
    End Sub

    ''' <summary>
    ''' The German and English texts are laid out differently: the English one inserts an extra
    ''' blank line before the LOGSTOP note.
    ''' </summary>
    Private Sub LOGmode_Help()
        If Language = "DE" Then
            helpbox.Text = "Log-Mode." & vbCrLf & _
                        "OF/LV *): OpenFormat/LogView  -  Endung "".txt""." & vbCrLf & _
                        "SER:          Offene serielle Daten. Zum Loggen beliebiger serieller Daten, z.B. von einem GPS-Empfänger - Endung "".slg""." & vbCrLf & _
                        "JLV *):      Binäre JIVE-Logs mit Livestream/Telemetrie  -  Endung "".jlg""." & vbCrLf & _
                        "  *) 'LOGSTOP' (wenn aktiviert) zum Schutz des Dateisystems: Schreiben der Logdatei stoppt 5s" & vbCrLf & _
                        "                               nachdem Imot==0/Ibec<=2,9A, Restart, wenn Imot>0/Ibec>2,9A."
        End If


        If Language = "EN" Then
            helpbox.Text = "Log Mode." & vbCrLf & _
                        "OF/LV *): OpenFormat/LogView  -  extension "".txt""." & vbCrLf & _
                        "SER:          Open serial data e.g. to log the serial output of a GPS receiver  -  extension "".slg""." & vbCrLf & _
                        "JLV *):      Binary JIVE logs with live stream/telemetry  -  extension "".jlg""." & vbCrLf & vbLf & _
                        "  *) 'LOGSTOP' (if enabled) protecting file system's consistency: Writing of log file stops 5 seconds" & vbCrLf & _
                        "                               after Imot==0/Ibec<=2.9A  - restarts if Imot>0/Ibec>2.9A."
        End If
    End Sub

    Private Sub Poles_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Poles.MouseHover
        Call Poles_Help()
    End Sub

    Private Sub Poles_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Poles.MouseUp
        Call Poles_Help()
    End Sub

    Private Sub Poles_Help()
        If Language = "DE" Then
            helpbox.Text = "Anzahl der Pole des bürstenlosen Motors." & _
                " Bestimmt den Logwert ""RPM-Motor""."
        End If

        If Language = "EN" Then
            helpbox.Text = "Number of poles of the brushless motor." & _
                " Affects the log value ""RPM-Motor""."
        End If
    End Sub

    Private Sub Pinion_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pinion.MouseHover
        Call Pinion_Help()
    End Sub

    Private Sub Pinion_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pinion.MouseUp
        Call Pinion_Help()
    End Sub

    Private Sub Pinion_Help()
        If Language = "DE" Then
            helpbox.Text = "Anzahl der Zähne des Ritzels." & vbCrLf & vbLf & _
                "Bestimmt zusammen mit ""Motor Poles"" (RPM-Motor) und ""Maingear/T"" den Logwert ""RPM-UNI"" (--> Untersetzung)." & vbCrLf & vbLf & _
                """RPM-UNI"" dient der Drehzahlanzeige von Helikopter-Rotoren oder von Propellern mit Getriebemotor."
        End If

        If Language = "EN" Then
            helpbox.Text = "Number of teeth of the pinion." & vbCrLf & vbLf & _
                "Affects together with ""Motor Poles"" (RPM-Motor) and ""Maingear/T"" the log value ""RPM-UNI"" (--> reduction)." & vbCrLf & vbLf & _
                """RPM-UNI"" displays the rpm of helicopter rotors or of propellers with geared motors."
        End If
    End Sub

    Private Sub Maingear_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maingear.MouseHover
        Call Maingear_Help()
    End Sub

    Private Sub Maingear_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Maingear.MouseUp
        Call Maingear_Help()
    End Sub

    Private Sub Maingear_Help()
        If Language = "DE" Then
            helpbox.Text = "Anzahl der Zähne des Hauptzahnrades." & vbCrLf & vbLf & _
                "Bestimmt zusammen mit ""Motor Poles"" (RPM-Motor) und ""Pinion/T"" den Logwert ""RPM-UNI"" (--> Untersetzung)." & vbCrLf & vbLf & _
                """RPM-UNI"" dient der Drehzahlanzeige von Helikopter-Rotoren oder von Propellern mit Getriebemotor."
        End If

        If Language = "EN" Then
            helpbox.Text = "Number of teeth of the main gear." & vbCrLf & vbLf & _
                "Affects together with ""Motor Poles"" (RPM-Motor) and ""Pinion/T"" the log value ""RPM-UNI"" (--> reduction)." & vbCrLf & vbLf & _
                """RPM-UNI"" displays the rpm of helicopter rotors or of propellers with geared motors."
        End If
    End Sub

    Private Sub HZR01_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR01.MouseHover
        Call HZR01_Help()
    End Sub

    Private Sub HZR01_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR01.MouseUp
        Call HZR01_Help()
    End Sub

    Private Sub HZR01_Help()
        If Language = "DE" Then
            helpbox.Text = "Zehntel-Zahn des Hauptzahnrades." & vbCrLf & vbLf & _
                            "Für virtuelles HZR im Falle von Helis mit mehrstufigem Getriebe."
        End If

        If Language = "EN" Then
            helpbox.Text = "Tenth part of a tooth of the main gear." & vbCrLf & vbLf & _
                            "For a virtual main gear in case of helicopters with a multistage gear."
        End If
    End Sub

    Private Sub HZR001_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR001.MouseHover
        Call HZR001_Help()
    End Sub

    Private Sub HZR001_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HZR001.MouseUp
        Call HZR001_Help()
    End Sub

    Private Sub HZR001_Help()
        If Language = "DE" Then
            helpbox.Text = "Hundertstel-Zahn des Hauptzahnrades." & vbCrLf & vbLf & _
                            "Für virtuelles HZR im Falle von Helis mit mehrstufigem Getriebe."
        End If

        If Language = "EN" Then
            helpbox.Text = "Hundredth part of a tooth of the main gear." & vbCrLf & vbLf & _
                            "For a virtual main gear in case of helicopters with a multistage gear."
        End If
    End Sub


    Private Sub R01_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R01.MouseHover
        Call R01_Help()
    End Sub

    Private Sub R01_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R01.MouseUp
        Call R01_Help()
    End Sub

    Private Sub R01_Help()
        If Language = "DE" Then
            helpbox.Text = "Untersetzungsverhältnis: Zehntel"
        End If

        If Language = "EN" Then
            helpbox.Text = "Reduction ratio: Tenth part"
        End If
    End Sub

    Private Sub R001_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R001.MouseHover
        Call R001_Help()
    End Sub

    Private Sub R001_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R001.MouseUp
        Call R001_Help()
    End Sub

    Private Sub R001_Help()
        If Language = "DE" Then
            helpbox.Text = "Untersetzungsverhältnis: Hundertstel"
        End If

        If Language = "EN" Then
            helpbox.Text = "Reduction ratio: Hundredth part"
        End If
    End Sub

    ''' <summary>
    ''' This button has only a hover handler, so clicking it does not refresh the help text the way
    ''' MouseUp does for the other controls.
    ''' </summary>
    Private Sub gearbutton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles gearbutton.MouseHover
        Call gearbutton_Help()
    End Sub
    Private Sub gearbutton_Help()
        If Language = "DE" Then
            helpbox.Text = "Untersetzung mittels Verhältnis der Anzahl der Zähne (einstufig, virtuell einstufig)"
        End If

        If Language = "EN" Then
            helpbox.Text = "Reduction by tooth number ratio (single-stage, virtual single-stage)"
        End If
    End Sub

    Private Sub ratiobutton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ratiobutton.MouseHover
        Call ratiobutton_Help()
    End Sub

    Private Sub ratiobutton_Help()
        If Language = "DE" Then
            helpbox.Text = "Untersetzungsverhältnis: Direkte Eingabe"
        End If

        If Language = "EN" Then
            helpbox.Text = "Reduction ratio: Direct input"
        End If
    End Sub

    Private Sub R1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1.MouseHover
        Call R1_Help()
    End Sub

    Private Sub R1_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles R1.MouseUp
        Call R1_Help()
    End Sub

    Private Sub R1_Help()
        If Language = "DE" Then
            helpbox.Text = "Untersetzungsverhältnis: Ganzzahliger Teil"
        End If

        If Language = "EN" Then
            helpbox.Text = "Reduction ratio: Whole-number part"
        End If
    End Sub

    ''' <summary>
    ''' The help text here is set directly in the event handler instead of through a separate help
    ''' method, so it responds to hover only.
    ''' </summary>
    Private Sub LogStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogStop.MouseHover
        If Language = "DE" Then
            helpbox.Text = "Schalte LogStop ein/aus. Nicht wirksam in Firmware-Versionen mit Speed-Messungen aus GPS oder/und Prandtl Probe"
        End If

        If Language = "EN" Then
            helpbox.Text = "Switch LogStop on/off. Not effective in firmware versions with speed measurements from GPS and/or Prandtl probe"
        End If
    End Sub


    Private Sub HPW_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles HPW.MouseHover

        If Language = "DE" Then
            helpbox.Text = "=== High PWM Warning ===             (--> Reduziere Gas in einem Governor-Mode)" & vbCrLf & vbLf & _
            "Wenn >=50% der Messungen bei Gas >15% PWM >95% zeigen, und dieser Zustand hielt mindestens 2:50 Min an," & vbCrLf & _
            "geht der Logger beim nächsten Start in eine 30-Sekunden-LED-Blinkschleife." & vbCrLf & _
            "JLog dann rücksetzen (löscht HPW-Flag), z.B. durch SD-Karte ent-/verriegeln," & vbCrLf & _
            "oder warten Sie die 30 Sekunden, bevor der Logger fortfährt und bereit zur Aufzeichnung ist."
        End If

        If Language = "EN" Then
            helpbox.Text = "=== High PWM Warning ===             (--> Lower throttle in a governor mode)" & vbCrLf & vbLf & _
                            "If >=95% of measured values w/ throttle >15% showing up w/ PWM >95% for 2:50 minutes at minimum " & vbCrLf & _
                            "the logger will enter a 30-seconds-LED-flashing loop w/ the next start." & vbCrLf & _
                            "Reset JLog then by unlocking/locking the SD card for example (clears HPW flag)" & vbCrLf & _
                            "or wait the 30 seconds before the logger proceeds and recording is ready to start."
        End If
    End Sub


    Private Sub Reset_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Reset.MouseHover

        If Language = "DE" Then
            helpbox.Text = "Rücksetzen der Dateinummer auf Null für den Logmode NEWLOG." & vbCrLf & vbLf & _
                "Löscht alle Log-Unterzeichnisse ""\d*"" (NEWLOG) sowie Logdateien ""\log*"" (SEQLOG)."
        End If

        If Language = "EN" Then
            helpbox.Text = "Resets the running file number to zero (NEWLOG log mode)." & vbCrLf & vbLf & _
            "Deletes all log-subdirectories ""\d*"" (NEWLOG) as well as log files ""\log*"" (SEQLOG)."
        End If
    End Sub

    ''' <summary>
    ''' MeW and MeH are stored before resizing, since afterwards the form's size no longer holds the
    ''' previous values. On a 1920×1080 primary screen, the form becomes 1920×1050 at the top-left
    ''' corner, and the browser is sized to match.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        WebBrowser5.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label102.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser5.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        ' BringToFront puts each control on top in call order. The browser goes first so that the
        ' three labels called after it end up above it.
        WebBrowser5.BringToFront()
        Label102.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' This is the same enlarge-and-overlay sequence as PictureBox1_Click, but with WebBrowser2 and
    ''' Label103 instead of WebBrowser5 and Label102.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        WebBrowser2.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label103.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser2.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser2.BringToFront()
        Label103.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' This is the same sequence again, for WebBrowser22, and it shares Label103 with
    ''' PictureBox3_Click.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        WebBrowser22.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label103.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser22.Size = New Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser22.BringToFront()
        Label103.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub

    ''' <summary>
    ''' When selb4 returns False, the control value is copied into capalim. Convert.ToInt32 rounds
    ''' any fraction to the nearest integer, with halves going to the even neighbour.
    ''' Handle_ClearAlarms and then showline are called, in that order.
    ''' </summary>
    Private Sub CapaLimit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CapaLimit.ValueChanged
        If selb4() Then
        Else
            capalim = Convert.ToInt32(CapaLimit.Value)
            Call Handle_ClearAlarms()
            Call showline()
        End If
    End Sub

    ''' <summary>
    ''' Per the help text, the unit is 100 mAh. A setting of 25 stands for 2500 mAh consumed.
    ''' </summary>
    Private Sub CapaLimit_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapaLimit.MouseUp
        If Language = "DE" Then
            helpbox.Text = "Verbrauchte Kapazität in Wert * 100mAh" & vbLf & vbCr & _
                "Alarm löst aus, wenn der Wert erreicht ist."
        End If

        If Language = "EN" Then
            helpbox.Text = "Consumed capacity supplied as value * 100mAh" & vbLf & vbCr & _
            "Alarm triggered if value reached."
        End If
    End Sub

    Private Sub CapaLimit_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapaLimit.MouseHover
        If Language = "DE" Then
            helpbox.Text = "Verbrauchte Kapazität in Wert * 100mAh" & vbLf & vbCr & _
             "Alarm löst aus, wenn der Wert erreicht ist."
        End If

        If Language = "EN" Then
            helpbox.Text = "Consumed capacity supplied as value * 100mAh" & vbLf & vbCr & _
            "Alarm triggered if value reached."
        End If
    End Sub

    ''' <summary>
    ''' A whole part of 0 forces the tenth part to 0 as well. If VolLimit1 reports that change, its
    ''' handler runs with voltagelimit0 already 0 and keeps voltagelimit1 at 0. For example, a limit
    ''' of 11 and 5 edited to 0 in the whole part ends as 0 and 0.
    ''' </summary>
    Private Sub VolLimit0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolLimit0.ValueChanged
        If selb4() Then
        Else
            voltagelimit0 = Convert.ToInt32(VolLimit0.Value)
            If voltagelimit0 = 0 Then
                VolLimit1.Value = 0
                VolLimit1.Value = 0
            End If
            Call Handle_ClearAlarms()
            Call showline()
        End If
    End Sub

    Private Sub VolLimit0_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit0.MouseUp
        If Language = "DE" Then
            helpbox.Text = "Akku-Minimalspannung, ganzzahliger Teil." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert unterschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Minimum battery voltage, whole-part." & vbLf & vbCr & _
            "Alarm triggered if voltage drops below."
        End If
    End Sub


    Private Sub VolLimit0_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit0.MouseHover
        If Language = "DE" Then
            helpbox.Text = "Akku-Minimalspannung, ganzzahliger Teil." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert unterschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Minimum battery voltage, whole-part." & vbLf & vbCr & _
            "Alarm triggered if voltage drops below."
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other limit handlers, this one does not call Handle_ClearAlarms. The tenth part
    ''' cannot stay non-zero while the whole part is 0: a 3 entered there is reset to 0 in both the
    ''' field and the control.
    ''' </summary>
    Private Sub VolLimit1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolLimit1.ValueChanged
        If selb4() Then
        Else
            voltagelimit1 = Convert.ToInt32(VolLimit1.Value)
            If voltagelimit0 = 0 Then
                voltagelimit1 = 0
                ' Assigning 0 here can raise this handler again. The nested run finds the control
                ' already at 0, assigns 0 again, and so does not keep recursing.
                VolLimit1.Value = 0
            End If
            Call showline()
        End If

    End Sub

    Private Sub VolLimit1_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit1.MouseUp
        If Language = "DE" Then
            helpbox.Text = "Akku-Minimalspannung, Zehntel." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert unterschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Minimum battery voltage, 10th part." & vbLf & vbCr & _
            "Alarm triggered if voltage drops below."
        End If
    End Sub

    Private Sub VolLimit1_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolLimit1.MouseHover
        If Language = "DE" Then
            helpbox.Text = "Akku-Minimalspannung, Zehntel." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert unterschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Minimum battery voltage, 10th part." & vbLf & vbCr & _
            "Alarm triggered if voltage drops below."
        End If
    End Sub

    ''' <summary>
    ''' This follows the same gate-copy-clear-refresh order as CapaLimit. The help text gives the
    ''' unit as degrees Celsius, and the alarm fires above the value.
    ''' </summary>
    Private Sub tempPAlimit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tempPAlimit.ValueChanged
        If selb4() Then
        Else
            TPAlimit = Convert.ToInt32(tempPAlimit.Value)
            Call Handle_ClearAlarms()
            Call showline()
        End If
    End Sub

    Private Sub tempPAlimit_Mouseup(ByVal sender As Object, ByVal e As System.EventArgs) Handles tempPAlimit.MouseUp
        If Language = "DE" Then
            helpbox.Text = "Temperatur (" & ChrW(176) & "C) der Endstufen." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert überschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Temperature (" & ChrW(176) & "C) of the PA." & vbLf & vbCr & _
            "Alarm triggered if temperature exceeds the value."
        End If
    End Sub

    Private Sub tempPAlimit_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tempPAlimit.MouseHover
        If Language = "DE" Then
            helpbox.Text = "Temperatur (" & ChrW(176) & "C) der Endstufen." & vbLf & vbCr & _
            "Alarm löst aus, wenn der Wert überschritten wird."
        End If

        If Language = "EN" Then
            helpbox.Text = "Temperature (" & ChrW(176) & "C) of the PA." & vbLf & vbCr & _
            "Alarm triggered if temperature exceeds the value."
        End If
    End Sub

    Private Sub UbecDip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UbecDip.CheckedChanged
        If selb4() Then
        Else
            ' Any state other than Unchecked, including Indeterminate, sets ubecdipflag to 1. Only
            ' Unchecked gives 0.
            If UbecDip.CheckState <> CheckState.Unchecked Then ubecdipflag = 1 Else ubecdipflag = 0
            Call Handle_ClearAlarms()
            Call showline()
        End If
    End Sub

    ''' <summary>
    ''' Only hover shows this help text, since no MouseUp handler is attached to UbecDip here.
    ''' </summary>
    Private Sub UbecDip_Mousehover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UbecDip.MouseHover
        If Language = "DE" Then
            helpbox.Text = "U-BEC Spannungsdip." & vbLf & vbCr & _
            "Alarm löst aus, wenn der negative Dip > 0,5V ist."
        End If

        If Language = "EN" Then
            helpbox.Text = "U-BEC voltage dip." & vbLf & vbCr & _
            "Alarm triggered if a negative dip exceeds 0.5 volts."
        End If
    End Sub

End Class
