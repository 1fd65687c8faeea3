<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-generated part of the JLCII form. It declares the control fields first, then the
    ''' mode constants, then the state the form keeps between events.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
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
    Const M322AVP1 = 8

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
    ''' This one statement runs across several continued lines, and each As clause types every name
    ''' listed since the previous As. Moving a name past a comma next to an As clause silently
    ''' changes its type.
    ''' </summary>
    Private blog, justselecting As Boolean, SWver As String, ImotCalVal As Integer, IMC, BID, BIDever, mpxOK, jlogtypeselected, started As Boolean, baud, smode, smodeline, lmode, npoles, tpinion, _
        justreading_tpinion, tgear, justreading_tgear, hzr01val, justreading_hzr01val, hzr001val, justreading_hzr001val, _
        r1v, r01v, justreading_r01v, r001v, justreading_r001v As Integer, usegear As Boolean, ratiovalI, ratiovalF, setlogstop, LSextrpm, logreset, hpwflag, capalim, voltagelimit0, voltagelimit1, _
        TPAlimit, ubecdipflag As Integer, conflineRead, confline As String, ratiotype As Integer, language As String, popup As Integer, didread As Boolean, _
        extt1, extt2, extt3, extt4, extt5 As Integer, ext1c, ext2c, ext3c, ext4c, ext5c As Boolean, exttcomp, alarmlin, outalarm As Integer, generalalarmstring, _
        capalarmstring, ubecalarmstring, tempsensor As String, PPR As Integer, motor, BL As Boolean, rpmpolenumber As Integer, COMuse, COMsetever, COMuselast As String, ftdispeed, ftdispeedclean, altypeoffset As Integer, linetype As String, TWIbus, needsadapter As Boolean, _
        mpxubatval, mpximotval, mpxrpmuval, mpxtpaval, mpxcapaval, mpxubecval, mpxibecval, mpxthrval, mpxpwmval, mpxrpmmval, mpxerpmval, _
        mpxt1val, mpxt2val, mpxt3val, mpxt4val, mpxt5val, mpxsensors(), mpxsensors2(), jlogtype, rememberedCOMuse, rememberedftdispeed As Integer, jbcena, jbcena_readfile As Boolean, brc, MeW, MeH As Integer, exts_again, hottdetected, HoTT As Boolean, brshowvisiblelast, fbrvisiblelast, brsvckdever As Object, jbcmsgshown As Boolean, COMuseLastset As String, hott2mpx1st As Boolean, HSS, HVBECnumber As Integer, CMextTnotice As Boolean, L35disabled As Boolean, InitialHeight As Integer, minspeedval As Integer, maxspeedval As Integer, IFmsgSent As Boolean, IFmsgSent2 As Boolean, IFmsgSent3 As Boolean, IFmsgSentsbusFc As Boolean, pitotmsg As Boolean, exttempsensors_last As String, readselect1 As Boolean, readselect2 As Boolean, besseranders As Boolean, lastjlog2 As String, prevmodestring As String, CAcolorRed As Boolean, CACsaved As Boolean, ANcolorOrange As Boolean, ANCsaved As Boolean, w19k2yellow As Boolean, w19k2csaved As Boolean
    ''' <summary>
    ''' Unlike the statement above, each name here carries its own As clause, so its type does not
    ''' depend on its neighbours.
    ''' </summary>
    Private lastCOM As String
    Private savedJLog2 As String

End Class
