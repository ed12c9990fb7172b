''' <summary>
''' A settings form that shows five on/off options, each stored as "1" or "0" in its own flag file,
''' through a pair of on/off controls. settings_Load reads every flag file and shows the matching
''' control of each pair, and each click handler rewrites one file and swaps the pair. Switching an
''' option on, except the on1/off pair, first calls chekact, which returns True only when a separate
''' file holds a fixed marker; otherwise it shows Buynow and stops Timer1. Clicking the form or
''' certain panels disposes Buynow and restarts Timer1, whose ticks keep the form topmost. With the
''' custom option on, Button1 lets the user pick a background image, which is applied and copied to
''' a fixed path.
''' </summary>
Public Class settings
    ''' <summary>
    ''' Opens the picture picker. ShowDialog's result is ignored here, and the chosen file is
    ''' handled in OpenFileDialog1_FileOk.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        OpenFileDialog1.ShowDialog()
 
    End Sub

    ''' <summary>
    ''' Disposes the Buynow prompt and resumes Timer1, which chekact stops when it shows that
    ''' prompt. The Panel click handlers below do the same.
    ''' </summary>
    Private Sub settings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' custom.P CELL holds "1" when the custom background is on. That state also reveals
        ' Button1 and Picadd so an image can be chosen; otherwise both are hidden.
        Dim y As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\custom.P CELL")
        If y = 1 Then
            cuson.Visible = True
            cusoff.Visible = False
            Button1.Visible = True
            Picadd.Visible = True
        Else
            cusoff.Visible = True
            cuson.Visible = False
            Button1.Visible = False
            Picadd.Visible = False

        End If


        ' spee.P CELL drives the speeon/speeoff pair the same way: "1" shows speeon, otherwise
        ' speeoff.
        Dim x As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\spee.P CELL")
        If x = 1 Then
            speeon.Visible = True
            speeoff.Visible = False
        Else
            speeon.Visible = False
            speeoff.Visible = True

        End If

        ' on.P CELL drives the on1/off pair. Its handlers below write it without calling chekact.
        Dim y1 As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\on.P CELL")

        If y1 = 1 Then
            on1.Visible = True
            off.Visible = False
        Else
            on1.Visible = False
            off.Visible = True


        End If

        ' sht.P CELL drives the shton/shtoff pair.
        Dim z As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\sht.P CELL")
        If z = 1 Then
            shton.Visible = True
            shtoff.Visible = False
        Else
            shton.Visible = False
            shtoff.Visible = True

        End If

        ' opac.P CELL drives the Hidpasson/hidepassoff pair.
        Dim z1 As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\opac.P CELL")
        If z1 = 1 Then
            Hidpasson.Visible = True
            hidepassoff.Visible = False
        Else
            Hidpasson.Visible = False
            hidepassoff.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Turning the custom background off needs no check. Because append is False, it replaces the
    ''' file's contents with "0", then hides the image picker controls.
    ''' </summary>
    Private Sub cuson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cuson.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\custom.P CELL", "0", False)
        cuson.Visible = False
        cusoff.Visible = True
        Button1.Visible = False
        Picadd.Visible = False
    End Sub

    ''' <summary>
    ''' Turning it on is gated. Only when chekact returns True is "1" written and the picker shown;
    ''' otherwise nothing changes here, and chekact has already made Buynow visible.
    ''' </summary>
    Private Sub cusoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cusoff.Click
        On Error Resume Next
        If chekact() = True Then
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\custom.P CELL", "1", False)
            cuson.Visible = True
            cusoff.Visible = False
            Button1.Visible = True
            Picadd.Visible = True
        End If
    End Sub

    Private Sub speeon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speeon.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\spee.P CELL", "0", False)
        speeon.Visible = False
        speeoff.Visible = True

    End Sub

    ''' <summary>
    ''' Gate called before an option is switched on. For example, if rty.P CELL holds exactly "cvd",
    ''' the result is True; any other text gives False and makes Buynow visible.
    ''' </summary>
    Public Function chekact() As Boolean
        On Error Resume Next
        ' Timer1 is stopped first on every call, so the form stops forcing itself topmost.
        ' Clicking the form or one of the panels restarts it.
        Timer1.Enabled = False
        Dim s As String = My.Computer.FileSystem.ReadAllText("C:\ProgramData\MireDor\IntelligentLock\loc\rty.P CELL")
        If s = "cvd" Then
            chekact = True
            Exit Function
        End If
        ' Reached only when the file text did not match, so the caller leaves its option off.
        Buynow.Visible = True
        chekact = False
        Exit Function
    End Function


    ''' <summary>
    ''' Same gate as cusoff_Click, here for spee.P CELL.
    ''' </summary>
    Private Sub speeoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles speeoff.Click
        On Error Resume Next

        If chekact() = True Then
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\spee.P CELL", "1", False)
            speeon.Visible = True
            speeoff.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Writes "0" to on.P CELL with no gate.
    ''' </summary>
    Private Sub on1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles on1.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\on.P CELL", "0", False)
        on1.Visible = False
        off.Visible = True

    End Sub

    ''' <summary>
    ''' Writes "1" without calling chekact, unlike the other handlers that switch an option on.
    ''' </summary>
    Private Sub off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles off.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\on.P CELL", "1", False)
        on1.Visible = True
        off.Visible = False
    End Sub

    ''' <summary>
    ''' Closes Activation and Buynow along with this form.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        On Error Resume Next
        Activation.Close()
        Buynow.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes "0" to sht.P CELL with no gate.
    ''' </summary>
    Private Sub shton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shton.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\sht.P CELL", "0", False)
        shton.Visible = False
        shtoff.Visible = True

    End Sub

    ''' <summary>
    ''' Writes "1" to sht.P CELL only after chekact returns True.
    ''' </summary>
    Private Sub shtoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shtoff.Click
        On Error Resume Next
        If chekact() = True Then
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\sht.P CELL", "1", False)
            shton.Visible = True
            shtoff.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs only while Timer1 is enabled. Setting TopMost on every tick keeps the form above other
    ''' windows.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.TopMost = True
    End Sub


    ''' <summary>
    ''' Shows the chosen path in Picadd and applies the image as this form's background. It then
    ''' copies the image to the customback file, overwriting any earlier copy because overwrite is
    ''' True.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim picture As String = OpenFileDialog1.FileName
        Dim customBack As String = "C:\Program Files\MireDor\IntelligentLock\customback"
        Picadd.Text = picture
        Me.BackgroundImage = Image.FromFile(picture)
        IO.File.Copy(picture, customBack, True)
    End Sub
    

    ''' <summary>
    ''' Writes "0" to opac.P CELL with no gate.
    ''' </summary>
    Private Sub Hidpasson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hidpasson.Click
        On Error Resume Next
        My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\opac.P CELL", "0", False)
        Hidpasson.Visible = False
        hidepassoff.Visible = True
    End Sub

    ''' <summary>
    ''' Writes "1" to opac.P CELL only after chekact returns True.
    ''' </summary>
    Private Sub hidepassoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hidepassoff.Click
        On Error Resume Next
        If chekact() = True Then
            My.Computer.FileSystem.WriteAllText("C:\ProgramData\MireDor\IntelligentLock\loc\opac.P CELL", "1", False)
            Hidpasson.Visible = True
            hidepassoff.Visible = False
        End If
    End Sub

    Private Sub settings_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter

    End Sub

    ''' <summary>
    ''' Same as settings_Click: disposes Buynow and restarts Timer1.
    ''' </summary>
    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    ''' <summary>
    ''' Same as settings_Click.
    ''' </summary>
    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub

    ''' <summary>
    ''' Same as settings_Click.
    ''' </summary>
    Private Sub Panel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel5.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub

    ''' <summary>
    ''' Same as settings_Click.
    ''' </summary>
    Private Sub Panel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel8.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub Panel8_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel8.Paint

    End Sub

    ''' <summary>
    ''' Same as settings_Click.
    ''' </summary>
    Private Sub Panel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel11.Click
        Buynow.Dispose()
        Timer1.Enabled = True
    End Sub

    Private Sub Panel11_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel11.Paint

    End Sub
End Class
