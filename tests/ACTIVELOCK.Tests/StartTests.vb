' Form2, the start: the trial, the licence check and the update check, and what they open.
Public Class StartTests

    <Fact>
    Public Sub Form2_WithTrialRunning_OpensSetup()
        Machine.Run(Sub(m)
                        ' "1-1-1" is the value Trial's start button writes (see the fresh-install
                        ' test), so Form2 skips Trial and goes on to Setup.
                        m.Write("pa.P CELL", "1-1-1")
                        m.TrialStarted(1)
                        Dim start As Form = m.Forms.Form2
                        start.Show()
                        Assert.True(m.WaitFor(Function() m.Forms.Setup.Visible))
                        ' Form2 is disposed, not just hidden, once Setup has taken over.
                        Assert.True(start.IsDisposed)
                    End Sub)
    End Sub

    <Theory>
    <InlineData("master1", True)>
    <InlineData("wrong", False)>
    Public Sub Form2_MasterPassword_OpensSetupOnlyWhenItMatches(typed As String, opens As Boolean)
        Machine.Run(Sub(m)
                        m.Write("pa.P CELL", "master1")
                        m.TrialStarted(1)
                        Dim start As ACTIVELOCK.Form2 = m.Forms.Form2
                        start.Show()
                        start.TextBox1.Text = typed
                        ' WaitFor returns whether its condition came true in time, so a wrong
                        ' password leaves Form2 alive and Setup hidden.
                        Assert.Equal(opens, m.WaitFor(Function() start.IsDisposed, 2000))
                        Assert.Equal(opens, m.Forms.Setup.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Form2_FreshInstall_ShowsTrial_AndTrialButtonOpensSetup()
        Machine.Run(Sub(m)
                        ' With "0-0-0" Form2 hides itself and shows Trial together with
                        ' TRIAL_BACK.
                        m.Write("pa.P CELL", "0-0-0")
                        m.Forms.Form2.Show()
                        Assert.True(m.WaitFor(Function() m.Forms.Trial.Visible))
                        Assert.True(m.Forms.TRIAL_BACK.Visible)
                        Assert.False(m.Forms.Form2.Visible)
                        m.Forms.Trial.start.PerformClick()
                        ' Trial's start button stores today's date as the registry value lic under
                        ' Machine.Key.
                        Assert.Equal(Date.Today, CDate(Microsoft.Win32.Registry.GetValue(Machine.Key, "lic", Nothing)))
                        Assert.Equal("1-1-1", m.Read("pa.P CELL"))
                        Assert.False(m.Forms.Trial.Visible)
                        Assert.False(m.Forms.TRIAL_BACK.Visible)
                        Assert.True(m.WaitFor(Function() m.Forms.Setup.Visible))
                        Assert.False(m.Forms.Trialover.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Trial_Reinstalled_KeepsTheFirstStartDate()
        Machine.Run(Sub(m)
                        m.Write("pa.P CELL", "0-0-0")
                        m.TrialStarted(2)
                        m.Forms.Trial.Show()
                        m.Forms.Trial.start.PerformClick()
                        ' The date stays two days back instead of becoming today, so pressing
                        ' start again cannot restart the trial.
                        Assert.Equal(Date.Today.AddDays(-2), CDate(Microsoft.Win32.Registry.GetValue(Machine.Key, "lic", Nothing)))
                        Assert.Equal("1-1-1", m.Read("pa.P CELL"))
                    End Sub)
    End Sub

    ' Without WMI the system ID must still come from the machine, or no licence would match the empty ID.
    <Theory>
    <InlineData(Nothing)>
    <InlineData("ABCD-EFGH-IJKL-MN")>
    Public Sub Form2_WithoutAValidLicence_WritesUnlicensed(licence As String)
        Machine.Run(Sub(m)
                        m.Write("pa.P CELL", "master1")
                        m.TrialStarted(1)
                        ' The theory runs both with no licode value at all and with one that does
                        ' not match this machine.
                        If licence IsNot Nothing Then Microsoft.Win32.Registry.SetValue(Machine.Key, "licode", licence)
                        m.Forms.Form2.Show()
                        Assert.Equal("gft", m.Read("rty.P CELL"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub Form2_TrialOver_ShowsTrialover()
        Machine.Run(Sub(m)
                        m.Write("pa.P CELL", "1-1-1")
                        ' Four days since the start is past the trial, so Form2 shows Trialover.
                        m.TrialStarted(4)
                        m.Forms.Form2.Show()
                        Assert.True(m.Forms.Trialover.Visible)
                        Assert.True(m.Forms.TRIAL_BACK.Visible)
                        ' Pumping messages for a while gives any delayed opening of Setup the
                        ' chance to show before the check.
                        m.Pump(500)
                        Assert.False(m.Forms.Setup.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SystemId_IsTheSameInForm2SetupAndTrialover()
        Machine.Run(Sub(m)
                        m.Write("pa.P CELL", "master1")
                        m.TrialStarted(1)
                        m.Forms.Form2.Show()
                        m.Forms.Setup.Show()
                        m.Forms.Trialover.Show()
                        Dim id As String = m.Forms.Form2.pc_no.Text
                        ' The system ID is 8 characters long and is the same on all three forms.
                        Assert.Equal(8, id.Length)
                        Assert.Equal(id, m.Forms.Setup.syskey.Text)
                        Assert.Equal(id, m.Forms.Trialover.sysuid.Text)
                    End Sub)
    End Sub

    <Theory>
    <InlineData(2, True)>
    <InlineData(1, False)>
    Public Sub Form2_UpdateCheck_AsksOnlyForANewerVersion(version As Integer, asks As Boolean)
        Machine.Run(Sub(m)
                        ' The served update row carries the version number; 2 counts as newer and
                        ' brings the new-version prompt, while 1 does not.
                        m.Serve("update" & vbTab & version)
                        m.Write("pa.P CELL", "master1")
                        m.TrialStarted(1)
                        ' failure starts as a TimeoutException, so if RunWorkerCompleted never
                        ' runs, Assert.Null fails; the handler replaces it with e.Error, which is
                        ' Nothing when the work raised no exception.
                        Dim failure As Exception = New TimeoutException()
                        AddHandler m.Forms.Form2.BackgroundWorker1.RunWorkerCompleted, Sub(s, e) failure = e.Error
                        m.Forms.Form2.Show()
                        Assert.True(m.WaitFor(Function() Not m.Forms.Form2.BackgroundWorker1.IsBusy))
                        ' IsBusy drops before the completion handler and any message box have run,
                        ' so the loop is pumped a little longer.
                        m.Pump(200)
                        Assert.Null(failure)
                        Assert.Equal(asks, m.Messages.Any(Function(text) text.StartsWith("A new version")))
                    End Sub)
    End Sub

    ' The activation server always refuses, so Trialover stays and no licence code is written.
    <Fact>
    Public Sub Trialover_WithThisMachinesRow_StaysAndWritesNoLicence()
        Machine.Run(Sub(m)
                        m.Forms.Trialover.swidcreation()
                        ' The row is built from this machine's own sysuid and syskey.
                        m.Serve(String.Join(vbTab, "Activation", m.Forms.Trialover.sysuid.Text, m.Forms.Trialover.syskey.Text, "master1", "1"))
                        m.Forms.Trialover.Show()
                        Assert.True(m.WaitFor(Function() Not m.Forms.Trialover.BackgroundWorker1.IsBusy))
                        Assert.True(m.Forms.Trialover.Visible)
                        ' licode is still absent from the registry after the background check.
                        Assert.Null(Microsoft.Win32.Registry.GetValue(Machine.Key, "licode", Nothing))
                    End Sub)
    End Sub
End Class
