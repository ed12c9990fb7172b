' Setup, steps 1 and 2: the master/emergency password and the normal password.
Public Class SetupTests

    <Fact>
    Public Sub Next_SavesBothPasswords_BacksUpTheMaster_AndOpensIntelligentLock()
        Machine.Run(Sub(m)
                        ' TrialStarted(1) puts the trial start one day back, within the trial, so
                        ' Setup opens normally.
                        m.TrialStarted(1)
                        m.Forms.Setup.swidcreation()
                        ' swidcreation fills syskey first, so the server row below can be keyed to
                        ' this machine's ID.
                        Dim id As String = m.Forms.Setup.syskey.Text
                        ' The served row holds the old master password; after Next the same row
                        ' must hold the new one.
                        m.Serve(String.Join(vbTab, "Activation", id, "SOFT", "oldmaster", "0"))
                        Dim setup As ACTIVELOCK.Setup = m.Forms.Setup
                        setup.Show()
                        setup.PA1.Text = "master1"
                        setup.PA2.Text = "master1"
                        setup.TextBox3.Text = "normal"
                        Assert.True(setup.OK1.Visible And setup.OK2.Visible)
                        Machine.Click(setup.NEXTT1)
                        Assert.Equal("master1", m.Read("pa.P CELL"))
                        Assert.Equal("normal", m.Read("na.P CELL"))
                        ' Only the master field of the row changes; the ID and the other fields
                        ' stay as served.
                        Assert.Contains(String.Join(vbTab, "Activation", id, "SOFT", "master1", "0"), m.ServerData)
                        Assert.False(setup.Visible)
                        Assert.True(m.Forms.Intelligent_lock.Visible)
                        Assert.Empty(m.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Next_WithTheServerUnreachable_SavesLocally_AndSaysSo()
        Machine.Run(Sub(m)
                        m.TrialStarted(1)
                        ' With the server stopped, the master password is still written to its
                        ' local file, and a single message reports the server failure.
                        m.StopServer()
                        Dim setup As ACTIVELOCK.Setup = m.Forms.Setup
                        setup.Show()
                        setup.PA1.Text = "master1"
                        setup.PA2.Text = "master1"
                        setup.TextBox3.Text = "normal"
                        ' This test presses nextt while the first presses NEXTT1; both lead to
                        ' saving and to Intelligent_lock.
                        Machine.Click(setup.nextt)
                        Assert.Equal({"The master password could not be saved on the server"}, m.Messages)
                        Assert.Equal("master1", m.Read("pa.P CELL"))
                        Assert.Equal("normal", m.Read("na.P CELL"))
                        Assert.True(m.Forms.Intelligent_lock.Visible)
                    End Sub)
    End Sub

    <Theory>
    <InlineData("other1", "normal", "Please correct all fields")>
    <InlineData("master1", "ab", "Intelligent Lock password must have a minimum of 3 charectors")>
    <InlineData("master1", "master1", "EMERGENCY PASSWORD CAN NOT BE SAME AS NORMAL PASSWORD")>
    Public Sub Next_WithAFaultyField_SavesNothing(retyped As String, normal As String, message As String)
        Machine.Run(Sub(m)
                        m.TrialStarted(1)
                        Dim setup As ACTIVELOCK.Setup = m.Forms.Setup
                        setup.Show()
                        setup.PA1.Text = "master1"
                        setup.PA2.Text = retyped
                        setup.TextBox3.Text = normal
                        ' OK1 depends only on the retyped box matching PA1, so the short-password
                        ' and same-password rows show it and still fail on Next.
                        Assert.Equal(retyped = "master1", setup.OK1.Visible)
                        Machine.Click(setup.nextt)
                        ' Each row yields exactly its own message: a mismatch, a normal password
                        ' under 3 characters, or a normal password equal to the master.
                        Assert.Equal({message}, m.Messages)
                        Assert.Null(m.Read("pa.P CELL"))
                        Assert.Null(m.Read("na.P CELL"))
                        ' Setup stays open and Intelligent_lock is never shown, so the user can
                        ' correct the fields.
                        Assert.True(setup.Visible)
                        Assert.False(m.Forms.Intelligent_lock.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SavedMaster_LoadsMasked_AndChangeSavesANewNormalPassword()
        Machine.Run(Sub(m)
                        m.TrialStarted(1)
                        m.Write("pa.P CELL", "master1")
                        m.Write("na.P CELL", "normal")
                        Dim setup As ACTIVELOCK.Setup = m.Forms.Setup
                        setup.Show()
                        ' A saved master is loaded back into PA1 but masked with '*' in both
                        ' master boxes, and the change control is offered.
                        Assert.Equal("master1", setup.PA1.Text)
                        Assert.Equal("*"c, setup.PA1.PasswordChar)
                        Assert.Equal("*"c, setup.PA2.PasswordChar)
                        Assert.True(setup.change.Visible)
                        setup.TextBox3.Text = "newnormal"
                        ' Label10 saves only the new normal password; the master file keeps its
                        ' value.
                        Machine.Click(setup.Label10)
                        Assert.Equal("newnormal", m.Read("na.P CELL"))
                        Assert.Equal("master1", m.Read("pa.P CELL"))
                        Assert.True(m.Forms.Intelligent_lock.Visible)
                    End Sub)
    End Sub

    ' Setup's own trial check: without a start date it shows Trialover.
    <Fact>
    Public Sub WithoutTrialStartDate_ShowsTrialover()
        Machine.Run(Sub(m)
                        ' TrialStarted is never called here, so there is no start date.
                        m.Forms.Setup.Show()
                        Assert.True(m.Forms.Trialover.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AutoAssist_OnAndOff()
        Machine.Run(Sub(m)
                        m.TrialStarted(1)
                        Dim setup As ACTIVELOCK.Setup = m.Forms.Setup
                        setup.Show()
                        Assert.False(setup.Assistantpanel.Visible)
                        ' As in Intelligent_lock, clicking off turns the assistant on, writing "1"
                        ' and playing the hello prompt.
                        Machine.Click(setup.off)
                        Assert.Equal("1", m.Read("assist.P CELL"))
                        Assert.True(setup.Assistantpanel.Visible)
                        Assert.EndsWith("sounds\hello2.mp3", setup.AxWindowsMediaPlayer1.URL)
                        Machine.Click(setup.on1)
                        Assert.Equal("0", m.Read("assist.P CELL"))
                        Assert.False(setup.Assistantpanel.Visible)
                    End Sub)
    End Sub
End Class
