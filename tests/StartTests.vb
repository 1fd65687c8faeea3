Public Class StartTests

    <Fact>
    Sub MainWindowOpensWithItsControlsLaidOut()
        Dim texts As List(Of String) = Nothing
        Dim form As New JLCII()
        texts = Answering(Sub() form.Show())
        Try
            Assert.Single(texts)
            Assert.Contains("Note the Help Function!", texts(0))
            Dim shown() As Control = {form.SYSmode, form.LOGmode, form.Poles, form.Pinion, form.Maingear, form.HZR01, form.HZR001,
                form.R1, form.R01, form.R001, form.gearbutton, form.ratiobutton, form.LogStop, form.Reset, form.HPW,
                form.Generate, form.ReadFile, form.helpbox, form.line, form.SWversion, form.DEbutton, form.ENbutton,
                form.Panel1, form.Panel5, form.Label2, form.Label3, form.Label4, form.Label5, form.Label6, form.Label7,
                form.Label8, form.Label9, form.Label11, form.Label12, form.Label13, form.Label14, form.Label15,
                form.Label16, form.Label17, form.Label18, form.Label19, form.Label20}
            For Each c In shown
                Assert.True(c.Visible, c.Name)
                Assert.Same(form, c.FindForm())
                Assert.True(form.ClientRectangle.Contains(c.Parent.RectangleToScreen(c.Bounds).Location - New Size(form.PointToScreen(Point.Empty))), c.Name)
            Next
            ' Load hides these until a logger type asks for them.
            For Each c As Control In {form.Baudrate, form.Label1, form.CapaLimit, form.VolLimit0, form.VolLimit1,
                                      form.tempPAlimit, form.UbecDip, form.Label22, form.Label24}
                Assert.False(c.Visible, c.Name)
                Assert.Same(form, c.FindForm())
            Next
            Assert.Equal("5.1.1.8 Nov-27 2013", form.SWversion.Text)
            Assert.True(form.gearbutton.Checked)
            Assert.True(form.DEbutton.Checked)
            Assert.Equal(47, Fields(form).Length)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
