Imports System.Data.SqlClient
Imports System.Management

''' <summary>
''' Setup form where the user enters a master password twice (PA1 and PA2) and a separate lock
''' password (TextBox3). The passwords are written to local files, and the master password can also
''' go to a database row keyed by a hardware-derived ID. Progress is tracked through control
''' visibility rather than fields. OK1 visible means the two master entries agree. OK2 visible means
''' the lock password is non-empty while OK1 holds. Assistantpanel visible means voice clips and
''' tips are active.
''' </summary>
Public Class Setup
    ''' <summary>
    ''' Hardware-derived system ID set by swidcreation. It is mirrored into syskey.Text, which is
    ''' the value the database update actually reads.
    ''' </summary>
    Dim swid As String = ""
    ''' <summary>
    ''' Sound file paths are built by appending a relative name directly to this folder, with no
    ''' separator inserted.
    ''' </summary>
    Dim appFolder As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' When the boxes are masked, they hold the saved password loaded by Setup_Load. A click then
    ''' clears and unmasks both boxes, so the master password must be retyped rather than edited. It
    ''' also hides the change button and reveals the two next buttons, which moves saving from
    ''' change_Click to the handlers that also update the server.
    ''' </summary>
    Private Sub PA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2.Click
        If PA1.PasswordChar = "*" Then
            PA1.PasswordChar = ""
            PA1.Text = ""
            PA2.PasswordChar = ""
            PA2.Text = ""
            change.Visible = False
            nextt.Visible = True
            NEXTT1.Visible = True
        Else
            PA1.PasswordChar = ""
        End If


    End Sub

    ''' <summary>
    ''' The first tip is shown only while the assistant is on. Any control error is silently
    ''' skipped.
    ''' </summary>
    Private Sub PA2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PA2.GotFocus
        On Error Resume Next

        If Assistantpanel.Visible = True Then
            tip1.Visible = True
        Else
            tip1.Visible = False
        End If


    End Sub

    Private Sub PA2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PA2.LostFocus
        On Error Resume Next
        ' The OK1 check keeps this silent once the entries already match. Setting passmatch to
        ' "no" records that a mismatch was announced, so PA2_TextChanged knows to play the matched
        ' clip later.
        If Assistantpanel.Visible = True And OK1.Visible = False Then
            If PA1.Text <> PA2.Text Then
                AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass not match.mp3"
                passmatch.Text = "no"
            End If
        End If
    End Sub

    Private Sub PA2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2.MouseEnter

    End Sub

    Private Sub PA2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA2.TextChanged
        On Error Resume Next
        ' Matching is not evaluated while the first box is empty, so OK1 keeps its previous state
        ' in that case.
        If PA1.Text <> "" Then


            ' On a match, focus jumps to the lock password box. The matched clip plays only if
            ' passmatch was "no". Flipping it to "ok" stops the clip replaying on later keystrokes
            ' until another mismatch resets the flag.
            If PA1.Text = PA2.Text Then
                TextBox3.Focus()
                If Assistantpanel.Visible = True Then
                    If passmatch.Text = "no" Then

                        AxWindowsMediaPlayer1.URL = appFolder & "sounds\password mached.mp3"
                        passmatch.Text = "ok"
                    End If
                Else

                End If

            End If
            ' OK1 is the agreement flag read by TextBox3_TextChanged and by every save handler.
            If PA1.Text = PA2.Text Then
                OK1.Visible = True
            Else
                OK1.Visible = False
            End If
        End If

        If Assistantpanel.Visible = True Then
            tip1.Visible = True
            Tip2.Visible = False
        Else
            tip1.Visible = False
            Tip2.Visible = False

        End If
    End Sub


    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        On Error Resume Next
        If Assistantpanel.Visible = True Then
            tip1.Visible = False
        Else
            tip1.Visible = False
        End If

    End Sub

    Private Sub TextBox3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.LostFocus


    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        On Error Resume Next


        ' OK2 is recomputed only when the lock box changes. For example, if the lock password is
        ' typed before the master entries match, OK2 stays hidden after they match, until TextBox3
        ' is edited again.
        If TextBox3.Text <> "" And OK1.Visible = True Then
            OK2.Visible = True
            ' The next buttons appear here only when the master password is unmasked. After a
            ' saved password is loaded masked, the change button stays the save path.
            If PA1.PasswordChar <> "*" Then

                nextt.Visible = True
                NEXTT1.Visible = True
            End If
        Else
            OK2.Visible = False
        End If


        If Assistantpanel.Visible = True Then
            tip1.Visible = False
            Tip2.Visible = True
        Else
            tip1.Visible = False
            Tip2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves a new setup. All three flags must pass and the lock password must differ from the
    ''' master. A lock password of two characters such as "ab" is rejected. Both passwords are then
    ''' overwritten in local files, and a stored email file is read into email.Text. If a network is
    ''' available, the Activation row whose sys_id equals syskey.Text gets the master password.
    ''' Finally this form is hidden and Intelligent_lock is shown.
    ''' </summary>
    Private Sub NEXTT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NEXTT1.Click
        On Error Resume Next
        If OK1.Visible = True And OK2.Visible = True And TextBox3.Text <> PA1.Text Then
            Dim glock = TextBox3.Text
            If glock.Length < 3 Then
                MsgBox("Intelligent Lock password must have a minimum of 3 charectors")

                Exit Sub
            End If

            Dim pawd11 = PA1.Text
            ' The two master entries are compared directly here instead of trusting the OK1 flag.
            If PA1.Text = PA2.Text And glock <> "" Then
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL", pawd11, False)
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL", glock, False)
                Dim mn As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\em.P CELL")
                email.Text = mn
                If My.Computer.Network.IsAvailable = True Then


                    Dim myConnection As New SqlConnection

                    myConnection.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("intelliActivation").ConnectionString

                    BackgroundWorker1_DoWork(sender, e)
                    ' Clearing Err just before the database work means only errors from opening
                    ' the connection or running the update can trigger the failure message below.
                    Err.Clear()
                    myConnection.Open()
                    Dim cmd As SqlCommand

                    cmd = New SqlCommand()

                    cmd.Connection = myConnection
                    cmd.CommandText = "UPDATE Activation SET master_pass = @master_pass where sys_id = @sys_id"
                    cmd.Parameters.AddWithValue("@master_pass", PA1.Text)
                    ' syskey.Text is filled by swidcreation, which runs during Setup_Load, so the
                    ' matched row depends on that ID having been computed.
                    cmd.Parameters.AddWithValue("@sys_id", syskey.Text)
                    cmd.ExecuteNonQuery()
                    myConnection.Close()
                    ' With On Error Resume Next, a failed connection or update does not stop the
                    ' method. The form still switches to the lock screen after this message.
                    If Err.Number <> 0 Then MessageBox.Show("The master password could not be saved on the server")
                End If
            Else
                MessageBox.Show("Please correct the master passwords")
                Exit Sub
            End If


            ' The form is hidden, not closed, so this instance stays alive. The media player is
            ' closed before switching so a clip does not keep playing.
            Me.Visible = False
            AxWindowsMediaPlayer1.close()
            Intelligent_lock.Visible = True


        Else
            ' The lock password equals the master password, which includes both being empty. That
            ' case gets a specific message and clip. Any other failed flag gets the general
            ' message.
            If TextBox3.Text = PA1.Text Then

                OK2.Visible = False


                If Assistantpanel.Visible = True Then

                    AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass cant be same.mp3"

                End If
                MessageBox.Show("EMERGENCY PASSWORD CAN NOT BE SAME AS NORMAL PASSWORD")

            Else
                MessageBox.Show("Please correct all fields")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same flow as NEXTT1_Click, except the media player is not closed before switching to the
    ''' lock form.
    ''' </summary>
    Private Sub nextt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextt.Click
        On Error Resume Next
        If OK1.Visible = True And OK2.Visible = True And TextBox3.Text <> PA1.Text Then
            Dim glock = TextBox3.Text
            If glock.Length < 3 Then
                MsgBox("Intelligent Lock password must have a minimum of 3 charectors")

                Exit Sub
            End If

            Dim pawd11 = PA1.Text
            If PA1.Text = PA2.Text And glock <> "" Then
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL", pawd11, False)
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL", glock, False)
                Dim mn As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\em.P CELL")
                email.Text = mn
                If My.Computer.Network.IsAvailable = True Then


                    Dim myConnection As New SqlConnection

                    myConnection.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("intelliActivation").ConnectionString

                    BackgroundWorker1_DoWork(sender, e)
                    Err.Clear()
                    myConnection.Open()
                    Dim cmd As SqlCommand

                    cmd = New SqlCommand()

                    cmd.Connection = myConnection
                    cmd.CommandText = "UPDATE Activation SET master_pass = @master_pass where sys_id = @sys_id"
                    cmd.Parameters.AddWithValue("@master_pass", PA1.Text)
                    cmd.Parameters.AddWithValue("@sys_id", syskey.Text)


                    cmd.ExecuteNonQuery()
                    myConnection.Close()
                    If Err.Number <> 0 Then MessageBox.Show("The master password could not be saved on the server")
                End If
            Else
                MessageBox.Show("Please correct the master passwords")
                Exit Sub
            End If


            Me.Visible = False
            Intelligent_lock.Visible = True


        Else
            If TextBox3.Text = PA1.Text Then
                If TextBox3.Text = PA1.Text Then

                    OK2.Visible = False


                    If Assistantpanel.Visible = True Then

                        AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass cant be same.mp3"

                    End If
                    MessageBox.Show("EMERGENCY PASSWORD CAN NOT BE SAME AS NORMAL PASSWORD")

                End If
            Else
                MessageBox.Show("Please correct all fields")
            End If
        End If

    End Sub
    Function SendEmail(ByVal Recipients As List(Of String), ByVal FromAddress As String, ByVal Subject As String, ByVal Body As String, ByVal UserName As String, ByVal Password As String, Optional ByVal Server As String = "smtp.gmail.com", Optional ByVal Port As Integer = 587, Optional ByVal Attachments As List(Of String) = Nothing) As String

    End Function

    Public Function sendmail() As Boolean
        On Error Resume Next


    End Function

    ''' <summary>
    ''' Same reset as PA2_Click, but focus is also returned to the first box so retyping starts
    ''' there.
    ''' </summary>
    Private Sub PA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA1.Click
        If PA1.PasswordChar = "*" Then
            PA1.PasswordChar = ""
            PA1.Text = ""
            PA2.PasswordChar = ""
            PA2.Text = ""
            change.Visible = False
            nextt.Visible = True
            NEXTT1.Visible = True
            PA1.Focus()
        Else
            PA1.PasswordChar = ""
        End If

    End Sub

    Private Sub PA1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PA1.GotFocus
        On Error Resume Next
        Dim passw10 As String

        passw10 = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL")
        If (passw10 <> "0-0-0" Or passw10 <> "1-1-1") And PA1.Text <> "" Then

        End If

        ' Tip visibility follows the assistant state, and the second tip is always hidden here.
        If Assistantpanel.Visible = True Then
            tip1.Visible = True
            Tip2.Visible = False
        Else
            tip1.Visible = False
            Tip2.Visible = False

        End If

    End Sub


    Private Sub PA1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA1.TextChanged
        On Error Resume Next


        If Assistantpanel.Visible = True Then

            Tip2.Visible = False
            tip1.Visible = True

        Else
            tip1.Visible = False
            Tip2.Visible = False

        End If
        ' Unlike PA2_TextChanged, this recomputes OK1 even when PA1 is empty. For example,
        ' clearing both boxes makes "" = "" true, so OK1 becomes visible.
        If PA1.Text = PA2.Text Then
            OK1.Visible = True
        Else
            OK1.Visible = False
        End If

    End Sub
    Private Sub PA1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PA1.MouseEnter
        On Error Resume Next

        ' step1.Text works as a one-time guard. After the first mouse entry it holds "johnd", and
        ' the block is skipped on later entries.
        If step1.Text <> "johnd" Then

            If Assistantpanel.Visible = True Then
            End If
            step1.Text = "johnd"
        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        On Error Resume Next
        Dim generator As New Random
        Dim randomValue As Integer
        ' Next(1, 4) excludes the upper bound, so the roll is 1, 2 or 3. A roll of 1 and a roll of
        ' 3 play different greetings, and a roll of 2 defers to funonface.
        randomValue = generator.Next(1, 4)

        If randomValue = 1 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\Hello.mp3"
        Else
            If randomValue = 3 Then
                AxWindowsMediaPlayer1.URL = appFolder & "sounds\Hai.mp3"
            Else
                funonface()



            End If
        End If
        ' count1 counts clicks and is incremented after any clip choice. For example, on the 11th
        ' click count1 reads 10. If the roll is 2, funonface plays its clip and resets the count
        ' to 0, and this line then makes it 1.
        count1.Text = Val(count1.Text) + 1
    End Sub
    Public Function funonface() As Boolean

        On Error Resume Next
        ' A value above 9 means at least ten clicks were counted since the last reset. Val treats
        ' a blank or non-numeric label as 0.
        If Val(count1.Text) > 9 Then
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\fun on face.mp3"
            count1.Text = 0
        End If
    End Function

    ''' <summary>
    ''' The off button turns the assistant on. It writes "1" to the assist file that Setup_Load
    ''' reads at the next start, and swaps to the on button. The greeting plays only when at least
    ''' one master box is empty.
    ''' </summary>
    Private Sub off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles off.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL", "1", False)
        off.Visible = False
        on1.Visible = True
        If PA1.Text <> "" And PA2.Text <> "" Then



        Else
            AxWindowsMediaPlayer1.URL = appFolder & "sounds\hello2.mp3"
        End If

        Assistantpanel.Visible = True


    End Sub

    ''' <summary>
    ''' Turns the assistant off, persisting "0" for the next load. It also recomputes the system ID
    ''' into swid and syskey.
    ''' </summary>
    Private Sub on1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles on1.Click
        On Error Resume Next
        off.Visible = True
        on1.Visible = False

        Assistantpanel.Visible = False
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL", "0", False)
        swidcreation()

    End Sub

    ''' <summary>
    ''' Restores form state from local files and the registry. Any read that fails leaves its
    ''' variable unset, because errors are skipped.
    ''' </summary>
    Private Sub Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        Dim ass = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\assist.P CELL")

        Dim trial_vstat = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\rty.P CELL")
        Dim Lic10 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "lic", Nothing)


        Dim masterpass = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL")


        ' The saved master password is loaded masked into both boxes unless it equals either of
        ' these two literal values. Loading it also shows the change button, which saves without
        ' touching the server.
        If masterpass <> "0-0-0" Then
            If masterpass <> "1-1-1" Then


                PA1.Text = masterpass
                PA2.Text = masterpass
                PA1.PasswordChar = "*"
                PA2.PasswordChar = "*"
                change.Visible = True
                TextBox3.Focus()

            End If
        End If



        ' Lic10 is a String, and VB's = treats Nothing as "". An empty registry value therefore
        ' also shows the trial panels.
        If Lic10 = Nothing Then

            Trialover.Visible = True

            TRIAL_BACK.Visible = True


            Me.Visible = False
        End If

        ' Only the exact file content "cvd" hides PictureBox3, the purchase button.
        If trial_vstat = "cvd" Then
            PictureBox3.Visible = False

        End If
        ' Any assist file content other than "1", including a missing file, starts with the
        ' assistant off.
        If ass = "1" Then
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
        Dim liccode As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\MireDor\IntelligetLock", "licode", Nothing)
        ' A missing licode value compares equal to "", so lic stays hidden.
        If liccode <> "" Then
            lic.Visible = True
        Else
            lic.Visible = False

        End If
        ' Computed last so syskey.Text is filled before any save handler updates the database.
        swidcreation()
    End Sub

    Private Sub Setup_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter
        On Error Resume Next
        tip1.Visible = False
    End Sub

    Private Sub Setup_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover

    End Sub


    Private Sub Setup_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        tip1.Visible = False
    End Sub



    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        On Error Resume Next
        Activation.Visible = True
        settings.Visible = True

    End Sub


    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        End
    End Sub


    ''' <summary>
    ''' Reads a location file and opens one of two purchase pages in the default browser. The
    ''' comparison is exact, including the two trailing spaces, so any other text opens the second
    ''' page.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        On Error Resume Next

        Dim lonc As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\location.P CELL")
        If lonc = "India  " Then
            System.Diagnostics.Process.Start("https://www.payupaisa.com/store/buy/miredor")
        Else
            System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        End If


    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


    End Sub

    ''' <summary>
    ''' Save path used after a saved password was loaded. Validation matches nextt_Click, but only
    ''' the two local files are rewritten. No email file is read and no server update is made.
    ''' </summary>
    Private Sub change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles change.Click
        On Error Resume Next
        If OK1.Visible = True And OK2.Visible = True And TextBox3.Text <> PA1.Text Then
            Dim glock = TextBox3.Text
            If glock.Length < 3 Then
                MsgBox("Intelligent Lock password must have a minimum of 3 charectors")

                Exit Sub
            End If

            Dim pawd11 = PA1.Text
            If PA1.Text = PA2.Text And glock <> "" Then
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL", pawd11, False)


                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL", glock, False)
            Else
                MessageBox.Show("Please correct the master passwords")
                Exit Sub
            End If


            Me.Visible = False

            Intelligent_lock.Visible = True


        Else
            If TextBox3.Text = PA1.Text Then
                If TextBox3.Text = PA1.Text Then

                    OK2.Visible = False


                    If Assistantpanel.Visible = True Then

                        AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass cant be same.mp3"

                    End If
                    MessageBox.Show("INTELLIGENT PASSWORD \ EMERGENCY PASSWORD CAN NOT BE SAME AS NORMAL PASSWORD")

                End If
            Else
                MessageBox.Show("Please correct all fields")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the system ID from the first four characters of the baseboard serial number followed
    ''' by the first four of the processor ID. For example, a serial "WXYZ5678" and a processor ID
    ''' "1234ABCD" give "WXYZ1234".
    ''' </summary>
    Public Sub swidcreation()
        On Error Resume Next


        Dim mbs As ManagementObjectSearcher
        Dim cpu As String
        Dim sysid As String
        Dim mbsList As ManagementObjectCollection = Nothing
        Dim searcher As ManagementObjectSearcher = New ManagementObjectSearcher("Select * From Win32_processor")
        mbsList = searcher.Get
        cpu = ""
        ' Each object overwrites cpu, so with several processors the last one returned wins. A
        ' value shorter than four characters makes Substring throw, and the assignment is skipped.
        For Each mo As ManagementObject In mbsList
            cpu = mo("ProcessorID").ToString.Substring(0, 4)
        Next

        mbs = New ManagementObjectSearcher _
    ("SELECT * FROM Win32_BaseBoard")
        Dim mbsList1 As ManagementObjectCollection = mbs.Get
        Dim board As String = ""

        For Each mo1 As ManagementObject In mbsList1
            ' A null serial makes Substring fail, leaving board as "" or the previous board's
            ' prefix. The ID is then shorter or built from that earlier value.
            board = CType(mo1("SerialNumber"), String).Substring(0, 4)
        Next
        sysid = board + cpu

        swid = sysid
        syskey.Text = swid


    End Sub


    ''' <summary>
    ''' A second trigger for the change path. It repeats change_Click's validation and local file
    ''' writes without any server update.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        On Error Resume Next
        If OK1.Visible = True And OK2.Visible = True And TextBox3.Text <> PA1.Text Then
            Dim glock = TextBox3.Text
            If glock.Length < 3 Then
                MsgBox("Intelligent Lock password must have a minimum of 3 charectors")

                Exit Sub
            End If

            Dim pawd11 = PA1.Text
            If PA1.Text = PA2.Text And glock <> "" Then
                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\pa.P CELL", pawd11, False)


                My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\na.P CELL", glock, False)
            Else
                MessageBox.Show("Please correct the master passwords")
                Exit Sub
            End If
            Me.Visible = False

            Intelligent_lock.Visible = True

        Else
            If TextBox3.Text = PA1.Text Then
                If TextBox3.Text = PA1.Text Then

                    OK2.Visible = False


                    If Assistantpanel.Visible = True Then

                        AxWindowsMediaPlayer1.URL = appFolder & "sounds\pass cant be same.mp3"

                    End If
                    MessageBox.Show("INTELLIGENT PASSWORD \ EMERGENCY PASSWORD CAN NOT BE SAME AS NORMAL PASSWORD")

                End If

            Else
                MessageBox.Show("Please correct all fields")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a product information page in the default browser.
    ''' </summary>
    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        On Error Resume Next

        Call System.Diagnostics.Process.Start("http://miredor.example/intelligentlock/lock.htm")


    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub


End Class
