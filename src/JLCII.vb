<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-generated part of the JLCII form. It declares the control fields first, then the
    ''' mode constants, then the state the form keeps between events.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the class attach to these controls'
    ''' events, and assigning a new instance moves those handlers to it. Each field stays Nothing
    ''' until InitializeComponent creates it.
    ''' </summary>
    Friend WithEvents AdapterNeeded As System.Windows.Forms.Button
    Friend WithEvents SBUSregister As System.Windows.Forms.Button
    Friend WithEvents JETIEXconf As System.Windows.Forms.ComboBox
    Friend WithEvents Labeljetiexconf As System.Windows.Forms.Label
    Friend WithEvents LabelSBUSregister As System.Windows.Forms.Label
    Friend WithEvents JETIexTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents AdaptorBox As System.Windows.Forms.PictureBox
    Friend WithEvents VoltageBox As System.Windows.Forms.PictureBox
    Friend WithEvents Expert2 As System.Windows.Forms.Button
    Friend WithEvents Standard2 As System.Windows.Forms.Button
    Friend WithEvents mAhPreWarnButton As System.Windows.Forms.Button
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents UDwiring As System.Windows.Forms.Button

    ''' <summary>
    ''' With no As clause, each constant takes the type of its literal, which here is Integer.
    ''' </summary>
    Const M322 = 0
    Const M322V = 1
    Const M322BID = 2
    Const M322B = 3
    Const M322BV = 4
    Const M322A = 5
    ''' <summary>
    ''' Value 7 is declared ahead of value 6. Only the numbers count, not the order of the lines, so
    ''' keep values unique rather than renumbering by position.
    ''' </summary>
    Const M322AP2 = 7
    Const M322AV = 6
    ''' <summary>
    ''' The first group fills 0 through 8 with no gaps: 0 to 5, then 7, 6 and 8.
    ''' </summary>
    Const M322AVP1 = 8

    ''' <summary>
    ''' This group starts at 100, which leaves 9 to 99 free, so the first group can grow without
    ''' colliding with it.
    ''' </summary>
    Const MD322 = 100
    Const MD322V = 101

    ''' <summary>
    ''' 254 and 255 are the two highest byte values and stay clear of the other groups. No two
    ''' constants here share a number, and a new one should not reuse any of them, or the two could
    ''' not be told apart.
    ''' </summary>
    Const JBTL = 254
    Const SDmeas = 255
    ''' <summary>
    ''' In this statement each As clause types every name listed since the previous As. Moving a
    ''' name past a comma next to an As clause silently changes its type.
    ''' </summary>
    Private tpinion, tgear As Integer, confline As String, rememberedftdispeed As Integer, exttempsensors_last, lastjlog2 As String
    ''' <summary>
    ''' Unlike the statement above, each name here carries its own As clause, so its type does not
    ''' depend on its neighbours.
    ''' </summary>
    Private lastCOM As String
    Private savedJLog2 As String

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if disposing the container
        ' throws.
        Try
            ' When disposing is False, managed components are left alone. The Nothing check covers
            ' a form disposed before InitializeComponent created the container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it.
                components.Dispose()
            End If
        Finally
            ' The base Form releases its window handle and its child controls here. It must run
            ' last, after the container is cleaned up.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Creates every control, lays out those that no later part places, then hands on to
    ''' InitializeComponentPart2 to Part5, which place the rest; Part5 ends the layout.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AdapterNeeded = New System.Windows.Forms.Button()
        Me.SBUSregister = New System.Windows.Forms.Button()
        Me.JETIEXconf = New System.Windows.Forms.ComboBox()
        Me.Labeljetiexconf = New System.Windows.Forms.Label()
        Me.LabelSBUSregister = New System.Windows.Forms.Label()
        Me.JETIexTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.AdaptorBox = New System.Windows.Forms.PictureBox()
        Me.VoltageBox = New System.Windows.Forms.PictureBox()
        Me.Expert2 = New System.Windows.Forms.Button()
        Me.Standard2 = New System.Windows.Forms.Button()
        Me.mAhPreWarnButton = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.UDwiring = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Maingear = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Poles = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LOGmode = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SYSmode = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Baudrate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SaveCFG = New System.Windows.Forms.SaveFileDialog()
        Me.Pinion = New System.Windows.Forms.NumericUpDown()
        Me.Reset = New System.Windows.Forms.CheckBox()
        Me.line = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LogStop = New System.Windows.Forms.CheckBox()
        Me.ReadFile = New System.Windows.Forms.Button()
        Me.Generate = New System.Windows.Forms.Button()
        Me.DE = New System.Windows.Forms.Button()
        Me.EN = New System.Windows.Forms.Button()
        Me.DEbutton = New System.Windows.Forms.RadioButton()
        Me.ENbutton = New System.Windows.Forms.RadioButton()
        Me.ReadCFG = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HPW = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.R1 = New System.Windows.Forms.NumericUpDown()
        Me.R01 = New System.Windows.Forms.NumericUpDown()
        Me.R001 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.HZR001 = New System.Windows.Forms.NumericUpDown()
        Me.HZR01 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gearbutton = New System.Windows.Forms.CheckBox()
        Me.ratiobutton = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SWversion = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CapaLimit = New System.Windows.Forms.NumericUpDown()
        Me.VolLimit0 = New System.Windows.Forms.NumericUpDown()
        Me.VolLimit1 = New System.Windows.Forms.NumericUpDown()
        Me.tempPAlimit = New System.Windows.Forms.NumericUpDown()
        Me.UbecDip = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ClearAlarms = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.ExtTemp1 = New System.Windows.Forms.NumericUpDown()
        Me.ET1gt = New System.Windows.Forms.CheckBox()
        Me.ET1lt = New System.Windows.Forms.CheckBox()
        Me.ET2lt = New System.Windows.Forms.CheckBox()
        Me.ET2gt = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ExtTemp2 = New System.Windows.Forms.NumericUpDown()
        Me.ET5lt = New System.Windows.Forms.CheckBox()
        Me.ET5gt = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ExtTemp5 = New System.Windows.Forms.NumericUpDown()
        Me.ET4lt = New System.Windows.Forms.CheckBox()
        Me.ET4gt = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ExtTemp4 = New System.Windows.Forms.NumericUpDown()
        Me.ET3lt = New System.Windows.Forms.CheckBox()
        Me.ET3gt = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ExtTemp3 = New System.Windows.Forms.NumericUpDown()
        Me.rpmPoles = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.rpmBL = New System.Windows.Forms.CheckBox()
        Me.rpmMot = New System.Windows.Forms.CheckBox()
        Me.rpmSENSOR = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ExtTempSensors = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.AlarmLines = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Telemetry = New System.Windows.Forms.ComboBox()
        Me.Telemetry_CC = New System.Windows.Forms.ComboBox()
        Me.Telemetry_Jbase = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.SubDevices = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.K43text = New System.Windows.Forms.RichTextBox()
        Me.K42text = New System.Windows.Forms.RichTextBox()
        Me.COMtext = New System.Windows.Forms.RichTextBox()
        Me.K41text = New System.Windows.Forms.RichTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.extRPMaffecting = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.MPXubat = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.MPXimot = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.MPXtpa = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.MPXrpmu = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.MPXerpm = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.MPXibec = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.MPXubec = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.MPXcapa = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.FTDIbaudrate = New System.Windows.Forms.ComboBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.MPXt5 = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.MPXt4 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.MPXt3 = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.MPXt2 = New System.Windows.Forms.ComboBox()
        Me.MPXt1 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.MPXTHR = New System.Windows.Forms.ComboBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.MPXrpmM = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.MPXPWM = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.warning19k2 = New System.Windows.Forms.Button()
        Me.Alarmsused = New System.Windows.Forms.Button()
        Me.tempsensorsused = New System.Windows.Forms.Button()
        Me.rpmsensorused = New System.Windows.Forms.Button()
        Me.subdevused = New System.Windows.Forms.Button()
        Me.COMused = New System.Windows.Forms.Button()
        Me.Alinetype = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.jlogselector = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.JLog1Tx = New System.Windows.Forms.RichTextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.ImotCal = New System.Windows.Forms.NumericUpDown()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Voltage0 = New System.Windows.Forms.NumericUpDown()
        Me.Voltage00 = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.BaseLog = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.busmaster = New System.Windows.Forms.Button()
        Me.Sniffer = New System.Windows.Forms.Button()
        Me.PoleDis = New System.Windows.Forms.RichTextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.BaudrateCorr = New System.Windows.Forms.NumericUpDown()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Tselect = New System.Windows.Forms.ComboBox()
        Me.V1select = New System.Windows.Forms.ComboBox()
        Me.V2select = New System.Windows.Forms.ComboBox()
        Me.JLog2select = New System.Windows.Forms.ComboBox()
        Me.Sdescriptor = New System.Windows.Forms.TextBox()
        Me.JLog20select = New System.Windows.Forms.ComboBox()
        Me.V20select = New System.Windows.Forms.ComboBox()
        Me.ExtTempSensors_reduced = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced_CC = New System.Windows.Forms.ComboBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser22 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.WebBrowser4 = New System.Windows.Forms.WebBrowser()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.WebBrowser5 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser6 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser7 = New System.Windows.Forms.WebBrowser()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.WebBrowser8 = New System.Windows.Forms.WebBrowser()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PitotBridge = New System.Windows.Forms.CheckBox()
        Me.Pitotlabel1 = New System.Windows.Forms.Label()
        Me.Pitotlabel2 = New System.Windows.Forms.Label()
        Me.PitotRange = New System.Windows.Forms.CheckBox()
        Me.PitotlabelRb = New System.Windows.Forms.Label()
        Me.PitotlabelRa = New System.Windows.Forms.Label()
        Me.Pitotlabel3 = New System.Windows.Forms.Label()
        Me.PitotSpeed = New System.Windows.Forms.TextBox()
        Me.telemetry_JTX = New System.Windows.Forms.ComboBox()
        Me.telemetry_JTX_CC = New System.Windows.Forms.ComboBox()
        Me.telemetry_JR = New System.Windows.Forms.ComboBox()
        Me.telemetry_JR_CC = New System.Windows.Forms.ComboBox()
        Me.BaudrateShow = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HoTTbutton = New System.Windows.Forms.Button()
        Me.telemetryHoTT = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced2 = New System.Windows.Forms.ComboBox()
        Me.Telemetry_reduced3 = New System.Windows.Forms.ComboBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.HVBEC = New System.Windows.Forms.ComboBox()
        Me.HVBEClabel = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MinSpeed = New System.Windows.Forms.NumericUpDown()
        Me.MaxSpeed = New System.Windows.Forms.NumericUpDown()
        Me.MaxSpeedLabel = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.MinSpeedLabel = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.SBUSbutton = New System.Windows.Forms.Button()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Expert1 = New System.Windows.Forms.Button()
        Me.Standard1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.Maingear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pinion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HZR001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HZR01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CapaLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolLimit0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolLimit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tempPAlimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtTemp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpmSENSOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlarmLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImotCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voltage0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voltage00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaudrateCorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdaptorBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoltageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(145, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(290, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Konfiguration für CONFIG.txt  /  Configuration for CONFIG.txt"
        '
        'SWversion
        '
        Me.SWversion.BackColor = System.Drawing.SystemColors.Control
        Me.SWversion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SWversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SWversion.Location = New System.Drawing.Point(17, 352)
        Me.SWversion.Name = "SWversion"
        Me.SWversion.ReadOnly = True
        Me.SWversion.Size = New System.Drawing.Size(95, 11)
        Me.SWversion.TabIndex = 1
        Me.SWversion.TabStop = False
        '
        'DEbutton
        '
        Me.DEbutton.AutoSize = True
        Me.DEbutton.Checked = True
        Me.DEbutton.Location = New System.Drawing.Point(85, 43)
        Me.DEbutton.Name = "DEbutton"
        Me.DEbutton.Size = New System.Drawing.Size(14, 13)
        Me.DEbutton.TabIndex = 2
        Me.DEbutton.TabStop = True
        Me.DEbutton.UseVisualStyleBackColor = True
        '
        'ENbutton
        '
        Me.ENbutton.AutoSize = True
        Me.ENbutton.Location = New System.Drawing.Point(111, 43)
        Me.ENbutton.Name = "ENbutton"
        Me.ENbutton.Size = New System.Drawing.Size(14, 13)
        Me.ENbutton.TabIndex = 3
        Me.ENbutton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "SYSmode"
        '
        'SYSmode
        '
        Me.SYSmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SYSmode.FormattingEnabled = True
        Me.SYSmode.Items.AddRange(New Object() {"NEWLOG", "SEQLOG"})
        Me.SYSmode.Location = New System.Drawing.Point(66, 116)
        Me.SYSmode.Name = "SYSmode"
        Me.SYSmode.Size = New System.Drawing.Size(78, 21)
        Me.SYSmode.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "LOGmode"
        '
        'LOGmode
        '
        Me.LOGmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LOGmode.FormattingEnabled = True
        Me.LOGmode.Items.AddRange(New Object() {"(0) OF/LV", "(1) CSV", "(2) SER", "(8) JLV"})
        Me.LOGmode.Location = New System.Drawing.Point(66, 139)
        Me.LOGmode.Name = "LOGmode"
        Me.LOGmode.Size = New System.Drawing.Size(78, 21)
        Me.LOGmode.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 24)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Poles"
        '
        'Poles
        '
        Me.Poles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Poles.FormattingEnabled = True
        Me.Poles.Items.AddRange(New Object() {"2", " KIRA", " FUN", "4", " KBM", "6", " Align250SP", " Align400x", " Align450x", " Align500x", " Align600x", " Align650x", " HK2221", " HK3026-1600", " HK3026-1900", " TANGO", "8", " A40", " A50 ET", " HK3026-1000", " HK3026-1210", " HK4015", " HK4020", " HK4025", " HK4035-xxx", " HK4225", "10", " Align700M", " Align700MX", " PYRO", " HK3026-880", " HK3026-1400", " HKIII 4025", " HK4035-560", " ORBIT 25-08", " ORBIT 30-12", " PYRO xxx", " PYRO 600-11", " PYRO 600-12", " PYRO 650", " PYRO 700", "12", "14", " KORA", " KORATOP", " PYRO 600-8", " PYRO 600-9", "16", " DANCER", "18", "20", "22", "24", "26", "28", "30", "32", "34", "36", "38", "40", "42", "44", "46", "48", "50", "52", "54", "56", "58", "60", "62", "64"})
        Me.Poles.Location = New System.Drawing.Point(66, 162)
        Me.Poles.MaxDropDownItems = 23
        Me.Poles.Name = "Poles"
        Me.Poles.Size = New System.Drawing.Size(78, 21)
        Me.Poles.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(150, 103)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(326, 1)
        Me.Panel5.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(152, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Baudrate"
        '
        'Baudrate
        '
        Me.Baudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Baudrate.FormattingEnabled = True
        Me.Baudrate.Items.AddRange(New Object() {"JIVE", "CMT", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.Baudrate.Location = New System.Drawing.Point(152, 118)
        Me.Baudrate.Name = "Baudrate"
        Me.Baudrate.Size = New System.Drawing.Size(66, 21)
        Me.Baudrate.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(262, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Teeth"
        '
        'gearbutton
        '
        Me.gearbutton.AutoSize = True
        Me.gearbutton.Checked = True
        Me.gearbutton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.gearbutton.Location = New System.Drawing.Point(268, 121)
        Me.gearbutton.Name = "gearbutton"
        Me.gearbutton.Size = New System.Drawing.Size(15, 14)
        Me.gearbutton.TabIndex = 14
        Me.gearbutton.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(298, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Pinion/T"
        '
        'Pinion
        '
        Me.Pinion.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Pinion.Location = New System.Drawing.Point(298, 118)
        Me.Pinion.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Pinion.Name = "Pinion"
        Me.Pinion.ReadOnly = True
        Me.Pinion.Size = New System.Drawing.Size(44, 20)
        Me.Pinion.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 12)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Maingear/T"
        '
        'Maingear
        '
        Me.Maingear.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Maingear.Location = New System.Drawing.Point(346, 118)
        Me.Maingear.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.Maingear.Name = "Maingear"
        Me.Maingear.ReadOnly = True
        Me.Maingear.Size = New System.Drawing.Size(48, 20)
        Me.Maingear.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(398, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 12)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "x0.1     x0.01"
        '
        'HZR01
        '
        Me.HZR01.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.HZR01.Location = New System.Drawing.Point(398, 118)
        Me.HZR01.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HZR01.Name = "HZR01"
        Me.HZR01.ReadOnly = True
        Me.HZR01.Size = New System.Drawing.Size(30, 20)
        Me.HZR01.TabIndex = 20
        '
        'HZR001
        '
        Me.HZR001.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.HZR001.Location = New System.Drawing.Point(432, 118)
        Me.HZR001.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.HZR001.Name = "HZR001"
        Me.HZR001.ReadOnly = True
        Me.HZR001.Size = New System.Drawing.Size(30, 20)
        Me.HZR001.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(262, 140)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 12)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Ratio"
        '
        'ratiobutton
        '
        Me.ratiobutton.AutoSize = True
        Me.ratiobutton.Location = New System.Drawing.Point(268, 155)
        Me.ratiobutton.Name = "ratiobutton"
        Me.ratiobutton.Size = New System.Drawing.Size(15, 14)
        Me.ratiobutton.TabIndex = 23
        Me.ratiobutton.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(346, 140)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 12)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "x1"
        '
        'R1
        '
        Me.R1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.R1.Location = New System.Drawing.Point(346, 152)
        Me.R1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.R1.Name = "R1"
        Me.R1.ReadOnly = True
        Me.R1.Size = New System.Drawing.Size(48, 20)
        Me.R1.TabIndex = 25
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(398, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 12)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "x0.1"
        '
        'R01
        '
        Me.R01.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.R01.Location = New System.Drawing.Point(398, 152)
        Me.R01.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.R01.Name = "R01"
        Me.R01.ReadOnly = True
        Me.R01.Size = New System.Drawing.Size(30, 20)
        Me.R01.TabIndex = 27
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(432, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 12)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "x0.01"
        '
        'R001
        '
        Me.R001.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.R001.Location = New System.Drawing.Point(432, 152)
        Me.R001.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.R001.Name = "R001"
        Me.R001.ReadOnly = True
        Me.R001.Size = New System.Drawing.Size(30, 20)
        Me.R001.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Location = New System.Drawing.Point(261, 127)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(7, 36)
        Me.Panel1.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(7, 1)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 36)
        Me.Panel3.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(0, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 2)
        Me.Panel4.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Location = New System.Drawing.Point(0, 35)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(7, 1)
        Me.Panel6.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(7, 1)
        Me.Panel8.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Location = New System.Drawing.Point(0, 17)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(3, 2)
        Me.Panel7.TabIndex = 3
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(3, 2)
        Me.Panel9.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(338, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 24)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Log" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stop"
        '
        'LogStop
        '
        Me.LogStop.AutoSize = True
        Me.LogStop.Location = New System.Drawing.Point(342, 221)
        Me.LogStop.Name = "LogStop"
        Me.LogStop.Size = New System.Drawing.Size(15, 14)
        Me.LogStop.TabIndex = 32
        Me.LogStop.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(366, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 12)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "HPW"
        '
        'HPW
        '
        Me.HPW.AutoSize = True
        Me.HPW.Location = New System.Drawing.Point(369, 221)
        Me.HPW.Name = "HPW"
        Me.HPW.Size = New System.Drawing.Size(15, 14)
        Me.HPW.TabIndex = 34
        Me.HPW.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(391, 209)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 12)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Reset"
        '
        'Reset
        '
        Me.Reset.AutoSize = True
        Me.Reset.Location = New System.Drawing.Point(396, 221)
        Me.Reset.Name = "Reset"
        Me.Reset.Size = New System.Drawing.Size(15, 14)
        Me.Reset.TabIndex = 36
        Me.Reset.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(416, 236)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 12)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "----->"
        '
        'CapaLimit
        '
        Me.CapaLimit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CapaLimit.Location = New System.Drawing.Point(509, 127)
        Me.CapaLimit.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.CapaLimit.Name = "CapaLimit"
        Me.CapaLimit.ReadOnly = True
        Me.CapaLimit.Size = New System.Drawing.Size(45, 20)
        Me.CapaLimit.TabIndex = 38
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(509, 147)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 12)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "x100mAh"
        '
        'VolLimit0
        '
        Me.VolLimit0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.VolLimit0.Location = New System.Drawing.Point(567, 127)
        Me.VolLimit0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.VolLimit0.Name = "VolLimit0"
        Me.VolLimit0.ReadOnly = True
        Me.VolLimit0.Size = New System.Drawing.Size(35, 20)
        Me.VolLimit0.TabIndex = 40
        '
        'VolLimit1
        '
        Me.VolLimit1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.VolLimit1.Location = New System.Drawing.Point(617, 127)
        Me.VolLimit1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.VolLimit1.Name = "VolLimit1"
        Me.VolLimit1.ReadOnly = True
        Me.VolLimit1.Size = New System.Drawing.Size(30, 20)
        Me.VolLimit1.TabIndex = 41
        '
        'tempPAlimit
        '
        Me.tempPAlimit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tempPAlimit.Location = New System.Drawing.Point(651, 127)
        Me.tempPAlimit.Maximum = New Decimal(New Integer() {125, 0, 0, 0})
        Me.tempPAlimit.Name = "tempPAlimit"
        Me.tempPAlimit.ReadOnly = True
        Me.tempPAlimit.Size = New System.Drawing.Size(42, 20)
        Me.tempPAlimit.TabIndex = 42
        '
        'UbecDip
        '
        Me.UbecDip.AutoSize = True
        Me.UbecDip.Location = New System.Drawing.Point(523, 177)
        Me.UbecDip.Name = "UbecDip"
        Me.UbecDip.Size = New System.Drawing.Size(15, 14)
        Me.UbecDip.TabIndex = 43
        Me.UbecDip.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 258)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 12)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "SD: CONFIG.txt"
        '
        'ReadFile
        '
        Me.ReadFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadFile.Location = New System.Drawing.Point(17, 271)
        Me.ReadFile.Name = "ReadFile"
        Me.ReadFile.Size = New System.Drawing.Size(95, 36)
        Me.ReadFile.TabIndex = 45
        Me.ReadFile.Text = "Lese CONFIG.txt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Read CONFIG.txt"
        Me.ReadFile.UseVisualStyleBackColor = True
        '
        'Generate
        '
        Me.Generate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Generate.Location = New System.Drawing.Point(17, 311)
        Me.Generate.Name = "Generate"
        Me.Generate.Size = New System.Drawing.Size(95, 36)
        Me.Generate.TabIndex = 46
        Me.Generate.Text = "Erzeuge CONFIG.txt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Generate CONFIG.txt"
        Me.Generate.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(118, 258)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 12)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = "Hilfe / Help"
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.SystemColors.Info
        Me.helpbox.Location = New System.Drawing.Point(118, 271)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.ReadOnly = True
        Me.helpbox.Size = New System.Drawing.Size(354, 108)
        Me.helpbox.TabIndex = 48
        Me.helpbox.TabStop = False
        Me.helpbox.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 371)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 12)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "CONFIG.txt-Zeile / line"
        '
        'line
        '
        Me.line.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.line.Location = New System.Drawing.Point(17, 384)
        Me.line.Multiline = True
        Me.line.Name = "line"
        Me.line.ReadOnly = True
        Me.line.Size = New System.Drawing.Size(455, 34)
        Me.line.TabIndex = 50
        '
        'ReadCFG
        '
        Me.ReadCFG.FileName = "CONFIG.txt"
        '
        'SaveCFG
        '
        Me.SaveCFG.FileName = "CONFIG.txt"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
