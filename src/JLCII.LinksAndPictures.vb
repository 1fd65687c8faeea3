' Handles the part of the logger settings form that reacts to the type, firmware and baud-rate
' selectors, shows help texts in German or English, and opens wiring pictures and other pages full
' screen. Selector and checkbox changes feed shared fields such as CT, baud, brc, HoTT and HSS.
' The handlers that change a setting call showline afterwards, so the written fields are rebuilt
' from those values. Each page opener saves the form size in MeW and MeH, stretches the form and
' one WebBrowser over the primary screen, and raises its caption labels on top. Label97_Click
' undoes this, and clicks on the overlay pictures hide them in groups.
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides from the final state of the selectors whether a logger type is chosen: the JLog2
    ''' list is offered and its entry gave a code other than 99. Until then selb4 holds the guarded
    ''' settings back, and the selectors stay orange to ask for a choice.
    ''' </summary>
    Private Sub JLTS()
        ' Both branches of the If below assign the colour, so it is never used unset.
        Dim selectorColor As Color
        ' VB's And evaluates both sides, and with Booleans it acts as a plain logical and. CT 99
        ' counts as no type even while the JLog2 list is visible: CT = 99 with the list shown
        ' gives False, and the selectors turn orange.
        jlogtypeselected = JLog2select.Visible And CT <> 99
        ' SystemColors.Window is the normal field colour once a type is chosen; the RGB value
        ' 255,192,128 is the orange prompt colour.
        If jlogtypeselected Then selectorColor = SystemColors.Window Else selectorColor = Color.FromArgb(255, 192, 128)
        ' All four selectors get the same colour, so they highlight or clear together rather than
        ' one at a time.
        Tselect.BackColor = selectorColor
        V2select.BackColor = selectorColor
        JLog2select.BackColor = selectorColor
        JLog20select.BackColor = selectorColor
    End Sub

    Private Sub JLog20select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JLog20select.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Offers the baud-rate correction only where its help text says it acts: a JIVE type (60 to
    ''' 69, 160 to 169) at the JIVE rate of 9600 baud. While field 47 of a file fills the
    ''' selectors it waits for the forced update that follows. A correction that came with a file
    ''' and no longer acts is pointed out once per read.
    ''' </summary>
    Private Sub jbchandler()
        ' jbcena_readfile is set while field 47 of a file fills the selectors. Leaving here keeps
        ' the correction from being shown or hidden, and the message from being raised, on a
        ' half-filled state.
        If jbcena_readfile Then Exit Sub
        ' Example: CT 165 at baud 9600 offers the correction, while CT 165 at another rate, or CT
        ' 75 at 9600, falls to the Else branch. The ranges are half open, so 70 and 170 are
        ' outside them.
        If ((CT >= 60 And CT < 70) Or (CT >= 160 And CT < 170)) And baud = 9600 Then
            ' Expert2 and Standard2 are set only on the change from hidden to shown. A user's
            ' later switch between them is therefore not undone by every repeated call while the
            ' correction stays offered.
            If Not BaudrateCorr.Visible Then
                Expert2.Visible = True
                Standard2.Visible = False
            End If
            BaudrateCorr.Visible = True
            Label96.Visible = True
        Else
            ' All three conditions must hold: the correction came with a file (jbcena), its value
            ' is nonzero, and the message has not yet been shown. jbcmsgshown is set right after,
            ' so further calls during the same read stay quiet.
            If jbcena And BaudrateCorr.Value <> 0 And Not jbcmsgshown Then
                MsgBox("Die Baudraten-Korrektur wirkt nur mit der Baudrate ""JIVE"" bzw. 9600!" & vbLf & _
                       "The baud rate correction is effective only with the baud rate ""JIVE"" or 9600!")
                jbcmsgshown = True
            End If
            ' The correction, its label and both expert/standard toggles are hidden together.
            ' Hiding does not change BaudrateCorr.Value, so brc keeps whatever the last
            ' ValueChanged produced.
            Expert2.Visible = False
            Standard2.Visible = False
            BaudrateCorr.Visible = False
            Label96.Visible = False
        End If
    End Sub


    Private Sub BaudrateCorr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudrateCorr.ValueChanged

        ' brc holds the correction's size in steps of 16, and a negative sign adds 128. Example:
        ' -2 gives 2*16+128 = 160, +2 gives 32, and 0 gives 0.
        If BaudrateCorr.Value < 0 Then
            brc = BaudrateCorr.Value * -16 + 128
        Else
            brc = BaudrateCorr.Value * 16
        End If
        ' showline must run after brc is updated, so the written fields carry the new correction.
        showline()
    End Sub

    Private Sub BaudrateCorr_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaudrateCorr.MouseUp
        ' MouseUp and MouseHover write the same text, so the help appears both on pointing and on
        ' clicking. Only DE and EN are handled; any other language value leaves helpbox as it was.
        If language = "DE" Then helpbox.Text = "Selten: Die Taktfrequenz eines Prozessors im JIVE kann abweichen, wodurch JLog den Datenstrom nur noch teilweise versteht. Hier kann die Baudrate von JLog entsprechend angepasst werden. Mit einem untersuchten JIVE-Exemplar waren -2 erforderlich. Nur wirksam, wenn die Baudrate als ""JIVE"" bzw. 9600 eingestellt ist."
        If language = "EN" Then helpbox.Text = "Rare: The clock speed of a processor in the JIVE may vary, so JLog is only partially able to read the data stream. Here, JLog's baud rate can be adjusted accordingly. With an examined exemplar of a JIVE -2 were required. Effective only when the baud rate is set to ""JIVE"" or 9600 respectively."
    End Sub
    Private Sub BaudrateCorr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaudrateCorr.MouseHover
        If language = "DE" Then helpbox.Text = "Selten: Die Taktfrequenz eines Prozessors im JIVE kann abweichen, wodurch JLog den Datenstrom nur noch teilweise versteht. Hier kann die Baudrate von JLog entsprechend angepasst werden. Mit einem untersuchten JIVE-Exemplar waren -2 erforderlich. Nur wirksam, wenn die Baudrate als ""JIVE"" bzw. 9600 eingestellt ist."
        If language = "EN" Then helpbox.Text = "Rare: The clock speed of a processor in the JIVE may vary, so JLog is only partially able to read the data stream. Here, JLog's baud rate can be adjusted accordingly. With an examined exemplar of a JIVE -2 were required. Effective only when the baud rate is set to ""JIVE"" or 9600 respectively."
    End Sub
    ''' <summary>
    ''' Each help handler below follows one pattern: the control's MouseUp and MouseHover write an
    ''' identical DE or EN text to helpbox.
    ''' </summary>
    Private Sub Tselect_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tselect.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier den Hardwaretyp des JLog."
        If language = "EN" Then helpbox.Text = "Select here the hardware type of the JLog."
    End Sub

    Private Sub Tselect_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tselect.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier den Hardwaretyp des JLog."
        If language = "EN" Then helpbox.Text = "Select here the hardware type of the JLog."
    End Sub
    ''' <summary>
    ''' V1select, V2select, V20select and JLog2select all show the same firmware-version text.
    ''' </summary>
    Private Sub V1select_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles V1select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub

    Private Sub V1select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles V1select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub

    Private Sub V2select_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles V2select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub

    Private Sub V2select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles V2select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub V20select_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles V20select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub

    Private Sub V20select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles V20select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    Private Sub JLog2select_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles JLog2select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub

    Private Sub JLog2select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles JLog2select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier die Firmware-Version."
        If language = "EN" Then helpbox.Text = "Select here the firmware version."
    End Sub
    ''' <summary>
    ''' Only JLog20select gets the text about a special firmware version.
    ''' </summary>
    Private Sub JLog20select_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles JLog20select.MouseUp
        If language = "DE" Then helpbox.Text = "Wählen Sie hier eine Firmware-SPEZIALversion, wenn zutreffend."
        If language = "EN" Then helpbox.Text = "Select here a SPECIAL firmware version if applicable."
    End Sub

    Private Sub JLog20select_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles JLog20select.MouseHover
        If language = "DE" Then helpbox.Text = "Wählen Sie hier eine Firmware-SPEZIALversion, wenn zutreffend."
        If language = "EN" Then helpbox.Text = "Select here a SPECIAL firmware version if applicable."
    End Sub

    Private Sub Label31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label31.Click
        ' Shows WebBrowser1 with its caption Label107, plus Label97 and Label105 above it.
        WebBrowser1.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label107.Visible = True
        ' MeW and MeH have to be stored before the resize, because Label97_Click sets the form
        ' back to these values.
        MeW = Me.Width
        MeH = Me.Height
        ' The form covers the primary screen's width and its height less 30 pixels and moves to
        ' the top left corner. The browser gets the same size, so it fills the form.
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser1.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        ' The browser is raised first and the labels after it, so the labels lie on top of the
        ' page and Label97 stays clickable to close it.
        WebBrowser1.BringToFront()
        Label107.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub

    ''' <summary>
    ''' Same steps as Label31_Click, with WebBrowser4 and its caption Label108.
    ''' </summary>
    Private Sub Label106_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label106.Click
        WebBrowser4.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label108.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser4.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser4.BringToFront()
        Label108.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
    End Sub
    Private Sub Label97_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label97.Click
        ' Closes any full-screen view. The form returns to the size saved by the opener, and all
        ' nine browsers and their labels are hidden, whichever one was open.
        Me.Width = MeW
        Me.Height = MeH
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        WebBrowser22.Visible = False
        WebBrowser3.Visible = False
        WebBrowser4.Visible = False
        WebBrowser5.Visible = False
        WebBrowser6.Visible = False
        WebBrowser7.Visible = False
        WebBrowser8.Visible = False
        Label97.Visible = False
        Label102.Visible = False
        Label107.Visible = False
        Label108.Visible = False
        Label109.Visible = False
        Label110.Visible = False
        Label111.Visible = False
        Label103.Visible = False
        Label104.Visible = False
        Label105.Visible = False
    End Sub

    Private Sub Label98_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label98.Click
        ' DE shows WebBrowser6 with Label109. Every other language value, not only EN, shows
        ' WebBrowser7 with Label110.
        If language = "DE" Then
            WebBrowser6.Visible = True
            Label109.Visible = True
        Else
            WebBrowser7.Visible = True
            Label110.Visible = True
        End If

        Label97.Visible = True
        Label105.Visible = True
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        ' This repeats the language test above, so the browser that is resized and raised is the
        ' one just made visible.
        If language = "DE" Then
            WebBrowser6.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
            WebBrowser6.BringToFront()
            Label109.BringToFront()
        Else
            WebBrowser7.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
            WebBrowser7.BringToFront()
            Label110.BringToFront()
        End If
        Label97.BringToFront()
        Label105.BringToFront()

    End Sub
    ''' <summary>
    ''' Shows the wiring picture for the chosen logger type CT in WebBrowser3, with Label104 naming
    ''' the JLog generation.
    ''' </summary>
    Private Sub Label99_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label99.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        ' CT below 90 counts as JLog2, and every code from 90 up, 91 to 96 included, takes the
        ' JLog2.5 list. A code with no Case leaves WebBrowser3 on the page it last had.
        If CT < 90 Then
            Label104.Text = "JLog2"
            Select Case CT
                ' Several codes share a picture: 61, 62 and 66 point to one JIVE picture, and 71,
                ' 72 and 76 to one CC picture.
                Case 61, 62
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+JIVE2.jpg", System.UriKind.Absolute)
                Case 71, 72
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+CC1.jpg", System.UriKind.Absolute)
                Case 63
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+SBUS2+JIVE__JSend1.jpg", System.UriKind.Absolute)
                Case 73
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+SBUS2+CC__JSend1.jpg", System.UriKind.Absolute)
                Case 64
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+HiTec+JIVE__JSend2.jpg", System.UriKind.Absolute)
                Case 74
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+HiTec+CC__JSend+JCC2.jpg", System.UriKind.Absolute)
                Case 65
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+bootloader-SBL3SPEK+SPEKTRUM+JIVE.jpg", System.UriKind.Absolute)
                Case 75
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+bootloaderSBL3SPEK+SPEKTRUM+CC.jpg", System.UriKind.Absolute)
                Case 66
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+JIVE2.jpg", System.UriKind.Absolute)
                Case 76
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+JETIMPXHoTTv4JR+CC1.jpg", System.UriKind.Absolute)
                Case 81
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+JHoTTv4+C200__JSend.jpg", System.UriKind.Absolute)
                Case 82
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2013/01/JLog2+SBUS2+C200__JSend.jpg", System.UriKind.Absolute)
            End Select
        Else
            Label104.Text = "JLog2.5"
            Select Case CT
                ' 101, 102 and 106 share one picture. 166 reuses the picture of 161 and 162, 176
                ' that of 171 and 172, and 96 that of 91 and 92.
                Case 101, 102, 106
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_JETI-HoTT-JR-MPX.jpg", System.UriKind.Absolute)
                Case 103
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_S.BUS2.jpg", System.UriKind.Absolute)
                Case 104
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_HiTec.jpg", System.UriKind.Absolute)
                Case 105
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog_autodownload/wiring/JLog25_BLC+T_SPEKTRUM.jpg", System.UriKind.Absolute)
                Case 161, 162
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_JIVE_JETI-HoTT-JR-MPX.jpg", System.UriKind.Absolute)
                Case 171, 172
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_CC_JETI-HoTT-JR-MPX_2.jpg", System.UriKind.Absolute)
                Case 91, 92
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_KOSMIK_JETI-HoTT-JR-MPX.jpg", System.UriKind.Absolute)
                Case 163
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_JIVE_S.BUS2.jpg", System.UriKind.Absolute)
                Case 173
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_CC_S.BUS2_2.jpg", System.UriKind.Absolute)
                Case 93
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_KOSMIK_S.BUS2.jpg", System.UriKind.Absolute)
                Case 164
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_JIVE_HiTec.jpg", System.UriKind.Absolute)
                Case 174
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_CC_HiTec.jpg", System.UriKind.Absolute)
                Case 94
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_KOSMIK_HiTec.jpg", System.UriKind.Absolute)
                Case 165
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_JIVE_SPEKTRUM.jpg", System.UriKind.Absolute)
                Case 175
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_CC_SPEKTRUM.jpg", System.UriKind.Absolute)
                Case 95
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_SPEKTRUM_SPEKTRUM.jpg", System.UriKind.Absolute)
                Case 166
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_JIVE_JETI-HoTT-JR-MPX.jpg", System.UriKind.Absolute)
                Case 176
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_CC_JETI-HoTT-JR-MPX_2.jpg", System.UriKind.Absolute)
                Case 96
                    WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_KOSMIK_JETI-HoTT-JR-MPX.jpg", System.UriKind.Absolute)
            End Select
        End If
        ' The raising order matches the other openers: the browser first, then its caption
        ' Label104, then Label97 and Label105 on top.
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Opens the JLog2.5 sensor wiring picture in WebBrowser3 by the same steps as Label99_Click,
    ''' but the picture does not depend on CT.
    ''' </summary>
    Private Sub JLog25_Adaptor()
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Text = "JLog2.5"
        Label104.Visible = True
        WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25_sensors.jpg", System.UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
        Exit Sub
    End Sub
    

    ''' <summary>
    ''' A click on PictureBox15 hides it together with the pair 22/24 and the group 25 to 29.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False

    End Sub

    ''' <summary>
    ''' PictureBox22 and PictureBox24 close as a pair, and clicking either one hides both.
    ''' </summary>
    Private Sub PictureBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox22.Click
        PictureBox22.Visible = False
        PictureBox24.Visible = False
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        PictureBox22.Visible = False
        PictureBox24.Visible = False
    End Sub

    ''' <summary>
    ''' Each of PictureBox25 to PictureBox29 hides the whole group of five, so one click clears all
    ''' of them.
    ''' </summary>
    Private Sub PictureBox25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        PictureBox25.Visible = False
        PictureBox26.Visible = False
        PictureBox27.Visible = False
        PictureBox28.Visible = False
        PictureBox29.Visible = False
    End Sub

    ''' <summary>
    ''' This handler and those following it up to PictureBox19_Click have no Handles clause, so no
    ''' click reaches them through the declarations in this file.
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PictureBox5.Visible = False
        PictureBox15.Visible = False
        PictureBox22.Visible = False
        PictureBox24.Visible = False
        PictureBox12.Visible = False
    End Sub

    Private Sub PictureBox19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        If CT = 201 Or HSS = 2 Then
        Else
            If CT = 20 Or CT = 31 Or CT = 10 Or CT = 21 Or CT = 23 Or CT = 22 Or CT = 111 Then
            End If
            If CT = 25 Or CT = 36 Or CT = 15 Or CT = 26 Or CT = 16 Or CT = 27 Then
            End If
            If CT = 40 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a fixed JLog2 picture in WebBrowser3 by the same steps as Label99_Click, with Label104
    ''' set to JLog2.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Visible = True
        Label104.Text = "JLog2"
        WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/2011/07/C1.jpg", System.UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same steps as PictureBox2_Click, but with a JLog2.5 picture and Label104 set to match.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser3.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser3.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label104.Text = "JLog2.5"
        Label104.Visible = True
        WebBrowser3.Url = New System.Uri("http://logger-docs.example/wp-content/uploads/JLog25/wiring/JLog25-JR.jpg", System.UriKind.Absolute)
        WebBrowser3.BringToFront()
        Label104.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Opens WebBrowser8 with its caption Label111. No Url is set here, so it shows whatever page
    ''' WebBrowser8 already holds.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        MeW = Me.Width
        MeH = Me.Height
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 30
        Me.Top = 0
        Me.Left = 0
        WebBrowser8.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 30)
        WebBrowser8.Visible = True
        Label97.Visible = True
        Label105.Visible = True
        Label111.Visible = True
        WebBrowser8.BringToFront()
        Label111.BringToFront()
        Label97.BringToFront()
        Label105.BringToFront()
        Exit Sub
    End Sub
    Private Sub PitotRange_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PitotRange.CheckedChanged
        ' PitotlabelRa and PitotlabelRb exclude each other, so exactly one of them is visible.
        If PitotRange.Checked = True Then
            PitotlabelRa.Visible = False
            PitotlabelRb.Visible = True
        Else
            PitotlabelRa.Visible = True
            PitotlabelRb.Visible = False
        End If
        ' The speed text depends on both boxes. With the bridge off it is 207 or 335 km/h, with
        ' the bridge on 373 or 627 km/h, and the larger value applies when PitotRange is checked.
        ' Example: bridge on and range off shows 0..373 km/h.
        If PitotBridge.Checked = False Then
            If PitotRange.Checked = False Then
                PitotSpeed.Text = "0..207 km/h"
            Else
                PitotSpeed.Text = "0..335 km/h"
            End If
        Else
            If PitotRange.Checked = False Then
                PitotSpeed.Text = "0..373 km/h"
            Else
                PitotSpeed.Text = "0..627 km/h"
            End If
        End If
        ' showline runs after the labels and text are set, so the written fields follow the new
        ' checkbox state.
        showline()
    End Sub

    Private Sub PitotBridge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PitotBridge.CheckedChanged
        ' This repeats the text table of PitotRange_CheckedChanged, so the shown speed range is
        ' right whichever of the two boxes changed.
        If PitotBridge.Checked = False Then
            If PitotRange.Checked = False Then
                PitotSpeed.Text = "0..207 km/h"
            Else
                PitotSpeed.Text = "0..335 km/h"
            End If
        Else
            If PitotRange.Checked = False Then
                PitotSpeed.Text = "0..373 km/h"
            Else
                PitotSpeed.Text = "0..627 km/h"
            End If
        End If
        showline()
    End Sub
    
    ''' <summary>
    ''' Toggles HoTT, which showline writes as the 8 in field 10, as SBUSregister_Click toggles
    ''' SBreg. The button shows the state: red on, grey off.
    ''' </summary>
    Private Sub HoTTbutton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HoTTbutton.Click
        ' HoTTON and HoTTOFF set the flag and the button colour together, so through them the
        ' button and HoTT change in step. showline then writes the new state.
        If HoTT Then HoTTOFF() Else HoTTON()
        showline()
    End Sub
    Private Sub HoTTON()
        HoTT = True
        HoTTbutton.BackColor = Color.Red
    End Sub
    Private Sub HoTTOFF()
        HoTT = False
        HoTTbutton.BackColor = Color.LightGray
    End Sub
    ''' <summary>
    ''' Shows the HVBEC control and its label and sets HSS to 0, whatever CT is.
    ''' </summary>
    Private Sub HVBECon()
        HVBEC.Visible = True
        HVBEClabel.Visible = True
        HSS = 0
        ' Only for CT 214 is the SBUS button also shown, coloured yellow-green. For other types
        ' its visibility is left unchanged.
        If CT = 214 Then
            SBUSbutton.Visible = True
            SBUSbutton.BackColor = Color.YellowGreen
        End If
    End Sub

End Class
