Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JLCII))
        Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label102.ForeColor = System.Drawing.Color.Purple
        Label102.Location = New System.Drawing.Point(-1, 0)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(99, 12)
        Label102.TabIndex = 304
        Label102.Text = "http://logger.example"
        Label103.AutoSize = True
        Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Label103.Location = New System.Drawing.Point(0, 1)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(131, 12)
        Label103.TabIndex = 305
        Label103.Text = "http://www.rc-parts.example"
        Label104.AutoSize = True
        Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label104.ForeColor = System.Drawing.Color.Purple
        Label104.Location = New System.Drawing.Point(-1, 0)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(197, 12)
        Label104.TabIndex = 306
        Label104.Text = "http://logger.example/jlog2-en/faq/connections"
        Label105.AutoSize = True
        Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label105.ForeColor = System.Drawing.Color.DimGray
        Label105.Location = New System.Drawing.Point(674, 0)
        Label105.Name = "Label105"
        Label105.Size = New System.Drawing.Size(331, 12)
        Label105.TabIndex = 307
        Label105.Text = "rechte Maustaste für Browsersteuerung / right mouse button for browser control"
        Label98.AutoSize = True
        Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.ForeColor = System.Drawing.Color.Purple
        Label98.Location = New System.Drawing.Point(17, 57)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(121, 12)
        Label98.TabIndex = 309
        Label98.Text = "http://logger.example"
        Label106.AutoSize = True
        Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label106.ForeColor = System.Drawing.Color.Purple
        Label106.Location = New System.Drawing.Point(90, 71)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(37, 12)
        Label106.TabIndex = 310
        Label106.Text = "Forum"
        WebBrowser4.Location = New System.Drawing.Point(0, 0)
        WebBrowser4.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser4.Name = "WebBrowser4"
        WebBrowser4.Size = New System.Drawing.Size(1139, 421)
        WebBrowser4.TabIndex = 311
        WebBrowser4.Url = New System.Uri("http://logger.example/forum", System.UriKind.Absolute)
        Label107.AutoSize = True
        Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label107.ForeColor = System.Drawing.Color.Purple
        Label107.Location = New System.Drawing.Point(-1, 0)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(136, 12)
        Label107.TabIndex = 312
        Label107.Text = "http://logger.example/download"
        Label108.AutoSize = True
        Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label108.ForeColor = System.Drawing.Color.Purple
        Label108.Location = New System.Drawing.Point(-1, 1)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(120, 12)
        Label108.TabIndex = 313
        Label108.Text = "http://logger.example/forum"
        WebBrowser5.Location = New System.Drawing.Point(0, 0)
        WebBrowser5.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser5.Name = "WebBrowser5"
        WebBrowser5.Size = New System.Drawing.Size(1138, 421)
        WebBrowser5.TabIndex = 314
        WebBrowser5.Url = New System.Uri("http://logger.example", System.UriKind.Absolute)
        WebBrowser6.Location = New System.Drawing.Point(0, 0)
        WebBrowser6.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser6.Name = "WebBrowser6"
        WebBrowser6.Size = New System.Drawing.Size(1138, 421)
        WebBrowser6.TabIndex = 315
        WebBrowser6.Url = New System.Uri("http://logger.example", System.UriKind.Absolute)
        WebBrowser7.Location = New System.Drawing.Point(0, 0)
        WebBrowser7.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser7.Name = "WebBrowser7"
        WebBrowser7.Size = New System.Drawing.Size(1138, 421)
        WebBrowser7.TabIndex = 316
        WebBrowser7.Url = New System.Uri("http://logger.example/jlog2-en/faq", System.UriKind.Absolute)
        Label109.AutoSize = True
        Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label109.ForeColor = System.Drawing.Color.Purple
        Label109.Location = New System.Drawing.Point(-1, 1)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(131, 12)
        Label109.TabIndex = 317
        Label109.Text = "http://logger.example/jlog2/faq"
        Label110.AutoSize = True
        Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label110.ForeColor = System.Drawing.Color.Purple
        Label110.Location = New System.Drawing.Point(-1, 0)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(144, 12)
        Label110.TabIndex = 318
        Label110.Text = "http://logger.example/jlog2-en/faq"
        WebBrowser8.Location = New System.Drawing.Point(0, 0)
        WebBrowser8.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser8.Name = "WebBrowser8"
        WebBrowser8.Size = New System.Drawing.Size(1137, 421)
        WebBrowser8.TabIndex = 320
        WebBrowser8.Url = New System.Uri("http://logger.example/past", System.UriKind.Absolute)
        Label112.AutoSize = True
        Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label112.Location = New System.Drawing.Point(30, 82)
        Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(0, 12)
        Label112.TabIndex = 321
        Label111.AutoSize = True
        Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label111.ForeColor = System.Drawing.Color.Purple
        Label111.Location = New System.Drawing.Point(0, 0)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(114, 12)
        Label111.TabIndex = 322
        Label111.Text = "http://logger.example/past"
        PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        PictureBox20.Location = New System.Drawing.Point(188, 249)
        PictureBox20.Name = "PictureBox20"
        PictureBox20.Size = New System.Drawing.Size(567, 174)
        PictureBox20.TabIndex = 323
        PictureBox20.TabStop = False
        PitotBridge.AutoSize = True
        PitotBridge.BackColor = System.Drawing.SystemColors.Control
        PitotBridge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PitotBridge.ForeColor = System.Drawing.Color.Red
        PitotBridge.Location = New System.Drawing.Point(1022, 83)
        PitotBridge.Name = "PitotBridge"
        PitotBridge.Size = New System.Drawing.Size(15, 14)
        PitotBridge.TabIndex = 324
        PitotBridge.UseVisualStyleBackColor = True
        Pitotlabel1.AutoSize = True
        Pitotlabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Pitotlabel1.Location = New System.Drawing.Point(1036, 83)
        Pitotlabel1.Name = "Pitotlabel1"
        Pitotlabel1.Size = New System.Drawing.Size(59, 12)
        Pitotlabel1.TabIndex = 325
        Pitotlabel1.Text = "Solder Bridge"
        Pitotlabel2.AutoSize = True
        Pitotlabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Pitotlabel2.Location = New System.Drawing.Point(1036, 98)
        Pitotlabel2.Name = "Pitotlabel2"
        Pitotlabel2.Size = New System.Drawing.Size(32, 12)
        Pitotlabel2.TabIndex = 327
        Pitotlabel2.Text = "Range"
        PitotRange.AutoSize = True
        PitotRange.BackColor = System.Drawing.SystemColors.Control
        PitotRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PitotRange.ForeColor = System.Drawing.Color.Red
        PitotRange.Location = New System.Drawing.Point(1022, 98)
        PitotRange.Name = "PitotRange"
        PitotRange.Size = New System.Drawing.Size(15, 14)
        PitotRange.TabIndex = 326
        PitotRange.UseVisualStyleBackColor = True
        PitotlabelRb.AutoSize = True
        PitotlabelRb.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PitotlabelRb.ForeColor = System.Drawing.Color.Red
        PitotlabelRb.Location = New System.Drawing.Point(1067, 98)
        PitotlabelRb.Name = "PitotlabelRb"
        PitotlabelRb.Size = New System.Drawing.Size(12, 12)
        PitotlabelRb.TabIndex = 328
        PitotlabelRb.Text = "B"
        PitotlabelRa.AutoSize = True
        PitotlabelRa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PitotlabelRa.ForeColor = System.Drawing.Color.Green
        PitotlabelRa.Location = New System.Drawing.Point(1067, 98)
        PitotlabelRa.Name = "PitotlabelRa"
        PitotlabelRa.Size = New System.Drawing.Size(13, 12)
        PitotlabelRa.TabIndex = 329
        PitotlabelRa.Text = "A"
        Pitotlabel3.AutoSize = True
        Pitotlabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Pitotlabel3.ForeColor = System.Drawing.Color.Olive
        Pitotlabel3.Location = New System.Drawing.Point(1019, 70)
        Pitotlabel3.Name = "Pitotlabel3"
        Pitotlabel3.Size = New System.Drawing.Size(90, 12)
        Pitotlabel3.TabIndex = 330
        Pitotlabel3.Text = "Pitot Head SM#2560"
        PitotSpeed.BackColor = System.Drawing.SystemColors.InactiveBorder
        PitotSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PitotSpeed.Location = New System.Drawing.Point(1038, 110)
        PitotSpeed.Multiline = True
        PitotSpeed.Name = "PitotSpeed"
        PitotSpeed.ReadOnly = True
        PitotSpeed.Size = New System.Drawing.Size(56, 13)
        PitotSpeed.TabIndex = 331
        PitotSpeed.TabStop = False
        telemetry_JTX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        telemetry_JTX.FormattingEnabled = True
        telemetry_JTX.Items.AddRange(New Object() {"-", "OF livestream", "S.BUS2"})
        telemetry_JTX.Location = New System.Drawing.Point(871, 162)
        telemetry_JTX.MaxDropDownItems = 23
        telemetry_JTX.Name = "telemetry_JTX"
        telemetry_JTX.Size = New System.Drawing.Size(88, 21)
        telemetry_JTX.TabIndex = 333

        telemetry_JTX_CC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        telemetry_JTX_CC.FormattingEnabled = True
        telemetry_JTX_CC.Items.AddRange(New Object() {"-", "OF livestream", "S.BUS2"})
        telemetry_JTX_CC.Location = New System.Drawing.Point(871, 162)
        telemetry_JTX_CC.MaxDropDownItems = 23
        telemetry_JTX_CC.Name = "telemetry_JTX_CC"
        telemetry_JTX_CC.Size = New System.Drawing.Size(88, 21)
        telemetry_JTX_CC.TabIndex = 333

        telemetry_JR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        telemetry_JR.FormattingEnabled = True
        telemetry_JR.Items.AddRange(New Object() {"-", "OF livestream", "Unidisplay", "JETI v1", "MPX", "JR"})
        telemetry_JR.Location = New System.Drawing.Point(871, 162)
        telemetry_JR.MaxDropDownItems = 23
        telemetry_JR.Name = "telemetry_JR"
        telemetry_JR.Size = New System.Drawing.Size(88, 21)
        telemetry_JR.TabIndex = 333

        telemetry_JR_CC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        telemetry_JR_CC.FormattingEnabled = True
        telemetry_JR_CC.Items.AddRange(New Object() {"-", "OF livestream", "Unidisplay", "JETI v1", "MPX", "JR"})
        telemetry_JR_CC.Location = New System.Drawing.Point(871, 162)
        telemetry_JR_CC.MaxDropDownItems = 23
        telemetry_JR_CC.Name = "telemetry_JR_CC"
        telemetry_JR_CC.Size = New System.Drawing.Size(88, 21)
        telemetry_JR_CC.TabIndex = 333

        BaudrateShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        BaudrateShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BaudrateShow.FormattingEnabled = True
        BaudrateShow.Items.AddRange(New Object() {"9600", "19200", "38400", "100000", "250000"})
        BaudrateShow.Location = New System.Drawing.Point(1022, 142)
        BaudrateShow.Name = "BaudrateShow"
        BaudrateShow.Size = New System.Drawing.Size(55, 20)
        BaudrateShow.TabIndex = 334
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label10.Location = New System.Drawing.Point(1059, 129)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(32, 12)
        Label10.TabIndex = 335
        Label10.Text = "1-Wire"
        HoTTbutton.BackColor = System.Drawing.Color.LightGray
        HoTTbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HoTTbutton.ForeColor = System.Drawing.Color.White
        HoTTbutton.Location = New System.Drawing.Point(439, 78)
        HoTTbutton.Name = "HoTTbutton"
        HoTTbutton.Size = New System.Drawing.Size(39, 23)
        HoTTbutton.TabIndex = 336
        HoTTbutton.Text = "HoTT"
        HoTTbutton.UseVisualStyleBackColor = False
        telemetryHoTT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        telemetryHoTT.FormattingEnabled = True
        telemetryHoTT.Items.AddRange(New Object() {"-", "OF livestream", "Unidisplay", "JETI v1", "MPX", "HiTec"})
        telemetryHoTT.Location = New System.Drawing.Point(871, 162)
        telemetryHoTT.MaxDropDownItems = 23
        telemetryHoTT.Name = "telemetryHoTT"
        telemetryHoTT.Size = New System.Drawing.Size(88, 21)
        telemetryHoTT.TabIndex = 338
        Telemetry_reduced2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Telemetry_reduced2.FormattingEnabled = True
        Telemetry_reduced2.Items.AddRange(New Object() {"-", "OF livestream", "Unidisplay", "JETI v1", "MPX", "SPEKTRUM"})
        Telemetry_reduced2.Location = New System.Drawing.Point(871, 162)
        Telemetry_reduced2.MaxDropDownItems = 23
        Telemetry_reduced2.Name = "Telemetry_reduced2"
        Telemetry_reduced2.Size = New System.Drawing.Size(88, 21)
        Telemetry_reduced2.TabIndex = 339
        Telemetry_reduced3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Telemetry_reduced3.FormattingEnabled = True
        Telemetry_reduced3.Items.AddRange(New Object() {"-", "OF livestream", "Unidisplay", "JETI v1"})
        Telemetry_reduced3.Location = New System.Drawing.Point(871, 162)
        Telemetry_reduced3.MaxDropDownItems = 23
        Telemetry_reduced3.Name = "Telemetry_reduced3"
        Telemetry_reduced3.Size = New System.Drawing.Size(88, 21)
        Telemetry_reduced3.TabIndex = 339
        PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        PictureBox22.Location = New System.Drawing.Point(86, 254)
        PictureBox22.Name = "PictureBox22"
        PictureBox22.Size = New System.Drawing.Size(669, 169)
        PictureBox22.TabIndex = 340
        PictureBox22.TabStop = False
        PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        PictureBox24.Location = New System.Drawing.Point(41, 280)
        PictureBox24.Name = "PictureBox24"
        PictureBox24.Size = New System.Drawing.Size(715, 142)
        PictureBox24.TabIndex = 342
        PictureBox24.TabStop = False
        HVBEC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        HVBEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HVBEC.FormattingEnabled = True
        HVBEC.Items.AddRange(New Object() {"Set Vout: 6.0V", "Set Vout: 6.5V", "Set Vout: 7.0V", "Set Vout: 7.5V", "Set Vout: 8.0V", "Set Vout: 8.4V"})
        HVBEC.Location = New System.Drawing.Point(1022, 105)
        HVBEC.MaxDropDownItems = 23
        HVBEC.Name = "HVBEC"
        HVBEC.Size = New System.Drawing.Size(88, 20)
        HVBEC.TabIndex = 343
        HVBEClabel.AutoSize = True
        HVBEClabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HVBEClabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        HVBEClabel.Location = New System.Drawing.Point(975, 109)
        HVBEClabel.Name = "HVBEClabel"
        HVBEClabel.Size = New System.Drawing.Size(47, 12)
        HVBEClabel.TabIndex = 344
        HVBEClabel.Text = "HV²BEC"
        PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        PictureBox25.Location = New System.Drawing.Point(123, 298)
        PictureBox25.Name = "PictureBox25"
        PictureBox25.Size = New System.Drawing.Size(632, 125)
        PictureBox25.TabIndex = 345
        PictureBox25.TabStop = False
        PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        PictureBox26.Location = New System.Drawing.Point(124, 298)
        PictureBox26.Name = "PictureBox26"
        PictureBox26.Size = New System.Drawing.Size(632, 125)
        PictureBox26.TabIndex = 346
        PictureBox26.TabStop = False
        PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        PictureBox27.Location = New System.Drawing.Point(126, 209)
        PictureBox27.Name = "PictureBox27"
        PictureBox27.Size = New System.Drawing.Size(632, 214)
        PictureBox27.TabIndex = 347
        PictureBox27.TabStop = False
        PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        PictureBox28.Location = New System.Drawing.Point(120, 228)
        PictureBox28.Name = "PictureBox28"
        PictureBox28.Size = New System.Drawing.Size(632, 195)
        PictureBox28.TabIndex = 348
        PictureBox28.TabStop = False
        Panel21.Controls.Add(Me.Label33)
        Panel21.Location = New System.Drawing.Point(870, 149)
        Panel21.Name = "Panel21"
        Panel21.Size = New System.Drawing.Size(92, 34)
        Panel21.TabIndex = 349
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Label33.Location = New System.Drawing.Point(6, 5)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(81, 24)
        Label33.TabIndex = 350
        Label33.Text = "digital temperature" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sensors DS18B20"
        MinSpeed.BackColor = System.Drawing.SystemColors.ControlLightLight
        MinSpeed.Location = New System.Drawing.Point(594, 228)
        MinSpeed.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        MinSpeed.Name = "MinSpeed"
        MinSpeed.ReadOnly = True
        MinSpeed.Size = New System.Drawing.Size(44, 20)
        MinSpeed.TabIndex = 350
        MinSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        MaxSpeed.BackColor = System.Drawing.SystemColors.ControlLightLight
        MaxSpeed.Location = New System.Drawing.Point(652, 228)
        MaxSpeed.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        MaxSpeed.Name = "MaxSpeed"
        MaxSpeed.ReadOnly = True
        MaxSpeed.Size = New System.Drawing.Size(35, 20)
        MaxSpeed.TabIndex = 351
        MaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        MaxSpeedLabel.AutoSize = True
        MaxSpeedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MaxSpeedLabel.Location = New System.Drawing.Point(645, 247)
        MaxSpeedLabel.Name = "MaxSpeedLabel"
        MaxSpeedLabel.Size = New System.Drawing.Size(50, 12)
        MaxSpeedLabel.TabIndex = 352
        MaxSpeedLabel.Text = "MaxSpeed"
        Label114.AutoSize = True
        Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label114.Location = New System.Drawing.Point(649, 216)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(43, 12)
        Label114.TabIndex = 353
        Label114.Text = "x10 km/h"
        MinSpeedLabel.AutoSize = True
        MinSpeedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MinSpeedLabel.Location = New System.Drawing.Point(593, 247)
        MinSpeedLabel.Name = "MinSpeedLabel"
        MinSpeedLabel.Size = New System.Drawing.Size(47, 12)
        MinSpeedLabel.TabIndex = 354
        MinSpeedLabel.Text = "MinSpeed"
        Label116.AutoSize = True
        Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label116.Location = New System.Drawing.Point(598, 216)
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(38, 12)
        Label116.TabIndex = 355
        Label116.Text = "x1 km/h"
        Label117.AutoSize = True
        Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label117.ForeColor = System.Drawing.Color.Red
        Label117.Location = New System.Drawing.Point(510, 222)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(80, 13)
        Label117.TabIndex = 356
        Label117.Text = "SpeedAlarms"
        Label118.AutoSize = True
        Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label118.ForeColor = System.Drawing.Color.Red
        Label118.Location = New System.Drawing.Point(517, 233)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(54, 12)
        Label118.TabIndex = 357
        Label118.Text = "    Telemetry"
        Label119.AutoSize = True
        Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label119.ForeColor = System.Drawing.Color.Red
        Label119.Location = New System.Drawing.Point(522, 241)
        Label119.Name = "Label119"
        Label119.Size = New System.Drawing.Size(52, 12)
        Label119.TabIndex = 358
        Label119.Text = "alarms only"
        SBUSbutton.BackColor = System.Drawing.Color.LightGray
        SBUSbutton.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SBUSbutton.ForeColor = System.Drawing.Color.White
        SBUSbutton.Location = New System.Drawing.Point(483, 78)
        SBUSbutton.Name = "SBUSbutton"
        SBUSbutton.Size = New System.Drawing.Size(39, 23)
        SBUSbutton.TabIndex = 359
        SBUSbutton.Text = "S.BUS II"
        SBUSbutton.UseVisualStyleBackColor = False
        PictureBox29.Image = My.Resources.Resources.BHconn_popupRDY3
        PictureBox29.Location = New System.Drawing.Point(125, 296)
        PictureBox29.Name = "PictureBox29"
        PictureBox29.Size = New System.Drawing.Size(630, 127)
        PictureBox29.TabIndex = 360
        PictureBox29.TabStop = False
        Expert1.BackColor = System.Drawing.SystemColors.Control
        Expert1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Expert1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Expert1.Location = New System.Drawing.Point(19, 98)
        Expert1.Name = "Expert1"
        Expert1.Size = New System.Drawing.Size(128, 86)
        Expert1.TabIndex = 361
        Expert1.Text = "Expert"
        Expert1.UseVisualStyleBackColor = False
        Standard1.BackColor = System.Drawing.SystemColors.Control
        Standard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Standard1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Standard1.Location = New System.Drawing.Point(94, 98)
        Standard1.Name = "Standard1"
        Standard1.Size = New System.Drawing.Size(53, 16)
        Standard1.TabIndex = 364
        Standard1.Text = "Standard"
        Standard1.UseVisualStyleBackColor = False
        AdapterNeeded.BackColor = System.Drawing.Color.LightGray
        AdapterNeeded.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AdapterNeeded.ForeColor = System.Drawing.Color.White
        AdapterNeeded.Location = New System.Drawing.Point(797, 246)
        AdapterNeeded.Name = "AdapterNeeded"
        AdapterNeeded.Size = New System.Drawing.Size(143, 23)
        AdapterNeeded.TabIndex = 365
        AdapterNeeded.Tag = "z"
        AdapterNeeded.Text = "Needs Adaptor!"
        AdapterNeeded.UseVisualStyleBackColor = False
        SBUSregister.BackColor = System.Drawing.Color.LightGray
        SBUSregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SBUSregister.Location = New System.Drawing.Point(1022, 207)
        SBUSregister.Name = "SBUSregister"
        SBUSregister.Size = New System.Drawing.Size(32, 32)
        SBUSregister.TabIndex = 366
        SBUSregister.Text = "R"
        SBUSregister.UseVisualStyleBackColor = False
        JETIEXconf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        JETIEXconf.FormattingEnabled = True
        JETIEXconf.Items.AddRange(New Object() {"0", "1", "2", "3"})
        JETIEXconf.Location = New System.Drawing.Point(1023, 198)
        JETIEXconf.MaxDropDownItems = 23
        JETIEXconf.Name = "JETIEXconf"
        JETIEXconf.Size = New System.Drawing.Size(31, 21)
        JETIEXconf.TabIndex = 367
        Labeljetiexconf.AutoSize = True
        Labeljetiexconf.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Labeljetiexconf.Location = New System.Drawing.Point(994, 220)
        Labeljetiexconf.Name = "Labeljetiexconf"
        Labeljetiexconf.Size = New System.Drawing.Size(91, 12)
        Labeljetiexconf.TabIndex = 368
        Labeljetiexconf.Text = "Sensor Configuration"
        LabelSBUSregister.AutoSize = True
        LabelSBUSregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelSBUSregister.Location = New System.Drawing.Point(1004, 183)
        LabelSBUSregister.Name = "LabelSBUSregister"
        LabelSBUSregister.Size = New System.Drawing.Size(70, 24)
        LabelSBUSregister.TabIndex = 369
        LabelSBUSregister.Text = "Register JLog's" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Futaba Sensors"
        JETIexTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        JETIexTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        JETIexTextBox.ForeColor = System.Drawing.Color.Navy
        JETIexTextBox.Location = New System.Drawing.Point(959, 233)
        JETIexTextBox.Name = "JETIexTextBox"
        JETIexTextBox.ReadOnly = True
        JETIexTextBox.Size = New System.Drawing.Size(154, 166)
        JETIexTextBox.TabIndex = 370
        JETIexTextBox.TabStop = False
        JETIexTextBox.Text = ""
        Label71.AutoSize = True
        Label71.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.ForeColor = System.Drawing.Color.Purple
        Label71.Location = New System.Drawing.Point(562, 47)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(97, 11)
        Label71.TabIndex = 371
        Label71.Text = "JLog2 Series 4 and JLog2.5"
        AdaptorBox.Image = CType(resources.GetObject("AdaptorBox.Image"), System.Drawing.Image)
        AdaptorBox.Location = New System.Drawing.Point(31, 126)
        AdaptorBox.Name = "AdaptorBox"
        AdaptorBox.Size = New System.Drawing.Size(418, 332)
        AdaptorBox.TabIndex = 372
        AdaptorBox.TabStop = False
        VoltageBox.Image = CType(resources.GetObject("VoltageBox.Image"), System.Drawing.Image)
        VoltageBox.Location = New System.Drawing.Point(0, 0)
        VoltageBox.Name = "VoltageBox"
        VoltageBox.Size = New System.Drawing.Size(396, 162)
        VoltageBox.TabIndex = 373
        VoltageBox.TabStop = False
        Expert2.BackColor = System.Drawing.SystemColors.Control
        Expert2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Expert2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Expert2.Location = New System.Drawing.Point(89, 191)
        Expert2.Name = "Expert2"
        Expert2.Size = New System.Drawing.Size(131, 36)
        Expert2.TabIndex = 388
        Expert2.Text = "Emergency"
        Expert2.UseVisualStyleBackColor = False
        Standard2.BackColor = System.Drawing.SystemColors.Control
        Standard2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Standard2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Standard2.Location = New System.Drawing.Point(90, 221)
        Standard2.Name = "Standard2"
        Standard2.Size = New System.Drawing.Size(56, 16)
        Standard2.TabIndex = 389
        Standard2.Text = "Standard"
        Standard2.UseVisualStyleBackColor = False
        mAhPreWarnButton.BackColor = System.Drawing.Color.Teal
        mAhPreWarnButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        mAhPreWarnButton.ForeColor = System.Drawing.Color.White
        mAhPreWarnButton.Location = New System.Drawing.Point(506, 99)
        mAhPreWarnButton.Name = "mAhPreWarnButton"
        mAhPreWarnButton.Size = New System.Drawing.Size(53, 17)
        mAhPreWarnButton.TabIndex = 390
        mAhPreWarnButton.Text = "PreWarn"
        mAhPreWarnButton.UseVisualStyleBackColor = False
        Label84.AutoSize = True
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Label84.Location = New System.Drawing.Point(765, 167)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(86, 13)
        Label84.TabIndex = 351
        Label84.Text = "SPEKTRUM +"
        PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        PictureBox10.Location = New System.Drawing.Point(963, 20)
        PictureBox10.Name = "PictureBox10"
        PictureBox10.Size = New System.Drawing.Size(150, 22)
        PictureBox10.TabIndex = 391
        PictureBox10.TabStop = False
        PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        PictureBox11.Location = New System.Drawing.Point(542, 326)
        PictureBox11.Name = "PictureBox11"
        PictureBox11.Size = New System.Drawing.Size(154, 76)
        PictureBox11.TabIndex = 392
        PictureBox11.TabStop = False
        Label85.AutoSize = True
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.ForeColor = System.Drawing.Color.Red
        Label85.Location = New System.Drawing.Point(752, 252)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(42, 12)
        Label85.TabIndex = 393
        Label85.Text = "click ->"
        UDwiring.BackColor = System.Drawing.Color.Lime
        UDwiring.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UDwiring.ForeColor = System.Drawing.Color.Black
        UDwiring.Location = New System.Drawing.Point(969, 155)
        UDwiring.Name = "UDwiring"
        UDwiring.Size = New System.Drawing.Size(57, 33)
        UDwiring.TabIndex = 394
        UDwiring.Tag = "z"
        UDwiring.Text = "UD Wiring" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " - click -"
        UDwiring.UseVisualStyleBackColor = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1137, 422)
        Me.Controls.Add(UDwiring)
        Me.Controls.Add(Label85)
        Me.Controls.Add(PictureBox11)
        Me.Controls.Add(PictureBox10)
        Me.Controls.Add(Label84)
        Me.Controls.Add(mAhPreWarnButton)
        Me.Controls.Add(Standard2)
        Me.Controls.Add(Expert2)
        Me.Controls.Add(AdaptorBox)
        Me.Controls.Add(Label71)
        Me.Controls.Add(JETIexTextBox)
        Me.Controls.Add(LabelSBUSregister)
        Me.Controls.Add(Labeljetiexconf)
        Me.Controls.Add(JETIEXconf)
        Me.Controls.Add(SBUSregister)
        Me.Controls.Add(Label86)
        Me.Controls.Add(AdapterNeeded)
        Me.Controls.Add(Standard1)
        Me.Controls.Add(Expert1)
        Me.Controls.Add(SBUSbutton)
        Me.Controls.Add(MaxSpeed)
        Me.Controls.Add(MinSpeed)
        Me.Controls.Add(Label117)
        Me.Controls.Add(Label118)
        Me.Controls.Add(Label119)
        Me.Controls.Add(Label116)
        Me.Controls.Add(MinSpeedLabel)
        Me.Controls.Add(Label114)
        Me.Controls.Add(MaxSpeedLabel)
        Me.Controls.Add(Panel21)
        Me.Controls.Add(HVBEClabel)
        Me.Controls.Add(HVBEC)
        Me.Controls.Add(Telemetry_reduced2)
        Me.Controls.Add(Telemetry_reduced3)
        Me.Controls.Add(telemetryHoTT)
        Me.Controls.Add(HoTTbutton)
        Me.Controls.Add(Label10)
        Me.Controls.Add(BaudrateShow)
        Me.Controls.Add(telemetry_JTX)
        Me.Controls.Add(telemetry_JTX_CC)
        Me.Controls.Add(telemetry_JR)
        Me.Controls.Add(telemetry_JR_CC)
        Me.Controls.Add(PitotSpeed)
        Me.Controls.Add(Pitotlabel3)
        Me.Controls.Add(PitotlabelRa)
        Me.Controls.Add(PitotlabelRb)
        Me.Controls.Add(Pitotlabel2)
        Me.Controls.Add(PitotRange)
        Me.Controls.Add(Pitotlabel1)
        Me.Controls.Add(PitotBridge)
        Me.Controls.Add(Label111)
        Me.Controls.Add(Label98)
        Me.Controls.Add(Label106)
        Me.Controls.Add(Label31)
        Me.Controls.Add(Label112)
        Me.Controls.Add(Label109)
        Me.Controls.Add(Label105)
        Me.Controls.Add(Label102)
        Me.Controls.Add(Label101)
        Me.Controls.Add(PictureBox18)
        Me.Controls.Add(Label100)
        Me.Controls.Add(Label99)
        Me.Controls.Add(Label97)
        Me.Controls.Add(BaudrateCorr)
        Me.Controls.Add(Label96)
        Me.Controls.Add(PoleDis)
        Me.Controls.Add(Sniffer)
        Me.Controls.Add(busmaster)
        Me.Controls.Add(BaseLog)
        Me.Controls.Add(Label91)
        Me.Controls.Add(Voltage0)
        Me.Controls.Add(Voltage00)
        Me.Controls.Add(Label92)
        Me.Controls.Add(Label90)
        Me.Controls.Add(Label89)
        Me.Controls.Add(Label87)
        Me.Controls.Add(ImotCal)
        Me.Controls.Add(Label83)
        Me.Controls.Add(JLog1Tx)
        Me.Controls.Add(Label21)
        Me.Controls.Add(Alinetype)
        Me.Controls.Add(COMused)
        Me.Controls.Add(subdevused)
        Me.Controls.Add(rpmsensorused)
        Me.Controls.Add(tempsensorsused)
        Me.Controls.Add(Alarmsused)
        Me.Controls.Add(warning19k2)
        Me.Controls.Add(MPXrpmM)
        Me.Controls.Add(Label81)
        Me.Controls.Add(MPXPWM)
        Me.Controls.Add(Label82)
        Me.Controls.Add(MPXTHR)
        Me.Controls.Add(Label80)
        Me.Controls.Add(Label75)
        Me.Controls.Add(MPXt5)
        Me.Controls.Add(Label76)
        Me.Controls.Add(MPXt4)
        Me.Controls.Add(Label77)
        Me.Controls.Add(MPXt3)
        Me.Controls.Add(Label78)
        Me.Controls.Add(MPXt2)
        Me.Controls.Add(MPXt1)
        Me.Controls.Add(Label79)
        Me.Controls.Add(PictureBox4)
        Me.Controls.Add(Label74)
        Me.Controls.Add(Panel17)
        Me.Controls.Add(FTDIbaudrate)
        Me.Controls.Add(Panel16)
        Me.Controls.Add(PictureBox3)
        Me.Controls.Add(Label73)
        Me.Controls.Add(Panel13)
        Me.Controls.Add(Panel12)
        Me.Controls.Add(Label72)
        Me.Controls.Add(MPXerpm)
        Me.Controls.Add(Label67)
        Me.Controls.Add(MPXibec)
        Me.Controls.Add(Label68)
        Me.Controls.Add(MPXubec)
        Me.Controls.Add(Label69)
        Me.Controls.Add(MPXcapa)
        Me.Controls.Add(Label70)
        Me.Controls.Add(MPXtpa)
        Me.Controls.Add(Label65)
        Me.Controls.Add(MPXrpmu)
        Me.Controls.Add(Label66)
        Me.Controls.Add(MPXimot)
        Me.Controls.Add(Label64)
        Me.Controls.Add(MPXubat)
        Me.Controls.Add(Label62)
        Me.Controls.Add(Panel11)
        Me.Controls.Add(Panel10)
        Me.Controls.Add(Label60)
        Me.Controls.Add(Label53)
        Me.Controls.Add(Label52)
        Me.Controls.Add(PictureBox2)
        Me.Controls.Add(extRPMaffecting)
    End Sub

End Class
