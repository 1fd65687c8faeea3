Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When selb4() returns True, the checkbox change is ignored and LSextrpm keeps its old value.
    ''' </summary>
    Private Sub extRPMaffecting_CheckedChanged(sender As Object, e As EventArgs) Handles extRPMaffecting.CheckedChanged
        ' Because the guard comes before the Checked test, a change made while selb4() is True
        ' writes nothing to LSextrpm and skips the showline() call for that change as well.
        If selb4() Then Exit Sub
        ' This handler assigns only two values: 4 when the box is ticked and 0 when it is cleared.
        If extRPMaffecting.Checked = True Then LSextrpm = 4 Else LSextrpm = 0
        ' Runs after LSextrpm is updated, so showline() sees the new value.
        showline()
    End Sub

    ''' <summary>
    ''' The click, hover and mouse-up handlers set the same help text. Edit all three together or
    ''' they will disagree.
    ''' </summary>
    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        ' The doubled quotes inside the literals place quote marks around CONFIG.txt and the link
        ' words. The German lines come first, then the English lines, then one line in both
        ' languages after an extra vbLf.
        helpbox.Text = "Dieses Programm erzeugt/modifiziert die Konfigurationsdatei ""CONFIG.txt"" und speichert sie auf der SD-Karte." & vbCrLf & "*** Fahren Sie mit der Maus über ein Eingabefeld oder klicken Sie hinein für mehr Hilfe. ***" & vbCrLf _
& "This program creates/modifies the configuration file ""CONFIG.txt"" and stores it on the SD Card." & vbCrLf & "*** Hover mouse over an input box or click into it for more help. ***" & vbCrLf & vbLf & "Klicken Sie die Logos oder ""Verbindungen"", um in's Web zu gelangen. / Click the logos or ""Connections"" to get into the Web."
    End Sub
    ''' <summary>
    ''' MouseHover fires once the pointer rests over Label11, so the same help appears without a
    ''' click and replaces whatever helpbox held before.
    ''' </summary>
    Private Sub Label11_MouseHover(sender As Object, e As EventArgs) Handles Label11.MouseHover
        helpbox.Text = "Dieses Programm erzeugt/modifiziert die Konfigurationsdatei ""CONFIG.txt"" und speichert sie auf der SD-Karte." & vbCrLf & "*** Fahren Sie mit der Maus über ein Eingabefeld oder klicken Sie hinein für mehr Hilfe. ***" & vbCrLf _
& "This program creates/modifies the configuration file ""CONFIG.txt"" and stores it on the SD Card." & vbCrLf & "*** Hover mouse over an input box or click into it for more help. ***" & vbCrLf & vbLf & "Klicken Sie die Logos oder ""Verbindungen"", um in's Web zu gelangen. / Click the logos or ""Connections"" to get into the Web."
    End Sub
    ''' <summary>
    ''' MouseUp passes MouseEventArgs, and VB's relaxed delegate conversion lets this handler take
    ''' plain EventArgs. A single click raises both Click and MouseUp, so helpbox receives the same
    ''' text twice with no visible change.
    ''' </summary>
    Private Sub Label11_MouseUp(sender As Object, e As EventArgs) Handles Label11.MouseUp
        helpbox.Text = "Dieses Programm erzeugt/modifiziert die Konfigurationsdatei ""CONFIG.txt"" und speichert sie auf der SD-Karte." & vbCrLf & "*** Fahren Sie mit der Maus über ein Eingabefeld oder klicken Sie hinein für mehr Hilfe. ***" & vbCrLf _
