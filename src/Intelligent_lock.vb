''' <summary>
''' A setup form that records a password typed four times in a steady rhythm and saves a timing band
''' for it. Each box PA1 to PA4 has a timer that counts ticks into its PAnT counter until the typed
''' text equals PASS, which holds the stored password. Matching boxes turn green and pass focus on;
''' a tick count too far from the previous box turns the box pink. Green on all four lets savefinal
''' write bounds around the average count, after which the lock buttons launch the lock program. An
''' optional assistant, whose on/off state is kept in a flag file, plays voice prompts, and count
''' tracks how many mismatches it has reported.
''' </summary>
Public Class Intelligent_lock

    ''' <summary>
    ''' Base folder of the running program; each sound path is appended to it, so the sounds folder
    ''' must sit beside the executable.
    ''' </summary>
    Private appFolder As String = AppDomain.CurrentDomain.BaseDirectory

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Intelligent_lock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With Resume Next, a missing file or registry value leaves its variable empty and loading
        ' goes on, so a missing assistant flag file shows the assistant as off.
        On Error Resume Next
        ' One empty ContextMenu replaces the default right-click menu on all four entry boxes, so
        ' no paste item is offered there.
        Dim menu As New ContextMenu
        PA1.ContextMenu = menu
        PA2.ContextMenu = menu
        PA3.ContextMenu = menu
        PA4.ContextMenu = menu

        Dim pa As String

        ' PASS is the reference that every entry box and tick timer compares against.
        pa = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL")
        PASS.Text = pa
        Dim st, trr, sts As String
        st = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL")
        trr = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\rty.P CELL")
        ' PictureBox4 is hidden only when this file's text is exactly that value.
        If trr = "cvd" Then
            PictureBox4.Visible = False

        End If
        If st = "1" Then
            on1.Visible = True
            off.Visible = False
            Assistantpanel.Visible = True
        Else
            on1.Visible = False
            off.Visible = True
            Assistantpanel.Visible = False

        End If
        If on1.Visible = True Then
            Assistantpanel.Visible = True
        Else
            Assistantpanel.Visible = False

        End If
        If Assistantpanel.Visible = True Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\type 4 times.mp3"

        End If

        ' GetValue returns Nothing when the value is absent, and VB compares Nothing equal to an
        ' empty string, so lic stays hidden then.
        sts = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "licode", Nothing)
        If sts <> "" Then
            lic.Visible = True
        Else
            lic.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Counts ticks while the first entry is typed and stops once it equals PASS, so PA1T ends as
    ''' the time taken in ticks; Timer2 to Timer4 do the same for the other boxes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        On Error Resume Next
        PA1T.Text = Val(PA1T.Text) + 1
        If PA1.Text = PASS.Text Then
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Typing starts the count and clearing stops it and empties the counter. A match turns the box
    ''' green, and that colour is what later handlers test to see that an entry is right.
    ''' </summary>
    Private Sub PA1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA1.TextChanged
        On Error Resume Next
        If PA1.Text <> "" Then
            Timer1.Enabled = True

        ElseIf PA1.Text = "" Then
            Timer1.Enabled = False
            Me.PA1T.Text = ""
        End If
        If PA1.Text = PASS.Text Then
            PA2.Focus()
            PA1.BackColor = Color.LightGreen
        ElseIf PA1.Text = "" Then
            PA1.BackColor = Color.White


        End If
    End Sub
    Private Sub PA2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2.TextChanged
        On Error Resume Next
        ' If the first entry matched within at most one tick, it was not typed key by key, so the
        ' first two boxes and counters are cleared; the message shows only when PA1 held text.
        If PA1T.Text <= 1 Then
            If PA1.Text <> "" Then
                MsgBox("Do not use copy or past")
            End If
            PA1.Text = ""
            PA1T.Text = ""
            PA2.Text = ""
            PA2T.Text = ""
        End If

        If PA2.Text <> "" Then

            Timer2.Enabled = True

        ElseIf PA2.Text = "" Then
            Timer2.Enabled = False
            Me.PA2T.Text = ""
        End If
        If PA2.Text = PASS.Text Then
            PA3.Focus()
            PA2.BackColor = Color.LightGreen
            Dim difference As Integer
            difference = Val(PA1T.Text) - Val(PA2T.Text)
            ' Counts may differ by at most 1 either way: PA1T 10 and PA2T 12 give -2 and turn the
            ' box pink, while 10 and 11 stay green. Pink replaces green, so savefinal will refuse.
            If difference >= 2 Or difference <= -2 Then
                PA2.BackColor = Color.LightPink
                If Assistantpanel.Visible Then
                    ' wrongpattern reads count before it is raised here, so its prompts follow the
                    ' number of earlier mismatches.
                    Call wrongpattern()
                    count.Text = Val(count.Text) + 1
                End If
            End If

        ElseIf PA2.Text = "" Then
            PA2.BackColor = Color.White

        End If
    End Sub
    ''' <summary>
    ''' Picks a prompt from count: values 0, 2, 4 and 7 (the 1st, 3rd, 5th and 8th mismatch) each
    ''' play a file, 7 also shows tip1, and other values play nothing. Nothing assigns the result,
    ''' so it returns False, which callers ignore.
    ''' </summary>
    Function wrongpattern() As Boolean
        On Error Resume Next
        If Val(count.Text) = 0 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\pattern is different.mp3"


        ElseIf count.Text = 2 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass diff 2.mp3"


        ElseIf count.Text = 4 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass diff 3.mp3"

        ElseIf count.Text = 7 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\redo.mp3"
            tip1.Show()


        End If
    End Function
    Private Sub PA3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA3.TextChanged
        On Error Resume Next
        If PA3.Text <> "" Then

            Timer3.Enabled = True

        ElseIf PA3.Text = "" Then
            Timer3.Enabled = False
            Me.PA3T.Text = ""
        End If
        If PA3.Text = PASS.Text Then
            PA4.Focus()

            PA3.BackColor = Color.LightGreen
            Dim difference As Integer
            difference = Val(PA2T.Text) - Val(PA3T.Text)
            ' This box and PA4 use a lopsided band: the later entry may be up to 2 ticks faster or
            ' 1 slower. PA2T 10 with PA3T 8 gives 2 and stays green; PA3T 7 gives 3 and turns
            ' pink.
            If difference >= 3 Or difference <= -2 Then
                PA3.BackColor = Color.LightPink
                If Assistantpanel.Visible Then
                    Call wrongpattern()
                    count.Text = Val(count.Text) + 1
                End If
            End If

        ElseIf PA3.Text = "" Then
            PA3.BackColor = Color.White


        End If
    End Sub

    Private Sub PA4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA4.TextChanged
        On Error Resume Next
        If PA4.Text <> "" Then

            Timer4.Enabled = True

        ElseIf PA4.Text = "" Then
            Timer4.Enabled = False
            Me.PA4T.Text = ""
        End If

        If PA4.Text = (PASS.Text) Then
            NEXTT1.Focus()
            ' The next buttons appear on any match, pink ones included; savefinal checks the
            ' colours.
            NEXTT1.Visible = True
            nextt.Visible = True
            PA4.BackColor = Color.LightGreen
            Dim difference As Integer
            difference = Val(PA3T.Text) - Val(PA4T.Text)
            If difference >= 3 Or difference <= -2 Then
                PA4.BackColor = Color.LightPink
                If Assistantpanel.Visible Then
                    Call wrongpattern()
                    count.Text = Val(count.Text) + 1
                End If
            End If
            Dim a As Integer
            ' Assigning to Integer rounds half to even, so counts 10, 11, 9 and 12 (sum 42, mean
            ' 10.5) give 10. TextBox1 gets it even when a box is pink.
            a = (Val(PA1T.Text) + Val(PA2T.Text) + Val(PA3T.Text) + Val(PA4T.Text)) / 4
            TextBox1.Text = a

        ElseIf PA4.Text = "" Then
            PA4.BackColor = Color.White


        End If
        ' The success prompt plays only when all four boxes are green.
        If (PA1.BackColor = Color.LightGreen) And (PA2.BackColor = Color.LightGreen) And (PA3.BackColor = Color.LightGreen) And (PA4.BackColor = Color.LightGreen) Then
            If Assistantpanel.Visible Then
                AxWindowsMediaPlayer1.URL = appFolder & "sounds\patter recognised success.mp3"
            End If
        End If
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        On Error Resume Next
        PA2T.Text = Val(PA2T.Text) + 1
        If PA2.Text = PASS.Text Then
            Timer2.Enabled = False
        End If
    End Sub

    Private Sub PA2T_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2T.TextChanged

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        On Error Resume Next
        PA3T.Text = Val(PA3T.Text) + 1
        If PA3.Text = PASS.Text Then
            Timer3.Enabled = False
        End If
    End Sub


    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        On Error Resume Next

        PA4T.Text = Val(PA4T.Text) + 1

        If PA4.Text = (PASS.Text) Then
            Timer4.Enabled = False
        End If
    End Sub

    Private Sub NEXTT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NEXTT1.Click
        On Error Resume Next
        Call savefinal()
    End Sub
    ''' <summary>
    ''' Saves a band one tick either side of the average: an average of 10 writes 11 as the upper
    ''' and 9 as the lower bound. Nothing is written unless all four boxes are green.
    ''' </summary>
    Function savefinal() As Boolean
        On Error Resume Next
        Dim a, b As Integer
        a = TextBox1.Text
        b = a + 1
        a = a - 1

        If (PA1.BackColor = Color.LightGreen) And (PA2.BackColor = Color.LightGreen) And (PA3.BackColor = Color.LightGreen) And (PA4.BackColor = Color.LightGreen) Then

            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\upp.P CELL", b, False)
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\low.P CELL", a, False)
            ' Resume Next lets the second write run after the first fails, so Err.Number can
            ' report a failure from either write.
            If Err.Number <> 0 Then
                MsgBox("Password not set")
                Exit Function
            End If

            If Assistantpanel.Visible Then
                AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass active.mp3"
            End If
            MsgBox("Intelligent Password is set successfully")
            ' Swaps the next buttons for the lock buttons, which start the lock program.
            Locknow.Visible = True
            locn.Visible = True
            NEXTT1.Visible = False
            nextt.Visible = False

        Else

            If Assistantpanel.Visible Then
                AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass not set.mp3"
            End If
            MsgBox("Password not set")
        End If
    End Function

    Private Sub nextt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextt.Click
        On Error Resume Next
        Call savefinal()
    End Sub

    ''' <summary>
    ''' Clicking off turns the assistant on: the flag file gets "1", which Load reads to restore
    ''' this state, and the opening prompt plays at once.
    ''' </summary>
    Private Sub off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles off.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL", "1", False)
        off.Visible = False
        on1.Visible = True
        AxWindowsMediaPlayer1.URL = appFolder & "sounds\type 4 times.mp3"
        Assistantpanel.Visible = True

    End Sub

    ''' <summary>
    ''' The reverse of off_Click: hides the assistant and stores "0" so Load starts with it off.
    ''' </summary>
    Private Sub on1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles on1.Click
        On Error Resume Next
        off.Visible = True
        on1.Visible = False
        Assistantpanel.Visible = False
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL", "0", False)


    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click

    End Sub

    ''' <summary>
    ''' Clearing the boxes fires their TextChanged handlers, which stop the timers and reset the
    ''' colours to white.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        On Error Resume Next
        PA1.Text = ""
        PA2.Text = ""
        PA3.Text = ""
        PA4.Text = ""
        PA1T.Text = ""
        PA2T.Text = ""
        PA3T.Text = ""
        PA4T.Text = ""
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        On Error Resume Next
        ' While Setup is shown, Timer5 keeps re-reading the stored password, so one changed there
        ' reaches PASS before this form is used again.
        Timer5.Enabled = True

        Setup.Visible = True
        PA1.Text = ""
        PA2.Text = ""
        PA3.Text = ""
        PA4.Text = ""
        PA1T.Text = ""
        PA2T.Text = ""
        PA3T.Text = ""
        PA4T.Text = ""
        Locknow.Visible = False
        locn.Visible = False
        NEXTT1.Visible = True
        nextt.Visible = True
        Me.Hide()

    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        On Error Resume Next
        Dim pa As String
        pa = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL")
        PASS.Text = pa
    End Sub

    Private Sub PA1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA1.Enter
        On Error Resume Next
        ' A pink box is emptied on entry; its TextChanged handler then resets the colour and
        ' counter so the entry can be retyped.
        If PA1.BackColor = Color.LightPink Then
            PA1.Text = ""
        End If
    End Sub

    Private Sub PA2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2.Enter
        On Error Resume Next
        If PA2.BackColor = Color.LightPink Then
            PA2.Text = ""
        End If
    End Sub

    Private Sub PA3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA3.Enter
        On Error Resume Next
        If PA3.BackColor = Color.LightPink Then
            PA3.Text = ""
        End If
    End Sub

    Private Sub PA4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA4.Enter
        On Error Resume Next
        If PA4.BackColor = Color.LightPink Then
            PA4.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' End stops the whole program at once.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        End
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        On Error Resume Next
        Dim loc As String
        loc = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\location.P CELL")
        ' The page chosen depends on an exact match of the stored text, trailing spaces included;
        ' a missing file leaves loc empty and picks the second page.
        If loc = "India  " Then
            System.Diagnostics.Process.Start("https://www.payupaisa.com/store/buy/miredor")
        Else
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        On Error Resume Next
        ' Shows both the Activation and settings forms.
        Activation.Visible = True
        settings.Visible = True
    End Sub

    Private Sub textpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Locknow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Locknow.Click
        Call lock()
    End Sub
    ''' <summary>
    ''' Starts the separate lock executable from its fixed install folder, then ends this program;
    ''' if the start fails, Resume Next still reaches End.
    ''' </summary>
    Public Function lock()
        On Error Resume Next
        Process.Start("C:\Program Files\MireDor\IntelligentLock\Intelligentlock.exe")
        End
    End Function

    Private Sub locn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles locn.Click
        Call lock()
    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        On Error Resume Next
        ' Opens the web page in the default browser; a failure to start it is ignored.
        System.Diagnostics.Process.Start("http://miredor.com/intelligentlock/lock.htm")

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub
End Class
