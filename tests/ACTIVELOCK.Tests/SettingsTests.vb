' settings, opened with Activation behind it; the full-version options need the licence.
Public Class SettingsTests

    <Fact>
    Public Sub Load_ShowsEachToggleFromItsFile()
        Machine.Run(Sub(m)
                        m.Write("custom.P CELL", "1")
                        m.Write("spee.P CELL", "0")
                        m.Write("on.P CELL", "1")
                        m.Write("sht.P CELL", "0")
                        m.Write("opac.P CELL", "1")
                        Dim form As ACTIVELOCK.settings = m.Forms.settings
                        form.Show()
                        ' A "1" file shows the on control and a "0" file shows the off control;
                        ' the opacity file's "1" shows Hidpasson.
                        Assert.True(form.cuson.Visible)
                        Assert.True(form.speeoff.Visible)
                        Assert.True(form.on1.Visible)
                        Assert.True(form.shtoff.Visible)
                        Assert.True(form.Hidpasson.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EnableLock_OnAndOff_NeedsNoLicence()
        Machine.Run(Sub(m)
                        ' This licence value lets speech switch on in no case of the theory below,
                        ' yet the enable-lock toggle still works both ways.
                        m.Write("rty.P CELL", "gft")
                        Dim form As ACTIVELOCK.settings = m.Forms.settings
                        form.Show()
                        Machine.Click(form.off)
                        Assert.Equal("1", m.Read("on.P CELL"))
                        Assert.True(form.on1.Visible)
                        Machine.Click(form.on1)
                        Assert.Equal("0", m.Read("on.P CELL"))
                        Assert.True(form.off.Visible)
                        ' Buynow stays hidden, so neither click of the enable-lock toggle asks for
                        ' a licence.
                        Assert.False(m.Forms.Buynow.Visible)
                    End Sub)
    End Sub

    <Theory>
    <InlineData("gft", False)>
    <InlineData("cvd", True)>
    Public Sub Speech_SwitchesOnOnlyWithALicence(licence As String, switches As Boolean)
        Machine.Run(Sub(m)
                        m.Write("rty.P CELL", licence)
                        m.Forms.Activation.Visible = True
                        m.Forms.settings.Visible = True
                        Machine.Click(m.Forms.settings.speeoff)
                        ' Without the licence the speech file is not written at all, so Read gives
                        ' Nothing rather than "0".
                        Assert.Equal(If(switches, "1", Nothing), m.Read("spee.P CELL"))
                        ' Exactly one outcome happens: either Buynow opens or the speech toggle
                        ' flips to on.
                        Assert.Equal(Not switches, m.Forms.Buynow.Visible)
                        Assert.Equal(switches, m.Forms.settings.speeon.Visible)
                    End Sub)
    End Sub
End Class
