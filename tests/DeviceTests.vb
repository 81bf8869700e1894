Public Class DeviceTests
    Inherits FormTest

    <Fact>
    Public Sub StartOpensThePortAndStartsTheStatusReports()
        Using Programmer As New Device()
            Dim Main = Start()
            Programmer.Type("operator TestNet")
            Boxes.WaitUntil(Function() Main.Label_Operator.Text = "TestNet", "operator")
            ' Empty proves that the start raised no box at all, not even the "not found" one that
            ' other tests see.
            Assert.Empty(Boxes.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StartSaysBusyWhenThePluggedInPortCannotBeOpened()
        ' The port path lies in the test's own work folder and is never created, so opening it
        ' fails while the programmer still counts as plugged in.
        PlugIn("gone", Path.Combine(Work, "gone"))
        Dim Main = Start()
        Assert.Equal({"USB Programmer is busy ! "}, Boxes.Messages)
        ' Or does not short-circuit here, so all three buttons are read, and the assertion holds
        ' only if every one of them is disabled.
        Assert.False(Main.Button_Read_Setttings.Enabled Or Main.Button_Write_Settings.Enabled Or Main.Button_Write_Settings_whit_Password.Enabled)
    End Sub

    <Fact>
    Public Sub ReadSettingsFillsTheFieldsFromTheDevice()
        Using Programmer As New Device("--firmware", "21")
            Dim Main = Start()
            Main.ReadSettingsToolStripMenuItem.PerformClick()
            Boxes.WaitFor("Read setttings successful.")
            Assert.Equal("  Firmware:  G21", Main.ToolStripTextBox1.Text)
            Dim Firmware = Main.ToolStripTextBox1
            ' InRange with Integer.MaxValue as its top sets only a lower bound: the box must be at
            ' least as wide as its text measured in its own font, so the text is not clipped.
            Assert.InRange(Firmware.Width, TextRenderer.MeasureText(Firmware.Text, Firmware.Font).Width, Integer.MaxValue)
            Assert.Equal("0.0.0.0", Main.TextBox_Server1_IP.Text)
            Assert.True(Main.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WriteSettingsChecksWritesAndReadingGivesTheValuesBack()
        Using Programmer As New Device()
            Dim Main = Start()
            Main.TextBox_Account_Number_m.Text = "A5"
            Main.WriteSettingsToolStripMenuItem.PerformClick()
            Assert.Equal("Fields marked in red contain invalid data!", Boxes.Messages.Last())
            ' The red-field refusal comes before anything is sent, so no firmware line is filled
            ' in.
            Assert.Equal("", Main.ToolStripTextBox1.Text)

            Main.ComboBox_Protocol_m.SelectedIndex = 1
            Main.ComboBox_System_m.SelectedIndex = 3
            Main.TextBox_Account_Number_m.Text = "123J"
            Main.TextBox_GPRS_PIN.Text = "1234"
            Main.TextBox_GPRS_APN.Text = "internet.example"
            Main.TextBox_GPRS_APN_Username.Text = "user"
            Main.ComboBox_SMS_Type.SelectedIndex = 3
            Main.TextBox_SMS_Num1.Text = "+359888123"
            Main.TextBox_SMS_Num3.Text = "+38591234"
            Main.TextBox_SMS_Num5.Text = "+4412345"
            Main.CheckBox_SMS_Restore_Report.Checked = True
            Main.ComboBox_DI2_Active_State.SelectedIndex = 2
            Main.TextBox_DI2_Zone.Text = "BCD"
            Main.CheckBox_DI1_SMS.Checked = True
            Main.CheckBox_Server1_Enable.Checked = True
            Main.TextBox_Server1_IP.Text = "10.20.30.40"
            Main.TextBox_Server1_Port.Text = "5000"
            Main.ComboBox_Server1_Test_Period_Qualifier.SelectedIndex = 2
            Main.CheckBox_Server2_Enable.Checked = True
            Main.CheckBox_Server2_Backup_Enable.Checked = True
            Main.RadioButton_Server2_Backup_Domain.Checked = True
            Main.TextBox_Server2_Backup_Domain.Text = "backup.example"
            ' The values set above cover both protocol and SMS choices, input flags and both
            ' servers with a backup domain, so a full write exercises most of the fields the
            ' device stores.
            Main.Button_Write_Settings.PerformClick()
            Boxes.WaitFor("Write setttings successful.")
            Assert.Contains("Restarting device...", Main.TextBox_GPRSStatus.Text)
            ' A successful write also stores the values as the last written settings.
            Assert.Equal("internet.example", Settings.Default.APN)

            Dim Written As String = Path.Combine(Work, "written.pgl1")
            Dim Read As String = Path.Combine(Work, "read.pgl1")
            ' The name is queued before the click because Save opens its file dialog modally
            ' inside PerformClick, and Answerer's timer fills in the name from within that modal
            ' loop.
            Boxes.Files.Enqueue(Written)
            Main.SaveToolStripMenuItem.PerformClick()
            ' Three fields are changed after saving so that the later comparison only passes if
            ' reading from the device really overwrites them.
            Main.TextBox_GPRS_APN.Text = "changed"
            Main.ComboBox_DI2_Active_State.SelectedIndex = 3
            Main.CheckBox_Server2_Enable.Checked = False
            Main.Button_Read_Setttings.PerformClick()
            Boxes.WaitFor("Read setttings successful.")
            Boxes.Files.Enqueue(Read)
            Main.SaveToolStripMenuItem.PerformClick()
            ' Equal line lists show that the device gave back exactly what was written, compared
            ' through the form's own save format.
            Assert.Equal(File.ReadAllLines(Written), File.ReadAllLines(Read))
        End Using
    End Sub

    <Fact>
    Public Sub WriteWithPasswordGivesTheDeviceANewPasswordThatReadingThenAsksFor()
        Using Programmer As New Device()
            Dim Main = Start()
            Main.WriteSettingsWhitPasswordToolStripMenuItem.PerformClick()
            ' A password write first asks for the new password, and the device then needs it for
            ' later access.
            EnterPassword("Please enter NEW password.", "1234")
            Boxes.WaitFor("Write setttings successful.")

            Main.Button_Read_Setttings.PerformClick()
            EnterPassword("The device requires a password.", "1234")
            Boxes.WaitFor("Read setttings successful.")
        End Using
    End Sub

    <Fact>
    Public Sub AWrongPasswordAsksAgainAndCancelGivesUp()
        Using Programmer As New Device("--password", "4321")
            Dim Main = Start()
            Main.Button_Write_Settings.PerformClick()
            EnterPassword("The device requires a password.", "1111")
            ' Passing Nothing only waits for the second prompt and returns it, so the test can
            ' drive the dialog itself.
            Dim Dialog As Form_Password = EnterPassword("The device requires a password.", Nothing)
            Dialog.CheckBox_Use_last_password.Checked = True
            ' With "use last password" checked, the box refills with the wrong password entered a
            ' moment ago, not the device's.
            Assert.Equal("1111", Dialog.TextBox_Password.Text)
            Dialog.Button_Password_Cancel.PerformClick()
            ' Cancel gives up the write and gives the main form back to the user.
            Assert.True(Main.Enabled)

            Main.Button_Write_Settings.PerformClick()
            EnterPassword("The device requires a password.", "4321")
            Boxes.WaitFor("Write setttings successful.")
        End Using
    End Sub

    ''' <summary>Waits for the password dialog with this text and, given a password, enters it.</summary>
    Private Function EnterPassword(ByVal Info As String, ByVal Password As String) As Form_Password
        ' The wait runs through Answerer so events keep pumping; the dialog is the default
        ' instance that Program.Forms holds.
        Boxes.WaitUntil(Function() Program.Forms.Form_Password.Visible, "password dialog")
        Dim Dialog As Form_Password = Program.Forms.Form_Password
        Assert.Equal(Info, Dialog.Label_Password_Info.Text)
        If Password IsNot Nothing Then
            Dialog.TextBox_Password.Text = Password
            Dialog.Button_Password_OK.PerformClick()
        End If
        Return Dialog
    End Function

    <Fact>
    Public Sub StatusShowsOperatorSignalMessagesAndTheGprsLog()
        Using Programmer As New Device()
            Dim Main = Start()
            Programmer.Type("signal 20")
            ' The label text is what the form derives from the raw value 20 in the status line.
            Boxes.WaitUntil(Function() Main.Label_Signal.Text = "-73 dBm", "signal of 20")
            ' At signal 20 the bar at index 2 stays lit and the bar from index 3 on is grayed;
            ' selecting one character reads that bar's colour.
            Assert.Equal(Drawing.Color.Gray, SelectionColorAt(Main.RichTextBox_Signal, 3))
            Assert.NotEqual(Drawing.Color.Gray, SelectionColorAt(Main.RichTextBox_Signal, 2))
            Programmer.Type("signal 40")
            ' A value of 40 lies past the ones the form shows as a level, and it is expected to
            ' read as no signal.
            Boxes.WaitUntil(Function() Main.Label_Signal.Text = "No Signal", "no signal")

            For Each Text As String In {"one", "two", "three", "four", "five", "six"}
                Programmer.Type("message " & Text)
            Next
            Boxes.WaitUntil(Function() Main.Label_LastMsg.Text = "six", "last message")
            ' After six messages "two" is the oldest one still shown, so "one" has moved out of
            ' the list.
            Assert.Equal("two", Main.Label_Msg5.Text)

            Programmer.Type("gprs 1")
            Programmer.Type("gprs 12")
            ' Repeating status 12 must not add a second line; the expected log holds one line for
            ' each distinct step.
            Programmer.Type("gprs 12")
            ' The operator line is sent last and then awaited, so by the time it shows, every
            ' earlier line has been handled.
            Programmer.Type("operator Done")
            Boxes.WaitUntil(Function() Main.Label_Operator.Text = "Done", "operator")
            Assert.Equal("Initializating..." & Environment.NewLine & "GPRS network connected" & Environment.NewLine, Main.TextBox_GPRSStatus.Text)
            ' Button 3 is the right mouse button, which opens the status box's context menu.
            ClickOn(Main.TextBox_GPRSStatus.PointToScreen(New Drawing.Point(20, 20)), 3)
            Boxes.WaitUntil(Function() Main.ContextMenuStrip_GPRS_Status.Visible, "status menu")
            Dim Item As Drawing.Rectangle = Main.ToolStripMenuItem1.Bounds
            ' The click lands in the middle of the item's bounds, which are relative to the menu
            ' and so are turned into screen coordinates through the menu.
            ClickOn(Main.ContextMenuStrip_GPRS_Status.PointToScreen(New Drawing.Point(Item.X + Item.Width \ 2, Item.Y + Item.Height \ 2)), 1)
            Boxes.WaitUntil(Function() Main.TextBox_GPRSStatus.Text = "", "cleared status")
        End Using
    End Sub

    Private Shared Sub ClickOn(ByVal Spot As Drawing.Point, ByVal Button As Integer)
        ' The mouse move and the click run in a single xdotool call, so the click lands on the
        ' point that was just reached.
        Xdotool("mousemove " & Spot.X & " " & Spot.Y & " click " & Button)
    End Sub

    Private Shared Function SelectionColorAt(ByVal Bars As RichTextBox, ByVal Index As Integer) As Drawing.Color
        Bars.Select(Index, 1)
        Return Bars.SelectionColor
    End Function

    <Fact>
    Public Sub ACommunicationErrorOrAGoneDeviceLeavesTheFormUsable()
        Dim ProgramEnd As String = Path.Combine(Work, "programmer")
        Dim DeviceEnd As String = Path.Combine(Work, "device")
        ' socat links two raw pseudo-terminals at these paths; the form uses one end as the
        ' programmer port while the test writes device replies into the other.
        Using Pair As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & ProgramEnd & " pty,raw,echo=0,link=" & DeviceEnd) With {.UseShellExecute = False})
            ' Boxes is created here because WaitUntil is needed before Start runs, and Start only
            ' makes an Answerer when none exists.
            Boxes = New Answerer()
            Boxes.WaitUntil(Function() File.Exists(ProgramEnd) AndAlso File.Exists(DeviceEnd), "pseudo-terminal pair")
            PlugIn("held", ProgramEnd)
            Dim Main = Start()
            Main.Button_Read_Setttings.PerformClick()
            Using Answers As New FileStream(DeviceEnd, FileMode.Open, FileAccess.Write)
                ' Writes "#" followed by a carriage return (13) as the device's whole answer; the
                ' form is expected to reject that reply as a communication error.
                Answers.Write({AscW("#"c), 13}, 0, 2)
            End Using
            Boxes.WaitFor("Communication error!")

            Main.Button_Read_Setttings.PerformClick()
            ' Killing socat removes both terminals during a read, so the form reports a missing
            ' device instead of hanging.
            Pair.Kill()
            Boxes.WaitFor("No device connected !")
            Assert.True(Main.Enabled)
        End Using
    End Sub

End Class
