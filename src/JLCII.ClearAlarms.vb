' Shows or hides the clear-alarms button depending on whether any alarm flag or external sensor
' reading is nonzero, then makes exactly one telemetry panel visible, chosen by the value of CT.
' Every call recomputes both settings from the current fields and control texts, so it can be
' called repeatedly.
Option Strict On

Imports System.IO.Ports
Imports System.Math
Imports System.Threading.Thread

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Private Sub Handle_ClearAlarms()
        ' The operands are joined with Or, not OrElse, so every test is evaluated. The
        ' extt1..extt5 test also fires whenever ExtTempSensors_reduced.Text is anything other than
        ' "none", whatever ExtTempSensors.Text says. For example, "Voltage" mode with Voltage0 at
        ' 0 and Voltage00 at 3 shows the red button.
        If capalim > 0 Or voltagelimit0 > 0 Or TPAlimit > 0 Or ubecdipflag > 0 Or (ExtTempSensors.Text = "analog" And extt1 <> 0) _
            Or (ExtTempSensors.Text = "Voltage" And (Voltage0.Value <> 0 Or Voltage00.Value <> 0)) _
            Or (ExtTempSensors.Text = "Volt+digiTmp" And (Voltage0.Value <> 0 Or Voltage00.Value <> 0)) _
            Or ((ExtTempSensors.Text = "digital" Or ExtTempSensors_reduced.Text <> "none") And (extt1 <> 0 Or extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0)) _
        Or (ExtTempSensors.Text = "Volt+digiTmp" And (extt2 <> 0 Or extt3 <> 0 Or extt4 <> 0 Or extt5 <> 0)) Then

            ClearAlarms.Enabled = True
            ClearAlarms.Visible = True
            ClearAlarms.BackColor = Color.Red
        Else
            ' With no active condition, the button is both disabled and hidden.
            ClearAlarms.Enabled = False
            ClearAlarms.Visible = False
            ClearAlarms.BackColor = Color.LightGray
        End If

        ' All twelve panels are hidden first, so at most one ends up visible. A CT value matching
        ' no case leaves every panel hidden.
        Telemetry_Jbase.Visible = False
        Telemetry.Visible = False
        Telemetry_CC.Visible = False
        Telemetry_reduced.Visible = False
        Telemetry_reduced_CC.Visible = False
        telemetry_JTX.Visible = False
        telemetry_JTX_CC.Visible = False
        telemetry_JR.Visible = False
        telemetry_JR_CC.Visible = False
        telemetryHoTT.Visible = False
        Telemetry_reduced2.Visible = False
        Telemetry_reduced3.Visible = False

        Select Case CT
            Case 60, 100, 160
                Telemetry_Jbase.Visible = True
            Case 61, 91, 101, 161
                Telemetry.Visible = True
            Case 71, 171
                Telemetry_CC.Visible = True
            Case 62, 92, 102, 162
                Telemetry_reduced.Visible = True
            Case 72, 81, 172
                Telemetry_reduced_CC.Visible = True
            Case 63, 93, 103, 163
                telemetry_JTX.Visible = True
            Case 73, 82, 173
                telemetry_JTX_CC.Visible = True
            Case 66, 96, 106, 166
                telemetry_JR.Visible = True
            Case 76, 176
                telemetry_JR_CC.Visible = True
            Case 64, 74, 94, 104, 164, 174
                telemetryHoTT.Visible = True
            Case 75, 175
                Telemetry_reduced2.Visible = True
            Case 65, 95, 105, 165
                Telemetry_reduced3.Visible = True
        End Select

    End Sub

End Class
