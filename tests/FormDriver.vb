''' <summary>
''' Drives a JLCII as the program shows it: every modal box that opens meanwhile is answered
''' with its default button, and its text is kept for the test to read.
''' </summary>
Module FormDriver

    Function Answering(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim ticker As New Timer With {.Interval = 20}
        AddHandler ticker.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box.Modal AndAlso box.AcceptButton IsNot Nothing Then
                        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        texts.Add(If(field Is Nothing, box.Text, CStr(field.GetValue(box))))
                        box.AcceptButton.PerformClick()
                    End If
                Next
            End Sub
        ticker.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            ticker.Stop()
            ticker.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Creates the form and shows it, so that Load runs with its notice answered.</summary>
    Function OpenForm() As JLCII
        Dim form As New JLCII()
        Answering(Sub() form.Show())
        Return form
    End Function

    ''' <summary>Shows the form and picks a logger type in JLog2select, as a user does.</summary>
    Function OpenWithType(type As String) As JLCII
        Dim form = OpenForm()
        Answering(Sub() form.JLog2select.Text = type)
        Return form
    End Function

    Function Fields(form As JLCII) As String()
        Return form.line.Text.Split(","c)
    End Function

End Module

''' <summary>A CONFIG.txt in a fresh temporary folder, read into or written by the form's dialogs.</summary>
Class ConfigFile
    Implements IDisposable
    ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ReadOnly Property FileName As String
        Get
            Return Path.Combine(folder, "CONFIG.txt")
        End Get
    End Property

    Sub New(Optional content As String = Nothing)
        Directory.CreateDirectory(folder)
        If content IsNot Nothing Then File.WriteAllText(FileName, content & vbCrLf)
    End Sub

    Function ReadInto(form As JLCII) As List(Of String)
        form.ReadCFG.FileName = FileName
        Return Answering(Sub() form.ReadFile.PerformClick())
    End Function

    Function GenerateFrom(form As JLCII) As List(Of String)
        File.Delete(FileName)
        form.SaveCFG.FileName = FileName
        Return Answering(Sub() form.Generate.PerformClick())
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub
End Class

Module Gestures
    ''' <summary>Raises a control's own event the way the mouse does, e.g. "OnMouseHover" or "OnClick".</summary>
    Sub Raise(target As Control, handler As String)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
