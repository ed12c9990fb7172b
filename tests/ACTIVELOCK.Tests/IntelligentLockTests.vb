' Intelligent_lock, step 3: the normal password typed four times, timed by the form's own timers.
Public Class IntelligentLockTests

    ' Types the password into a box the way a person does: the first key starts the box's timer,
    ' which ticks while the rest is typed.
    Private Shared Sub Type(box As TextBox, timer As Timer, ticks As Integer)
        ' Find searches child controls too, and the (0) index throws if the form has no control
        ' named PASS, so the typed text is whatever that control holds.
        Dim password As String = box.FindForm().Controls.Find("PASS", True)(0).Text
        ' Substring(0, 1) needs a password of at least one character; this single character is the
        ' first key that starts the box's timer.
        box.Text = password.Substring(0, 1)
        For tick As Integer = 1 To ticks
            ' Each tick is one timer interval passing while the rest is typed, so the ticks
            ' argument is the typing time the form measures for this box.
            Machine.Tick(timer)
        Next
        ' The full password is set only after the ticks, so the box sees the complete text once
        ' its timer has run the given number of times.
        box.Text = password
    End Sub

    Private Shared Function Learning(m As Machine) As ACTIVELOCK.Intelligent_lock
        ' The normal password is written before Show, and Type later reads it back through the
        ' form's PASS control.
        m.Write("na.P CELL", "normal")
        Dim form As ACTIVELOCK.Intelligent_lock = m.Forms.Intelligent_lock
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub FourSimilarTypings_TurnGreen_AndNextSavesTheRhythm()
        Machine.Run(Sub(m)
                        Dim form As ACTIVELOCK.Intelligent_lock = Learning(m)
                        ' The four typings take 4, 5, 3 and 4 ticks, so each is within one tick of
                        ' the one before it and every box should turn green.
                        Type(form.PA1, form.Timer1, 4)
                        Type(form.PA2, form.Timer2, 5)
                        Type(form.PA3, form.Timer3, 3)
                        Type(form.PA4, form.Timer4, 4)
                        For Each box As TextBox In {form.PA1, form.PA2, form.PA3, form.PA4}
                            Assert.Equal(Color.LightGreen, box.BackColor)
                        Next
                        Machine.Click(form.NEXTT1)
                        ' The average of 4, 5, 3 and 4 ticks is 4.
                        Assert.Equal("5", m.Read("upp.P CELL"))
                        ' (4 + 5 + 3 + 4) / 4 = 4, so the saved upper bound 5 and lower bound 3
                        ' are that average plus and minus one tick.
                        Assert.Equal("3", m.Read("low.P CELL"))
                        ' m.Messages holds exactly one text here, so the save raises no other
                        ' message.
                        Assert.Equal({"Intelligent Password is set successfully"}, m.Messages)
                        Assert.True(form.Locknow.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Next_WhenTheRhythmCannotBeSaved_SaysPasswordNotSet()
        Machine.Run(Sub(m)
                        Dim form As ACTIVELOCK.Intelligent_lock = Learning(m)
                        ' A folder where the file should be: the file cannot be written.
                        Directory.CreateDirectory("C:\ProgramData\MireDor\IntelligentLock\loc\upp.P CELL")
                        ' All four typings take 4 ticks, so the rhythm itself is accepted and only
                        ' the write of the upper-bound file can fail.
                        Type(form.PA1, form.Timer1, 4)
                        Type(form.PA2, form.Timer2, 4)
                        Type(form.PA3, form.Timer3, 4)
                        Type(form.PA4, form.Timer4, 4)
                        Machine.Click(form.NEXTT1)
                        Assert.Equal({"Password not set"}, m.Messages)
                        ' Locknow stays hidden, unlike the successful save, where it is shown.
                        Assert.False(form.Locknow.Visible)
                    End Sub)
    End Sub

    ' A typing may be 1 tick slower or faster than the one before; from the third on, also 2 ticks faster.
    <Theory>
    <InlineData(4, 6, 6, 6, 2)>
    <InlineData(4, 4, 1, 1, 3)>
    <InlineData(4, 4, 6, 6, 3)>
    <InlineData(4, 4, 4, 1, 4)>
    Public Sub ATypingOffTheRhythm_TurnsPink_AndNextSavesNothing(first As Integer, second As Integer, third As Integer, fourth As Integer, pink As Integer)
        Machine.Run(Sub(m)
                        Dim form As ACTIVELOCK.Intelligent_lock = Learning(m)
                        Type(form.PA1, form.Timer1, first)
                        Type(form.PA2, form.Timer2, second)
                        Type(form.PA3, form.Timer3, third)
                        Type(form.PA4, form.Timer4, fourth)
                        Dim boxes As TextBox() = {form.PA1, form.PA2, form.PA3, form.PA4}
                        ' Traced by the rule above: 4 then 6 is 2 slower (box 2); 4, 4, 1 is 3
                        ' faster (box 3); 4, 4, 6 is 2 slower (box 3); 4, 4, 4, 1 is 3 faster (box
                        ' 4).
                        Assert.Equal(Color.LightPink, boxes(pink - 1).BackColor)
                        Machine.Click(form.NEXTT1)
                        Assert.Equal({"Password not set"}, m.Messages)
                        ' Null means the upper-bound file was never written, so a pink box blocks
                        ' the save entirely.
                        Assert.Null(m.Read("upp.P CELL"))
                        ' Label8 clears every one of the four boxes so the password can be typed
                        ' again.
                        Machine.Click(form.Label8)
                        Assert.All(boxes, Sub(box) Assert.Equal("", box.Text))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AutoAssist_OnAndOff_AndAPromptForAWrongRhythm()
        Machine.Run(Sub(m)
                        Dim form As ACTIVELOCK.Intelligent_lock = Learning(m)
                        ' Clicking the off control switches the assistant on: it writes "1" and
                        ' opens the panel, which starts with the type-4-times prompt.
                        Machine.Click(form.off)
                        Assert.Equal("1", m.Read("assist.P CELL"))
                        Assert.True(form.Assistantpanel.Visible)
                        Assert.EndsWith("type 4 times.mp3", form.AxWindowsMediaPlayer1.URL)
                        Type(form.PA1, form.Timer1, 2)
                        ' 2 ticks and then 6 ticks differ by 4, far more than one tick, so the
                        ' assistant switches to the different-pattern prompt.
                        Type(form.PA2, form.Timer2, 6)
                        Assert.EndsWith("sounds\pattern is different.mp3", form.AxWindowsMediaPlayer1.URL)
                        Machine.Click(form.on1)
                        Assert.Equal("0", m.Read("assist.P CELL"))
                        Assert.False(form.Assistantpanel.Visible)
                    End Sub)
    End Sub
End Class