& "This program creates/modifies the configuration file ""CONFIG.txt"" and stores it on the SD Card." & vbCrLf & "*** Hover mouse over an input box or click into it for more help. ***" & vbCrLf & vbLf & "Klicken Sie die Logos oder ""Verbindungen"", um in's Web zu gelangen. / Click the logos or ""Connections"" to get into the Web."
    End Sub

    ''' <summary>
    ''' Validates a new address for MPXubat (slot 0). If it matches another assigned sensor, the old
    ''' value is restored in both the field and the box. The other MPX handlers repeat these steps
    ''' for their own slot.
    ''' </summary>
    Private Sub MPXubat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXubat.SelectedIndexChanged
        ' When selb4() is True, the handler leaves before reading MPXubat.Text. mpxubatval and
        ' mpxsensors(0) keep their earlier values even though the box already shows the new
        ' selection.
        If selb4() Then Exit Sub
        Dim oldmpxubatval As Integer
        ' Saved so a duplicate can be rolled back.
        oldmpxubatval = mpxubatval
        ' "-" maps to 16, which lies outside addresses 0 to 15 and so never collides. Any other
        ' entry is converted implicitly to Integer, so every list item besides "-" must be a whole
        ' number.
        If MPXubat.Text = "-" Then mpxubatval = 16 Else mpxubatval = MPXubat.Text
        ' The slot is written before the scan, and the scan skips this slot, so the sensor is
        ' never compared with itself.
        mpxsensors(0) = mpxubatval
        ' This warning is shown for any COMuse value and before the duplicate check, so choosing a
        ' 0 already taken gives this warning and then the rollback.
        If mpxsensors(0) = 0 Or mpxsensors(0) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        ' Covers all 16 slots. Example: if slot 1 holds 3 and 3 is picked here, slot 1 matches and
        ' the choice is undone.
        For i = 0 To 15
            ' Unassigned slots (16) are skipped, so any number of sensors may be "-" at once.
            If Not mpxsensors(i) = 16 And Not i = 0 Then
                ' There is no Exit For, so after a rollback the remaining slots are compared with
                ' the restored value, not with the rejected one.
                If mpxsensors(i) = mpxubatval Then
                    ' Example: the old value is 4 and 3 is picked while slot 1 holds 3. mpxubatval
                    ' goes from 3 back to 4, and the next step writes "4" into the box.
                    mpxubatval = oldmpxubatval
                    ' The box shows "-" again when the previous value was the unassigned marker
                    ' 16.
                    If oldmpxubatval = 16 Then MPXubat.Text = "-" Else MPXubat.Text = oldmpxubatval.ToString
                    ' When COMuse is anything other than "MPX", the duplicate is still rolled
                    ' back, but silently, so the box returns to its old entry without a message.
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        ' Runs whether or not the choice was rolled back.
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXimot in slot 1.
    ''' </summary>
    Private Sub MPXimot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXimot.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpximotval As Integer
        ' oldmpximotval is a fresh local on each call, so a rollback can only return to the value
        ' held just before this change. If that value was 16, the box shows "-" again.
        oldmpximotval = mpximotval
        ' The Else branch needs Option Strict Off to turn the text into an Integer. For example,
        ' "5" becomes 5, while "-" never reaches the conversion.
        If MPXimot.Text = "-" Then mpximotval = 16 Else mpximotval = MPXimot.Text
        mpxsensors(1) = mpximotval
        If mpxsensors(1) = 0 Or mpxsensors(1) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 1 Then
                ' Example: MPXubat holds 2, so mpxsensors(0) is 2. Picking 2 here matches at i =
                ' 0, mpximotval returns to its saved value, and MPXimot gets that value's text
                ' back.
                If mpxsensors(i) = mpximotval Then
                    mpximotval = oldmpximotval
                    If oldmpximotval = 16 Then MPXimot.Text = "-" Else MPXimot.Text = oldmpximotval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXrpmu in slot 2.
    ''' </summary>
    Private Sub MPXrpmu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXrpmu.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxrpmuval As Integer
        oldmpxrpmuval = mpxrpmuval
        If MPXrpmu.Text = "-" Then mpxrpmuval = 16 Else mpxrpmuval = MPXrpmu.Text
        mpxsensors(2) = mpxrpmuval
        ' The 0-or-1 test looks only at the newly chosen number, so choosing 1 while no other slot
        ' holds 1 gives this warning and still keeps 1.
        If mpxsensors(2) = 0 Or mpxsensors(2) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            ' Example: if only MPXrpmu is assigned, say to 9, every other slot is 16 and skipped.
            ' Nothing can match, so 9 stays and only showline() follows.
            If Not mpxsensors(i) = 16 And Not i = 2 Then
                If mpxsensors(i) = mpxrpmuval Then
                    mpxrpmuval = oldmpxrpmuval
                    If oldmpxrpmuval = 16 Then MPXrpmu.Text = "-" Else MPXrpmu.Text = oldmpxrpmuval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXtpa in slot 3.
    ''' </summary>
    Private Sub MPXtpa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXtpa.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxtpaval As Integer
        oldmpxtpaval = mpxtpaval
        If MPXtpa.Text = "-" Then mpxtpaval = 16 Else mpxtpaval = MPXtpa.Text
        mpxsensors(3) = mpxtpaval
        If mpxsensors(3) = 0 Or mpxsensors(3) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 3 Then
                If mpxsensors(i) = mpxtpaval Then
                    ' Example: the box showed "-" (old value 16) and 7 is picked while slot 0
                    ' holds 7. mpxtpaval returns to 16, and the next line writes "-" back into
                    ' MPXtpa.
                    mpxtpaval = oldmpxtpaval
                    If oldmpxtpaval = 16 Then MPXtpa.Text = "-" Else MPXtpa.Text = oldmpxtpaval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        ' showline() is reached only after the whole scan, so it sees mpxtpaval as it ends up,
        ' either the new number or the restored one.
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXcapa in slot 4.
    ''' </summary>
    Private Sub MPXcapa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXcapa.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxcapaval As Integer
        oldmpxcapaval = mpxcapaval
        If MPXcapa.Text = "-" Then mpxcapaval = 16 Else mpxcapaval = MPXcapa.Text
        mpxsensors(4) = mpxcapaval
        ' Example: picking 0 here while slot 5 already holds 0 first shows the receiver warning.
        ' If COMuse is "MPX", the uniqueness message follows, and the box returns to its old entry
        ' either way.
        If mpxsensors(4) = 0 Or mpxsensors(4) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 4 Then
                If mpxsensors(i) = mpxcapaval Then
                    mpxcapaval = oldmpxcapaval
                    ' ToString turns the restored Integer back into list text. For example, 12
                    ' becomes "12".
                    If oldmpxcapaval = 16 Then MPXcapa.Text = "-" Else MPXcapa.Text = oldmpxcapaval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXubec in slot 5.
    ''' </summary>
    Private Sub MPXubec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXubec.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxubecval As Integer
        oldmpxubecval = mpxubecval
        ' Choosing "-" frees slot 5. It becomes 16, which every handler's scan skips, so the
        ' address slot 5 held before can then be taken by another box without a rollback.
        If MPXubec.Text = "-" Then mpxubecval = 16 Else mpxubecval = MPXubec.Text
        mpxsensors(5) = mpxubecval
        If mpxsensors(5) = 0 Or mpxsensors(5) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 5 Then
                ' Example: MPXrpmu set slot 2 to 10. Choosing 10 here matches at i = 2, so
                ' mpxubecval reverts to oldmpxubecval.
                If mpxsensors(i) = mpxubecval Then
                    mpxubecval = oldmpxubecval
                    If oldmpxubecval = 16 Then MPXubec.Text = "-" Else MPXubec.Text = oldmpxubecval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXibec in slot 6.
    ''' </summary>
    Private Sub MPXibec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXibec.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxibecval As Integer
        ' Because the saved value is captured before the conversion, a text that fails to convert
        ' stops the handler with mpxibecval and slot 6 unchanged.
        oldmpxibecval = mpxibecval
        If MPXibec.Text = "-" Then mpxibecval = 16 Else mpxibecval = MPXibec.Text
        mpxsensors(6) = mpxibecval
        If mpxsensors(6) = 0 Or mpxsensors(6) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 6 Then
                ' Example: mpxsensors(4) holds 6 from MPXcapa. Choosing 6 here matches at i = 4,
                ' so mpxibecval reverts and MPXibec shows its earlier entry.
                If mpxsensors(i) = mpxibecval Then
                    mpxibecval = oldmpxibecval
                    If oldmpxibecval = 16 Then MPXibec.Text = "-" Else MPXibec.Text = oldmpxibecval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXerpm in slot 7.
    ''' </summary>
    Private Sub MPXerpm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXerpm.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxerpmval As Integer
        oldmpxerpmval = mpxerpmval
        If MPXerpm.Text = "-" Then mpxerpmval = 16 Else mpxerpmval = MPXerpm.Text
        mpxsensors(7) = mpxerpmval
        If mpxsensors(7) = 0 Or mpxsensors(7) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 7 Then
                If mpxsensors(i) = mpxerpmval Then
                    mpxerpmval = oldmpxerpmval
                    ' Example: the old value is 15 and 3 is picked while slot 8 holds 3.
                    ' mpxerpmval returns to 15 and MPXerpm shows "15".
                    If oldmpxerpmval = 16 Then MPXerpm.Text = "-" Else MPXerpm.Text = oldmpxerpmval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXt1 in slot 8.
    ''' </summary>
    Private Sub MPXt1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXt1.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxt1val As Integer
        oldmpxt1val = mpxt1val
        If MPXt1.Text = "-" Then mpxt1val = 16 Else mpxt1val = MPXt1.Text
        mpxsensors(8) = mpxt1val
        If mpxsensors(8) = 0 Or mpxsensors(8) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        ' The bounds 0 To 15 index all sixteen slots, so mpxsensors must have at least 16 elements
        ' or this loop throws IndexOutOfRangeException.
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 8 Then
                ' Example: MPXt2 put 11 into slot 9. Choosing 11 for MPXt1 matches at i = 9, and
                ' mpxt1val goes back to its saved value.
                If mpxsensors(i) = mpxt1val Then
                    mpxt1val = oldmpxt1val
                    If oldmpxt1val = 16 Then MPXt1.Text = "-" Else MPXt1.Text = oldmpxt1val.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXt2 in slot 9.
    ''' </summary>
    Private Sub MPXt2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXt2.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxt2val As Integer
        oldmpxt2val = mpxt2val
        If MPXt2.Text = "-" Then mpxt2val = 16 Else mpxt2val = MPXt2.Text
        mpxsensors(9) = mpxt2val
        If mpxsensors(9) = 0 Or mpxsensors(9) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 9 Then
                If mpxsensors(i) = mpxt2val Then
                    mpxt2val = oldmpxt2val
                    If oldmpxt2val = 16 Then MPXt2.Text = "-" Else MPXt2.Text = oldmpxt2val.ToString
                    ' MsgBox is modal, so the box text has already been reset when the message
                    ' appears. The handler waits until the message is closed before it finishes
                    ' the scan and calls showline().
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXt3 in slot 10.
    ''' </summary>
    Private Sub MPXt3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXt3.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxt3val As Integer
        oldmpxt3val = mpxt3val
        If MPXt3.Text = "-" Then mpxt3val = 16 Else mpxt3val = MPXt3.Text
        mpxsensors(10) = mpxt3val
        ' Example: choosing 1 for MPXt3 while slot 0 holds 1 gives the receiver warning, then at i
        ' = 0 the rollback to oldmpxt3val.
        If mpxsensors(10) = 0 Or mpxsensors(10) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 10 Then
                If mpxsensors(i) = mpxt3val Then
                    mpxt3val = oldmpxt3val
                    If oldmpxt3val = 16 Then MPXt3.Text = "-" Else MPXt3.Text = oldmpxt3val.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXt4 in slot 11.
    ''' </summary>
    Private Sub MPXt4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXt4.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxt4val As Integer
        oldmpxt4val = mpxt4val
        If MPXt4.Text = "-" Then mpxt4val = 16 Else mpxt4val = MPXt4.Text
        mpxsensors(11) = mpxt4val
        If mpxsensors(11) = 0 Or mpxsensors(11) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            ' And here evaluates both sides. Both are plain comparisons with no side effects, so
            ' the result is the same as with AndAlso.
            If Not mpxsensors(i) = 16 And Not i = 11 Then
                If mpxsensors(i) = mpxt4val Then
                    mpxt4val = oldmpxt4val
                    ' The restore writes Text rather than SelectedIndex, so the visible entry is
                    ' found by its text. 16 is written as "-" and other numbers as plain digits.
                    If oldmpxt4val = 16 Then MPXt4.Text = "-" Else MPXt4.Text = oldmpxt4val.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXt5 in slot 12.
    ''' </summary>
    Private Sub MPXt5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXt5.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxt5val As Integer
        oldmpxt5val = mpxt5val
        If MPXt5.Text = "-" Then mpxt5val = 16 Else mpxt5val = MPXt5.Text
        mpxsensors(12) = mpxt5val
        If mpxsensors(12) = 0 Or mpxsensors(12) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 12 Then
                If mpxsensors(i) = mpxt5val Then
                    mpxt5val = oldmpxt5val
                    ' Example: slots 8 to 11 hold 2, 3, 4 and 5, and 4 is picked for MPXt5. The
                    ' match at i = 10 rolls mpxt5val back, and slot 11 is then compared with the
                    ' restored value.
                    If oldmpxt5val = 16 Then MPXt5.Text = "-" Else MPXt5.Text = oldmpxt5val.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXTHR in slot 13.
    ''' </summary>
    Private Sub MPXTHR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXTHR.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxthrval As Integer
        oldmpxthrval = mpxthrval
        ' Example: picking "-" for MPXTHR sets mpxthrval to 16. No 0-or-1 warning appears, and
        ' every slot check is skipped for the value 16, so the choice always stands.
        If MPXTHR.Text = "-" Then mpxthrval = 16 Else mpxthrval = MPXTHR.Text
        mpxsensors(13) = mpxthrval
        If mpxsensors(13) = 0 Or mpxsensors(13) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 13 Then
                ' Example: MPXPWM put 13 into slot 14. Choosing 13 here matches at i = 14, so
                ' mpxthrval reverts, and the message appears only when COMuse is "MPX".
                If mpxsensors(i) = mpxthrval Then
                    mpxthrval = oldmpxthrval
                    If oldmpxthrval = 16 Then MPXTHR.Text = "-" Else MPXTHR.Text = oldmpxthrval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXPWM in slot 14.
    ''' </summary>
    Private Sub MPXPWM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXPWM.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxpwmval As Integer
        oldmpxpwmval = mpxpwmval
        If MPXPWM.Text = "-" Then mpxpwmval = 16 Else mpxpwmval = MPXPWM.Text
        mpxsensors(14) = mpxpwmval
        If mpxsensors(14) = 0 Or mpxsensors(14) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 14 Then
                ' Example: the old value is 16 and 0 is picked while slot 13 holds 0. Both
                ' messages may show, then MPXPWM returns to "-" and mpxpwmval to 16.
                If mpxsensors(i) = mpxpwmval Then
                    mpxpwmval = oldmpxpwmval
                    If oldmpxpwmval = 16 Then MPXPWM.Text = "-" Else MPXPWM.Text = oldmpxpwmval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        showline()
    End Sub

    ''' <summary>
    ''' Same steps as MPXubat_SelectedIndexChanged, for MPXrpmM in slot 15, the last index the scans
    ''' reach.
    ''' </summary>
    Private Sub MPXrpmM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MPXrpmM.SelectedIndexChanged
        If selb4() Then Exit Sub
        Dim oldmpxrpmmval As Integer
        oldmpxrpmmval = mpxrpmmval
        If MPXrpmM.Text = "-" Then mpxrpmmval = 16 Else mpxrpmmval = MPXrpmM.Text
        ' Slot 15 is the highest index the scans touch, so this value is also compared by the
        ' other fifteen handlers whenever they change.
        mpxsensors(15) = mpxrpmmval
        If mpxsensors(15) = 0 Or mpxsensors(15) = 1 Then MsgBox("Adressen 0 und 1 werden häufig vom Empfänger verwendet!" & vbLf & "Addresses 0 and 1 often used by the receiver!")
        For i = 0 To 15
            If Not mpxsensors(i) = 16 And Not i = 15 Then
                ' Example: MPXubat holds 14, so slot 0 is 14. Choosing 14 for MPXrpmM matches at i
                ' = 0, and mpxrpmmval goes back to oldmpxrpmmval.
                If mpxsensors(i) = mpxrpmmval Then
                    mpxrpmmval = oldmpxrpmmval
                    If oldmpxrpmmval = 16 Then MPXrpmM.Text = "-" Else MPXrpmM.Text = oldmpxrpmmval.ToString
                    If COMuse = "MPX" Then MsgBox("Sensoradressen müssen eindeutig sein. Wählen Sie eine andere Adresse!" & vbLf & "Sensor addresses have to be unique. Choose another address!")
                End If
            End If
        Next i
        ' As in each address handler, showline() runs once per accepted or rejected choice, after
        ' any message has been closed.
        showline()
    End Sub

End Class
