Partial Class JLCII
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JLCII))

        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Location = New System.Drawing.Point(959, 177)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(90, 1)
        Me.Panel12.TabIndex = 188
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Black
        Me.Panel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel14.Location = New System.Drawing.Point(58, 14)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1, 10)
        Me.Panel14.TabIndex = 189
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Black
        Me.Panel15.Location = New System.Drawing.Point(-1, 14)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(60, 1)
        Me.Panel15.TabIndex = 190
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Black
        Me.Panel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel13.Location = New System.Drawing.Point(1049, 177)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 25)
        Me.Panel13.TabIndex = 187
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Red
        Me.Label73.Location = New System.Drawing.Point(970, 346)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(20, 9)
        Me.Label73.TabIndex = 210
        Me.Label73.Text = "Dip"
        '
        'FTDIbaudrate
        '
        Me.FTDIbaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FTDIbaudrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FTDIbaudrate.FormattingEnabled = True
        Me.FTDIbaudrate.Items.AddRange(New Object() {"19200", "38400", "57600", "115200"})
        Me.FTDIbaudrate.Location = New System.Drawing.Point(1022, 142)
        Me.FTDIbaudrate.Name = "FTDIbaudrate"
        Me.FTDIbaudrate.Size = New System.Drawing.Size(55, 20)
        Me.FTDIbaudrate.TabIndex = 212
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Black
        Me.Panel16.Location = New System.Drawing.Point(959, 167)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(90, 1)
        Me.Panel16.TabIndex = 190
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Black
        Me.Panel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel17.Location = New System.Drawing.Point(1049, 163)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1, 5)
        Me.Panel17.TabIndex = 189
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(1020, 129)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(42, 12)
        Me.Label74.TabIndex = 213
        Me.Label74.Text = "Baudrate"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(416, 157)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(339, 265)
        Me.PictureBox5.TabIndex = 216
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(757, 241)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(36, 26)
        Me.PictureBox4.TabIndex = 215
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(1005, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(108, 36)
        Me.PictureBox3.TabIndex = 211
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(513, 325)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(208, 78)
        Me.PictureBox2.TabIndex = 185
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 38)
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        '
        'EN
        '
        Me.EN.Image = CType(resources.GetObject("EN.Image"), System.Drawing.Image)
        Me.EN.Location = New System.Drawing.Point(106, 20)
        Me.EN.Name = "EN"
        Me.EN.Size = New System.Drawing.Size(25, 22)
        Me.EN.TabIndex = 19
        Me.EN.UseVisualStyleBackColor = True
        '
        'DE
        '
        Me.DE.Image = CType(resources.GetObject("DE.Image"), System.Drawing.Image)
        Me.DE.Location = New System.Drawing.Point(80, 20)
        Me.DE.Name = "DE"
        Me.DE.Size = New System.Drawing.Size(25, 22)
        Me.DE.TabIndex = 18
        Me.DE.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Label75.Location = New System.Drawing.Point(1045, 319)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(13, 9)
        Me.Label75.TabIndex = 226
        Me.Label75.Text = "t2"
        '
        'MPXt5
        '
        Me.MPXt5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXt5.FormattingEnabled = True
        Me.MPXt5.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt5.Location = New System.Drawing.Point(1073, 378)
        Me.MPXt5.MaxDropDownItems = 23
        Me.MPXt5.Name = "MPXt5"
        Me.MPXt5.Size = New System.Drawing.Size(39, 21)
        Me.MPXt5.TabIndex = 224
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(1045, 381)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(22, 18)
        Me.Label76.TabIndex = 225
        Me.Label76.Text = "Pwr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "int"
        '
        'MPXt4
        '
        Me.MPXt4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXt4.FormattingEnabled = True
        Me.MPXt4.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt4.Location = New System.Drawing.Point(1073, 356)
        Me.MPXt4.MaxDropDownItems = 23
        Me.MPXt4.Name = "MPXt4"
        Me.MPXt4.Size = New System.Drawing.Size(39, 21)
        Me.MPXt4.TabIndex = 222
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Red
        Me.Label77.Location = New System.Drawing.Point(1045, 363)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(13, 9)
        Me.Label77.TabIndex = 223
        Me.Label77.Text = "t4"
        '
        'MPXt3
        '
        Me.MPXt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXt3.FormattingEnabled = True
        Me.MPXt3.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt3.Location = New System.Drawing.Point(1073, 334)
        Me.MPXt3.MaxDropDownItems = 23
        Me.MPXt3.Name = "MPXt3"
        Me.MPXt3.Size = New System.Drawing.Size(39, 21)
        Me.MPXt3.TabIndex = 220
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(1045, 341)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(13, 9)
        Me.Label78.TabIndex = 221
        Me.Label78.Text = "t3"
        '
        'MPXt2
        '
        Me.MPXt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXt2.FormattingEnabled = True
        Me.MPXt2.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt2.Location = New System.Drawing.Point(1073, 312)
        Me.MPXt2.MaxDropDownItems = 23
        Me.MPXt2.Name = "MPXt2"
        Me.MPXt2.Size = New System.Drawing.Size(39, 21)
        Me.MPXt2.TabIndex = 219
        '
        'MPXt1
        '
        Me.MPXt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXt1.FormattingEnabled = True
        Me.MPXt1.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXt1.Location = New System.Drawing.Point(1073, 290)
        Me.MPXt1.MaxDropDownItems = 23
        Me.MPXt1.Name = "MPXt1"
        Me.MPXt1.Size = New System.Drawing.Size(39, 21)
        Me.MPXt1.TabIndex = 217
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Red
        Me.Label79.Location = New System.Drawing.Point(1040, 297)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(35, 18)
        Me.Label79.TabIndex = 218
        Me.Label79.Text = "t1/Vext" & Global.Microsoft.VisualBasic.ChrW(10) & "speed"
        '
        'MPXTHR
        '
        Me.MPXTHR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXTHR.FormattingEnabled = True
        Me.MPXTHR.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXTHR.Location = New System.Drawing.Point(998, 378)
        Me.MPXTHR.MaxDropDownItems = 23
        Me.MPXTHR.Name = "MPXTHR"
        Me.MPXTHR.Size = New System.Drawing.Size(39, 21)
        Me.MPXTHR.TabIndex = 229
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(970, 385)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(25, 9)
        Me.Label80.TabIndex = 230
        Me.Label80.Text = "THR"
        '
        'MPXrpmM
        '
        Me.MPXrpmM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXrpmM.FormattingEnabled = True
        Me.MPXrpmM.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXrpmM.Location = New System.Drawing.Point(1073, 246)
        Me.MPXrpmM.MaxDropDownItems = 23
        Me.MPXrpmM.Name = "MPXrpmM"
        Me.MPXrpmM.Size = New System.Drawing.Size(39, 21)
        Me.MPXrpmM.TabIndex = 233
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(1045, 253)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 9)
        Me.Label81.TabIndex = 234
        Me.Label81.Text = "rpmM"
        '
        'MPXPWM
        '
        Me.MPXPWM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MPXPWM.FormattingEnabled = True
        Me.MPXPWM.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MPXPWM.Location = New System.Drawing.Point(1073, 224)
        Me.MPXPWM.MaxDropDownItems = 23
        Me.MPXPWM.Name = "MPXPWM"
        Me.MPXPWM.Size = New System.Drawing.Size(39, 21)
        Me.MPXPWM.TabIndex = 231
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(1045, 231)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 9)
        Me.Label82.TabIndex = 232
        Me.Label82.Text = "PWM"
        '
        'warning19k2
        '
        Me.warning19k2.BackColor = System.Drawing.Color.LightGray
        Me.warning19k2.Location = New System.Drawing.Point(1001, 142)
        Me.warning19k2.Name = "warning19k2"
        Me.warning19k2.Size = New System.Drawing.Size(20, 20)
        Me.warning19k2.TabIndex = 235
        Me.warning19k2.UseVisualStyleBackColor = False
        '
        'Alarmsused
        '
        Me.Alarmsused.BackColor = System.Drawing.Color.LightGray
        Me.Alarmsused.Location = New System.Drawing.Point(735, 126)
        Me.Alarmsused.Name = "Alarmsused"
        Me.Alarmsused.Size = New System.Drawing.Size(20, 20)
        Me.Alarmsused.TabIndex = 236
        Me.Alarmsused.UseVisualStyleBackColor = False
        '
        'tempsensorsused
        '
        Me.tempsensorsused.BackColor = System.Drawing.Color.LightGray
        Me.tempsensorsused.Location = New System.Drawing.Point(735, 162)
        Me.tempsensorsused.Name = "tempsensorsused"
        Me.tempsensorsused.Size = New System.Drawing.Size(20, 20)
        Me.tempsensorsused.TabIndex = 237
        Me.tempsensorsused.UseVisualStyleBackColor = False
        '
        'rpmsensorused
        '
        Me.rpmsensorused.BackColor = System.Drawing.Color.LightGray
        Me.rpmsensorused.Location = New System.Drawing.Point(735, 199)
        Me.rpmsensorused.Name = "rpmsensorused"
        Me.rpmsensorused.Size = New System.Drawing.Size(20, 20)
        Me.rpmsensorused.TabIndex = 238
        Me.rpmsensorused.UseVisualStyleBackColor = False
        '
        'subdevused
        '
        Me.subdevused.BackColor = System.Drawing.Color.LightGray
        Me.subdevused.Location = New System.Drawing.Point(850, 127)
        Me.subdevused.Name = "subdevused"
        Me.subdevused.Size = New System.Drawing.Size(20, 20)
        Me.subdevused.TabIndex = 239
        Me.subdevused.UseVisualStyleBackColor = False
        '
        'COMused
        '
        Me.COMused.BackColor = System.Drawing.Color.LightGray
        Me.COMused.Location = New System.Drawing.Point(850, 163)
        Me.COMused.Name = "COMused"
        Me.COMused.Size = New System.Drawing.Size(20, 20)
        Me.COMused.TabIndex = 240
        Me.COMused.UseVisualStyleBackColor = False
        '
        'Alinetype
        '
        Me.Alinetype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Alinetype.FormattingEnabled = True
        Me.Alinetype.Items.AddRange(New Object() {"switch", "intval", "flash", "Morse"})
        Me.Alinetype.Location = New System.Drawing.Point(790, 126)
        Me.Alinetype.MaxDropDownItems = 23
        Me.Alinetype.Name = "Alinetype"
        Me.Alinetype.Size = New System.Drawing.Size(54, 21)
        Me.Alinetype.TabIndex = 242
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(792, 113)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 12)
        Me.Label21.TabIndex = 243
        Me.Label21.Text = "L1:Sigtype"
        '
        'jlogselector
        '
        Me.jlogselector.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.jlogselector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jlogselector.FormattingEnabled = True
        Me.jlogselector.Items.AddRange(New Object() {"-none selected-", "JLog2 4.0.0 JIVE *base*", "JLog2.5 JIVE *base*", "JLog2.5 KOSMIK *base*", "JLog2.5 Graupner/SJ BLC+T *base*", "JLog2 4.0.0 JIVE JETI-EX /pw", "JLog2.5 JIVE JETI-EX /pw", "JLog2.5 KOSMIK JETI-EX /pw", "JLog2.5 Graupner/SJ BLC+T JETI-EX /pw", "JLog2 4.0.0 JIVE HoTTv4", "JLog2.5 JIVE HoTTv4", "JLog2.5 KOSMIK HoTTv4", "JLog2.5 Graupner/SJ BLC+T HoTTv4", "JLog2 4.0.0 JIVE Futaba(S.BUS2)", "JLog2.5 JIVE Futaba(S.BUS2)", "JLog2.5 KOSMIK Futaba(S.BUS2)", "JLog2.5 Graupner/SJ BLC+T Futaba(S.BUS2)", "JLog2 4.0.0 JIVE HiTec", "JLog2.5 JIVE HiTec", "JLog2.5 KOSMIK HiTec", "JLog2.5 Graupner/SJ BLC+T HiTec", "JLog2 4.0.0 JIVE SPEKTRUM", "JLog2.5 JIVE SPEKTRUM", "JLog2.5 KOSMIK SPEKTRUM", "JLog2.5 Graupner/SJ BLC+T SPEKTRUM", "JLog2 4.0.0 JIVE JR,MPX,JETIv1,Unidisplay", "JLog2.5 JIVE JR,MPX,JETIv1,Unidisplay", "JLog2.5 KOSMIK JR,MPX,JETIv1,Unidisplay", "JLog2.5 Graupner/SJ BLC+T JR,MPX,JETIv1,Unidisplay", "JLog2 4.0.0 Castle Creations JETI-EX /pw", "JLog2 4.0.0 Castle Creations HoTTv4", "JLog2 4.0.0 Castle Creations Futaba(S.BUS2)", "JLog2 4.0.0 Castle Creations HiTec", "JLog2 4.0.0 Castle Creations SPEKTRUM", "JLog2 4.0.0 Castle Creations JR,MPX,JETIv1,Unidisplay", "JLog2 4.0.0 C200 current sensor HoTTv4", "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)"})
        Me.jlogselector.Location = New System.Drawing.Point(188, 63)
        Me.jlogselector.MaxDropDownItems = 13
        Me.jlogselector.Name = "jlogselector"
        Me.jlogselector.Size = New System.Drawing.Size(239, 21)
        Me.jlogselector.TabIndex = 244
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(509, 296)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(216, 87)
        Me.PictureBox6.TabIndex = 247
        Me.PictureBox6.TabStop = False
        '
        'JLog1Tx
        '
        Me.JLog1Tx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.JLog1Tx.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JLog1Tx.ForeColor = System.Drawing.Color.Navy
        Me.JLog1Tx.Location = New System.Drawing.Point(753, 348)
        Me.JLog1Tx.Name = "JLog1Tx"
        Me.JLog1Tx.ReadOnly = True
        Me.JLog1Tx.Size = New System.Drawing.Size(158, 30)
        Me.JLog1Tx.TabIndex = 248
        Me.JLog1Tx.TabStop = False
        Me.JLog1Tx.Text = "Tx"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Gray
        Me.Label83.Location = New System.Drawing.Point(338, 236)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(80, 12)
        Me.Label83.TabIndex = 249
        Me.Label83.Text = "<-------Flags------->"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(302, 230)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(449, 172)
        Me.PictureBox7.TabIndex = 250
        Me.PictureBox7.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(602, 120)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 29)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 150.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkGray
        Me.Label32.Location = New System.Drawing.Point(697, 105)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(207, 226)
        Me.Label32.TabIndex = 251
        Me.Label32.Text = "?"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(720, 141)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(125, 147)
        Me.PictureBox8.TabIndex = 252
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(846, 55)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(142, 233)
        Me.PictureBox9.TabIndex = 253
        Me.PictureBox9.TabStop = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.DarkGray
        Me.Label86.Location = New System.Drawing.Point(561, 311)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(467, 50)
        Me.Label86.TabIndex = 258
        Me.Label86.Text = "CONFIG.txt einlesen oder JLog-Typ wählen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "read-in of CONFIG.txt or select a JLog type"
        '
        'ImotCal
        '
        Me.ImotCal.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ImotCal.ForeColor = System.Drawing.Color.Red
        Me.ImotCal.Location = New System.Drawing.Point(179, 233)
        Me.ImotCal.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
        Me.ImotCal.Minimum = New Decimal(New Integer() {63, 0, 0, -2147483648})
        Me.ImotCal.Name = "ImotCal"
        Me.ImotCal.ReadOnly = True
        Me.ImotCal.Size = New System.Drawing.Size(41, 20)
        Me.ImotCal.TabIndex = 259
        Me.ImotCal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Red
        Me.Label87.Location = New System.Drawing.Point(128, 240)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(50, 12)
        Me.Label87.TabIndex = 260
        Me.Label87.Text = "Imot Shunt"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Red
        Me.Label88.Location = New System.Drawing.Point(219, 235)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(16, 13)
        Me.Label88.TabIndex = 261
        Me.Label88.Text = "%"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Red
        Me.Label89.Location = New System.Drawing.Point(1045, 385)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(13, 9)
        Me.Label89.TabIndex = 262
        Me.Label89.Text = "t5"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Purple
        Me.Label90.Location = New System.Drawing.Point(575, 47)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(0, 13)
        Me.Label90.TabIndex = 263
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(389, 0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(368, 148)
        Me.PictureBox12.TabIndex = 264
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(552, 162)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(67, 12)
        Me.Label91.TabIndex = 265
        Me.Label91.Tag = "z"
        Me.Label91.Text = "V voltage V/10"
        '
        'Voltage0
        '
        Me.Voltage0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Voltage0.Location = New System.Drawing.Point(548, 175)
        Me.Voltage0.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Voltage0.Name = "Voltage0"
        Me.Voltage0.ReadOnly = True
        Me.Voltage0.Size = New System.Drawing.Size(35, 20)
        Me.Voltage0.TabIndex = 266
        Me.Voltage0.Tag = "z"
        Me.Voltage0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Voltage00
        '
        Me.Voltage00.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Voltage00.Location = New System.Drawing.Point(589, 175)
        Me.Voltage00.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Voltage00.Name = "Voltage00"
        Me.Voltage00.ReadOnly = True
        Me.Voltage00.Size = New System.Drawing.Size(30, 20)
        Me.Voltage00.TabIndex = 267
        Me.Voltage00.Tag = "z"
        Me.Voltage00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(578, 169)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(20, 29)
        Me.Label92.TabIndex = 268
        Me.Label92.Text = "."
        '
        'BaseLog
        '
        Me.BaseLog.AutoSize = True
        Me.BaseLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BaseLog.ForeColor = System.Drawing.Color.Red
        Me.BaseLog.Location = New System.Drawing.Point(441, 25)
        Me.BaseLog.Name = "BaseLog"
        Me.BaseLog.Size = New System.Drawing.Size(15, 14)
        Me.BaseLog.TabIndex = 269
        Me.BaseLog.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(440, 37)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(48, 12)
        Me.Label93.TabIndex = 270
        Me.Label93.Text = "record Log"
        '
        'busmaster
        '
        Me.busmaster.BackColor = System.Drawing.Color.Red
        Me.busmaster.ForeColor = System.Drawing.Color.White
        Me.busmaster.Location = New System.Drawing.Point(1013, 181)
        Me.busmaster.Name = "busmaster"
        Me.busmaster.Size = New System.Drawing.Size(72, 26)
        Me.busmaster.TabIndex = 271
        Me.busmaster.Text = "busmaster"
        Me.busmaster.UseVisualStyleBackColor = False
        '
        'Sniffer
        '
        Me.Sniffer.BackColor = System.Drawing.Color.Yellow
        Me.Sniffer.ForeColor = System.Drawing.Color.Black
        Me.Sniffer.Location = New System.Drawing.Point(1013, 180)
        Me.Sniffer.Name = "Sniffer"
        Me.Sniffer.Size = New System.Drawing.Size(72, 26)
        Me.Sniffer.TabIndex = 272
        Me.Sniffer.Text = "Sniffer"
        Me.Sniffer.UseVisualStyleBackColor = False
        '
        'PoleDis
        '
        Me.PoleDis.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PoleDis.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PoleDis.ForeColor = System.Drawing.Color.Navy
        Me.PoleDis.Location = New System.Drawing.Point(179, 160)
        Me.PoleDis.Name = "PoleDis"
        Me.PoleDis.ReadOnly = True
        Me.PoleDis.Size = New System.Drawing.Size(20, 21)
        Me.PoleDis.TabIndex = 273
        Me.PoleDis.TabStop = False
        Me.PoleDis.Text = ""
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(198, 169)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(65, 12)
        Me.Label94.TabIndex = 274
        Me.Label94.Text = "Pole# selected"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(0,0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(100,23)
        Me.Label95.TabIndex = 363
        '
        'BaudrateCorr
        '
        Me.BaudrateCorr.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BaudrateCorr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.BaudrateCorr.Location = New System.Drawing.Point(179, 197)
        Me.BaudrateCorr.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.BaudrateCorr.Minimum = New Decimal(New Integer() {7, 0, 0, -2147483648})
        Me.BaudrateCorr.Name = "BaudrateCorr"
        Me.BaudrateCorr.ReadOnly = True
        Me.BaudrateCorr.Size = New System.Drawing.Size(41, 20)
        Me.BaudrateCorr.TabIndex = 276
        Me.BaudrateCorr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label96.Location = New System.Drawing.Point(91, 204)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(87, 12)
        Me.Label96.TabIndex = 277
        Me.Label96.Text = "Baudrate Correction"
        '
        'Tselect
        '
        Me.Tselect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.Tselect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tselect.FormattingEnabled = True
        Me.Tselect.Items.AddRange(New Object() {"JLog1", "JLog2", "[CMT]", "[DEV]"})
        Me.Tselect.Location = New System.Drawing.Point(145, 21)
        Me.Tselect.MaxDropDownItems = 23
        Me.Tselect.Name = "Tselect"
        Me.Tselect.Size = New System.Drawing.Size(61, 21)
        Me.Tselect.TabIndex = 278
        '
        'V1select
        '
        Me.V1select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.V1select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.V1select.FormattingEnabled = True
        Me.V1select.Items.AddRange(New Object() {"2.4 ... 2.6[n]", "2.7[1], 2.8", "2.81, 2.82"})
        Me.V1select.Location = New System.Drawing.Point(206, 21)
        Me.V1select.MaxDropDownItems = 23
        Me.V1select.Name = "V1select"
        Me.V1select.Size = New System.Drawing.Size(81, 21)
        Me.V1select.TabIndex = 279
        '
        'V2select
        '
        Me.V2select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.V2select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.V2select.FormattingEnabled = True
        Me.V2select.Items.AddRange(New Object() {"3.1", "3.2, 3.2.1", "3.2.2"})
        Me.V2select.Location = New System.Drawing.Point(206, 21)
        Me.V2select.MaxDropDownItems = 23
        Me.V2select.Name = "V2select"
        Me.V2select.Size = New System.Drawing.Size(81, 21)
        Me.V2select.TabIndex = 280
        '
        'JLog2select
        '
        Me.JLog2select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JLog2select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JLog2select.FormattingEnabled = True
        Me.JLog2select.Items.AddRange(New Object() {"none selected", "--------------------", "JLog2 4.0.0 JIVE JETI-EX /pw", "JLog2 4.0.0 Castle Creations JETI-EX /pw", "JLog2 4.0.0 JIVE HoTTv4", "JLog2 4.0.0 Castle Creations HoTTv4", "JLog2 4.0.0 JIVE Futaba(S.BUS2)", "JLog2 4.0.0 Castle Creations Futaba(S.BUS2)", "JLog2 4.0.0 JIVE HiTec", "JLog2 4.0.0 Castle Creations HiTec", "JLog2 4.0.0 JIVE SPEKTRUM", "JLog2 4.0.0 Castle Creations SPEKTRUM", "JLog2 4.0.0 JIVE JR,MPX,JETIv1,Unidisplay", "JLog2 4.0.0 Castle Creations JR,MPX,JETIv1,Unidisplay", "JLog2 4.0.0 C200 current sensor HoTTv4", "JLog2 4.0.0 C200 current sensor Futaba(S.BUS2)", "--------------------", "JLog2.5 JIVE JETI-EX /pw", "JLog2.5 Castle Creations JETI-EX /pw", "JLog2.5 KOSMIK JETI-EX /pw", "JLog2.5 Graupner/SJ BLC+T JETI-EX /pw", "JLog2.5 JIVE HoTTv4", "JLog2.5 Castle Creations HoTTv4", "JLog2.5 KOSMIK HoTTv4", "JLog2.5 Graupner/SJ BLC+T HoTTv4", "JLog2.5 JIVE Futaba(S.BUS2)", "JLog2.5 Castle Creations Futaba(S.BUS2)", "JLog2.5 KOSMIK Futaba(S.BUS2)", "JLog2.5 Graupner/SJ BLC+T Futaba(S.BUS2)", "JLog2.5 JIVE HiTec", "JLog2.5 Castle Creations HiTec", "JLog2.5 KOSMIK HiTec", "JLog2.5 Graupner/SJ BLC+T HiTec", "JLog2.5 JIVE SPEKTRUM", "JLog2.5 Castle Creations SPEKTRUM", "JLog2.5 KOSMIK SPEKTRUM", "JLog2.5 Graupner/SJ BLC+T SPEKTRUM", "JLog2.5 JIVE JR,MPX,JETIv1,Unidisplay", "JLog2.5 Castle Creations JR,MPX,JETIv1,Unidisplay", "JLog2.5 KOSMIK JR,MPX,JETIv1,Unidisplay", "JLog2.5 Graupner/SJ BLC+T JR,MPX,JETIv1,Unidisplay"})
        Me.JLog2select.Location = New System.Drawing.Point(146, 21)
        Me.JLog2select.MaxDropDownItems = 13
        Me.JLog2select.Name = "JLog2select"
        Me.JLog2select.Size = New System.Drawing.Size(290, 21)
        Me.JLog2select.TabIndex = 281
        '
        'Sdescriptor
        '
        Me.Sdescriptor.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Sdescriptor.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sdescriptor.Location = New System.Drawing.Point(145, 44)
        Me.Sdescriptor.Multiline = True
        Me.Sdescriptor.Name = "Sdescriptor"
        Me.Sdescriptor.ReadOnly = True
        Me.Sdescriptor.Size = New System.Drawing.Size(291, 33)
        Me.Sdescriptor.TabIndex = 283
        Me.Sdescriptor.TabStop = False
        '
        'JLog20select
        '
        Me.JLog20select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.JLog20select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JLog20select.FormattingEnabled = True
        Me.JLog20select.Items.AddRange(New Object() {"      ----", "V (V4T0)"})
        Me.JLog20select.Location = New System.Drawing.Point(287, 21)
        Me.JLog20select.MaxDropDownItems = 23
        Me.JLog20select.Name = "JLog20select"
        Me.JLog20select.Size = New System.Drawing.Size(149, 21)
        Me.JLog20select.TabIndex = 284
        '
        'V20select
        '
        Me.V20select.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.V20select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.V20select.FormattingEnabled = True
        Me.V20select.Items.AddRange(New Object() {"3.2.2"})
        Me.V20select.Location = New System.Drawing.Point(206, 21)
        Me.V20select.MaxDropDownItems = 23
        Me.V20select.Name = "V20select"
        Me.V20select.Size = New System.Drawing.Size(81, 21)
        Me.V20select.TabIndex = 285
        '
        'ExtTempSensors_reduced
        '
        Me.ExtTempSensors_reduced.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExtTempSensors_reduced.FormattingEnabled = True
        Me.ExtTempSensors_reduced.Items.AddRange(New Object() {"none", "digital"})
        Me.ExtTempSensors_reduced.Location = New System.Drawing.Point(756, 163)
        Me.ExtTempSensors_reduced.MaxDropDownItems = 23
        Me.ExtTempSensors_reduced.Name = "ExtTempSensors_reduced"
        Me.ExtTempSensors_reduced.Size = New System.Drawing.Size(88, 21)
        Me.ExtTempSensors_reduced.TabIndex = 286
        '
        'Telemetry_reduced
        '
        Me.Telemetry_reduced.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Telemetry_reduced.FormattingEnabled = True
        Me.Telemetry_reduced.Items.AddRange(New Object() {"-", "OF livestream", "HoTTv4"})
        Me.Telemetry_reduced.Location = New System.Drawing.Point(871, 162)
        Me.Telemetry_reduced.MaxDropDownItems = 23
        Me.Telemetry_reduced.Name = "Telemetry_reduced"
        Me.Telemetry_reduced.Size = New System.Drawing.Size(88, 21)
        Me.Telemetry_reduced.TabIndex = 287
        '
        'Telemetry_reduced_CC
        '
        Me.Telemetry_reduced_CC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Telemetry_reduced_CC.FormattingEnabled = True
        Me.Telemetry_reduced_CC.Items.AddRange(New Object() {"-", "OF livestream", "HoTTv4"})
        Me.Telemetry_reduced_CC.Location = New System.Drawing.Point(871, 162)
        Me.Telemetry_reduced_CC.MaxDropDownItems = 23
        Me.Telemetry_reduced_CC.Name = "Telemetry_reduced_CC"
        Me.Telemetry_reduced_CC.Size = New System.Drawing.Size(88, 21)
        Me.Telemetry_reduced_CC.TabIndex = 387
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(193, 248)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(562, 175)
        Me.PictureBox13.TabIndex = 288
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(193, 254)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(562, 169)
        Me.PictureBox14.TabIndex = 289
        Me.PictureBox14.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1140, 425)
        Me.WebBrowser1.TabIndex = 291
        Me.WebBrowser1.Url = New System.Uri("http://downloads.example/download-jlog2-5", System.UriKind.Absolute)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Purple
        Me.Label31.Location = New System.Drawing.Point(17, 71)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 12)
        Me.Label31.TabIndex = 292
        Me.Label31.Text = "Download"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(502, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(157, 16)
        Me.Label97.TabIndex = 293
        Me.Label97.Text = "zurück zu/back to JLC"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(1140, 424)
        Me.WebBrowser2.TabIndex = 295
        Me.WebBrowser2.Url = New System.Uri("http://www.dealer.example", System.UriKind.Absolute)
        '
        'WebBrowser22
        '
        Me.WebBrowser22.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser22.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser22.Name = "WebBrowser22"
        Me.WebBrowser22.Size = New System.Drawing.Size(1140, 424)
        Me.WebBrowser22.TabIndex = 295
        Me.WebBrowser22.Url = New System.Uri("http://www.partner.example", System.UriKind.Absolute)
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(1140, 423)
        Me.WebBrowser3.TabIndex = 296
        Me.WebBrowser3.Url = New System.Uri("http://downloads.example/jlog2-en/faq/connections", System.UriKind.Absolute)
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Olive
        Me.Label99.Location = New System.Drawing.Point(540, 305)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(155, 15)
        Me.Label99.TabIndex = 297
        Me.Label99.Text = "Anschlußweise / Wiring"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Red
        Me.Label100.Location = New System.Drawing.Point(480, 308)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(32, 36)
        Me.Label100.TabIndex = 298
        Me.Label100.Text = "   --->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   --->"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(330, 249)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(425, 174)
        Me.PictureBox15.TabIndex = 299
        Me.PictureBox15.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(735, 60)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(45, 42)
        Me.PictureBox18.TabIndex = 302
        Me.PictureBox18.TabStop = False
        Me.PictureBox18.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Red
        Me.Label101.Location = New System.Drawing.Point(437, 65)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(146, 12)
        Me.Label101.TabIndex = 303
        Me.Label101.Text = "Pulse line: Cut the red wire!"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        '
    End Sub

End Class
