' Sets up the main configuration form and the state its event handlers share. The constructor
' builds the designer controls and hooks a process-wide handler that shows any unhandled exception
' in a message box. Form-level fields hold the current choices, such as baud rate, log and system
' mode, sensors, alarms, telemetry and MPX addresses, and the handlers of the partial class read
' and write them. On load the form shows a bilingual help notice, puts default text in the
' selector boxes and hides most optional labels and panels. The baud-rate and system-mode handlers
' first ask selb4 whether to go on, turn the box text into baud or smode, and then redraw the line
' through showline.
Imports System.ComponentModel

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Registered right after InitializeComponent, so the handler is in place for the rest of
        ' the form's life. The event only reports the error; e.IsTerminating tells whether the
        ' runtime will still end the process after the box is closed.
        AddHandler System.AppDomain.CurrentDomain.UnhandledException, AddressOf OnUnhandledException

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    ''' <summary>
    ''' Runs on whichever thread raised the exception. ExceptionObject is typed Object because
    ''' non-Exception objects can be thrown; for an Exception, ToString gives type, message and
    ''' stack trace, and that full text is what the box shows.
    ''' </summary>
    Private Sub OnUnhandledException(sender As Object, e As UnhandledExceptionEventArgs)
        ' Show the exception message
        MessageBox.Show(e.ExceptionObject.ToString(), "Ich hau' in'n Sack.. / Houston we have a problem..", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Dim CT As Integer = 99
    Dim CTo As Integer = 0
    Dim ts_lastselection As String = "none"
    Dim v0 As Integer = 0
    Dim v00 As Integer = 0
    Dim blog As Boolean = False
    ''' <summary>
    ''' Set True as the first step after the help notice in JLCII_Load and back to False as its last
    ''' step.
    ''' </summary>
    Dim justselecting As Boolean = False
    ''' <summary>
    ''' Copied into the SWversion label during load.
    ''' </summary>
    Dim SWver As String = "5.1.1.8 Nov-27 2013" 'Software-Version
    Dim ImotCalVal As Integer = 0
    Dim IMC As Boolean = False
    Dim BID As Boolean = False
    Dim BIDever As Boolean = False
    Dim mpxOK As Boolean = False

    'PROGRAM FUNCTION FIELDS
    Dim jlogtypeselected As Boolean = True
    Dim started As Boolean = False
    ''' <summary>
    ''' Holds the numeric rate chosen in Baudrate. The start value 9600 agrees with the JIVE preset
    ''' the form selects on load, and CMT maps to 38400 in the handler below.
    ''' </summary>
    Dim baud As Integer = 9600
    ''' <summary>
    ''' Set to 0 for NEWLOG and 1 for a confirmed SEQLOG by SYSmode_SelectedIndexChanged. The start
    ''' value 0 agrees with the NEWLOG preset on load.
    ''' </summary>
    Dim smode As Integer = 0
    Dim smodeline As Integer = 0

    'SYSTEM PARAMETER FIELDS
    Dim lmode As Integer = 0
    Dim npoles As Integer = 6

    'TELEMETRY SETUP FIELDS
    Dim justreading_tpinion As Integer = 0
    Dim justreading_tgear As Integer = 0
    ''' <summary>
    ''' Seeded on load from the HZR01 control value, as hzr001val is from HZR001; the justreading_
    ''' twins start at 0.
    ''' </summary>
    Dim hzr01val As Integer = 0
    Dim justreading_hzr01val As Integer = 0
    Dim hzr001val As Integer = 0
    Dim justreading_hzr001val As Integer = 0
    Dim r1v As Integer = 0
    Dim r01v As Integer = 0
    Dim justreading_r01v As Integer = 0
    Dim r001v As Integer = 0
    Dim justreading_r001v As Integer = 0
    Dim usegear As Boolean = True
    Dim ratiovalI As Integer = 1
    Dim ratiovalF As Integer = 0
    Dim setlogstop As Integer = 0
    Dim LSextrpm As Integer = 0
    Dim logreset As Integer = 0
    Dim hpwflag As Integer = 0
    Dim capalim As Integer = 0
    Dim voltagelimit0 As Integer = 0
    Dim voltagelimit1 As Integer = 0
    Dim TPAlimit As Integer = 0
    Dim ubecdipflag As Integer = 0
    Dim ratiotype As Integer = 0
    Dim language As String = "DE"
    Dim popup As Integer = 0

    'ALARM PARAMETER FIELDS
    Dim didread As Boolean = False
    Dim extt1 As Integer = 0
    Dim extt2 As Integer = 0
    Dim extt3 As Integer = 0
    Dim extt4 As Integer = 0
    Dim extt5 As Integer = 0
    Dim ext1c As Boolean = False
    Dim ext2c As Boolean = False
    Dim ext3c As Boolean = False
    Dim ext4c As Boolean = False
    Dim ext5c As Boolean = False
    Dim exttcomp As Integer = 0
    Dim alarmlin As Integer = 0
    Dim outalarm As Integer = 0
    Dim generalalarmstring As String = ""
    Dim capalarmstring As String = ""
    Dim ubecalarmstring As String = ""

    'SENSOR CONFIGURATION PARAMETERS FIELDS
    Dim tempsensor As String = "none"
    Dim PPR As Integer = 0
    Dim motor As Boolean = False
    Dim BL As Boolean = False
    Dim rpmpolenumber As Integer = 6

    'COM DEVICES FIELDS
    Dim COMuse As String = "-"
    Dim COMsetever As String = "-"
    ''' <summary>
    ''' Field initializers run in declaration order, so COMuse already holds "-" when this line runs
    ''' and COMuselast starts as "-" too.
    ''' </summary>
    Dim COMuselast As String = COMuse
    Dim ftdispeed As Integer = 4 '4=115200
    Dim ftdispeedclean As Integer = 4 '4=115200
    Dim altypeoffset As Integer = 128
    Dim linetype As String = " (Morse)"

    Dim TWIbus As Boolean = False
    Dim needsadapter As Boolean = False

    'MPX FIELDS
    Dim mpxubatval As Integer = 16
    Dim mpximotval As Integer = 16
    Dim mpxrpmuval As Integer = 16
    Dim mpxtpaval As Integer = 16
    Dim mpxcapaval As Integer = 16
    Dim mpxubecval As Integer = 16
    Dim mpxibecval As Integer = 16
    Dim mpxthrval As Integer = 16
    Dim mpxpwmval As Integer = 16
    Dim mpxrpmmval As Integer = 16
    Dim mpxerpmval As Integer = 16
    Dim mpxt1val As Integer = 16
    Dim mpxt2val As Integer = 16
    Dim mpxt3val As Integer = 16
    Dim mpxt4val As Integer = 16
    Dim mpxt5val As Integer = 16
    ''' <summary>
    ''' 17 elements, indices 0 to 16, each starting at 16 ("-"), as the mpx values do, so that an
    ''' unassigned slot never counts as a taken address. The same holds for mpxsensors2.
    ''' </summary>
    Dim mpxsensors() As Integer = Enumerable.Repeat(16, 17).ToArray()
    Dim mpxsensors2() As Integer = Enumerable.Repeat(16, 17).ToArray()

    'BUSMASTER REGISTER FIELDS
    Dim jlogtype As Integer = 0
    Dim jbcena As Boolean = False
    Dim jbcena_readfile As Boolean = False
    Dim brc As Integer = 0
    Dim exts_again As Boolean = False
    Dim hottdetected As Boolean = False
    Dim HoTT As Boolean = False
    Dim brshowvisiblelast As Boolean = False
    Dim fbrvisiblelast As Boolean = False
    Dim brsvckdever As Boolean = False
    Dim jbcmsgshown As Boolean = False
    Dim COMuseLastset As String = ""
    Dim hott2mpx1st As Boolean = False
    Dim HSS As Integer = 0
    Dim HVBECnumber As Integer = 0
    Dim CMextTnotice As Boolean = False
    Dim L35disabled As Boolean = False

    'SENSOR CALIBRATION FIELDS'
    Dim InitialHeight As Integer = 0

    'RPM CALIBRATION FIELDS'
    Dim minspeedval As Integer = 0
    Dim maxspeedval As Integer = 0

    'MESSAGE SENT FIELDS'
    Dim IFmsgSent As Boolean = False
    Dim IFmsgSent2 As Boolean = False
    Dim IFmsgSent3 As Boolean = False
    Dim IFmsgSentsbusFc As Boolean = False
    Dim pitotmsg As Boolean = False

    Dim readselect1 As Boolean = False
    Dim readselect2 As Boolean = False
    Dim besseranders As Boolean = True
    ''' <summary>
    ''' Records the last SYSmode text that got through the handler; it is written after smode is
    ''' decided and before showline runs.
    ''' </summary>
    Dim prevmodestring As String = ""
    Dim CAcolorRed As Boolean = False
    Dim CACsaved As Boolean = False
    Dim ANcolorOrange As Boolean = False
    Dim ANCsaved As Boolean = False
    Dim w19k2yellow As Boolean = False
    Dim w19k2csaved As Boolean = False
    ''' <summary>
    ''' The 7 is the upper bound, not the count, so the array holds eight Char slots, indices 0 to
    ''' 7.
    ''' </summary>
    Dim tempstr(7) As Char
    Dim readCT As Boolean = True
    Dim last_et1 As Integer = 0
    Dim last_et2 As Integer = 0
    Dim last_et3 As Integer = 0
    Dim last_et4 As Integer = 0
    Dim last_et5 As Integer = 0
    Dim rpmSENSEtype As Integer = 0
    Dim SBreg As Boolean = False
    Dim JeConf As String = "0"
    Dim mAhpw As Boolean = False

    ''' <summary>
    ''' Load fires before the form is first shown, so the help MsgBox appears ahead of the window
    ''' and blocks the rest of loading until it is closed. The presets below are written as control
    ''' text, and that can fire the controls' change handlers, each of which checks selb4 first.
    ''' </summary>
    Private Sub JLCII_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("Beachten Sie die Hilfe-Funktionen! Wenn Sie mit der Maus über einem JLC-Desktop-Element stehen oder hineinklicken, erscheint in der Textbox unten links eine passende Hilfe. Außerdem befinden sich einige Links auf dem Desktop von JLC, die direkt in die JLog Home Page zeigen und JLC temporär in einen Browser verwandeln." & vbLf &
               "-------------------------------------------------------------------------------------" & vbLf &
               "Note the Help Function! If you hover the mouse pointer over a or click into a JLC desktop item, a suitable help appears in the text box at the bottom left. In addition, some links on the desktop of JLC point directly into the JLog home page and JLC temporarily transforms into a browser.")
        ' The presets below are not the user's choices, so selb4 lets them pass.
        justselecting = True
        busmaster.Visible = False
        Sniffer.Visible = False

        ' Setting Text on these boxes picks the matching entry. Baudrate therefore starts at JIVE
        ' and SYSmode at NEWLOG, which agrees with the defaults baud 9600 and smode 0.
        Baudrate.Text = "JIVE" 'Eingabefeldbelegung unverrückbar hinterlegt
        SYSmode.Text = "NEWLOG" 'Eingabefeldbelegung unverrückbar hinterlegt
        LOGmode.Text = "(0) OF/LV"

        Poles.Text = "6"
        PoleDis.Text = "6"
        SubDevices.Text = "none"
        ExtTempSensors.Text = "none"
        Telemetry.Text = "-" 'Eingabefeldbelegung unverrückbar hinterlegt
        FTDIbaudrate.Text = "115200" 'Eingabefeldbelegung unverrückbar hinterlegt
        Alinetype.Text = "Morse"
        MPXubat.Text = "-"
        MPXimot.Text = "-"
        MPXrpmu.Text = "-"
        MPXtpa.Text = "-"
        MPXcapa.Text = "-"
        MPXubec.Text = "-"
        MPXibec.Text = "-"
        MPXerpm.Text = "-"
        MPXt1.Text = "-"
        MPXt2.Text = "-"
        MPXt3.Text = "-"
        MPXt4.Text = "-"
        MPXt5.Text = "-" 'Eingabefeldbelegung unverrückbar hinterlegt
        PictureBox4.Enabled = False
        PictureBox4.Visible = False
        Label85.Visible = False
        MPXubat.Enabled = False
        MPXimot.Enabled = False
        MPXrpmu.Enabled = False
        MPXtpa.Enabled = False
        MPXcapa.Enabled = False
        MPXubec.Enabled = False
        MPXibec.Enabled = False
        MPXTHR.Enabled = False
        MPXPWM.Enabled = False
        MPXrpmM.Enabled = False
        MPXerpm.Enabled = False
        MPXt1.Enabled = False
        MPXt2.Enabled = False
        MPXt3.Enabled = False
        MPXt4.Enabled = False
        MPXt5.Enabled = False
        rpmPoles.Text = "6"
        rpmMot.Enabled = False 'Button needs "Motor" Checked first
        rpmBL.Enabled = False 'Button needs "Motor" Checked first
        rpmPoles.Enabled = False 'Combobox needs "Motor" checked first
        SWversion.Text = SWver
        Pinion.Enabled = False
        Maingear.Enabled = False
        HZR01.Enabled = False
        HZR001.Enabled = False
        ' Reads the starting values of the pinion, gear and ratio controls into fields while the
        ' controls stay disabled, so the fields agree with what the controls show before the user
        ' enables them.
        tpinion = Pinion.Value
        tgear = Maingear.Value
        hzr01val = HZR01.Value
        hzr001val = HZR001.Value

        'Line Type Selection dependent
        showline() 'Zeile 4 (# split)aktualisieren

        ' From here the alarm, temperature and wiring controls are unchecked, disabled or hidden,
        ' and the K4x and COM wiring labels get their "not in use" or ground texts.
        UbecDip.Checked = False
        ExtTemp1.Enabled = False
        Voltage0.Enabled = False
        Voltage00.Enabled = False
        ExtTemp2.Enabled = False
        ExtTemp3.Enabled = False
        ExtTemp4.Enabled = False
        ExtTemp5.Enabled = False
        K43text.Text = "Masse / Ground"
        K42text.Text = "ungenutzt / not in use"
        K41text.Text = "ungenutzt / not in use"
        COMtext.Text = "ungenutzt / not in use"
        extRPMaffecting.Checked = False
        extRPMaffecting.Enabled = False

        ' All five section indicators start LightGray, the same shade HoTTbutton and SBUSbutton
        ' get further down.
        Alarmsused.BackColor = Color.LightGray
        tempsensorsused.BackColor = Color.LightGray
        rpmsensorused.BackColor = Color.LightGray
        subdevused.BackColor = Color.LightGray
        COMused.BackColor = Color.LightGray

        Label23.Visible = False
        Label24.Visible = False
        Label25.Visible = False
        Label26.Visible = False
        mAhPreWarnButton.Visible = False
        Label27.Visible = False
        Label28.Visible = False
        Label29.Visible = False
        Label30.Visible = False
        Label34.Visible = False
        Label35.Visible = False
        Label200.Visible = False
        Label36.Visible = False
        Label37.Visible = False
        Label38.Visible = False
        Label39.Visible = False
        Label40.Visible = False
        Label41.Visible = False
        Label42.Visible = False
        Label43.Visible = False
        Label44.Visible = False
        Label45.Visible = False
        PictureBox3.Visible = False
        PictureBox10.Visible = False
        ClearAlarms.Visible = False
        Label54.Visible = False
        CapaLimit.Visible = False
        VolLimit0.Visible = False
        VolLimit1.Visible = False
        tempPAlimit.Visible = False
        UbecDip.Visible = False
        ClearAlarms.Visible = False
        ExtTemp1.Visible = False
        ExtTemp2.Visible = False
        ExtTemp3.Visible = False
        ExtTemp4.Visible = False
        ExtTemp5.Visible = False
        ET1gt.Visible = False
        ET1lt.Visible = False
        ExtTemp2.Visible = False
        ET2gt.Visible = False
        ET2lt.Visible = False
        ExtTemp3.Visible = False
        ET3gt.Visible = False
        ET3lt.Visible = False
        ExtTemp4.Visible = False
        ET4gt.Visible = False
        ET4lt.Visible = False
        ExtTemp5.Visible = False
        ET5gt.Visible = False
        ET5lt.Visible = False

        PictureBox2.Visible = False
        PictureBox11.Visible = False
        Label99.Visible = False
        Label100.Visible = False

        Panel10.Visible = False
        Panel11.Visible = False
        Label50.Visible = False
        Label51.Visible = False
        Label52.Visible = False
        Label53.Visible = False
        K43text.Visible = False
        K42text.Visible = False
        K41text.Visible = False
        COMtext.Visible = False
        Label59.Visible = False
        AdapterNeeded.Visible = False
        PictureBox6.Visible = False

        JLog1Tx.Visible = False
        JLog1Tx.Text = "Live stream output 9600Bd"

        Label55.Visible = False
        Label47.Visible = False
        Label21.Visible = False
        Label74.Visible = False
        Alarmsused.Visible = False
        AlarmLines.Visible = False
        Alinetype.Visible = False
        subdevused.Visible = False
        SubDevices.Visible = False
        FTDIbaudrate.Visible = False
        Label46.Visible = False
        Label48.Visible = False

        Panel16.Visible = False
        Panel17.Visible = False

        Panel12.Visible = False
        Panel13.Visible = False

        Label72.Visible = False
        Label41.Visible = False
        Label62.Visible = False
        Label57.Visible = False
        Label40.Visible = False
        rpmsensorused.Visible = False
        rpmSENSOR.Visible = False
        rpmMot.Visible = False
        rpmBL.Visible = False
        rpmPoles.Visible = False

        MPXubat.Visible = False
        MPXimot.Visible = False
        MPXrpmu.Visible = False
        MPXtpa.Visible = False
        MPXcapa.Visible = False
        MPXubec.Visible = False
        MPXibec.Visible = False
        MPXTHR.Visible = False
        MPXPWM.Visible = False
        MPXrpmM.Visible = False
        MPXerpm.Visible = False
        MPXt1.Visible = False
        MPXt2.Visible = False
        MPXt3.Visible = False
        MPXt4.Visible = False
        MPXt5.Visible = False

        Label63.Visible = False
        Label64.Visible = False
        Label66.Visible = False
        Label65.Visible = False
        Label70.Visible = False
        Label69.Visible = False
        Label73.Visible = False
        Label68.Visible = False
        Label80.Visible = False
        Label82.Visible = False
        Label81.Visible = False
        Label67.Visible = False
        Label79.Visible = False
        Label75.Visible = False
        Label78.Visible = False
        Label77.Visible = False
        Label76.Visible = False
        Label89.Visible = False

        Label49.Visible = False
        Label61.Visible = False
        Label57.Visible = False
        Label58.Visible = False
        tempsensorsused.Visible = False
        ExtTempSensors.Visible = False
        COMused.Visible = False
        Telemetry.Visible = False

        PictureBox7.Visible = False
        extRPMaffecting.Visible = False
        Label60.Visible = False
        Label22.Visible = False

        Label83.Visible = True
        Label32.Visible = True
        Label86.Visible = True
        PictureBox8.Visible = False
        PictureBox9.Visible = False

        ' Places the window at the top-left corner of the screen. Because this runs in Load, the
        ' window first appears there.
        Me.Top = 0
        Me.Left = 0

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
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        WebBrowser22.Visible = False
        WebBrowser3.Visible = False
        WebBrowser4.Visible = False
        WebBrowser5.Visible = False
        WebBrowser6.Visible = False
        WebBrowser7.Visible = False
        WebBrowser8.Visible = False
        jlogselector.Visible = False

        ' Telemetry_reduced and Telemetry_reduced2 get "Unidisplay" here, but the synchronising
        ' block near the end overwrites both with "-", so "-" is what they show after load.
        ExtTempSensors_reduced.Text = "none"
        Telemetry_reduced.Text = "Unidisplay"
        Telemetry_reduced2.Text = "Unidisplay"
        Tselect.Text = "JLog2"

        Pitotlabel1.Visible = False
        Pitotlabel2.Visible = False
        Pitotlabel3.Visible = False
        PitotBridge.Visible = False
        PitotRange.Visible = False
        ' PitotRange starts checked and PitotBridge unchecked even though both are hidden, so each
        ' already has a value if the pitot controls are shown later.
        PitotBridge.Checked = False
        PitotRange.Checked = True
        PitotlabelRa.Visible = False
        PitotlabelRb.Visible = False
        PitotSpeed.Visible = False

        telemetry_JTX.Visible = False
        BaudrateShow.Visible = False
        Label10.Visible = False
        HoTTbutton.Visible = False
        HoTTbutton.BackColor = Color.LightGray
        HoTTbutton.Enabled = False
        SBUSbutton.Visible = False
        SBUSbutton.BackColor = Color.LightGray
        SBUSbutton.Enabled = False
        telemetryHoTT.Text = "-"
        telemetryHoTT.Visible = False
        Telemetry_reduced2.Visible = False
        Telemetry_reduced3.Visible = False

        Label84.Visible = False
        HVBEC.Visible = False
        HVBEClabel.Visible = False
        ' Of the four Expert and Standard panels, only Expert1 is left visible.
        Expert1.Visible = True
        ' Mono stacks the child windows anew when it shows them; this keeps the cover on top.
        Expert1.BringToFront()
        Standard1.Visible = False
        Expert2.Visible = False
        Standard2.Visible = False
        BaudrateCorr.Visible = False
        Label96.Visible = False
        JLog2select.Text = "none selected"

        ImotCal.Visible = False
        Label87.Visible = False
        Label88.Visible = False

        'synchronise fields
        Telemetry.Text = "-"
        Telemetry_reduced.Text = "-"
        telemetry_JTX.Text = "-"
        telemetryHoTT.Text = "-"
        Telemetry_reduced2.Text = "-"
        Telemetry_reduced3.Text = "-"
        telemetry_JR.Text = "-"

        SBUSregister.Visible = False
        LabelSBUSregister.Visible = False
        JETIEXconf.Visible = False
        Labeljetiexconf.Visible = False
        JETIexTextBox.Visible = False
        AdaptorBox.Visible = False
        VoltageBox.Visible = False

        Label84.Visible = False
        UDwiring.Visible = False
        ' Cleared only after every preset is in place, so from here on justselecting is False
        ' while the user works the form.
        justselecting = False
    End Sub

    'Start controls
    Private Sub Baudrate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Baudrate.SelectedIndexChanged
        ' When selb4 reports True the handler returns at once. Nothing below runs then, not even
        ' jbchandler or showline.
        If selb4() = True Then
            Exit Sub
        End If
        ' The box text decides baud. "JIVE" gives 9600, "CMT" gives 38400, and any other entry
        ' such as "19200" is converted to its integer value, 19200. An empty text leaves baud
        ' unchanged, yet jbchandler and showline still run.
        Dim s As String = Baudrate.Text
        If s <> "" Then
            If s = "JIVE" Then
                baud = 9600
            ElseIf s = "CMT" Then
                baud = 38400
                ' LOGmode ends at "(2) SER". Passing through "(0) OF/LV" makes the box change at
                ' least once even when it already showed "(2) SER", so anything tied to its change
                ' event gets a chance to run.
                LOGmode.Text = "(2) SER"
                LOGmode.Text = "(0) OF/LV"
                LOGmode.Text = "(2) SER"
            Else
                ' Putting the String into the Integer relies on Visual Basic's implicit
                ' conversion, which compiles only with Option Strict Off. Text that is not a
                ' number throws an InvalidCastException here.
                baud = s
            End If
        End If

        ' On every pass that gets past selb4, jbchandler runs first and showline last, so the
        ' redrawn line comes after jbchandler's work.
        jbchandler()
        showline()
    End Sub

    Private Sub SYSmode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYSmode.SelectedIndexChanged
        If selb4() = True Then
            Exit Sub
        End If

        ' NEWLOG sets smode to 0 and a confirmed SEQLOG sets it to 1. Any other text leaves smode
        ' as it was, but it still updates prevmodestring and the line.
        Dim sy As String = SYSmode.Text
        If sy = "NEWLOG" Then
            smode = 0
        End If
        If sy = "SEQLOG" Then
            ' No puts the box back to NEWLOG, whose own pass then sets smode and the line.
            If MsgBox("SEQLOG-Mode:" & Chr(10) & "Sind Sie sicher?!" & Chr(10) & "Are you sure?!", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                SYSmode.Text = "NEWLOG"
                Exit Sub
            End If
            ' Reached only after a Yes answer, so smode becomes 1 only after confirmation.
            smode = 1
        End If

        ' A rejected SEQLOG never reaches this line because its path exits first. A SEQLOG pass
        ' that gets here is always one the user confirmed.
        prevmodestring = sy
        showline()
    End Sub
End Class
